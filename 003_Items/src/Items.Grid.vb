' Keeps an in-memory copy of the Items table and shows one supplier's items in a fixed grid of 20
' text-box rows, scrolled by a vertical bar. LoadData copies every record into parallel master
' arrays, LoadPage filters those by supplier into parallel page arrays, and DisplayPage writes a
' 20-row window of the page arrays into the boxes, starting at PageNo. Delete removes one record,
' renumbers RecNo through IndexData, then ViewRefresh rebuilds everything in that same order.
' Option Compare Text makes every string "=" here case-insensitive, so supplier filtering and
' record matching ignore letter case.
Option Compare Text
Imports ADODB
Partial Public Class Items
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Positions every control from a 10-pixel origin by moving two cursors, left1 and top1, and
    ''' sizes the description column to whatever width the control has. Tab order runs 0 to 2
    ''' through the supplier and edit boxes, 3 to 42 through the grid row by row (code, then
    ''' description), and 43 and 44 last for the two header boxes.
    ''' </summary>
    Private Sub ArrangeControls()

        Dim left0 As Integer = 10
        Dim top0 As Integer = 10
        Dim left1 As Integer = left0
        Dim top1 As Integer = top0

        ' The description column takes whatever width is left over, and the trailing 20 matches
        ' the scroll bar's width. Example: Width 600 and ItemCodeColWidth 100 give 600 - 10 - 100
        ' - 20 = 470.
        ItemDesWidth = Me.Width - left1 - ItemCodeColWidth - 20
        ItemCodeWidth = ItemCodeColWidth

        With lblSupplier
            .Left = left1
            .Top = top1
        End With

        ' Each label gets a 100-pixel slot, and its input box starts right after it on the same
        ' line.
        left1 = left1 + 100

        With comSupplier
            .Left = left1
            .Top = top1
            .TabIndex = 0
        End With

        ' Form lines are 30 pixels apart, so the supplier line is at top 10 and the item code line
        ' at top 40.
        top1 = top1 + 30
        left1 = left0

        With lblItemCode
            .Left = left1
            .Top = top1
        End With

        left1 = left1 + 100

        With Me.txtItemCode
            .Left = left1
            .Top = top1
            .TabIndex = 1
        End With

        left1 = left0
        top1 = top1 + 30

        With Me.lblItemDes
            .Left = left1
        End With

        left1 = left1 + 100

        With Me.txtItemDes
            .Left = left1
            .Top = top1
            .TabIndex = 2
        End With

        left1 = left0
        ' The larger 80-pixel gap leaves room below the description box before the grid header
        ' starts.
        top1 = top1 + 80

        With txtHItemCode
            .Left = left1
            .Top = top1
            .Width = ItemCodeWidth
            .TabIndex = 43
        End With

        ' Stepping by width minus 1 makes neighbouring boxes share one pixel of border instead of
        ' drawing a double line.
        left1 = left1 + ItemCodeWidth - 1

        With txtHItemDes
            .Left = left1
            .Top = top1
            .Width = ItemDesWidth
            .TabIndex = 44
        End With

        left1 = left0
        ' The first grid row starts one pixel above the header's bottom edge, so their borders
        ' overlap the same way the columns do.
        top1 = top1 + txtHItemCode.Height - 1

        With VScrollBar1
            .Left = left0 - 1 + ItemCodeColWidth + ItemDesColWidth
            .Top = top1
            .Width = 20
            ' The bar's height is derived from the row height, so it scales if the text box font
            ' or height changes.
            .Height = 19 * txtIC1.Height + 2
            .Visible = False
        End With

        ' From here every row repeats one pattern: the code box at left0, the description box at
        ' left0 + ItemCodeWidth - 1, white background, and tab indices 2n+1 and 2n+2 for row n.
        ' With a row height of 20, the rows' tops step by 19 pixels.
        With txtIC1
            .Left = left1
            .Top = top1
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 3
        End With

        left1 = left1 + ItemCodeWidth - 1

        With txtID1
            .Left = left1
            .Top = top1
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 4
        End With

        left1 = left0
        ' Every row uses txtIC1.Height as its step, so all grid boxes are assumed to share that
        ' height.
        top1 = top1 + txtIC1.Height - 1

        With txtIC2
            .Left = left1
            .Top = top1
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 5
        End With

        left1 = left1 + ItemCodeWidth - 1

        With txtID2
            .Left = left1
            .Top = top1
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 6
        End With

        left1 = left0
        top1 = top1 + txtIC1.Height - 1

        With txtIC3
            .Left = left1
            .Top = top1
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 7
        End With

        left1 = left1 + ItemCodeWidth - 1

        With txtID3
            .Left = left1
            .Top = top1
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 8
        End With

        left1 = left0
        top1 = top1 + txtIC1.Height - 1

        With txtIC4
            .Left = left1
            .Top = top1
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 9
        End With

        left1 = left1 + ItemCodeWidth - 1
        With txtID4
            .Left = left1
            .Top = top1
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 10
        End With

        left1 = left0
        top1 = top1 + txtIC1.Height - 1

        With txtIC5
            .Left = left1
            .Top = top1
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 11
        End With

        left1 = left1 + ItemCodeWidth - 1

        With txtID5
            .Left = left1
            .Top = top1
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 12
        End With

        left1 = left0
        top1 = top1 + txtIC1.Height - 1

        With txtIC6
            .Left = left1
            .Top = top1
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 13
        End With

        left1 = left1 + ItemCodeWidth - 1

        With txtID6
            .Left = left1
            .Top = top1
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 14
        End With

        left1 = left0
        top1 = top1 + txtIC1.Height - 1

        With txtIC7
            .Left = left1
            .Top = top1
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 15
        End With

        left1 = left1 + ItemCodeWidth - 1
        With txtID7
            .Left = left1
            .Top = top1
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 16
        End With

        left1 = left0
        top1 = top1 + txtIC1.Height - 1

        With txtIC8
            .Left = left1
            .Top = top1
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 17
        End With

        left1 = left1 + ItemCodeWidth - 1

        With txtID8
            .Left = left1
            .Top = top1
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 18
        End With

        left1 = left0
        top1 = top1 + txtIC1.Height - 1

        With txtIC9
            .Left = left1
            .Top = top1
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 19
        End With

        left1 = left1 + ItemCodeWidth - 1
        With txtID9
            .Left = left1
            .Top = top1
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 20
        End With

        left1 = left0
        top1 = top1 + txtIC1.Height - 1

        With txtIC10
            .Left = left1
            .Top = top1
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 21
        End With

        left1 = left1 + ItemCodeWidth - 1
        With txtID10
            .Left = left1
            .Top = top1
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 22
        End With

        left1 = left0
        top1 = top1 + txtIC1.Height - 1

        With txtIC11
            .Left = left1
            .Top = top1
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 23
        End With

        left1 = left1 + ItemCodeWidth - 1
        With txtID11
            .Left = left1
            .Top = top1
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 24
        End With

        left1 = left0
        top1 = top1 + txtIC1.Height - 1

        With txtIC12
            .Left = left1
            .Top = top1
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 25
        End With

        left1 = left1 + ItemCodeWidth - 1
        With txtID12
            .Left = left1
            .Top = top1
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 26
        End With

        left1 = left0
        top1 = top1 + txtIC1.Height - 1

        With txtIC13
            .Left = left1
            .Top = top1
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 27
        End With

        left1 = left1 + ItemCodeWidth - 1
        With txtID13
            .Left = left1
            .Top = top1
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 28
        End With

        left1 = left0
        top1 = top1 + txtIC1.Height - 1

        With txtIC14
            .Left = left1
            .Top = top1
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 29
        End With

        left1 = left1 + ItemCodeWidth - 1
        With txtID14
            .Left = left1
            .Top = top1
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 30
        End With

        left1 = left0
        top1 = top1 + txtIC1.Height - 1

        With txtIC15
            .Left = left1
            .Top = top1
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 31
        End With

        left1 = left1 + ItemCodeWidth - 1
        With txtID15
            .Left = left1
            .Top = top1
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 32
        End With

        left1 = left0
        top1 = top1 + txtIC1.Height - 1

        With txtIC16
            .Left = left1
            .Top = top1
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 33
        End With

        left1 = left1 + ItemCodeWidth - 1
        With txtID16
            .Left = left1
            .Top = top1
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 34
        End With

        left1 = left0
        top1 = top1 + txtIC1.Height - 1

        With txtIC17
            .Left = left1
            .Top = top1
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 35
        End With

        left1 = left1 + ItemCodeWidth - 1
        With txtID17
            .Left = left1
            .Top = top1
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 36
        End With

        left1 = left0
        top1 = top1 + txtIC1.Height - 1

        With txtIC18
            .Left = left1
            .Top = top1
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 37
        End With

        left1 = left1 + ItemCodeWidth - 1
        With txtID18
            .Left = left1
            .Top = top1
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 38
        End With

        left1 = left0
        top1 = top1 + txtIC1.Height - 1

        With txtIC19
            .Left = left1
            .Top = top1
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 39
        End With

        left1 = left1 + ItemCodeWidth - 1
        With txtID19
            .Left = left1
            .Top = top1
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 40
        End With

        left1 = left0
        top1 = top1 + txtIC1.Height - 1

        With txtIC20
            .Left = left1
            .Top = top1
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 41

        End With

        left1 = left1 + ItemCodeWidth - 1

        With txtID20
            .Left = left1
            .Top = top1
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 42
        End With

        ' This runs after all rows have been set back to white, so whatever SelectRow does to the
        ' rows is not overwritten by the layout.
        SelectRow(SelRowNo)

        ' Example: 25 items make the bar visible with Maximum 24. With 20 or fewer items, every
        ' item fits in the grid and the bar stays hidden.
        If PageListCount > 20 Then
            VScrollBar1.Visible = True
            VScrollBar1.Maximum = PageListCount - 1
        Else
            VScrollBar1.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Builds the page arrays from the master arrays in two passes: the first counts the matches so
    ''' the arrays can be sized, and the second copies them in their original order. It then rewinds
    ''' scrolling to the top and draws the first window. The match is case-insensitive under Option
    ''' Compare Text.
    ''' </summary>
    Private Sub LoadPage(ByVal SupName As String)
        PageListCount = 0
        For i As Integer = 0 To ItemListCount - 1
            If SupName = Supplier(i) Then
                PageListCount += 1
            End If
        Next

        ' ReDim takes an upper bound, so each array gets PageListCount + 1 elements. DisplayPage
        ' reads the spare element at index PageListCount for the row after the last item, and that
        ' slot keeps its default value.
        ReDim pItemCode(PageListCount)
        ReDim pItemDescription(PageListCount)
        ReDim pRecNo(PageListCount)

        ' The counter is reset so that it doubles as the write index. It ends equal to the same
        ' count as the first pass.
        PageListCount = 0
        For i As Integer = 0 To ItemListCount - 1
            If SupName = Supplier(i) Then
                pItemCode(PageListCount) = ItemCode(i)
                pItemDescription(PageListCount) = ItemDescription(i)
                pRecNo(PageListCount) = RecNo(i)
                PageListCount += 1
            End If
        Next

        ' Resetting the bar and PageNo together keeps the scroll position and the grid's top item
        ' in agreement when the supplier changes.
        VScrollBar1.Value = 0

        If PageListCount > 20 Then
            VScrollBar1.Visible = True
            VScrollBar1.Maximum = PageListCount - 1
        Else
            VScrollBar1.Visible = False
        End If

        PageNo = 0

        Call DisplayPage(PageNo)

    End Sub
    ''' <summary>
    ''' Blanks all 60 grid boxes: 20 code, 20 description and 20 hidden record-number boxes.
    ''' DisplayPage stops filling early on short lists, so without this step rows past the last item
    ''' would keep text from the previous supplier or scroll position.
    ''' </summary>
    Private Sub ClearPage()

        txtIC1.Text = ""
        txtIC2.Text = ""
        txtIC3.Text = ""
        txtIC4.Text = ""
        txtIC5.Text = ""
        txtIC6.Text = ""
        txtIC7.Text = ""
        txtIC8.Text = ""
        txtIC9.Text = ""
        txtIC10.Text = ""
        txtIC11.Text = ""
        txtIC12.Text = ""
        txtIC13.Text = ""
        txtIC14.Text = ""
        txtIC15.Text = ""
        txtIC16.Text = ""
        txtIC17.Text = ""
        txtIC18.Text = ""
        txtIC19.Text = ""
        txtIC20.Text = ""

        txtID1.Text = ""
        txtID2.Text = ""
        txtID3.Text = ""
        txtID4.Text = ""
        txtID5.Text = ""
        txtID6.Text = ""
        txtID7.Text = ""
        txtID8.Text = ""
        txtID9.Text = ""
        txtID10.Text = ""
        txtID11.Text = ""
        txtID12.Text = ""
        txtID13.Text = ""
        txtID14.Text = ""
        txtID15.Text = ""
        txtID16.Text = ""
        txtID17.Text = ""
        txtID18.Text = ""
        txtID19.Text = ""
        txtID20.Text = ""

        txtRec1.Text = ""
        txtRec2.Text = ""
        txtRec3.Text = ""
        txtRec4.Text = ""
        txtRec5.Text = ""
        txtRec6.Text = ""
        txtRec7.Text = ""
        txtRec8.Text = ""
        txtRec9.Text = ""
        txtRec10.Text = ""
        txtRec11.Text = ""
        txtRec12.Text = ""
        txtRec13.Text = ""
        txtRec14.Text = ""
        txtRec15.Text = ""
        txtRec16.Text = ""
        txtRec17.Text = ""
        txtRec18.Text = ""
        txtRec19.Text = ""
        txtRec20.Text = ""
    End Sub

    ''' <summary>
    ''' Fills grid rows top-down from page index CursorPos, which is the top item and not a page
    ''' number. Each row is written before the bound check that follows it, so filling stops after
    ''' the first row whose index reaches PageListCount. That row shows the spare array slot.
    ''' Example: 3 items and CursorPos 0 fill rows 1 to 3 with items 0 to 2, row 4 with the spare
    ''' slot, then exit.
    ''' </summary>
    Private Sub DisplayPage(ByVal CursorPos As Integer)

        Dim p As Integer

        ClearPage()

        ' An empty page leaves the grid cleared. Without this early exit, row 1 would read element
        ' 0 of the page arrays.
        If PageListCount = 0 Then
            Exit Sub
        Else
            p = CursorPos
        End If

        ' The first row is read before any bound check, so CursorPos must lie between 0 and
        ' PageListCount.
        txtIC1.Text = pItemCode(p)
        txtID1.Text = pItemDescription(p)
        txtRec1.Text = pRecNo(p)

        ' Example: with 25 items and CursorPos 15, rows 1 to 10 show items 15 to 24, row 11 shows
        ' the spare slot, and rows 12 to 20 stay blank.
        If p > PageListCount - 1 Then
            Exit Sub
        Else
            p += 1
        End If

        txtIC2.Text = pItemCode(p)
        txtID2.Text = pItemDescription(p)
        txtRec2.Text = pRecNo(p)


        If p > PageListCount - 1 Then
            Exit Sub
        Else
            p += 1
        End If

        txtIC3.Text = pItemCode(p)
        txtID3.Text = pItemDescription(p)
        txtRec3.Text = pRecNo(p)

        If p > PageListCount - 1 Then
            Exit Sub
        Else
            p += 1
        End If

        txtIC4.Text = pItemCode(p)
        txtID4.Text = pItemDescription(p)
        txtRec4.Text = pRecNo(p)

        If p > PageListCount - 1 Then
            Exit Sub
        Else
            p += 1
        End If

        txtIC5.Text = pItemCode(p)
        txtID5.Text = pItemDescription(p)
        txtRec5.Text = pRecNo(p)

        If p > PageListCount - 1 Then
            Exit Sub
        Else
            p += 1
        End If

        txtIC6.Text = pItemCode(p)
        txtID6.Text = pItemDescription(p)
        txtRec6.Text = pRecNo(p)

        If p > PageListCount - 1 Then
            Exit Sub
        Else
            p += 1
        End If

        txtIC7.Text = pItemCode(p)
        txtID7.Text = pItemDescription(p)
        txtRec7.Text = pRecNo(p)

        If p > PageListCount - 1 Then
            Exit Sub
        Else
            p += 1
        End If

        txtIC8.Text = pItemCode(p)
        txtID8.Text = pItemDescription(p)
        txtRec8.Text = pRecNo(p)

        If p > PageListCount - 1 Then
            Exit Sub
        Else
            p += 1
        End If

        txtIC9.Text = pItemCode(p)
        txtID9.Text = pItemDescription(p)
        txtRec9.Text = pRecNo(p)

        If p > PageListCount - 1 Then
            Exit Sub
        Else
            p += 1
        End If

        txtIC10.Text = pItemCode(p)
        txtID10.Text = pItemDescription(p)
        txtRec10.Text = pRecNo(p)

        If p > PageListCount - 1 Then
            Exit Sub
        Else
            p += 1
        End If

        txtIC11.Text = pItemCode(p)
        txtID11.Text = pItemDescription(p)
        txtRec11.Text = pRecNo(p)

        If p > PageListCount - 1 Then
            Exit Sub
        Else
            p += 1
        End If

        txtIC12.Text = pItemCode(p)
        txtID12.Text = pItemDescription(p)
        txtRec12.Text = pRecNo(p)

        If p > PageListCount - 1 Then
            Exit Sub
        Else
            p += 1
        End If

        txtIC13.Text = pItemCode(p)
        txtID13.Text = pItemDescription(p)
        txtRec13.Text = pRecNo(p)

        If p > PageListCount - 1 Then
            Exit Sub
        Else
            p += 1
        End If

        txtIC14.Text = pItemCode(p)
        txtID14.Text = pItemDescription(p)
        txtRec14.Text = pRecNo(p)

        If p > PageListCount - 1 Then
            Exit Sub
        Else
            p += 1
        End If

        txtIC15.Text = pItemCode(p)
        txtID15.Text = pItemDescription(p)
        txtRec15.Text = pRecNo(p)

        If p > PageListCount - 1 Then
            Exit Sub
        Else
            p += 1
        End If

        txtIC16.Text = pItemCode(p)
        txtID16.Text = pItemDescription(p)
        txtRec16.Text = pRecNo(p)

        If p > PageListCount - 1 Then
            Exit Sub
        Else
            p += 1
        End If

        txtIC17.Text = pItemCode(p)
        txtID17.Text = pItemDescription(p)
        txtRec17.Text = pRecNo(p)

        If p > PageListCount - 1 Then
            Exit Sub
        Else
            p += 1
        End If

        txtIC18.Text = pItemCode(p)
        txtID18.Text = pItemDescription(p)
        txtRec18.Text = pRecNo(p)

        If p > PageListCount - 1 Then
            Exit Sub
        Else
            p += 1
        End If

        txtIC19.Text = pItemCode(p)
        txtID19.Text = pItemDescription(p)
        txtRec19.Text = pRecNo(p)

        If p > PageListCount - 1 Then
            Exit Sub
        Else
            p += 1
        End If

        txtIC20.Text = pItemCode(p)
        txtID20.Text = pItemDescription(p)
        txtRec20.Text = pRecNo(p)

        If p > PageListCount - 1 Then
            Exit Sub
        Else
            p += 1
        End If

    End Sub

    ''' <summary>
    ''' Copies the whole Items table into the four parallel master arrays, one element per record in
    ''' the order OpenTable returns them. ItemListCount is then set to the record count, and
    ''' LoadPage relies on it as the loop limit.
    ''' </summary>
    Public Sub LoadData()

        Dim RecCount As Integer = 0
        Dim i As Integer = 0

        Call OpenTable("Items")

        ' This relies on OpenTable giving a recordset whose RecordCount is the real number of
        ' rows. ADO reports -1 for cursors that cannot count, and then nothing would be loaded.
        RecCount = Record.RecordCount
        ' As in LoadPage, each array gets one element more than the record count.
        ReDim Supplier(RecCount)
        ReDim ItemCode(RecCount)
        ReDim ItemDescription(RecCount)
        ReDim RecNo(RecCount)

        ItemListCount = RecCount

        For i = 0 To RecCount - 1
            Supplier(i) = Record.Fields("Supplier").Value
            ItemCode(i) = Record.Fields("ItemCode").Value
            ItemDescription(i) = Record.Fields("ItemDescription").Value
            RecNo(i) = Record.Fields("RecNo").Value
            Record.MoveNext()
        Next

        ' The grid works only from the arrays filled above, so the connection is closed as soon as
        ' reading ends.
        cnn.Close()
    End Sub

    ''' <summary>
    ''' Rewrites the RecNo field as 0, 1, 2 … in recordset order, so record numbers stay consecutive
    ''' after a delete. Example: after RecNo 2 is removed from 0 to 3, the remaining records 0, 1
    ''' and 3 become 0, 1 and 2.
    ''' </summary>
    Private Sub IndexData()

        Dim RecCount As Integer

        Call OpenTable("Items")

        RecCount = Record.RecordCount

        ' Update with a field name and value changes the current record only, so each MoveNext
        ' moves the write to the next row.
        For i As Integer = 0 To RecCount - 1
            Record.Update("RecNo", i)
            Record.MoveNext()
        Next

        cnn.Close()
    End Sub

    ''' <summary>
    ''' Deletes the one record whose RecNo equals txtRecMain.Text, after the user confirms. It then
    ''' renumbers and reloads so the grid and the master arrays match the table again.
    ''' </summary>
    Public Sub Delete()

        Dim RecCount As Integer

        Call UnSelectRow(RowNo)

        ' An empty item code box means no item is loaded into the edit fields, so nothing is
        ' opened or changed.
        If txtItemCode.Text = "" Then
            MsgBox("Please select the item to delete")
        Else

            ' vbCritical shows the error icon. Only a Yes answer continues, and No returns without
            ' touching the table.
            If MsgBox("Are you sure you want to delete this item?", vbYesNo + vbCritical, "Delete Item") = vbYes Then
                Call OpenTable("Items")

                RecCount = Record.RecordCount

                Dim i As Integer

                For i = 0 To RecCount - 1
                    ' Only the first match is deleted because the loop exits right after the
                    ' delete. If no record matches, nothing is deleted, but the table is still
                    ' renumbered and the view is still refreshed.
                    If txtRecMain.Text = Record.Fields("RecNo").Value Then
                        Record.Delete()
                        ' The cursor advances only on records that did not match, so it never
                        ' moves off a deleted row.
                        Exit For
                    Else : Record.MoveNext()

                    End If
                Next

                cnn.Close()

                ' Renumbering must follow the delete and come before ViewRefresh, so the reloaded
                ' arrays carry the new consecutive RecNo values.
                Call IndexData()

                Call ViewRefresh()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the view in dependency order: master arrays first, then the supplier list, then the
    ''' supplier's page filtered from those arrays, then the grid window. The edit boxes are cleared
    ''' at the end.
    ''' </summary>
    Public Sub ViewRefresh()

        Call LoadData()

        Call LoadSupplier()

        ' LoadPage resets PageNo to 0, so the DisplayPage call that follows redraws from the top
        ' item.
        Call LoadPage(comSupplier.Text)

        Call DisplayPage(PageNo)

        ' Clearing the item code box also puts Delete back into its "nothing selected" state.
        txtItemCode.Text = ""
        txtItemDes.Text = ""

    End Sub

    ''' <summary>
    ''' A click on the control's own background, rather than on a grid box, drops the current row
    ''' selection.
    ''' </summary>
    Private Sub Items_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Call UnSelectRow(SelRowNo)
    End Sub

    ''' <summary>
    ''' Starts both column widths at their defaults. ArrangeControls recalculates the description
    ''' width from the control's width on each resize.
    ''' </summary>
    Private Sub Items_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ItemCodeWidth = ItemCodeColWidth
        ItemDesWidth = ItemDesColWidth
        PageNo = 0
        AddNewFlag = False

    End Sub

    ''' <summary>
    ''' Key presses in the supplier list and the two edit boxes are passed unchanged to the host
    ''' through the FormKeydown event.
    ''' </summary>
    Private Sub comSupplier_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtItemCode.KeyDown, txtItemDes.KeyDown, comSupplier.KeyDown
        RaiseEvent FormKeydown(e)
    End Sub

    ''' <summary>
    ''' Choosing another supplier reloads the page from the top, empties the edit boxes and clears
    ''' the row selection, since the rows now hold different items.
    ''' </summary>
    Private Sub comSupplier_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comSupplier.SelectedIndexChanged
        Call LoadPage(comSupplier.Text)

        txtItemCode.Text = ""
        txtItemDes.Text = ""
        Call UnSelectRow(SelRowNo)

    End Sub

    Private Sub VScrollBar1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar1.Scroll

        ' PageNo is the index of the top item, not a page count. A value of 5 shows items 5 to 24.
        ' Value changes only after this event, so the new position is taken from e.
        PageNo = e.NewValue

        ' The rows now hold different items, so the selection is cleared rather than left on the
        ' same screen row.
        Call DisplayPage(PageNo)
        Call UnSelectRow(SelRowNo)

    End Sub

    ''' <summary>
    ''' Re-running the whole layout on every resize lets the description column and the header
    ''' stretch with the control's width.
    ''' </summary>
    Private Sub Items_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        Call ArrangeControls()

    End Sub


End Class
