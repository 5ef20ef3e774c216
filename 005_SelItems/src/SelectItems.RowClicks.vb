' Clicking either text box of rows 11 through 20 runs that row's handler, which stores the row
' number in the shared RowNo field, then calls UnSelectRow with SelRowNo and SelectRow with RowNo.
' Keep that call order, because UnSelectRow gets SelRowNo as it stands before SelectRow runs. Two
' delegate types for form-level events are also declared.
Imports ADODB

Partial Public Class SelectItems
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Each handler below follows the same pattern. For example, clicking txtIC13 while SelRowNo is
    ''' 11 sets RowNo to 13, calls UnSelectRow(11), then SelectRow(13).
    ''' </summary>
    Private Sub txtIC11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtID11.Click, txtIC11.Click
        RowNo = 11
        ' If the clicked row is already held in SelRowNo, both calls get the same number.
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)
    End Sub

    Private Sub txtIC12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtID12.Click, txtIC12.Click
        RowNo = 12
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)
    End Sub

    Private Sub txtIC13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtID13.Click, txtIC13.Click
        RowNo = 13
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)
    End Sub

    Private Sub txtIC14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtID14.Click, txtIC14.Click
        RowNo = 14
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)
    End Sub

    Private Sub txtIC15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtID15.Click, txtIC15.Click
        RowNo = 15
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)
    End Sub

    Private Sub txtIC16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtID16.Click, txtIC16.Click
        RowNo = 16
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)
    End Sub

    Private Sub txtIC17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtID17.Click, txtIC17.Click
        RowNo = 17
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)
    End Sub

    Private Sub txtIC18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtID18.Click, txtIC18.Click
        RowNo = 18
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)
    End Sub

    Private Sub txtIC19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtID19.Click, txtIC19.Click
        RowNo = 19
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)
    End Sub

    Private Sub txtIC20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtID20.Click, txtIC20.Click
        RowNo = 20
        Call UnSelectRow(SelRowNo)
        Call SelectRow(RowNo)
    End Sub

    ''' <summary>
    ''' Handlers get no arguments for the double click.
    ''' </summary>
    Public Delegate Sub FormDoubleClickedEventHandler()
    ''' <summary>
    ''' Handlers get the key event arguments as they are passed in.
    ''' </summary>
    Public Delegate Sub FormKeyDownEventHandler(ByVal e As System.Windows.Forms.KeyEventArgs)

End Class
