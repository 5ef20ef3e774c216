' Shows the items of one supplier in a fixed grid of twenty rows, each with a code box, a
' description box and a record-number box, and lets the caller read back the chosen item. LoadData
' copies every row of the Items table into parallel master arrays. LoadPage filters those by
' supplier name into the parallel p-arrays and PageListCount, and DisplayPage writes up to twenty
' consecutive entries into the boxes, starting at a given index. The supplier list, the scroll bar
' and ViewRefresh all drive that chain, while ArrangeControls only moves and sizes the boxes.
' Option Compare Text makes every string = here ignore case, which affects both the supplier match
' and the record-number lookup.
Option Compare Text
Option Strict Off
Imports ADODB

Partial Public Class SelectItems
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Lays everything out from a top-left margin of 10, using X and Y as a running cursor: first
    ''' the supplier line, then a header row, then twenty item rows, each a code box followed by its
    ''' description box. Tab order runs from the supplier list (0) through the rows' code and
    ''' description boxes (3 to 42), and only then reaches the header boxes (43 and 44).
    ''' </summary>
    Private Sub ArrangeControls()

        Dim StartX As Integer = 10
        Dim StartY As Integer = 10

        Dim X As Integer = StartX
        Dim Y As Integer = StartY

        ' The description gets the width left after the left margin, the code column and 20 pixels
        ' on the right, which the 20-wide scroll bar fills. With a control 500 wide and a code
        ' column of 100, that is 500 - 10 - 100 - 20 = 370, so the description box runs from 109
        ' to 479.
        ItemDesWidth = Me.Width - X - ItemCodeColWidth - 20
        ItemCodeWidth = ItemCodeColWidth

        With lblSupplier
            .Left = X
            .Top = Y
        End With

        ' The supplier list sits 100 pixels right of its label, on the same line.
        X = X + 100

        With comSupplier
            .Left = X
            .Top = Y
            .TabIndex = 0
        End With

        ' The header boxes start 30 pixels below the supplier line.
        Y = Y + 30
        X = StartX

        With txtHItemCode
            .Left = X
            .Top = Y
            .Width = ItemCodeWidth
            .TabIndex = 43
        End With

        ' Stepping X by width - 1 makes each description box start one pixel inside its code box,
        ' so the two share a single border line.
        X = X + ItemCodeWidth - 1

        With txtHItemDes
            .Left = X
            .Top = Y
            .Width = ItemDesWidth
            .TabIndex = 44
        End With

        X = StartX
        ' Stepping Y by height - 1 overlaps the first item row with the header's bottom edge by
        ' one pixel, and every later row repeats that step.
        Y = Y + txtHItemCode.Height - 1

        With VScrollBar1
            ' ItemDesColWidth returns the description width just worked out from the control's
            ' width, so the bar stays at the right of the resized column.
            .Left = StartX - 1 + ItemCodeColWidth + ItemDesColWidth
            .Top = Y
            .Width = 20
            .Height = (19 * txtIC1.Height) + 2
            ' The bar is hidden here; the test at the end of the method shows it again only when
            ' the list has more than 20 items.
            .Visible = False
        End With

        With txtIC1
            .Left = X
            .Top = Y
            .Width = ItemCodeWidth
            ' Row boxes are set to white, while the header boxes keep whatever colour they already
            ' had.
            .BackColor = Color.White
            .TabIndex = 3
        End With

        X = X + ItemCodeWidth - 1

        With txtID1
            .Left = X
            .Top = Y
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 4
        End With

        X = StartX
        ' Every row step uses txtIC1's height, so all rows are placed as if they were as tall as
        ' the first one.
        Y = Y + txtIC1.Height - 1

        With txtIC2
            .Left = X
            .Top = Y
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 5
        End With

        X = X + ItemCodeWidth - 1

        With txtID2
            .Left = X
            .Top = Y
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 6
        End With

        X = StartX
        Y = Y + txtIC1.Height - 1

        With txtIC3
            .Left = X
            .Top = Y
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 7
        End With

        X = X + ItemCodeWidth - 1

        With txtID3
            .Left = X
            .Top = Y
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 8
        End With

        X = StartX
        Y = Y + txtIC1.Height - 1

        With txtIC4
            .Left = X
            .Top = Y
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 9
        End With

        X = X + ItemCodeWidth - 1

        With txtID4
            .Left = X
            .Top = Y
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 10
        End With

        X = StartX
        Y = Y + txtIC1.Height - 1

        With txtIC5
            .Left = X
            .Top = Y
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 11
        End With

        X = X + ItemCodeWidth - 1

        With txtID5
            .Left = X
            .Top = Y
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 12
        End With

        X = StartX
        Y = Y + txtIC1.Height - 1

        With txtIC6
            .Left = X
            .Top = Y
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 13
        End With

        X = X + ItemCodeWidth - 1

        With txtID6
            .Left = X
            .Top = Y
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 14
        End With

        X = StartX
        Y = Y + txtIC1.Height - 1

        With txtIC7
            .Left = X
            .Top = Y
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 15
        End With

        X = X + ItemCodeWidth - 1

        With txtID7
            .Left = X
            .Top = Y
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 16
        End With

        X = StartX
        Y = Y + txtIC1.Height - 1

        With txtIC8
            .Left = X
            .Top = Y
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 17
        End With

        X = X + ItemCodeWidth - 1

        With txtID8
            .Left = X
            .Top = Y
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 18
        End With

        X = StartX
        Y = Y + txtIC1.Height - 1

        With txtIC9
            .Left = X
            .Top = Y
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 19
        End With

        X = X + ItemCodeWidth - 1

        With txtID9
            .Left = X
            .Top = Y
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 20
        End With

        X = StartX
        Y = Y + txtIC1.Height - 1

        With txtIC10
            .Left = X
            .Top = Y
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 21
        End With

        X = X + ItemCodeWidth - 1

        With txtID10
            .Left = X
            .Top = Y
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 22
        End With

        X = StartX
        Y = Y + txtIC1.Height - 1

        With txtIC11
            .Left = X
            .Top = Y
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 23
        End With

        X = X + ItemCodeWidth - 1

        With txtID11
            .Left = X
            .Top = Y
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 24
        End With

        X = StartX
        Y = Y + txtIC1.Height - 1

        With txtIC12
            .Left = X
            .Top = Y
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 25
        End With

        X = X + ItemCodeWidth - 1

        With txtID12
            .Left = X
            .Top = Y
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 26
        End With

        X = StartX
        Y = Y + txtIC1.Height - 1

        With txtIC13
            .Left = X
            .Top = Y
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 27
        End With

        X = X + ItemCodeWidth - 1

        With txtID13
            .Left = X
            .Top = Y
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 28
        End With

        X = StartX
        Y = Y + txtIC1.Height - 1

        With txtIC14
            .Left = X
            .Top = Y
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 29
        End With

        X = X + ItemCodeWidth - 1

        With txtID14
            .Left = X
            .Top = Y
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 30
        End With

        X = StartX
        Y = Y + txtIC1.Height - 1

        With txtIC15
            .Left = X
            .Top = Y
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 31
        End With

        X = X + ItemCodeWidth - 1

        With txtID15
            .Left = X
            .Top = Y
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 32
        End With

        X = StartX
        Y = Y + txtIC1.Height - 1

        With txtIC16
            .Left = X
            .Top = Y
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 33
        End With

        X = X + ItemCodeWidth - 1

        With txtID16
            .Left = X
            .Top = Y
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 34
        End With

        X = StartX
        Y = Y + txtIC1.Height - 1

        With txtIC17
            .Left = X
            .Top = Y
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 35
        End With

        X = X + ItemCodeWidth - 1

        With txtID17
            .Left = X
            .Top = Y
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 36
        End With

        X = StartX
        Y = Y + txtIC1.Height - 1

        With txtIC18
            .Left = X
            .Top = Y
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 37
        End With

        X = X + ItemCodeWidth - 1

        With txtID18
            .Left = X
            .Top = Y
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 38
        End With

        X = StartX
        Y = Y + txtIC1.Height - 1

        With txtIC19
            .Left = X
            .Top = Y
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 39
        End With

        X = X + ItemCodeWidth - 1

        With txtID19
            .Left = X
            .Top = Y
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 40
        End With

        X = StartX
        Y = Y + txtIC1.Height - 1

        With txtIC20
            .Left = X
            .Top = Y
            .Width = ItemCodeWidth
            .BackColor = Color.White
            .TabIndex = 41
        End With

        X = X + ItemCodeWidth - 1

        With txtID20
            .Left = X
            .Top = Y
            .Width = ItemDesWidth
            .BackColor = Color.White
            .TabIndex = 42
        End With

        ' SelectRow gets the current row number after the boxes have moved, so whatever it applies
        ' to that row follows the new layout.
        SelectRow(SelRowNo)

        ' Repeats LoadPage's scroll-bar rule so that a resize stays in step with the current list,
        ' and leaves Value alone so the shown position survives. With 25 items the bar shows with
        ' Maximum 24; with exactly 20 it stays hidden because all of them fit.
        If PageListCount > 20 Then
            VScrollBar1.Visible = True
            VScrollBar1.Maximum = PageListCount - 1
        Else
            VScrollBar1.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Builds the current supplier's list in two passes over the master arrays. The first pass
    ''' counts the matches so the p-arrays can be sized, and the second copies code, description and
    ''' record number in the same order. Under Option Compare Text, supplier names that differ only
    ''' in case count as the same. Finally it rewinds the scroll bar and shows the list from its
    ''' first item.
    ''' </summary>
    Private Sub LoadPage(ByVal SupName As String)

        Dim RecCount As Integer
        Dim k As Integer

        PageListCount = 0
        RecCount = 0

        For k = 0 To ItemListCount - 1
            If SupName = Supplier(k) Then
                RecCount = RecCount + 1
            End If
            ' PageListCount follows RecCount on every pass, so it ends equal to the match count,
            ' and stays 0 when the master list is empty.
            PageListCount = RecCount
        Next k

        ' ReDim takes an upper bound, so each array gets RecCount + 1 slots; with 3 matches that
        ' is indices 0 to 3. DisplayPage relies on that last, never-filled slot when it reads one
        ' entry past the list.
        ReDim pItemCode(RecCount)
        ReDim pItemDescription(RecCount)
        ReDim pRecNo(RecCount)

        RecCount = 0

        For k = 0 To ItemListCount - 1
            If SupName = Supplier(k) Then
                pItemCode(RecCount) = ItemCode(k)
                pItemDescription(RecCount) = ItemDescription(k)
                pRecNo(RecCount) = RecNo(k)
                RecCount = RecCount + 1
            End If
        Next k

        ' The scroll position is reset before the new list is drawn, so it never points at an
        ' index from the previous supplier.
        VScrollBar1.Value = 0

        If PageListCount > 20 Then
            VScrollBar1.Visible = True
            VScrollBar1.Maximum = PageListCount - 1
        Else
            VScrollBar1.Visible = False
        End If

        ' PageNo holds the index of the first item shown, here the first entry of the new list.
        PageNo = 0
        DisplayPage(PageNo)

    End Sub

    ''' <summary>
    ''' Blanks all sixty boxes (code, description and record number for each of the twenty rows), so
    ''' DisplayPage only has to fill the rows that have data.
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
    ''' Writes the entries from index CursorPos onward into rows 1 to 20, one entry per row, after
    ''' clearing every row. Each row is filled before it is tested, so filling stops at the first
    ''' row whose index is past the last entry, and that row has already been written from the spare
    ''' slot LoadPage leaves at the end of each array. With 3 entries and CursorPos 0, rows 1 to 3
    ''' take indices 0 to 2, row 4 reads index 3 (the unfilled slot), and the method returns.
    ''' </summary>
    Private Sub DisplayPage(ByVal CursorPos As Integer)

        Dim i As Integer

        ClearPage()

        ' Returns before touching any array when the supplier has no items, leaving every row
        ' blank.
        If PageListCount = 0 Then
            Exit Sub
        End If

        i = CursorPos

        txtIC1.Text = pItemCode(i)
        txtID1.Text = pItemDescription(i)
        txtRec1.Text = pRecNo(i)
        If i > PageListCount - 1 Then
            Exit Sub
        Else
            i = i + 1
        End If

        txtIC2.Text = pItemCode(i)
        txtID2.Text = pItemDescription(i)
        txtRec2.Text = pRecNo(i)
        If i > PageListCount - 1 Then
            Exit Sub
        Else
            i = i + 1
        End If

        txtIC3.Text = pItemCode(i)
        txtID3.Text = pItemDescription(i)
        txtRec3.Text = pRecNo(i)
        If i > PageListCount - 1 Then
            Exit Sub
        Else
            i = i + 1
        End If

        txtIC4.Text = pItemCode(i)
        txtID4.Text = pItemDescription(i)
        txtRec4.Text = pRecNo(i)
        If i > PageListCount - 1 Then
            Exit Sub
        Else
            i = i + 1
        End If

        txtIC5.Text = pItemCode(i)
        txtID5.Text = pItemDescription(i)
        txtRec5.Text = pRecNo(i)
        If i > PageListCount - 1 Then
            Exit Sub
        Else
            i = i + 1
        End If

        txtIC6.Text = pItemCode(i)
        txtID6.Text = pItemDescription(i)
        txtRec6.Text = pRecNo(i)
        If i > PageListCount - 1 Then
            Exit Sub
        Else
            i = i + 1
        End If

        txtIC7.Text = pItemCode(i)
        txtID7.Text = pItemDescription(i)
        txtRec7.Text = pRecNo(i)
        If i > PageListCount - 1 Then
            Exit Sub
        Else
            i = i + 1
        End If

        txtIC8.Text = pItemCode(i)
        txtID8.Text = pItemDescription(i)
        txtRec8.Text = pRecNo(i)
        If i > PageListCount - 1 Then
            Exit Sub
        Else
            i = i + 1
        End If

        txtIC9.Text = pItemCode(i)
        txtID9.Text = pItemDescription(i)
        txtRec9.Text = pRecNo(i)
        If i > PageListCount - 1 Then
            Exit Sub
        Else
            i = i + 1
        End If

        txtIC10.Text = pItemCode(i)
        txtID10.Text = pItemDescription(i)
        txtRec10.Text = pRecNo(i)
        If i > PageListCount - 1 Then
            Exit Sub
        Else
            i = i + 1
        End If

        txtIC11.Text = pItemCode(i)
        txtID11.Text = pItemDescription(i)
        txtRec11.Text = pRecNo(i)
        If i > PageListCount - 1 Then
            Exit Sub
        Else
            i = i + 1
        End If

        txtIC12.Text = pItemCode(i)
        txtID12.Text = pItemDescription(i)
        txtRec12.Text = pRecNo(i)
        If i > PageListCount - 1 Then
            Exit Sub
        Else
            i = i + 1
        End If

        txtIC13.Text = pItemCode(i)
        txtID13.Text = pItemDescription(i)
        txtRec13.Text = pRecNo(i)
        If i > PageListCount - 1 Then
            Exit Sub
        Else
            i = i + 1
        End If

        txtIC14.Text = pItemCode(i)
        txtID14.Text = pItemDescription(i)
        txtRec14.Text = pRecNo(i)
        If i > PageListCount - 1 Then
            Exit Sub
        Else
            i = i + 1
        End If

        txtIC15.Text = pItemCode(i)
        txtID15.Text = pItemDescription(i)
        txtRec15.Text = pRecNo(i)
        If i > PageListCount - 1 Then
            Exit Sub
        Else
            i = i + 1
        End If

        txtIC16.Text = pItemCode(i)
        txtID16.Text = pItemDescription(i)
        txtRec16.Text = pRecNo(i)
        If i > PageListCount - 1 Then
            Exit Sub
        Else
            i = i + 1
        End If

        txtIC17.Text = pItemCode(i)
        txtID17.Text = pItemDescription(i)
        txtRec17.Text = pRecNo(i)
        If i > PageListCount - 1 Then
            Exit Sub
        Else
            i = i + 1
        End If

        txtIC18.Text = pItemCode(i)
        txtID18.Text = pItemDescription(i)
        txtRec18.Text = pRecNo(i)
        If i > PageListCount - 1 Then
            Exit Sub
        Else
            i = i + 1
        End If

        txtIC19.Text = pItemCode(i)
        txtID19.Text = pItemDescription(i)
        txtRec19.Text = pRecNo(i)
        If i > PageListCount - 1 Then
            Exit Sub
        Else
            i = i + 1
        End If

        txtIC20.Text = pItemCode(i)
        txtID20.Text = pItemDescription(i)
        txtRec20.Text = pRecNo(i)
        If i > PageListCount - 1 Then
            Exit Sub
        Else
            i = i + 1
        End If

    End Sub

    ''' <summary>
    ''' Reads the Items table into the master arrays Supplier, ItemCode, ItemDescription and RecNo,
    ''' one row per MoveNext starting wherever OpenTable leaves Record, and stores the count in
    ''' ItemListCount for LoadPage. It closes the shared connection cnn once the rows are copied.
    ''' </summary>
    Public Sub LoadData()

        Dim i As Integer
        Dim RecCount As Integer

        i = 0
        RecCount = 0

        OpenTable("Items")
        ' RecordCount sets both the array size and the number of rows read; as in LoadPage, the
        ' arrays get one spare slot past the count.
        RecCount = Record.RecordCount
        ReDim Supplier(RecCount)
        ReDim ItemCode(RecCount)
        ReDim ItemDescription(RecCount)
        ReDim RecNo(RecCount)

        ItemListCount = RecCount

        ' Fields are copied before MoveNext advances, so array index k holds the k-th row in
        ' recordset order.
        For i = 0 To RecCount - 1
            Supplier(i) = Record.Fields("Supplier").Value
            ItemCode(i) = Record.Fields("ItemCode").Value
            ItemDescription(i) = Record.Fields("ItemDescription").Value
            RecNo(i) = Record.Fields("RecNo").Value
            Record.MoveNext()
        Next i

        cnn.Close()

    End Sub

    ''' <summary>
    ''' Writes 0, 1, 2 and so on into the RecNo field of every Items row in recordset order, so the
    ''' record numbers form a run from 0 with no gaps or repeats. Each Update call sets the field on
    ''' the current row and saves it before MoveNext moves on.
    ''' </summary>
    Private Sub IndexData()

        Dim i As Integer
        Dim RecCount As Integer

        OpenTable("Items")
        RecCount = Record.RecordCount

        For i = 0 To RecCount - 1
            Record.Update("RecNo", i)
            Record.MoveNext()
        Next i

        cnn.Close()

    End Sub

    ''' <summary>
    ''' Returns the item code of the entry whose record number equals txtRecMain, or an empty string
    ''' when none matches. The first match wins, and only indices below PageListCount are searched,
    ''' so the spare slot at the end is never compared.
    ''' </summary>
    Public Function PickItem()
        Dim i As Integer
        Dim ReturnItemCode As String

        ReturnItemCode = ""

        For i = 0 To PageListCount - 1
            ' The record numbers are compared as text, so an empty txtRecMain matches no item.
            ' Only the current supplier's list is searched, so a record outside it yields "".
            If txtRecMain.Text = pRecNo(i) Then
                ReturnItemCode = pItemCode(i)
                Exit For
            End If
        Next i

        Return ReturnItemCode

    End Function

    ''' <summary>
    ''' Uses the same lookup as PickItem but returns the description, so calling both with the same
    ''' txtRecMain yields the code and description of one item.
    ''' </summary>
    Public Function PickItemDes()
        Dim i As Integer
        Dim ReturnItemDes As String

        ReturnItemDes = ""

        For i = 0 To PageListCount - 1
            If txtRecMain.Text = pRecNo(i) Then
                ReturnItemDes = pItemDescription(i)
                Exit For
            End If
        Next i

        Return ReturnItemDes

    End Function

    ''' <summary>
    ''' Reloads in dependency order: first the master arrays, then LoadSupplier, then the page for
    ''' the supplier now named in comSupplier. LoadPage must come after LoadData because it filters
    ''' the arrays LoadData has just rebuilt. LoadPage already resets PageNo to 0 and draws, so the
    ''' last call draws the first page again.
    ''' </summary>
    Public Sub ViewRefresh()

        LoadData()
        LoadSupplier()
        LoadPage(comSupplier.Text)
        DisplayPage(PageNo)

    End Sub

    ''' <summary>
    ''' A click on the control's own surface, outside the boxes, passes the current row to
    ''' UnSelectRow.
    ''' </summary>
    Private Sub SelectItems_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click

        UnSelectRow(SelRowNo)

    End Sub

    ''' <summary>
    ''' Starts with the default column widths and the first item; ArrangeControls recomputes the
    ''' description width from the control's width on every resize.
    ''' </summary>
    Private Sub SelectItems_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ItemCodeWidth = ItemCodeColWidth
        ItemDesWidth = ItemDesColWidth
        PageNo = 0
        AddNewFlag = False

    End Sub

    ''' <summary>
    ''' Rows 1 to 20 move focus to their code box; any other value, including 0, sends focus to the
    ''' supplier box.
    ''' </summary>
    Public Sub SetFocus()

        ' SelRowNo counts rows from 1, matching the numbers in the box names.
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
            Case Else
                comSupplier.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' A new supplier rebuilds the list from its first item, so the current row now shows a
    ''' different entry and is passed to UnSelectRow.
    ''' </summary>
    Private Sub comSupplier_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comSupplier.SelectedIndexChanged

        LoadPage(comSupplier.Text)
        UnSelectRow(SelRowNo)

    End Sub

    Private Sub VScrollBar1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar1.Scroll

        ' The scroll value is the index of the first item shown, not a page count; a value of 7
        ' puts item 7 in row 1 and item 26 in row 20. Value changes only after this event, so the
        ' new position is taken from e.
        PageNo = e.NewValue
        DisplayPage(PageNo)
        ' The rows now show other items, so the current row is passed to UnSelectRow.
        UnSelectRow(SelRowNo)

    End Sub

    ''' <summary>
    ''' Every resize repositions all the boxes and the scroll bar, because the description width
    ''' depends on the control's width.
    ''' </summary>
    Private Sub SelectItems_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ArrangeControls()
    End Sub

End Class
