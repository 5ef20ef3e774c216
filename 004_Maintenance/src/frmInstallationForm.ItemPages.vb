' Project item rows are read from the ProjItems table into the Proj arrays. They are then narrowed
' to the selected form number in the a arrays, and then to the selected system, ordered by serial
' number, in the p page arrays. The steps must run in the order LoadProjItems, LoadArray,
' LoadPage, because each reads the arrays and the count (ProjItemListCount, then ArrayListCount)
' that the step before it fills. SelFormNo and SelSystem are form-level fields the filters read,
' not parameters. SelRow styles a grid of 17 rows of four text boxes, and ClearPage blanks it.
' Under Option Compare Text, = between strings ignores letter case, so "pump" matches "PUMP".
Option Compare Text

Partial Public Class frmInstallationForm
    Inherits System.Windows.Forms.Form

    'Loading Data Into Array
    'Selected From Array and Loaded into Second Array

    Private Sub ClearPageMemory()
        ' The range 0 to 499 is fixed, so every page array must hold at least 500 entries or this
        ' throws IndexOutOfRangeException. LoadPage writes into the same arrays, so a system with
        ' more than 501 rows also fails there.
        For ctr As Integer = 0 To 499
            pSlNo(ctr) = ""
            pItemCode(ctr) = ""
            pItemDes(ctr) = ""
            pQty(ctr) = ""
            ' Every slot is reset to unselected, so no selection survives a reload of the page.
            pSel(ctr) = False
        Next
    End Sub

    ''' <summary>
    ''' Fills the page arrays from the a arrays in three passes: clear them, count the rows of the
    ''' selected system, then copy those rows slot by slot in serial-number order. Slots from the
    ''' count onward keep the blanks ClearPageMemory wrote, and a system with no rows leaves the
    ''' whole page blank.
    ''' </summary>
    Private Sub LoadPage()
        ' Clearing first matters because a smaller system loaded after a bigger one would
        ' otherwise leave the earlier system's trailing rows in the higher slots.
        ClearPageMemory()
        Dim PgCounter As Integer = 0
        Dim Index As Integer
        ' Only the first ArrayListCount entries are scanned, so the spare slot that ReDim adds in
        ' LoadArray is never read. PgCounter ends equal to the number of entries in SlNoOrder,
        ' which keeps SlNoOrder(Index) in range in the loop below.
        For Index = 0 To ArrayListCount - 1
            If SelSystem = aSystem(Index) Then
                PgCounter = PgCounter + 1
            End If
        Next
        ' The chosen system's rows in the order of their SlNo values; rows with the same value keep
        ' their order in the list. With SlNos 1, 2 and 4, SlNo 4 goes to slot 2.
        Dim SlNoOrder As List(Of Integer) = (From r In Enumerable.Range(0, ArrayListCount) Where SelSystem = aSystem(r) Order By Val(aSlNo(r)) Select r).ToList()
        ' Example: aSystem = A, B, A and aSlNo = "5", "1", "2" with SelSystem A gives SlNoOrder =
        ' 2, 0. Slot 0 gets row 2 (SlNo 2) and slot 1 gets row 0 (SlNo 5), while row 1 belongs to
        ' B and is never copied.
        For Index = 0 To PgCounter - 1
            Dim Row As Integer
            ' The scan for slot Index stops at row SlNoOrder(Index), and the system test is true
            ' there, since SlNoOrder holds only rows of SelSystem.
            For Row = 0 To ArrayListCount - 1
                ' Page slot Index takes the row that is Index-th in SlNo order, so rows are placed by
                ' serial number, not by their order in the table. Val reads only the leading
                ' digits, so "3a" counts as 3, and a blank or non-numeric SlNo counts as 0.
                If SelSystem = aSystem(Row) And Row = SlNoOrder(Index) Then
                    ' The text is copied unchanged: Val only decides the order, so pSlNo keeps a
                    ' value such as "3a" as written.
                    pSlNo(Index) = aSlNo(Row)
                    pItemCode(Index) = aItemCode(Row)
                    pItemDes(Index) = aItemDes(Row)
                    pQty(Index) = aQty(Row)
                    pSel(Index) = False
                    ' Leaves the inner search at the match.
                    GoTo NextSlot
                End If
            Next
' The label sits just before Next, so the jump moves straight on to the following slot.
NextSlot:
        Next
    End Sub

    ''' <summary>
    ''' Copies the ProjItems rows whose form number equals SelFormNo into the a arrays, keeping
    ''' their order from the Proj arrays. It makes two passes over the same ProjItemListCount rows,
    ''' the first to size the arrays and the second to fill them, so both passes must use the same
    ''' test or the second would write past the sized slots.
    ''' </summary>
    Private Sub LoadArray()
        Dim ctr As Integer
        Dim ItemCounter As Integer = 0  'get the no of rows selected
        For ctr = 0 To ProjItemListCount - 1
            If SelFormNo = ProjFormNo(ctr) Then
                ItemCounter = ItemCounter + 1
            End If
        Next
        ' ArrayListCount holds the true row count. The arrays below get one slot more, because
        ' ReDim takes an upper bound, so loops over them must stop at ArrayListCount - 1. With no
        ' matching rows the count is 0 and each array still has one empty slot.
        ArrayListCount = ItemCounter      'load list count variable with no of rows
        ' ReDim without Preserve drops the rows of the previous form number, so nothing from an
        ' earlier selection stays in the a arrays.
        ReDim aSlNo(ItemCounter)
        ReDim aItemCode(ItemCounter)
        ReDim aItemDes(ItemCounter)
        ReDim aQty(ItemCounter)
        ReDim aFormNo(ItemCounter)
        ReDim aSystem(ItemCounter)
        ' The counter is reused as the next free slot, and after the loop it is back at
        ' ArrayListCount.
        ItemCounter = 0                     'load the list with rows selected
        For ctr = 0 To ProjItemListCount - 1
            If SelFormNo = ProjFormNo(ctr) Then
                aSlNo(ItemCounter) = ProjSlNo(ctr)
                aItemCode(ItemCounter) = ProjItemCode(ctr)
                aItemDes(ItemCounter) = ProjItemDes(ctr)
                aQty(ItemCounter) = ProjQty(ctr)
                aSystem(ItemCounter) = ProjSystem(ctr)
                aFormNo(ItemCounter) = ProjFormNo(ctr)
                ItemCounter = ItemCounter + 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads every row of the ProjItems table into the Proj arrays, which LoadArray later filters.
    ''' A new Class1 is created on each call, and its connection is closed once the rows are copied,
    ''' so later steps work from the arrays alone.
    ''' </summary>
    Private Sub LoadProjItems()
        MainClass = New Class1
        MainClass.OpenRecord("ProjItems")
        Dim ctr As Integer
        ' The loop reads exactly RecordCount rows, so ProjItemListCount and every later filter see
        ' only that many. As in LoadArray, each array gets one spare slot above the count.
        Dim ItemCounter As Integer = MainClass.Record.RecordCount

        ProjItemListCount = ItemCounter
        ReDim ProjSlNo(ItemCounter)
        ReDim ProjItemCode(ItemCounter)
        ReDim ProjItemDes(ItemCounter)
        ReDim ProjQty(ItemCounter)
        ReDim ProjSystem(ItemCounter)
        ReDim ProjFormNo(ItemCounter)

        For ctr = 0 To ItemCounter - 1
            ' Fields are read by column name, so the table must have the columns SlNo, ItemCode,
            ' ItemDes, Qty, System and FormNo.
            ProjSlNo(ctr) = MainClass.Record.Fields("SlNo").Value
            ProjItemCode(ctr) = MainClass.Record.Fields("ItemCode").Value
            ProjItemDes(ctr) = MainClass.Record.Fields("ItemDes").Value
            ProjQty(ctr) = MainClass.Record.Fields("Qty").Value
            ProjSystem(ctr) = MainClass.Record.Fields("System").Value
            ProjFormNo(ctr) = MainClass.Record.Fields("FormNo").Value
            ' MoveNext advances to the next row for the following pass; without it every slot
            ' would get the first row.
            MainClass.Record.MoveNext()
        Next
        MainClass.cnn.Close()
    End Sub

    ''' <summary>
    ''' Highlights one row of the 17-row grid with the selection colours and a bold 9-point Arial
    ''' font. RNo is zero-based: 0 styles the boxes ending in 1, 16 styles the boxes ending in 17,
    ''' and any other value styles no row.
    ''' </summary>
    Private Sub SelRow(ByVal RNo As Integer)
        Dim cFont As Font
        ' One font object is built per call and shared by all four boxes of the chosen row.
        cFont = New Font("Arial", 9, FontStyle.Bold)

        UnSelRow()

        Select Case RNo
            Case 0
                With txtSlNo1
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtIC1
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtID1
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtQty1
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With

            Case 1
                With txtSlNo2
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtIC2
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtID2
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtQty2
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
            Case 2
                With txtSlNo3
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtIC3
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtID3
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtQty3
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
            Case 3
                With txtSlNo4
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtIC4
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtID4
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtQty4
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
            Case 4
                With txtSlNo5
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtIC5
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtID5
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtQty5
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
            Case 5
                With txtSlNo6
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtIC6
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtID6
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtQty6
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
            Case 6
                With txtSlNo7
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtIC7
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtID7
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtQty7
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
            Case 7
                With txtSlNo8
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtIC8
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtID8
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtQty8
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
            Case 8
                With txtSlNo9
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtIC9
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtID9
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtQty9
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
            Case 9
                With txtSlNo10
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtIC10
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtID10
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtQty10
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
            Case 10
                With txtSlNo11
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtIC11
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtID11
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtQty11
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With

            Case 11
                With txtSlNo12
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtIC12
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtID12
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtQty12
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With

            Case 12
                With txtSlNo13
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtIC13
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtID13
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtQty13
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With

            Case 13
                With txtSlNo14
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtIC14
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtID14
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtQty14
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With

            Case 14
                With txtSlNo15
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtIC15
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtID15
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtQty15
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With

            Case 15
                With txtSlNo16
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtIC16
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtID16
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtQty16
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With

            Case 16
                With txtSlNo17
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtIC17
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtID17
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With
                With txtQty17
                    .BackColor = SelBackColor : .ForeColor = SelForeColor : .Font = cFont
                End With

        End Select
        ' These four items are enabled for any RNo, including a value outside 0 to 16 where no row
        ' was styled.
        InsertRowToolStripMenuItem.Enabled = True
        DelRowToolStripMenuItem.Enabled = True
        toolsInsertRow.Enabled = True
        toolsDelRow.Enabled = True
    End Sub

    ''' <summary>
    ''' Blanks the text of all 68 grid boxes, 17 rows by four columns. Colours and fonts set by
    ''' SelRow stay as they are, and the page arrays are not touched.
    ''' </summary>
    Private Sub ClearPage()
        txtSlNo1.Text = ""
        txtSlNo2.Text = ""
        txtSlNo3.Text = ""
        txtSlNo4.Text = ""
        txtSlNo5.Text = ""
        txtSlNo6.Text = ""
        txtSlNo7.Text = ""
        txtSlNo8.Text = ""
        txtSlNo9.Text = ""
        txtSlNo10.Text = ""
        txtSlNo11.Text = ""
        txtSlNo12.Text = ""
        txtSlNo13.Text = ""
        txtSlNo14.Text = ""
        txtSlNo15.Text = ""
        txtSlNo16.Text = ""
        txtSlNo17.Text = ""
        ' The item code column follows, then the ID and Qty columns, each in the same 1 to 17 row
        ' order as the SelRow cases.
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
        txtQty1.Text = ""
        txtQty2.Text = ""
        txtQty3.Text = ""
        txtQty4.Text = ""
        txtQty5.Text = ""
        txtQty6.Text = ""
        txtQty7.Text = ""
        txtQty8.Text = ""
        txtQty9.Text = ""
        txtQty10.Text = ""
        txtQty11.Text = ""
        txtQty12.Text = ""
        txtQty13.Text = ""
        txtQty14.Text = ""
        txtQty15.Text = ""
        txtQty16.Text = ""
        txtQty17.Text = ""
    End Sub

End Class
