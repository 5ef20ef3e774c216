' Drives a fixed grid of 20 text-box rows that shows a window onto a longer item list, where row n
' is made of txtICn, txtIDn and txtRecn. The selected row is drawn with a blue background and
' white bold text, and its three values are mirrored into txtItemCode, txtItemDes and txtRecMain.
' The navigation routines and click handlers clear the highlight of the row in SelRowNo with
' UnSelectRow and, where a row is picked, highlight the new one with SelectRow. PageNo works as an
' offset into the list counted in entries: it is clamped to 0 through PageListCount - 20 and
' pushed to VScrollBar1.Value after each move. SortItemData reorders the parallel arrays ItemCode,
' ItemDescription, Supplier and RecNo by item code, and Option Compare Text makes every string =
' and < in this file case-insensitive.
Option Compare Text
Option Strict Off
Option Explicit On

Imports ADODB
Partial Public Class Items
	Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Highlights grid row RNo on both its txtIC and txtID boxes and copies that row's three values
    ''' into the detail boxes. If the row's txtIC text is blank, the row is left unstyled and the
    ''' detail boxes keep their previous contents. SelRowNo still takes RNo in every case, including
    ''' a blank row or a number outside 1 to 20, where no Case matches.
    ''' </summary>
    Private Sub SelectRow(ByVal RNo As Integer)
        ' A new Font is built on each call and shared by both boxes of the row; UnSelectRow later
        ' assigns its own regular-weight Font in its place.
        Dim myFont As New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold)
        Select Case RNo
            Case 1
                ' All 20 Cases follow this same pattern and differ only in the row suffix, so a
                ' change to the highlight style has to be repeated in every Case and mirrored in
                ' UnSelectRow.
                If Not txtIC1.Text = "" Then
                    With txtIC1
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    With txtID1
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    ' These copies tie the detail area to the highlighted row, and a blank row
                    ' never reaches them. ClearForm is the routine in this file that blanks them
                    ' again.
                    txtItemCode.Text = txtIC1.Text
                    txtItemDes.Text = txtID1.Text
                    txtRecMain.Text = txtRec1.Text

                End If
            Case 2
                If Not txtIC2.Text = "" Then
                    With txtIC2
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    With txtID2
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    txtItemCode.Text = txtIC2.Text
                    txtItemDes.Text = txtID2.Text
                    txtRecMain.Text = txtRec2.Text

                End If
            Case 3
                If Not txtIC3.Text = "" Then
                    With txtIC3
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    With txtID3
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    txtItemCode.Text = txtIC3.Text
                    txtItemDes.Text = txtID3.Text
                    txtRecMain.Text = txtRec3.Text

                End If
            Case 4
                If Not txtIC4.Text = "" Then
                    With txtIC4
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    With txtID4
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    txtItemCode.Text = txtIC4.Text
                    txtItemDes.Text = txtID4.Text
                    txtRecMain.Text = txtRec4.Text

                End If
            Case 5
                If Not txtIC5.Text = "" Then
                    With txtIC5
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    With txtID5
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    txtItemCode.Text = txtIC5.Text
                    txtItemDes.Text = txtID5.Text
                    txtRecMain.Text = txtRec5.Text
                End If

            Case 6
                If Not txtIC6.Text = "" Then
                    With txtIC6
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    With txtID6
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    txtItemCode.Text = txtIC6.Text
                    txtItemDes.Text = txtID6.Text
                    txtRecMain.Text = txtRec6.Text
                End If

            Case 7
                If Not txtIC7.Text = "" Then
                    With txtIC7
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    With txtID7
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    txtItemCode.Text = txtIC7.Text
                    txtItemDes.Text = txtID7.Text
                    txtRecMain.Text = txtRec7.Text
                End If

            Case 8
                If Not txtIC8.Text = "" Then
                    With txtIC8
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    With txtID8
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    txtItemCode.Text = txtIC8.Text
                    txtItemDes.Text = txtID8.Text
                    txtRecMain.Text = txtRec8.Text
                End If

            Case 9
                If Not txtIC9.Text = "" Then
                    With txtIC9
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    With txtID9
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    txtItemCode.Text = txtIC9.Text
                    txtItemDes.Text = txtID9.Text
                    txtRecMain.Text = txtRec9.Text

                End If
            Case 10
                If Not txtIC10.Text = "" Then
                    With txtIC10
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    With txtID10
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    txtItemCode.Text = txtIC10.Text
                    txtItemDes.Text = txtID10.Text
                    txtRecMain.Text = txtRec10.Text

                End If
            Case 11
                If Not txtIC11.Text = "" Then
                    With txtIC11
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    With txtID11
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    txtItemCode.Text = txtIC11.Text
                    txtItemDes.Text = txtID11.Text
                    txtRecMain.Text = txtRec11.Text

                End If
            Case 12
                If Not txtIC12.Text = "" Then
                    With txtIC12
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    With txtID12
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    txtItemCode.Text = txtIC12.Text
                    txtItemDes.Text = txtID12.Text
                    txtRecMain.Text = txtRec12.Text

                End If
            Case 13
                If Not txtIC13.Text = "" Then
                    With txtIC13
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    With txtID13
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    txtItemCode.Text = txtIC13.Text
                    txtItemDes.Text = txtID13.Text
                    txtRecMain.Text = txtRec13.Text
                End If

            Case 14
                If Not txtIC14.Text = "" Then
                    With txtIC14
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    With txtID14
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    txtItemCode.Text = txtIC14.Text
                    txtItemDes.Text = txtID14.Text
                    txtRecMain.Text = txtRec14.Text
                End If

            Case 15
                If Not txtIC15.Text = "" Then
                    With txtIC15
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    With txtID15
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    txtItemCode.Text = txtIC15.Text
                    txtItemDes.Text = txtID15.Text
                    txtRecMain.Text = txtRec15.Text

                End If
            Case 16
                If Not txtIC16.Text = "" Then
                    With txtIC16
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    With txtID16
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    txtItemCode.Text = txtIC16.Text
                    txtItemDes.Text = txtID16.Text
                    txtRecMain.Text = txtRec16.Text

                End If
            Case 17
                If Not txtIC17.Text = "" Then
                    With txtIC17
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    With txtID17
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    txtItemCode.Text = txtIC17.Text
                    txtItemDes.Text = txtID17.Text
                    txtRecMain.Text = txtRec17.Text

                End If
            Case 18
                If Not txtIC18.Text = "" Then
                    With txtIC18
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    With txtID18
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    txtItemCode.Text = txtIC18.Text
                    txtItemDes.Text = txtID18.Text
                    txtRecMain.Text = txtRec18.Text

                End If
            Case 19
                If Not txtIC19.Text = "" Then
                    With txtIC19
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    With txtID19
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    txtItemCode.Text = txtIC19.Text
                    txtItemDes.Text = txtID19.Text
                    txtRecMain.Text = txtRec19.Text

                End If
            Case 20
                If Not txtIC20.Text = "" Then
                    With txtIC20
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    With txtID20
                        .BackColor = System.Drawing.Color.Blue
                        .Font = myFont
                        .ForeColor = System.Drawing.Color.White
                    End With
                    txtItemCode.Text = txtIC20.Text
                    txtItemDes.Text = txtID20.Text
                    txtRecMain.Text = txtRec20.Text

                End If
        End Select
        ' This is set outside the Select, so SelRowNo follows the request even when nothing was
        ' highlighted; the next UnSelectRow call works from this value.
        SelRowNo = RNo

    End Sub
    ''' <summary>
    ''' Moves the highlight one row down. Past row 20 the highlight stays on row 20 and, when the
    ''' list holds more than 20 entries, the offset advances by one entry instead, so the list
    ''' scrolls under a fixed cursor. The new row is then selected and its txtIC box takes keyboard
    ''' focus.
    ''' </summary>
    Private Sub ScrollDown()
        UnSelectRow(SelRowNo)
        SelRowNo = SelRowNo + 1
        If SelRowNo > 20 Then
            SelRowNo = 20
            ' With 20 entries or fewer nothing lies below the grid, so PageNo is left alone, but
            ' the scroll bar is still reassigned below.
            If PageListCount > 20 Then
                PageNo = PageNo + 1
                ' This clamp keeps the last window full. Example: PageListCount = 35 and PageNo =
                ' 15 give 16, which is above 35 - 20 = 15, so PageNo goes back to 15 and the
                ' window of 20 rows ends at the 35th entry.
                If PageNo > PageListCount - 20 Then PageNo = PageListCount - 20

            End If
            ' Assigning VScrollBar1.Value raises the bar's ValueChanged event only when the value
            ' differs. It throws if PageNo lies outside the bar's Minimum to Maximum, so that
            ' range has to cover 0 to PageListCount - 20.
            VScrollBar1.Value = PageNo
        End If
        ' SelectRow is called even if the target row is blank; it then leaves the row unstyled but
        ' still stores SelRowNo.
        SelectRow(SelRowNo)
        ' Focus is chosen from the clamped SelRowNo, so after a scroll at the bottom the caret
        ' lands on row 20 rather than on a row 21 that has no Case.
        Select Case SelRowNo
            Case 1
                txtIC1.Focus()
            Case 2
                txtIC2.Focus()
            Case 3
                txtIC3.Focus()
            Case 4
                txtIC4.Focus()
            Case 5
                txtIC5.Focus()
            Case 6
                txtIC6.Focus()
            Case 7
                txtIC7.Focus()
            Case 8
                txtIC8.Focus()
            Case 9
                txtIC9.Focus()
            Case 10
                txtIC10.Focus()
            Case 11
                txtIC11.Focus()
            Case 12
                txtIC12.Focus()
            Case 13
                txtIC13.Focus()
            Case 14
                txtIC14.Focus()
            Case 15
                txtIC15.Focus()
            Case 16
                txtIC16.Focus()
            Case 17
                txtIC17.Focus()
            Case 18
                txtIC18.Focus()
            Case 19
                txtIC19.Focus()
            Case 20
                txtIC20.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' Moves the window back by a full grid of 20 entries and clamps at the top. Only the old
    ''' highlight is removed: SelRowNo is not changed and no row is reselected here. Example: PageNo
    ''' = 12 gives -8, which is clamped to 0.
    ''' </summary>
    Private Sub PageUp()
        ' With an empty list there is no window to move, so the highlight and the bar are left
        ' untouched.
        If PageListCount = 0 Then Exit Sub
        UnSelectRow(SelRowNo)
        PageNo = PageNo - 20
        If PageNo < 0 Then PageNo = 0
        VScrollBar1.Value = PageNo
    End Sub
    ''' <summary>
    ''' Moves the window forward by 20 entries and stops at PageListCount - 20 so the last window
    ''' stays full. Like PageUp, it only clears the highlight. Example: PageListCount = 50 and
    ''' PageNo = 25 give 45, which is above 30, so PageNo becomes 30.
    ''' </summary>
    Private Sub PageDown()
        If PageListCount = 0 Then Exit Sub
        UnSelectRow(SelRowNo)
        ' For 1 to 20 entries PageNo is left as it is, but the highlight is still cleared and the
        ' bar is reassigned.
        If PageListCount > 20 Then
            PageNo = PageNo + 20
            If PageNo > PageListCount - 20 Then PageNo = PageListCount - 20
        End If
        ' The bar is reassigned even when PageNo did not move; in that case no ValueChanged event
        ' is raised.
        VScrollBar1.Value = PageNo
    End Sub
    ''' <summary>
    ''' Mirror of ScrollDown: above row 1 the highlight stays on row 1 and the offset steps back one
    ''' entry. There is no PageListCount check, and the clamp at 0 bounds the result. On row 1 at
    ''' offset 0, the call simply reselects row 1 in place.
    ''' </summary>
    Private Sub ScrollUp()
        UnSelectRow(SelRowNo)
        SelRowNo = SelRowNo - 1
        If SelRowNo < 1 Then
            SelRowNo = 1
            PageNo = PageNo - 1
            If PageNo < 0 Then PageNo = 0
            ' The bar is reassigned only when the highlight would have left the grid; moves within
            ' rows 1 to 20 leave PageNo unchanged.
            VScrollBar1.Value = PageNo
        End If
        SelectRow(SelRowNo)
        ' As in ScrollDown, focus follows the clamped SelRowNo to that row's txtIC box.
        Select Case SelRowNo
            Case 1
                txtIC1.Focus()
            Case 2
                txtIC2.Focus()
            Case 3
                txtIC3.Focus()
            Case 4
                txtIC4.Focus()
            Case 5
                txtIC5.Focus()
            Case 6
                txtIC6.Focus()
            Case 7
                txtIC7.Focus()
            Case 8
                txtIC8.Focus()
            Case 9
                txtIC9.Focus()
            Case 10
                txtIC10.Focus()
            Case 11
                txtIC11.Focus()
            Case 12
                txtIC12.Focus()
            Case 13
                txtIC13.Focus()
            Case 14
                txtIC14.Focus()
            Case 15
                txtIC15.Focus()
            Case 16
                txtIC16.Focus()
            Case 17
                txtIC17.Focus()
            Case 18
                txtIC18.Focus()
            Case 19
                txtIC19.Focus()
            Case 20
                txtIC20.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' Restores row RNo to a white background with black regular Arial 9 text on both its txtIC and
    ''' txtID boxes, whether or not the row holds text, so it can be called on any row without
    ''' checking what SelectRow did. The detail boxes keep their contents. A number outside 1 to 20
    ''' restyles nothing.
    ''' </summary>
    Private Sub UnSelectRow(ByVal RNo As Integer)
        ' Family and size match the font in SelectRow, so only the weight changes between
        ' highlighted and plain rows.
        Dim myFont As New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)
        ' These Cases have to cover the same rows as the Cases in SelectRow so that every
        ' highlight can be undone.
        Select Case RNo
            Case 1
                With txtIC1
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
                With txtID1
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
            Case 2
                With txtIC2
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
                With txtID2
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
            Case 3
                With txtIC3
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
                With txtID3
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
            Case 4
                With txtIC4
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
                With txtID4
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
            Case 5
                With txtIC5
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
                With txtID5
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
            Case 6
                With txtIC6
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
                With txtID6
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With

            Case 7
                With txtIC7
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
                With txtID7
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With

            Case 8
                With txtIC8
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
                With txtID8
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With

            Case 9
                With txtIC9
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
                With txtID9
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With

            Case 10
                With txtIC10
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
                With txtID10
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With

            Case 11
                With txtIC11
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
                With txtID11
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With

            Case 12
                With txtIC12
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
                With txtID12
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
            Case 13
                With txtIC13
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
                With txtID13
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With

            Case 14
                With txtIC14
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
                With txtID14
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With

            Case 15
                With txtIC15
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
                With txtID15
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With

            Case 16
                With txtIC16
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
                With txtID16
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With

            Case 17
                With txtIC17
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
                With txtID17
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With

            Case 18
                With txtIC18
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
                With txtID18
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With

            Case 19
                With txtIC19
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
                With txtID19
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With

            Case 20
                With txtIC20
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With
                With txtID20
                    .BackColor = System.Drawing.Color.White
                    .Font = myFont
                    .ForeColor = System.Drawing.Color.Black
                End With

        End Select
        ' This is cleared on every call regardless of RNo, so any move that goes through
        ' UnSelectRow leaves RowSelected False until it is set again.
        RowSelected = False
    End Sub
    ''' <summary>
    ''' Blanks the supplier combo text and the three detail boxes. The grid rows, their styling,
    ''' SelRowNo and PageNo are left as they are.
    ''' </summary>
    Private Sub ClearForm()
        comSupplier.Text = ""
        txtItemCode.Text = ""
        txtItemDes.Text = ""
        txtRecMain.Text = ""
    End Sub
    ''' <summary>
    ''' Each row's handler is wired to both its txtIC and txtID boxes, so a click on either box
    ''' selects the whole row. The old row is unstyled before the new one is styled. Clicking the
    ''' already selected row therefore unstyles and then restyles it, ending highlighted; the
    ''' reverse order would leave it plain.
    ''' </summary>
    Private Sub txtIC1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIC1.Click, txtID1.Click
        RowNo = 1
        UnSelectRow(SelRowNo)
        SelectRow(RowNo)
    End Sub

    ''' <summary>
    ''' This follows the same sequence as the row 1 handler. RowNo keeps the clicked row, while
    ''' SelRowNo is set by SelectRow even when row 2 is blank.
    ''' </summary>
    Private Sub txtIC2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIC2.Click, txtID2.Click
        RowNo = 2
        UnSelectRow(SelRowNo)
        SelectRow(RowNo)
    End Sub
    Private Sub txtIC3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIC3.Click, txtID3.Click
        RowNo = 3
        UnSelectRow(SelRowNo)
        SelectRow(RowNo)
    End Sub
    Private Sub txtIC4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIC4.Click, txtID4.Click
        RowNo = 4
        UnSelectRow(SelRowNo)
        SelectRow(RowNo)
    End Sub

    Private Sub txtIC5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIC5.Click, txtID5.Click
        RowNo = 5
        UnSelectRow(SelRowNo)
        SelectRow(RowNo)
    End Sub
    ''' <summary>
    ''' Sorts the parallel arrays ItemCode, ItemDescription, Supplier and RecNo by item code, using
    ''' an insertion sort into temporary arrays that moves the four values of an entry together so
    ''' their indexes stay aligned. Because of Option Compare Text, codes that differ only in letter
    ''' case rank as equal, and digits order character by character, so "10" sorts before "9".
    ''' Entries with equal codes keep their original relative order, and the work grows with the
    ''' square of ItemListCount.
    ''' </summary>
    Private Sub SortItemData()
        Dim Count As Integer
        Dim k As Integer
        ' Indexes 0 to ItemListCount - 1 are read from all four source arrays, so each of them
        ' must hold at least that many entries.
        Count = ItemListCount
        ' Dim X(Count) gives Count + 1 slots, indexes 0 to Count. The highest write happens at
        ' SortedCount = ItemListCount - 1, which stays in bounds.
        Dim TmpICode(Count) As String
        Dim TmpIDes(Count) As String
        Dim TmpSupp(Count) As String
        Dim TmpRecNo(Count) As String
        Dim Src As Integer
        Dim Dest As Integer
        Dim SortedCount As Integer
        ' Zero or one entry is already in order, and returning here leaves the source arrays
        ' untouched.
        If ItemListCount < 2 Then Exit Sub
        ' The first entry seeds the sorted part. SortedCount counts the filled temporary slots.
        TmpICode(0) = ItemCode(0)
        TmpIDes(0) = ItemDescription(0)
        TmpSupp(0) = Supplier(0)
        TmpRecNo(0) = RecNo(0)
        SortedCount = 1
        ' Each pass takes the next source entry and places it among the SortedCount entries
        ' already in the temporary arrays, which are kept in ascending code order.
        For Src = 1 To ItemListCount - 1
            For Dest = 0 To SortedCount - 1
                ' The first sorted code that is strictly greater marks the insertion point.
                ' Scanning from the front passes over equal codes, so the new entry lands after
                ' them and the sort keeps equal entries in order.
                If ItemCode(Src) < TmpICode(Dest) Then
                    ' Shifts the tail one slot right, from the end down to the insertion point.
                    ' Example: sorted B, D, SortedCount = 2 and new code C give Dest = 1. Slot 2
                    ' takes D, then slot 1 takes B and is overwritten by C, leaving B, C, D.
                    For k = SortedCount To Dest Step -1
                        ' Keeps the copy from reading index -1 when the new entry goes in front,
                        ' that is when Dest = 0.
                        If k > 0 Then
                            TmpICode(k) = TmpICode(k - 1)
                            TmpIDes(k) = TmpIDes(k - 1)
                            TmpSupp(k) = TmpSupp(k - 1)
                            TmpRecNo(k) = TmpRecNo(k - 1)
                        End If
                    Next
                    TmpICode(Dest) = ItemCode(Src)
                    TmpIDes(Dest) = ItemDescription(Src)
                    TmpSupp(Dest) = Supplier(Src)
                    TmpRecNo(Dest) = RecNo(Src)
                    SortedCount = SortedCount + 1
                    ' This skips the append below, because the entry has already been placed at
                    ' Dest.
                    GoTo NextEntry
                End If
            Next
            ' This is reached only when no sorted code is greater, so the entry goes at the end.
            ' Example: sorted B, D with SortedCount = 2 and new code E find no Dest, so E is
            ' written to slot 2.
            TmpICode(SortedCount) = ItemCode(Src)
            TmpIDes(SortedCount) = ItemDescription(Src)
            TmpSupp(SortedCount) = Supplier(Src)
            TmpRecNo(SortedCount) = RecNo(Src)
            SortedCount = SortedCount + 1
' Both the insert path and the append path continue from here with the next source entry.
NextEntry:
        Next
        ' SortedCount equals ItemListCount here, so every entry is copied back and the original
        ' arrays are overwritten in sorted order.
        For k = 0 To SortedCount - 1
            ItemCode(k) = TmpICode(k)
            ItemDescription(k) = TmpIDes(k)
            Supplier(k) = TmpSupp(k)
            RecNo(k) = TmpRecNo(k)
        Next
    End Sub
    ''' <summary>
    ''' Moves the window one entry per wheel event, whatever the size of Delta. A negative Delta
    ''' (wheel turned toward the user) moves forward and a positive Delta moves back, each clamped
    ''' to 0 through PageListCount - 20. Lists of 20 entries or fewer fit the grid and are ignored,
    ''' so their highlight stays.
    ''' </summary>
    Private Sub MouseWheelScroll(ByVal e As MouseEventArgs)
        If PageListCount > 0 And PageListCount > 20 Then
            ' Example: PageListCount = 30 and PageNo = 10 give 11, which is above 10, so PageNo
            ' stays at 10 and the bar is set to 10 again.
            If e.Delta < 0 Then
                PageNo = PageNo + 1
                If PageNo > PageListCount - 20 Then PageNo = PageListCount - 20
                VScrollBar1.Value = PageNo
            End If

            If e.Delta > 0 Then
                PageNo = PageNo - 1
                If PageNo < 0 Then PageNo = 0
                VScrollBar1.Value = PageNo
            End If
            ' The highlight is cleared after PageNo moves rather than before. A Delta of 0 changes
            ' nothing except clearing it.
            UnSelectRow(SelRowNo)
        End If
    End Sub
    ''' <summary>
    ''' Jumps to the first entry by setting PageNo to 0. Like PageUp, it clears the highlight
    ''' without choosing a new row, and it does nothing when the list is empty.
    ''' </summary>
    Private Sub PageHome()
        If PageListCount = 0 Then Exit Sub
        UnSelectRow(SelRowNo)
        PageNo = 0
        VScrollBar1.Value = PageNo
    End Sub
    ''' <summary>
    ''' Jumps so that the last 20 entries fill the grid. Example: PageListCount = 35 gives PageNo =
    ''' 15. A list shorter than 20 returns at once, and exactly 20 gives PageNo = 0, the same result
    ''' as PageHome.
    ''' </summary>
    Private Sub PageEnd()
        If PageListCount < 20 Then Exit Sub
        UnSelectRow(SelRowNo)
        PageNo = PageListCount - 20
        VScrollBar1.Value = PageNo
    End Sub
End Class
