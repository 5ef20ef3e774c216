' Routes keyboard, mouse-wheel, scroll-bar and click events from the paired text boxes
' txtIC1–txtIC20 and txtID1–txtID20 to the control's navigation, search and selection routines.
' Each handler only forwards to helpers such as ScrollUp, DisplayPage, SearchItem and SelectRow.
' All forty boxes share one KeyDown, one KeyPress and one MouseWheel handler, so every box behaves
' the same for these events. The click handlers share the row state held in RowNo and SelRowNo.
Imports System.Drawing
Imports System.Windows.Forms
Imports ADODB

Partial Public Class Items
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Unlike the usual sender/args pattern, the signature carries only the key arguments, so
    ''' listeners of FormKeydown cannot tell which text box the key came from.
    ''' </summary>
    Public Delegate Sub FormKeydownEventHandler(ByVal e As System.Windows.Forms.KeyEventArgs)

#Region "KeyPress Events"

    ''' <summary>
    ''' Maps the navigation keys to scrolling and paging, and Delete to Delete. Any other key falls
    ''' through the Select Case with no local action.
    ''' </summary>
    Private Sub txtIC1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIC1.KeyDown, txtIC2.KeyDown, txtIC3.KeyDown, txtIC4.KeyDown, txtIC5.KeyDown, txtIC6.KeyDown, txtIC7.KeyDown, txtIC8.KeyDown, txtIC9.KeyDown, txtIC10.KeyDown, txtIC11.KeyDown, txtIC12.KeyDown, txtIC13.KeyDown, txtIC14.KeyDown, txtIC15.KeyDown, txtIC16.KeyDown, txtIC17.KeyDown, txtID1.KeyDown, txtID2.KeyDown, txtID3.KeyDown, txtID4.KeyDown, txtID5.KeyDown, txtID6.KeyDown, txtID7.KeyDown, txtID8.KeyDown, txtID9.KeyDown, txtID10.KeyDown, txtID11.KeyDown, txtID12.KeyDown, txtID13.KeyDown, txtID14.KeyDown, txtID15.KeyDown, txtID16.KeyDown, txtID17.KeyDown, txtIC18.KeyDown, txtIC19.KeyDown, txtIC20.KeyDown, txtID18.KeyDown, txtID19.KeyDown, txtID20.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                ScrollUp()
            Case Keys.Down
                ScrollDown()
            Case Keys.PageUp
                PageUp()
            Case Keys.PageDown
                PageDown()
            Case Keys.Home
                PageHome()
            Case Keys.End
                PageEnd()
            Case Keys.Delete
                Delete()
        End Select

        ' Runs after the Select Case for every key, handled or not, so the host sees the same
        ' KeyEventArgs. e.Handled is never set here, so the text box also still gets the key.
        RaiseEvent FormKeydown(e)

    End Sub

    ''' <summary>
    ''' KeyPress fires only for keys that produce a character, so arrows, paging keys and Delete,
    ''' handled in KeyDown, do not reach SearchItem.
    ''' </summary>
    Private Sub txtIC1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIC1.KeyPress, txtIC2.KeyPress, txtIC3.KeyPress, txtIC4.KeyPress, txtIC5.KeyPress, txtIC6.KeyPress, txtIC7.KeyPress, txtIC8.KeyPress, txtIC9.KeyPress, txtIC10.KeyPress, txtIC11.KeyPress, txtIC12.KeyPress, txtIC13.KeyPress, txtIC14.KeyPress, txtIC15.KeyPress, txtIC16.KeyPress, txtIC17.KeyPress, txtID1.KeyPress, txtID2.KeyPress, txtID3.KeyPress, txtID4.KeyPress, txtID5.KeyPress, txtID6.KeyPress, txtID7.KeyPress, txtID8.KeyPress, txtID9.KeyPress, txtID10.KeyPress, txtID11.KeyPress, txtID12.KeyPress, txtID13.KeyPress, txtID14.KeyPress, txtID15.KeyPress, txtID16.KeyPress, txtID17.KeyPress, txtIC18.KeyPress, txtIC19.KeyPress, txtIC20.KeyPress, txtID18.KeyPress, txtID19.KeyPress, txtID20.KeyPress
        ' Every typed character goes to SearchItem, whichever of the forty boxes has focus.
        SearchItem(e.KeyChar)
    End Sub

#End Region

#Region "MouseWheel Events"
    Private Sub txtIC1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtIC1.MouseWheel, txtIC2.MouseWheel, txtIC3.MouseWheel, txtIC4.MouseWheel, txtIC5.MouseWheel, txtIC6.MouseWheel, txtIC7.MouseWheel, txtIC8.MouseWheel, txtIC9.MouseWheel, txtIC10.MouseWheel, txtIC11.MouseWheel, txtIC12.MouseWheel, txtIC13.MouseWheel, txtIC14.MouseWheel, txtIC15.MouseWheel, txtIC16.MouseWheel, txtIC17.MouseWheel, txtID1.MouseWheel, txtID2.MouseWheel, txtID3.MouseWheel, txtID4.MouseWheel, txtID5.MouseWheel, txtID6.MouseWheel, txtID7.MouseWheel, txtID8.MouseWheel, txtID9.MouseWheel, txtID10.MouseWheel, txtID11.MouseWheel, txtID12.MouseWheel, txtID13.MouseWheel, txtID14.MouseWheel, txtID15.MouseWheel, txtID16.MouseWheel, txtID17.MouseWheel, txtIC18.MouseWheel, txtIC19.MouseWheel, txtIC20.MouseWheel, txtID18.MouseWheel, txtID19.MouseWheel, txtID20.MouseWheel
        ' The event args, including the wheel delta, are passed on unchanged, so scrolling over
        ' either column behaves the same.
        MouseWheelScroll(e)
    End Sub
#End Region
     ''' <summary>
     ''' ValueChanged fires whenever Value changes, whether by the user or by code, and each change
     ''' redraws through DisplayPage.
     ''' </summary>
     Private Sub VScrollBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VScrollBar1.ValueChanged
        ' The scroll bar's Value is used directly as the page position, so its Minimum and Maximum
        ' bound what DisplayPage can be asked to show.
        DisplayPage(VScrollBar1.Value)
    End Sub
#Region "Click Events"
    ''' <summary>
    ''' Each row handler listens to both boxes of its row, so clicking either column selects the
    ''' whole row. For example, clicking txtID6 sets RowNo to 6, clears the highlight on row
    ''' SelRowNo, then highlights row 6.
    ''' </summary>
    Private Sub txtIC6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtID6.Click, txtIC6.Click
        RowNo = 6
        ' The old row is unselected before the new one is selected. Because SelRowNo is read here,
        ' it still names the previously selected row at this point.
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)

    End Sub
    Private Sub txtIC7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtID7.Click, txtIC7.Click
        RowNo = 7
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)
    End Sub
    Private Sub txtIC8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtID8.Click, txtIC8.Click
        RowNo = 8
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)

    End Sub
    Private Sub txtIC9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtID9.Click, txtIC9.Click
        RowNo = 9
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)

    End Sub
    Private Sub txtIC10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtID10.Click, txtIC10.Click
        RowNo = 10
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)
    End Sub
    Private Sub txtIC11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtID11.Click, txtIC11.Click
        RowNo = 11
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)
    End Sub
    Private Sub txtIC12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtID12.Click, txtIC12.Click
        RowNo = 12
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)
    End Sub
    Private Sub txtIC13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtID13.Click, txtIC13.Click
        RowNo = 13
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)
    End Sub
    Private Sub txtIC14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtID14.Click, txtIC14.Click
        RowNo = 14
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)
    End Sub
    Private Sub txtIC15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtID15.Click, txtIC15.Click
        RowNo = 15
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)
    End Sub
    Private Sub txtIC16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtID16.Click, txtIC16.Click
        RowNo = 16
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)
    End Sub
    Private Sub txtIC17_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtID17.Click, txtIC17.Click
        RowNo = 17
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)

    End Sub
    Private Sub txtIC18_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtID18.Click, txtIC18.Click
        RowNo = 18
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)

    End Sub
    Private Sub txtIC19_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtID19.Click, txtIC19.Click
        RowNo = 19
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)
    End Sub
    ''' <summary>
    ''' The last row handler follows the same pattern, with RowNo fixed to its on-screen row number
    ''' 20.
    ''' </summary>
    Private Sub txtIC20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtID20.Click, txtIC20.Click
        RowNo = 20
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)
    End Sub

#End Region

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        VScrollBar1.Maximum = 13
    End Sub

End Class
