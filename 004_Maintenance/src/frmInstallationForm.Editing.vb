' Handles keyboard editing of a 17-row paged grid of installed items, along with change tracking
' for the header fields, customer search highlighting and system deletion. The grid data sit in
' parallel arrays (pSlNo, pItemCode, pItemDes, pQty, pSel) indexed up to 499. PageNo is the array
' index behind the top screen row, RowNo is the zero-based screen row that last took focus, and
' PageNo + RowNo is the entry being edited. GotFocus handlers keep RowNo current, and key handlers
' either move focus or change PageNo, then call DisplayPage and set VScrollBar1 to the same value;
' edits set PageDataChanged, which is checked before switching systems. Option Compare Text makes
' string = comparisons here, including the search prefix match, case-insensitive.
Option Compare Text

Imports ADODB
Imports System.Drawing.Color

Partial Public Class frmInstallationForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Number of visible grid rows; PageUp and PageDown move PageNo by this much, and 500 - 17 =
    ''' 483 is the highest PageNo used anywhere below.
    ''' </summary>
    Const TotalRows As Integer = 17

    ''' <summary>
    ''' Item-code column keys: F1 opens the item picker, Up and Down move within this column, Left
    ''' and Right do nothing, and the page keys reposition the view. Every other key, Back included,
    ''' marks the grid as edited.
    ''' </summary>
    Private Sub txtIC1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIC1.KeyDown, txtIC10.KeyDown, txtIC11.KeyDown, txtIC12.KeyDown, txtIC13.KeyDown, txtIC14.KeyDown, txtIC15.KeyDown, txtIC16.KeyDown, txtIC17.KeyDown, txtIC2.KeyDown, txtIC3.KeyDown, txtIC4.KeyDown, txtIC5.KeyDown, txtIC6.KeyDown, txtIC7.KeyDown, txtIC8.KeyDown, txtIC9.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                ShowSelItems()
            Case Keys.Up
                ScrollUpIC()
            Case Keys.Down
                ScrollDownIC()
            Case Keys.Right
                Exit Sub
            Case Keys.Left
                Exit Sub
            Case Keys.PageUp
                PageUp()
            Case Keys.PageDown
                PageDown()
            Case Keys.Home
                PageHome()
            Case Keys.End
                PageEnd()
            Case Keys.Back
                PageDataChanged = True
            Case Else
                PageDataChanged = True
        End Select
    End Sub
    ''' <summary>
    ''' Each GotFocus handler binds all four boxes of one screen row to a zero-based RowNo, so
    ''' screen row 2 gives 1. PickItems, the Enter handling and the scroll routines all rely on this
    ''' value being current.
    ''' </summary>
    Private Sub txtSlNo2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSlNo2.GotFocus, txtIC2.GotFocus, txtID2.GotFocus, txtQty2.GotFocus
        RowNo = 1
    End Sub
    Private Sub txtSlNo3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSlNo3.GotFocus, txtIC3.GotFocus, txtID3.GotFocus, txtQty3.GotFocus
        RowNo = 2
    End Sub
    Private Sub txtSlNo4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSlNo4.GotFocus, txtIC4.GotFocus, txtID4.GotFocus, txtQty4.GotFocus
        RowNo = 3
    End Sub
    Private Sub txtSlNo5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSlNo5.GotFocus, txtIC5.GotFocus, txtID5.GotFocus, txtQty5.GotFocus
        RowNo = 4
    End Sub

    Private Sub txtSlNo6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSlNo6.GotFocus, txtIC6.GotFocus, txtID6.GotFocus, txtQty6.GotFocus
        RowNo = 5
    End Sub
    Private Sub txtSlNo7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSlNo7.GotFocus, txtIC7.GotFocus, txtID7.GotFocus, txtQty7.GotFocus
        RowNo = 6
    End Sub
    Private Sub txtSlNo8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSlNo8.GotFocus, txtIC8.GotFocus, txtID8.GotFocus, txtQty8.GotFocus
        RowNo = 7
    End Sub
    Private Sub txtSlNo9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSlNo9.GotFocus, txtIC9.GotFocus, txtID9.GotFocus, txtQty9.GotFocus
        RowNo = 8
    End Sub
    Private Sub txtSlNo10_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSlNo10.GotFocus, txtIC10.GotFocus, txtID10.GotFocus, txtQty10.GotFocus
        RowNo = 9
    End Sub
    Private Sub txtSlNo11_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSlNo11.GotFocus, txtIC11.GotFocus, txtID11.GotFocus, txtQty11.GotFocus
        RowNo = 10
    End Sub
    Private Sub txtSlNo12_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSlNo12.GotFocus, txtIC12.GotFocus, txtID12.GotFocus, txtQty12.GotFocus
        RowNo = 11
    End Sub
    Private Sub txtSlNo13_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSlNo13.GotFocus, txtIC13.GotFocus, txtID13.GotFocus, txtQty13.GotFocus
        RowNo = 12
    End Sub
    Private Sub txtSlNo14_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSlNo14.GotFocus, txtIC14.GotFocus, txtID14.GotFocus, txtQty14.GotFocus
        RowNo = 13
    End Sub
    Private Sub txtSlNo15_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSlNo15.GotFocus, txtIC15.GotFocus, txtID15.GotFocus, txtQty15.GotFocus
        RowNo = 14
    End Sub
    Private Sub txtSlNo16_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSlNo16.GotFocus, txtIC16.GotFocus, txtID16.GotFocus, txtQty16.GotFocus
        RowNo = 15
    End Sub
    Private Sub txtSlNo17_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSlNo17.GotFocus, txtIC17.GotFocus, txtID17.GotFocus, txtQty17.GotFocus
        RowNo = 16
    End Sub

    ''' <summary>
    ''' The serial-number column never navigates: arrows, page keys, Home, End and Back are ignored
    ''' outright, and any other key only marks the grid as edited.
    ''' </summary>
    Private Sub txtSlNo1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSlNo17.KeyDown, txtSlNo16.KeyDown, txtSlNo15.KeyDown, txtSlNo14.KeyDown, txtSlNo13.KeyDown, txtSlNo12.KeyDown, txtSlNo11.KeyDown, txtSlNo10.KeyDown, txtSlNo9.KeyDown, txtSlNo8.KeyDown, txtSlNo7.KeyDown, txtSlNo6.KeyDown, txtSlNo5.KeyDown, txtSlNo4.KeyDown, txtSlNo3.KeyDown, txtSlNo2.KeyDown, txtSlNo1.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                Exit Sub
            Case Keys.Down
                Exit Sub
            Case Keys.Right
                Exit Sub
            Case Keys.Left
                Exit Sub
            Case Keys.PageUp
                Exit Sub
            Case Keys.PageDown
                Exit Sub
            Case Keys.Home
                Exit Sub
            Case Keys.End
                Exit Sub
            Case Keys.Back
                Exit Sub
            Case Else
                PageDataChanged = True
        End Select
    End Sub
    ''' <summary>
    ''' Writes the picker's choice into the entry under the focused row, for example PageNo 20 and
    ''' RowNo 3 give CurNo 23 and serial 24. It then hides the picker and redisplays the page.
    ''' </summary>
    Private Sub PickItems()
        CurNo = PageNo + RowNo
        pItemCode(CurNo) = SelectItems1.PickItem
        pItemDes(CurNo) = SelectItems1.PickItemDes
        pSlNo(CurNo) = CurNo + 1
        SelectItems1.Visible = False
        ' When the pick was made on the bottom screen row, the view scrolls one row so the next
        ' entry comes into sight; the clamp keeps index 499 as the last one shown.
        If RowNo = 16 Then
            PageNo = PageNo + 1
            If PageNo > 483 Then PageNo = 483
        End If
        DisplayPage(PageNo)
        ' The scrollbar is kept equal to PageNo after every move, so its value and the first
        ' displayed index never diverge.
        VScrollBar1.Value = PageNo
        PageDataChanged = True
    End Sub

    ''' <summary>
    ''' Description column keys behave like the item-code column, but without the F1 picker and with
    ''' scrolling through the description boxes.
    ''' </summary>
    Private Sub txtID1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtID17.KeyDown, txtID16.KeyDown, txtID15.KeyDown, txtID14.KeyDown, txtID13.KeyDown, txtID12.KeyDown, txtID11.KeyDown, txtID10.KeyDown, txtID9.KeyDown, txtID8.KeyDown, txtID7.KeyDown, txtID6.KeyDown, txtID5.KeyDown, txtID4.KeyDown, txtID3.KeyDown, txtID2.KeyDown, txtID1.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                ScrollUpID()
            Case Keys.Down
                ScrollDownID()
            Case Keys.Right
                Exit Sub
            Case Keys.Left
                Exit Sub
            Case Keys.PageUp
                PageUp()
            Case Keys.PageDown
                PageDown()
            Case Keys.Home
                PageHome()
            Case Keys.End
                PageEnd()
            Case Keys.Back
                PageDataChanged = True
            Case Else
                PageDataChanged = True
        End Select
    End Sub
    ''' <summary>
    ''' RowNo is left unchanged, so focus stays on the same screen row while it now shows a
    ''' different entry. For example, PageNo 10 gives -7, which is clamped to 0.
    ''' </summary>
    Private Sub PageUp()
        PageNo = PageNo - TotalRows
        If PageNo < 0 Then PageNo = 0
        DisplayPage(PageNo)
        VScrollBar1.Value = PageNo
    End Sub
    ''' <summary>
    ''' Moves one screen forward and clamps at 483, for example 470 + 17 = 487 becomes 483, so the
    ''' last page always ends at index 499.
    ''' </summary>
    Private Sub PageDown()
        PageNo = PageNo + TotalRows
        If PageNo > 483 Then PageNo = 483
        DisplayPage(PageNo)
        VScrollBar1.Value = PageNo
    End Sub
    ''' <summary>
    ''' Quantity column keys work like the other columns, but Enter jumps to the next row's
    ''' item-code box and only digit keys count as valid input.
    ''' </summary>
    Private Sub txtQty1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty1.KeyDown, txtQty10.KeyDown, txtQty11.KeyDown, txtQty12.KeyDown, txtQty13.KeyDown, txtQty14.KeyDown, txtQty15.KeyDown, txtQty16.KeyDown, txtQty17.KeyDown, txtQty2.KeyDown, txtQty3.KeyDown, txtQty4.KeyDown, txtQty5.KeyDown, txtQty6.KeyDown, txtQty7.KeyDown, txtQty8.KeyDown, txtQty9.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                ScrollUpQty()
            Case Keys.Down
                ScrollDownQty()
            Case Keys.Right
                Exit Sub
            Case Keys.Left
                Exit Sub
            Case Keys.PageUp
                PageUp()
            Case Keys.PageDown
                PageDown()
            Case Keys.Home
                PageHome()
            Case Keys.End
                PageEnd()
            Case Keys.Back
                PageDataChanged = True
            Case Keys.Enter
                ' Enter on screen row n focuses item code n + 2, one row down; on the bottom row
                ' (RowNo 16) focus stays on txtIC17 and the page does not scroll.
                Select Case RowNo
                    Case 0
                        txtIC2.Focus()
                    Case 1
                        txtIC3.Focus()
                    Case 2
                        txtIC4.Focus()
                    Case 3
                        txtIC5.Focus()
                    Case 4
                        txtIC6.Focus()
                    Case 5
                        txtIC7.Focus()
                    Case 6
                        txtIC8.Focus()
                    Case 7
                        txtIC9.Focus()
                    Case 8
                        txtIC10.Focus()
                    Case 9
                        txtIC11.Focus()
                    Case 10
                        txtIC12.Focus()
                    Case 11
                        txtIC13.Focus()
                    Case 12
                        txtIC14.Focus()
                    Case 13
                        txtIC15.Focus()
                    Case 14
                        txtIC16.Focus()
                    Case 15
                        txtIC17.Focus()
                    Case 16
                        txtIC17.Focus()
                End Select
            Case Else
                ' Only the top-row digit keys and the numeric keypad digits mark a quantity as
                ' changed.
                If e.KeyCode >= Keys.D0 And e.KeyCode <= Keys.D9 Then
                    PageDataChanged = True
                ElseIf e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9 Then
                    PageDataChanged = True
                Else
                    ' Any other key, such as Delete, Shift or a decimal point, shows the message.
                    ' The quantity box of the row in RowNo is then cleared, which is why the
                    ' GotFocus handlers must have set RowNo first.
                    MsgBox("Invalid entry please enter a number")
                    Select Case RowNo
                        Case 0
                            txtQty1.Clear()
                        Case 1
                            txtQty2.Clear()
                        Case 2
                            txtQty3.Clear()
                        Case 3
                            txtQty4.Clear()
                        Case 4
                            txtQty5.Clear()
                        Case 5
                            txtQty6.Clear()
                        Case 6
                            txtQty7.Clear()
                        Case 7
                            txtQty8.Clear()
                        Case 8
                            txtQty9.Clear()
                        Case 9
                            txtQty10.Clear()
                        Case 10
                            txtQty11.Clear()
                        Case 11
                            txtQty12.Clear()
                        Case 12
                            txtQty13.Clear()
                        Case 13
                            txtQty14.Clear()
                        Case 14
                            txtQty15.Clear()
                        Case 15
                            txtQty16.Clear()
                        Case 16
                            txtQty17.Clear()
                    End Select
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Opens an empty entry at absolute index RNo by moving entries RNo..498 up one place. Whatever
    ''' was in entry 499 is overwritten and lost.
    ''' </summary>
    Private Sub InsertRow(ByVal RNo As Integer)
        Dim Y As Integer

        Y = 499
        ' Copying runs from the top index downward so that each source is copied before it is
        ' overwritten. For RNo = 5, the loop copies 498→499 and so on down to 5→6.
        Do While Y >= RNo + 1
            ' An entry's serial number is renumbered to its new position only if it has content,
            ' so empty trailing entries keep whatever serial number they already had.
            If pItemCode(Y - 1) <> "" Or pItemDes(Y - 1) <> "" Or pQty(Y - 1) <> "" Then pSlNo(Y) = Y + 1
            pItemCode(Y) = pItemCode(Y - 1)
            pItemDes(Y) = pItemDes(Y - 1)
            pQty(Y) = pQty(Y - 1)
            pSel(Y) = pSel(Y - 1)
            Y = Y - 1
        Loop
        ' The opened entry gets its serial number (RNo + 1) straight away, even though it is
        ' blank.
        pSlNo(RNo) = RNo + 1
        pItemCode(RNo) = ""
        pItemDes(RNo) = ""
        pQty(RNo) = ""
        pSel(RNo) = False
        DisplayPage(PageNo)
        PageDataChanged = True
    End Sub
    ''' <summary>
    ''' Removes entry RNo by pulling every later entry down one place, renumbering serials from RNo
    ''' onward, and blanking entry 499. On its last pass the loop reads element 500.
    ''' </summary>
    Private Sub DelRow(ByVal RNo As Integer)
        Dim X As Integer
        X = RNo
        Do While X <= 499
            pSlNo(X) = X + 1
            pItemCode(X) = pItemCode(X + 1)
            pItemDes(X) = pItemDes(X + 1)
            pQty(X) = pQty(X + 1)
            pSel(X) = pSel(X + 1)
            X = X + 1
        Loop
        pSlNo(499) = ""
        pItemCode(499) = ""
        pItemDes(499) = ""
        pQty(499) = ""
        pSel(499) = False
        ' Scans back from the end and blanks serial numbers on empty entries until it finds the
        ' first entry with a code, description or quantity. Trailing blanks therefore show no
        ' number, and if every entry is empty the scan stops after index 0.
        X = 499
        Do
            If pItemCode(X) <> "" Or pItemDes(X) <> "" Or pQty(X) <> "" Then
                Exit Do
            Else
                pSlNo(X) = ""
                X = X - 1
            End If
        Loop Until X < 0
        DisplayPage(PageNo)
        PageDataChanged = True
    End Sub

    ''' <summary>
    ''' Pending grid edits are offered for saving before SelSystem changes, so SaveItems runs while
    ''' the previous system is still selected. Whatever the answer, the flag is cleared before the
    ''' new system's items are shown.
    ''' </summary>
    Private Sub lstSystem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSystem.SelectedIndexChanged
        If PageDataChanged = True Then
            Dim result As MsgBoxResult
            result = MsgBox("Do you want to save the items?", MsgBoxStyle.YesNo)
            If result = MsgBoxResult.Yes Then
                SaveItems()
                LoadProjItems()
                PageDataChanged = False
            Else
                PageDataChanged = False
            End If
        End If
        SelSystem = lstSystem.Text
        lblHeading.Text = SelSystem
        ShowItems()
    End Sub
    ''' <summary>
    ''' Marks the header data as edited for any key except arrows, page keys, Home and End; Back and
    ''' Delete do count as edits.
    ''' </summary>
    Private Sub CheckFormDataChanged(ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Right
                Exit Sub
            Case Keys.Left
                Exit Sub
            Case Keys.Up
                Exit Sub
            Case Keys.Down
                Exit Sub
            Case Keys.PageUp
                Exit Sub
            Case Keys.PageDown
                Exit Sub
            Case Keys.Home
                Exit Sub
            Case Keys.End
                Exit Sub
            Case Else
                FormDataChanged = True
        End Select
    End Sub
    ''' <summary>
    ''' Walks every ProjItems record by RecordCount, deletes each one whose FormNo equals SelFormNo,
    ''' and moves to the next record after each check. A new Class1 replaces MainClass, and its
    ''' connection is closed at the end.
    ''' </summary>
    Private Sub DeleteItems()
        Dim X As Integer
        MainClass = New Class1
        MainClass.OpenRecord("ProjItems")
        For X = 0 To MainClass.Record.RecordCount - 1
            If MainClass.Record.Fields("FormNo").Value = SelFormNo Then
                MainClass.Record.Delete()
            End If
            MainClass.Record.MoveNext()
        Next
        MainClass.cnn.Close()
    End Sub

    Private Sub txtSiteName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSiteName.KeyDown
        CheckFormDataChanged(e)
    End Sub
    ''' <summary>
    ''' A click on the combo counts as an edit even when the selection does not change.
    ''' </summary>
    Private Sub comWarrantyType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles comWarrantyType.Click
        FormDataChanged = True
    End Sub
    Private Sub txtWarrantyAmount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWarrantyAmount.KeyDown
        CheckFormDataChanged(e)
    End Sub
    Private Sub txtProjectValue_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtProjectValue.KeyDown
        CheckFormDataChanged(e)
    End Sub
    Private Sub txtQtNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQtNo.KeyDown
        CheckFormDataChanged(e)
    End Sub
    Private Sub txtInvNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInvNo.KeyDown
        CheckFormDataChanged(e)
    End Sub
    Private Sub txtDONo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDONo.KeyDown
        CheckFormDataChanged(e)
    End Sub
    Private Sub txtContactPerson_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtContactPerson.KeyDown
        CheckFormDataChanged(e)
    End Sub
    Private Sub txtMobile_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMobile.KeyDown
        CheckFormDataChanged(e)
    End Sub
    Private Sub txtTel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTel.KeyDown
        CheckFormDataChanged(e)
    End Sub
    Private Sub txtFax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFax.KeyDown
        CheckFormDataChanged(e)
    End Sub
    Private Sub txtEmail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEmail.KeyDown
        CheckFormDataChanged(e)
    End Sub
    Private Sub txtWeb_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWeb.KeyDown
        CheckFormDataChanged(e)
    End Sub
    Private Sub txtNotes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNotes.KeyDown
        CheckFormDataChanged(e)
    End Sub
    ''' <summary>
    ''' Resets colours only on the root-level nodes of TreeView1, which are the only nodes the
    ''' search highlights.
    ''' </summary>
    Private Sub UnSelCustomer()
        Dim X As Integer
        For X = 0 To TreeView1.Nodes.Count - 1
            TreeView1.Nodes(X).BackColor = White
            TreeView1.Nodes(X).ForeColor = Black
        Next
    End Sub
    ''' <summary>
    ''' Highlights only the first root node whose text starts with the typed text, for example "ab"
    ''' matches "ABC Ltd" because comparison is case-insensitive. Selection and scroll position are
    ''' left unchanged. With an empty search, Left(..., 0) returns "" and so the first node is
    ''' highlighted.
    ''' </summary>
    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        Dim X, PrefixLength As Integer
        Dim Prefix As String = ""
        UnSelCustomer()
        Prefix = txtSearch.Text
        PrefixLength = Len(Prefix)
        For X = 0 To TreeView1.Nodes.Count - 1
            If Strings.Left(TreeView1.Nodes(X).Text, PrefixLength) = Prefix Then
                TreeView1.Nodes(X).ForeColor = White
                TreeView1.Nodes(X).BackColor = SteelBlue
                Exit Sub
            End If
        Next
    End Sub


    ''' <summary>
    ''' Any click in the tree clears the search highlight.
    ''' </summary>
    Private Sub TreeView1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeView1.Click
        UnSelCustomer()
    End Sub
    ''' <summary>
    ''' Deletes the selected system only after confirmation and only when CheckItemsInSystem finds
    ''' no ProjItems rows for it. At most one SystemInstalled record is removed, because the loop
    ''' exits after the first match.
    ''' </summary>
    Private Sub DeleteSystem()
        Dim result As MsgBoxResult
        Dim I As Integer
        Dim DelRec As Boolean
        result = MsgBox("Are you sure you want to delete the system " + SelSystem + " ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo)
        If result = MsgBoxResult.Yes Then
            If CheckItemsInSystem() Then
                MsgBox("Please delete the items installed for this system and then delete the system")
                Exit Sub
            End If
            MainClass = New Class1()
            MainClass.OpenRecord("SystemInstalled")
            For I = 0 To MainClass.Record.RecordCount - 1
                ' FormNo and SystemName must both match; VB's And evaluates both field reads.
                DelRec = MainClass.Record.Fields("FormNo").Value = SelFormNo And MainClass.Record.Fields("SystemName").Value = SelSystem
                If DelRec = True Then
                    MainClass.Record.Delete()
                    Exit For
                End If
                MainClass.Record.MoveNext()
            Next
            MainClass.cnn.Close()
            ' Clearing SelSystem before ShowItems means the grid is rebuilt with no system
            ' selected.
            SelSystem = ""
            ShowItems()
        End If
    End Sub

    ''' <summary>
    ''' Moves the quantity cursor down one row. Past the bottom screen row, focus stays on row 17
    ''' and the data scroll up by one instead. At PageNo 483 this just redisplays the same page.
    ''' </summary>
    Private Sub ScrollDownQty()
        RowNo = RowNo + 1
        If RowNo > 16 Then
            RowNo = 16
            PageNo = PageNo + 1
            If PageNo > 483 Then PageNo = 483
            DisplayPage(PageNo)
            VScrollBar1.Value = PageNo
        Else
            ' Focusing the box fires its GotFocus handler, which sets RowNo again to the same
            ' value.
            Select Case RowNo
                Case 0
                    txtQty1.Focus()
                Case 1
                    txtQty2.Focus()
                Case 2
                    txtQty3.Focus()
                Case 3
                    txtQty4.Focus()
                Case 4
                    txtQty5.Focus()
                Case 5
                    txtQty6.Focus()
                Case 6
                    txtQty7.Focus()
                Case 7
                    txtQty8.Focus()
                Case 8
                    txtQty9.Focus()
                Case 9
                    txtQty10.Focus()
                Case 10
                    txtQty11.Focus()
                Case 11
                    txtQty12.Focus()
                Case 12
                    txtQty13.Focus()
                Case 13
                    txtQty14.Focus()
                Case 14
                    txtQty15.Focus()
                Case 15
                    txtQty16.Focus()
                Case 16
                    txtQty17.Focus()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Same downward movement as ScrollDownQty, but through the description boxes.
    ''' </summary>
    Private Sub ScrollDownID()
        RowNo = RowNo + 1
        If RowNo > 16 Then
            RowNo = 16
            PageNo = PageNo + 1
            If PageNo > 483 Then PageNo = 483
            DisplayPage(PageNo)
            VScrollBar1.Value = PageNo
        Else
            Select Case RowNo
                Case 0
                    txtID1.Focus()
                Case 1
                    txtID2.Focus()
                Case 2
                    txtID3.Focus()
                Case 3
                    txtID4.Focus()
                Case 4
                    txtID5.Focus()
                Case 5
                    txtID6.Focus()
                Case 6
                    txtID7.Focus()
                Case 7
                    txtID8.Focus()
                Case 8
                    txtID9.Focus()
                Case 9
                    txtID10.Focus()
                Case 10
                    txtID11.Focus()
                Case 11
                    txtID12.Focus()
                Case 12
                    txtID13.Focus()
                Case 13
                    txtID14.Focus()
                Case 14
                    txtID15.Focus()
                Case 15
                    txtID16.Focus()
                Case 16
                    txtID17.Focus()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Same downward movement as ScrollDownQty, but through the item-code boxes.
    ''' </summary>
    Private Sub ScrollDownIC()
        RowNo = RowNo + 1
        If RowNo > 16 Then
            RowNo = 16
            PageNo = PageNo + 1
            If PageNo > 483 Then PageNo = 483
            DisplayPage(PageNo)
            VScrollBar1.Value = PageNo
        Else
            Select Case RowNo
                Case 0
                    txtIC1.Focus()
                Case 1
                    txtIC2.Focus()
                Case 2
                    txtIC3.Focus()
                Case 3
                    txtIC4.Focus()
                Case 4
                    txtIC5.Focus()
                Case 5
                    txtIC6.Focus()
                Case 6
                    txtIC7.Focus()
                Case 7
                    txtIC8.Focus()
                Case 8
                    txtIC9.Focus()
                Case 9
                    txtIC10.Focus()
                Case 10
                    txtIC11.Focus()
                Case 11
                    txtIC12.Focus()
                Case 12
                    txtIC13.Focus()
                Case 13
                    txtIC14.Focus()
                Case 14
                    txtIC15.Focus()
                Case 15
                    txtIC16.Focus()
                Case 16
                    txtIC17.Focus()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Returns True as soon as a ProjItems record matches both SelFormNo and SelSystem, and False
    ''' when none match. The match reads field "System", while SystemInstalled uses "SystemName".
    ''' The connection is closed on both paths.
    ''' </summary>
    Private Function CheckItemsInSystem() As Boolean
        Dim X As Integer
        CheckItemsInSystem = False
        MainClass = New Class1
        MainClass.OpenRecord("ProjItems")
        For X = 0 To MainClass.Record.RecordCount - 1
            If MainClass.Record.Fields("FormNo").Value = SelFormNo And MainClass.Record.Fields("System").Value = SelSystem Then
                CheckItemsInSystem = True
                Exit For
            End If
            MainClass.Record.MoveNext()
        Next
        MainClass.cnn.Close()
    End Function


    Private Sub gbItems_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbItems.Enter

    End Sub

    ''' <summary>
    ''' Passes the current form number to the service-history dialog, shows it modally, and disposes
    ''' it once it closes.
    ''' </summary>
    Private Sub btService_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btService.Click
        frmServiceHistory.SelFormNo = SelFormNo
        frmServiceHistory.ShowDialog()
        frmServiceHistory.Dispose()
    End Sub

    ''' <summary>
    ''' AskToSave runs first, so pending edits are dealt with before the selection changes. The tree
    ''' is then reloaded for the chosen type, the form number and system are reset, and the header
    ''' and grid are redrawn empty.
    ''' </summary>
    Private Sub lstType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstType.Click
        AskToSave()
        lblSelectedProjects.Text = lstType.Text
        LoadCustTreeView(lstType.Text)
        SelFormNo = 0
        SelSystem = ""
        ShowForm()
        ShowItems()
    End Sub
End Class
