''' <summary>
''' Shows the service entries of the Service table whose FormNo equals SelFormNo, ten at a time in a
''' fixed grid of text boxes ordered by date, and lets the user add, edit and delete them. LoadData
''' copies the whole table into the s arrays. LoadPage filters those into the p arrays and sorts
''' them with SortData. DisplayPage then writes ten entries, starting at index PageNo, into the
''' boxes. RowNo marks the selected grid row, and that row's txtRow box gives the table RowNo that
''' Save and DeleteData search for; after either writes, IndexData renumbers the table and
''' ViewRefresh rebuilds the view. The gbAdd panel serves both adding and editing, and AddFlag and
''' EditFlag tell Save which one to do.
''' </summary>
Public Class frmServiceHistory
    ''' <summary>
    ''' A new Class1 is assigned before each table access. Each method that opens the Service table
    ''' through it calls cnn.Close before it finishes, so no method relies on a connection left open
    ''' by another.
    ''' </summary>
    Dim MainClass As Class1
    ''' <summary>
    ''' Set by the add commands, and by btAdd after a save. Save inserts a new record only while
    ''' this is True and clears it once the insert is done.
    ''' </summary>
    Dim AddFlag As Boolean
    ''' <summary>
    ''' Set when an entry is opened for editing. Save then rewrites the record whose RowNo matches
    ''' the selected row's txtRow box and clears the flag.
    ''' </summary>
    Dim EditFlag As Boolean
    ''' <summary>
    ''' The FormNo whose entries are listed and to which new entries are tied. LoadPage reads it
    ''' during Load, so a caller has to set it before the form is loaded.
    ''' </summary>
    Public SelFormNo As Integer
    ''' <summary>
    ''' The s arrays hold every record of the Service table in read order, with one index per record
    ''' across all four arrays. ReDim to the record count leaves one spare slot past the last
    ''' record.
    ''' </summary>
    Dim sDate() As Date
    Dim sService() As String
    Dim sRowNo() As Integer
    Dim sFormNo() As Integer

    ''' <summary>
    ''' The number of records LoadData read, that is, the used length of the s arrays.
    ''' </summary>
    Dim DataListCount As Integer
    ''' <summary>
    ''' The p arrays hold only the entries for SelFormNo, sorted oldest first by SortData.
    ''' DisplayPage reads from these arrays, and PageListCount is their used length.
    ''' </summary>
    Dim pDate() As Date
    Dim pService() As String
    Dim pRowNo() As Integer
    Dim pFormNo() As Integer

    ''' <summary>
    ''' The number of entries for SelFormNo. The scroll bar is shown only when this is above 10.
    ''' </summary>
    Dim PageListCount As Integer
    ''' <summary>
    ''' The index into the p arrays of the entry shown in grid row 1. PageUp, PageDown, PageEnd and
    ''' ScrollDown keep it between 0 and PageListCount - 10.
    ''' </summary>
    Dim PageNo As Integer
    ''' <summary>
    ''' The grid row, from 1 to 10, that was last clicked or reached with the arrow keys. Save,
    ''' DeleteData and EditData use it to choose which txtRow box holds the table RowNo. Scrolling
    ''' the window does not change it.
    ''' </summary>
    Dim RowNo As Integer
    ''' <summary>
    ''' True while a row is highlighted. UnSelRow resets the colours only when this is set, and the
    ''' Delete key deletes only while it is set.
    ''' </summary>
    Dim RowSelected As Boolean

    ''' <summary>
    ''' Reloads from the table, filters and sorts for SelFormNo, then redraws starting at entry
    ''' PageNo, where the view stood.
    ''' </summary>
    Private Sub ViewRefresh()
        LoadData()
        LoadPage()
        DisplayPage(PageNo)
    End Sub
    ''' <summary>
    ''' Builds the p arrays from the s arrays in two passes. The first pass counts the entries for
    ''' SelFormNo so the arrays can be sized, and the second copies them in table order. Example:
    ''' with 30 records of which 12 belong to SelFormNo, PageListCount is 12, each p array gets 13
    ''' slots, and the scroll bar is shown with Maximum 11.
    ''' </summary>
    Private Sub LoadPage()
        Dim i As Integer
        Dim j As Integer
        j = 0
        For i = 0 To DataListCount - 1
            If sFormNo(i) = SelFormNo Then j = j + 1
        Next i
        PageListCount = j
        ReDim pDate(j)
        ReDim pService(j)
        ReDim pRowNo(j)
        ReDim pFormNo(j)

        j = 0
        For i = 0 To DataListCount - 1
            If sFormNo(i) = SelFormNo Then
                pDate(j) = sDate(i)
                pService(j) = sService(i)
                pRowNo(j) = sRowNo(i)
                pFormNo(j) = sFormNo(i)
                j = j + 1
            End If
        Next i
        ' Ten grid rows fit on screen, so the bar is needed only from 11 entries on. Maximum is
        ' the last index into the p arrays, which matches PageNo being an index.
        If PageListCount < 11 Then
            VScrollBar1.Visible = False
        Else
            VScrollBar1.Visible = True
            VScrollBar1.Maximum = PageListCount - 1
        End If
        ' Sorting is done here, so Load and ViewRefresh, which call DisplayPage right after this,
        ' draw the entries in date order.
        SortData()
    End Sub
    ''' <summary>
    ''' Writes up to ten entries, starting at index PNo, into grid rows 1 to 10 after ClearPage has
    ''' emptied them. PNo is passed ByVal, so stepping it does not move PageNo. Example: with 13
    ''' entries and PNo 5, rows 1 to 8 get entries 5 to 12, and rows 9 and 10 stay empty.
    ''' </summary>
    Private Sub DisplayPage(ByVal PNo As Integer)
        Call ClearPage()
        ' With no entries, every row stays empty and the p arrays are not read.
        If PageListCount = 0 Then Exit Sub
        ' The Date is converted to text in the current culture's format. The txtRow box receives
        ' the entry's table RowNo, which Save and DeleteData read back later.
        txtDate1.Text = pDate(PNo)
        txtSer1.Text = pService(PNo)
        txtRow1.Text = pRowNo(PNo)
        PNo = PNo + 1
        ' After each row, this check stops the fill once the next index would pass the last entry,
        ' PageListCount - 1.
        If PNo > PageListCount - 1 Then Exit Sub
        txtDate2.Text = pDate(PNo)
        txtSer2.Text = pService(PNo)
        txtRow2.Text = pRowNo(PNo)
        PNo = PNo + 1
        If PNo > PageListCount - 1 Then Exit Sub
        txtDate3.Text = pDate(PNo)
        txtSer3.Text = pService(PNo)
        txtRow3.Text = pRowNo(PNo)
        PNo = PNo + 1
        If PNo > PageListCount - 1 Then Exit Sub
        txtDate4.Text = pDate(PNo)
        txtSer4.Text = pService(PNo)
        txtRow4.Text = pRowNo(PNo)
        PNo = PNo + 1
        If PNo > PageListCount - 1 Then Exit Sub
        txtDate5.Text = pDate(PNo)
        txtSer5.Text = pService(PNo)
        txtRow5.Text = pRowNo(PNo)
        PNo = PNo + 1
        If PNo > PageListCount - 1 Then Exit Sub
        txtDate6.Text = pDate(PNo)
        txtSer6.Text = pService(PNo)
        txtRow6.Text = pRowNo(PNo)
        PNo = PNo + 1
        If PNo > PageListCount - 1 Then Exit Sub
        txtDate7.Text = pDate(PNo)
        txtSer7.Text = pService(PNo)
        txtRow7.Text = pRowNo(PNo)
        PNo = PNo + 1
        If PNo > PageListCount - 1 Then Exit Sub
        txtDate8.Text = pDate(PNo)
        txtSer8.Text = pService(PNo)
        txtRow8.Text = pRowNo(PNo)
        PNo = PNo + 1
        If PNo > PageListCount - 1 Then Exit Sub
        txtDate9.Text = pDate(PNo)
        txtSer9.Text = pService(PNo)
        txtRow9.Text = pRowNo(PNo)
        PNo = PNo + 1
        If PNo > PageListCount - 1 Then Exit Sub
        txtDate10.Text = pDate(PNo)
        txtSer10.Text = pService(PNo)
        txtRow10.Text = pRowNo(PNo)
        PNo = PNo + 1
        If PNo > PageListCount - 1 Then Exit Sub
    End Sub
    ''' <summary>
    ''' Empties all thirty grid boxes, the txtRow boxes included, so a shorter page leaves no old
    ''' text behind. SelRow relies on rows past the last entry being empty. Colours are not touched
    ''' here.
    ''' </summary>
    Private Sub ClearPage()
        txtDate1.Clear()
        txtDate2.Clear()
        txtDate3.Clear()
        txtDate4.Clear()
        txtDate5.Clear()
        txtDate6.Clear()
        txtDate7.Clear()
        txtDate8.Clear()
        txtDate9.Clear()
        txtDate10.Clear()

        txtSer1.Clear()
        txtSer2.Clear()
        txtSer3.Clear()
        txtSer4.Clear()
        txtSer5.Clear()
        txtSer6.Clear()
        txtSer7.Clear()
        txtSer8.Clear()
        txtSer9.Clear()
        txtSer10.Clear()

        txtRow1.Clear()
        txtRow2.Clear()
        txtRow3.Clear()
        txtRow4.Clear()
        txtRow5.Clear()
        txtRow6.Clear()
        txtRow7.Clear()
        txtRow8.Clear()
        txtRow9.Clear()
        txtRow10.Clear()
    End Sub
    ''' <summary>
    ''' Writes RowNo 0, 1, 2 and so on into the records of the Service table in the order the
    ''' recordset returns them, across all FormNo values. Save and DeleteData call it after each
    ''' change, so RowNo is a table-wide number without gaps, which lets Save find a record by RowNo
    ''' alone. Example: after one of five records is deleted, the four left are numbered 0 to 3.
    ''' </summary>
    Private Sub IndexData()
        Dim i As Integer
        Dim j As Integer
        i = 0
        j = 0
        MainClass = New Class1
        MainClass.OpenRecord("Service")
        ' The count is read before the loop, so the loop visits each record once, stepping with
        ' MoveNext.
        j = MainClass.Record.RecordCount
        For i = 0 To j - 1
            MainClass.Record.Update("RowNo", i)
            MainClass.Record.MoveNext()
        Next i
        MainClass.cnn.Close()
    End Sub
    ''' <summary>
    ''' Copies every record of the Service table, whatever its FormNo, into the s arrays; the filter
    ''' by SelFormNo is applied later, in LoadPage. With an empty table, DataListCount is 0 and each
    ''' array holds only its spare slot.
    ''' </summary>
    Private Sub LoadData()
        Dim i As Integer
        Dim j As Integer
        MainClass = New Class1
        MainClass.OpenRecord("Service")
        j = MainClass.Record.RecordCount
        DataListCount = j
        ReDim sDate(j)
        ReDim sService(j)
        ReDim sRowNo(j)
        ReDim sFormNo(j)
        For i = 0 To j - 1
            ' Save stores the date as the text of txtGbDate, which is filled from the calendar or
            ' from an existing entry, and this line reads it back as a Date.
            sDate(i) = MainClass.Record.Fields("Date").Value
            sService(i) = MainClass.Record.Fields("Service").Value
            sRowNo(i) = MainClass.Record.Fields("RowNo").Value
            sFormNo(i) = MainClass.Record.Fields("FormNo").Value
            MainClass.Record.MoveNext()
        Next i
        MainClass.cnn.Close()
    End Sub
    ''' <summary>
    ''' Writes the panel's date and service text, either as a new record when AddFlag is set or over
    ''' the selected record when EditFlag is set, then renumbers the table with IndexData and calls
    ''' ViewRefresh. Each branch clears its own flag, so each save is done once. With neither flag
    ''' set, only the renumbering and the refresh run.
    ''' </summary>
    Private Sub Save()
        Dim i As Integer
        Dim j As Integer
        Dim RwNo As Integer
        MainClass = New Class1
        If AddFlag = True Then
            MainClass.OpenRecord("Service")
            ' The new record is first given RowNo count + 1, which IndexData then replaces with
            ' the record's position number. Example: with 7 records, the new one gets 8 until
            ' IndexData renumbers the table.
            j = MainClass.Record.RecordCount
            MainClass.Record.AddNew()
            MainClass.Record.Update("Date", txtGbDate.Text)
            MainClass.Record.Update("Service", txtGbSer.Text)
            ' Tying the entry to the shown FormNo makes it appear in this list after the refresh.
            MainClass.Record.Update("FormNo", SelFormNo)
            MainClass.Record.Update("RowNo", j + 1)
            MainClass.cnn.Close()
            AddFlag = False
        End If
        If EditFlag = True Then
            ' RowNo chooses the grid row. That row's txtRow box holds the table RowNo that
            ' DisplayPage wrote for the entry shown there.
            Select Case RowNo
                Case 1
                    RwNo = Val(txtRow1.Text)
                Case 2
                    RwNo = Val(txtRow2.Text)
                Case 3
                    RwNo = Val(txtRow3.Text)
                Case 4
                    RwNo = Val(txtRow4.Text)
                Case 5
                    RwNo = Val(txtRow5.Text)
                Case 6
                    RwNo = Val(txtRow6.Text)
                Case 7
                    RwNo = Val(txtRow7.Text)
                Case 8
                    RwNo = Val(txtRow8.Text)
                Case 9
                    RwNo = Val(txtRow9.Text)
                Case 10
                    RwNo = Val(txtRow10.Text)
            End Select
            MainClass.OpenRecord("Service")
            j = MainClass.Record.RecordCount
            ' Walks the records in order and rewrites only the first one whose RowNo matches.
            ' Matching on RowNo alone is enough because IndexData numbers all records of the table
            ' uniquely. If no record matches, nothing is written.
            For i = 0 To j - 1
                If MainClass.Record.Fields("RowNo").Value = RwNo Then
                    MainClass.Record.Update("Date", txtGbDate.Text)
                    MainClass.Record.Update("Service", txtGbSer.Text)
                    Exit For
                End If
                MainClass.Record.MoveNext()
            Next i
            MainClass.cnn.Close()
            EditFlag = False
        End If
        ' Renumbering runs before the refresh, so the txtRow boxes show the new numbers that the
        ' next edit or delete will search for.
        Call IndexData()
        Call ViewRefresh()
    End Sub
    ''' <summary>
    ''' Lays out the gbAdd panel: a grey header row, a date box 100 wide and a service box 500 wide,
    ''' both 50 high, and the Add, Cancel and OK buttons 10 pixels below them. Each box starts at
    ''' the previous box's Right - 1, so neighbouring borders overlap by one pixel. The panel width
    ''' is 20 + 100 + 500 + 20 = 640, leaving a margin of 20 on each side.
    ''' </summary>
    Private Sub ArrangeGB()
        Dim FontHead As New Font("Arial", 11, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point)
        Dim BtHt As Integer
        Dim BtWdth As Integer
        BtHt = 30
        BtWdth = 100
        Dim GBTop As Integer
        Dim GridLeft As Integer
        Dim SerColWidth As Integer
        Dim nHDateLeft As Integer
        Dim nHDateWidth As Integer
        Dim nDateLeft As Integer
        Dim nDateWidth As Integer
        Dim nDateHeight As Integer
        Dim nHSerWidth As Integer
        Dim nSerWidth As Integer
        Dim nSerTop As Integer

        GBTop = 150
        GridLeft = 50

        SerColWidth = 500

        nHDateLeft = 20
        nHDateWidth = 100

        nDateLeft = nHDateLeft
        nDateWidth = nHDateWidth
        nDateHeight = 50

        nSerTop = 30

        nHSerWidth = SerColWidth
        nSerWidth = SerColWidth

        With txtGbHDate
            .Top = nSerTop
            .Left = nHDateLeft
            .ReadOnly = True
            .Width = nHDateWidth
            .Text = "Date"
            .Font = FontHead
            .BackColor = Color.Gray
            .ForeColor = Color.White
        End With

        With txtGbHSer
            .Top = txtGbHDate.Top
            .Left = txtGbHDate.Right - 1
            .ReadOnly = True
            .Width = nHSerWidth
            .Text = "Service Done"
            .Font = FontHead
            .BackColor = Color.Gray
            .ForeColor = Color.White
        End With

        With txtGbDate
            .Left = nDateLeft
            .Top = txtGbHDate.Bottom - 1
            .Width = nDateWidth
            .Height = nDateHeight
            .Multiline = True
            ' Being read-only, the date box gets its text only from MonthCalendar1 or from an
            ' entry copied in for editing.
            .ReadOnly = True
            .BackColor = Color.White
            .Font = New Font("Arial", 9, FontStyle.Regular, GraphicsUnit.Point)
        End With

        With txtGbSer
            .Left = txtGbDate.Right - 1
            .Top = txtGbDate.Top
            .Width = nSerWidth
            .Height = nDateHeight
            .Multiline = True
            .Font = New Font("Arial", 9, FontStyle.Regular, GraphicsUnit.Point)
        End With

        With btAdd
            .Left = nDateLeft
            .Top = txtGbDate.Bottom + 10
            .Height = BtHt
            .Width = BtWdth
        End With

        With btCancel
            .Left = btAdd.Right + 20
            .Top = btAdd.Top
            .Height = BtHt
            .Width = BtWdth
        End With

        With btOK
            .Left = btCancel.Right + 20
            .Top = btAdd.Top
            .Height = BtHt
            .Width = BtWdth
        End With

        With gbAdd
            .Left = GridLeft - 20
            .Top = GBTop
            .Width = nDateLeft + nDateWidth + nSerWidth + nDateLeft
            .Height = 150
            .BackColor = Color.Tan
            .Font = New Font("Arial", 11, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point)
        End With

    End Sub
    ''' <summary>
    ''' Sizes the form and places the heading label, the grey column headers, the ten rows of date
    ''' and service boxes, and the scroll bar to the right of the service column. The form width is
    ''' 30 + 100 + 500 + 30 plus the scroll bar's width as it stands before this method sets it to
    ''' 20.
    ''' </summary>
    Private Sub ArrangeControls()
        Dim FontNameNormal As New Font("Arial", 9, FontStyle.Regular, GraphicsUnit.Point)
        Dim FontHead As New Font("Arial", 11, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point)
        Dim nLeftMargin As Integer
        Dim nTopMargin As Integer
        Dim nRightMargin As Integer
        Dim nHDateWidth As Integer
        Dim nDateHeight As Integer
        Dim nHSerWidth As Integer

        nTopMargin = 70
        nLeftMargin = 30
        nRightMargin = 30
        nHDateWidth = 100
        nDateHeight = 50

        nHSerWidth = 500

        With Me
            .Height = 680
            .Top = 30
            .StartPosition = FormStartPosition.WindowsDefaultLocation
            .Width = nLeftMargin + nHDateWidth + nHSerWidth + nRightMargin + VScrollBar1.Width
            .BackColor = Color.Tan
            .MaximizeBox = False
            .MinimizeBox = False
        End With

        With Label1
            .Left = nLeftMargin
            .Top = nTopMargin
            .Font = New Font("Arial", 14, FontStyle.Italic, GraphicsUnit.Point)
        End With

        With txtHDate
            .Left = nLeftMargin
            .Top = Label1.Bottom + 10
            .Width = nHDateWidth
            .ReadOnly = True
            .Font = FontHead
            .BackColor = Color.Gray
            .ForeColor = Color.White
            .Text = "Date"
        End With

        With txtHSer
            .Left = txtHDate.Right - 1
            .Top = txtHDate.Top
            .Width = nHSerWidth
            .ReadOnly = True
            .Font = FontHead
            .BackColor = Color.Gray
            .ForeColor = Color.White
            .Text = "Service Done"
        End With

        ' Row 1 starts one pixel above the header's bottom, so their border lines coincide. Each
        ' later row starts at the previous row's Bottom - 1, so with a height of 50 the rows step
        ' down by 49 pixels.
        With txtDate1
            .Left = nLeftMargin
            .Top = txtHDate.Bottom - 1
            .Width = nHDateWidth
            .Height = nDateHeight
            .Multiline = True
            .ReadOnly = True
            .BackColor = Color.White
            .Font = FontNameNormal
        End With

        With txtDate2
            .Left = txtDate1.Left
            .Top = txtDate1.Bottom - 1
            .Width = nHDateWidth
            .Height = nDateHeight
            .Multiline = True
            .ReadOnly = True
            .BackColor = Color.White
            .Font = FontNameNormal
        End With

        With txtDate3
            .Left = txtDate1.Left
            .Top = txtDate2.Bottom - 1
            .Width = nHDateWidth
            .Height = nDateHeight
            .Multiline = True
            .ReadOnly = True
            .BackColor = Color.White
            .Font = FontNameNormal
        End With

        With txtDate4
            .Left = txtDate1.Left
            .Top = txtDate3.Bottom - 1
            .Width = nHDateWidth
            .Height = nDateHeight
            .Multiline = True
            .ReadOnly = True
            .BackColor = Color.White
            .Font = FontNameNormal
        End With

        With txtDate5
            .Left = txtDate1.Left
            .Top = txtDate4.Bottom - 1
            .Width = nHDateWidth
            .Height = nDateHeight
            .Multiline = True
            .ReadOnly = True
            .BackColor = Color.White
            .Font = FontNameNormal
        End With

        With txtDate6
            .Left = txtDate1.Left
            .Top = txtDate5.Bottom - 1
            .Width = nHDateWidth
            .Height = nDateHeight
            .Multiline = True
            .ReadOnly = True
            .BackColor = Color.White
            .Font = FontNameNormal
        End With

        With txtDate7
            .Left = txtDate1.Left
            .Top = txtDate6.Bottom - 1
            .Width = nHDateWidth
            .Height = nDateHeight
            .Multiline = True
            .ReadOnly = True
            .BackColor = Color.White
            .Font = FontNameNormal
        End With

        With txtDate8
            .Left = txtDate1.Left
            .Top = txtDate7.Bottom - 1
            .Width = nHDateWidth
            .Height = nDateHeight
            .Multiline = True
            .ReadOnly = True
            .BackColor = Color.White
            .Font = FontNameNormal
        End With

        With txtDate9
            .Left = txtDate1.Left
            .Top = txtDate8.Bottom - 1
            .Width = nHDateWidth
            .Height = nDateHeight
            .Multiline = True
            .ReadOnly = True
            .BackColor = Color.White
            .Font = FontNameNormal
        End With

        With txtDate10
            .Left = txtDate1.Left
            .Top = txtDate9.Bottom - 1
            .Width = nHDateWidth
            .Height = nDateHeight
            .Multiline = True
            .ReadOnly = True
            .BackColor = Color.White
            .Font = FontNameNormal
        End With

        With txtSer1
            .Left = txtDate1.Right - 1
            .Top = txtHSer.Bottom - 1
            .Width = nHSerWidth
            .Height = nDateHeight
            .Multiline = True
            .ReadOnly = True
            .BackColor = Color.White
            .Font = FontNameNormal
        End With

        With txtSer2
            .Left = txtDate1.Right - 1
            .Top = txtSer1.Bottom - 1
            .Width = nHSerWidth
            .Height = nDateHeight
            .Multiline = True
            .ReadOnly = True
            .BackColor = Color.White
            .Font = FontNameNormal
        End With

        With txtSer3
            .Left = txtDate1.Right - 1
            .Top = txtSer2.Bottom - 1
            .Width = nHSerWidth
            .Height = nDateHeight
            .Multiline = True
            .ReadOnly = True
            .BackColor = Color.White
            .Font = FontNameNormal
        End With

        With txtSer4
            .Left = txtDate1.Right - 1
            .Top = txtSer3.Bottom - 1
            .Width = nHSerWidth
            .Height = nDateHeight
            .Multiline = True
            .ReadOnly = True
            .BackColor = Color.White
            .Font = FontNameNormal
        End With

        With txtSer5
            .Left = txtDate1.Right - 1
            .Top = txtSer4.Bottom - 1
            .Width = nHSerWidth
            .Height = nDateHeight
            .Multiline = True
            .ReadOnly = True
            .BackColor = Color.White
            .Font = FontNameNormal
        End With

        With txtSer6
            .Left = txtDate1.Right - 1
            .Top = txtSer5.Bottom - 1
            .Width = nHSerWidth
            .Height = nDateHeight
            .Multiline = True
            .ReadOnly = True
            .BackColor = Color.White
            .Font = FontNameNormal
        End With

        With txtSer7
            .Left = txtDate1.Right - 1
            .Top = txtSer6.Bottom - 1
            .Width = nHSerWidth
            .Height = nDateHeight
            .Multiline = True
            .ReadOnly = True
            .BackColor = Color.White
            .Font = FontNameNormal
        End With

        With txtSer8
            .Left = txtDate1.Right - 1
            .Top = txtSer7.Bottom - 1
            .Width = nHSerWidth
            .Height = nDateHeight
            .Multiline = True
            .ReadOnly = True
            .BackColor = Color.White
            .Font = FontNameNormal
        End With

        With txtSer9
            .Left = txtDate1.Right - 1
            .Top = txtSer8.Bottom - 1
            .Width = nHSerWidth
            .Height = nDateHeight
            .Multiline = True
            .ReadOnly = True
            .BackColor = Color.White
            .Font = FontNameNormal
        End With

        With txtSer10
            .Left = txtDate1.Right - 1
            .Top = txtSer9.Bottom - 1
            .Width = nHSerWidth
            .Height = nDateHeight
            .Multiline = True
            .ReadOnly = True
            .BackColor = Color.White
            .Font = FontNameNormal
        End With

        With VScrollBar1
            ' The bar starts one pixel below row 1's top and is 50 * 10 - 10 = 490 high. Row 10's
            ' bottom lies 9 * 49 + 50 = 491 pixels below row 1's top, so the bar ends level with
            ' it.
            .Height = nDateHeight * 10 - 10
            .Left = txtHSer.Right - 1
            .Top = txtSer1.Top + 1
            .Width = 20
        End With
    End Sub

    ''' <summary>
    ''' Moves the highlight down one row. At row 10 the highlight stays where it is and the window
    ''' moves down one entry instead, but only while PageNo &lt; PageListCount - 10, so the last
    ''' grid row stays filled. Example: with 15 entries and PageNo 4, Down at row 10 gives PageNo 5,
    ''' showing entries 5 to 14; a further Down changes nothing.
    ''' </summary>
    Private Sub ScrollDown()
        RowNo = RowNo + 1
        If RowNo > 10 Then
            RowNo = 10
            If PageNo < PageListCount - 10 Then
                PageNo = PageNo + 1
                ' Changing Value raises ValueChanged, whose handler removes the highlight and
                ' redraws the page. The SelRow call at the end puts the highlight back on row 10.
                VScrollBar1.Value = PageNo
                DisplayPage(PageNo)
            End If
        End If
        Call SelRow(RowNo)
    End Sub
    ''' <summary>
    ''' Works like ScrollDown in the other direction. At row 1 the window moves up one entry while
    ''' PageNo is above 0, and SelRow highlights row 1 again with the entry now shown there.
    ''' </summary>
    Private Sub ScrollUp()
        RowNo = RowNo - 1
        If RowNo < 1 Then
            RowNo = 1
            If PageNo > 0 Then
                PageNo = PageNo - 1
                DisplayPage(PageNo)
                VScrollBar1.Value = PageNo
            End If
        End If
        Call SelRow(RowNo)
    End Sub
 
    ''' <summary>
    ''' A click on the form outside the grid drops the selection, which disables edit and delete.
    ''' </summary>
    Private Sub frmServiceHistory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Call UnSelRow()
    End Sub
    ''' <summary>
    ''' After a Yes to the prompt, finds the first record whose FormNo is SelFormNo and whose RowNo
    ''' equals the selected row's txtRow number, and deletes it. It then renumbers the table and
    ''' reloads the view. PageNo is left as it was, so the view stays at the same place in the list.
    ''' </summary>
    Private Sub DeleteData()
        Dim i As Integer
        Dim RwNo As Integer
        MainClass = New Class1
        If MsgBox("Are you sure you want to delete this row?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Select Case RowNo
                Case 1
                    RwNo = Val(txtRow1.Text)
                Case 2
                    RwNo = Val(txtRow2.Text)
                Case 3
                    RwNo = Val(txtRow3.Text)
                Case 4
                    RwNo = Val(txtRow4.Text)
                Case 5
                    RwNo = Val(txtRow5.Text)
                Case 6
                    RwNo = Val(txtRow6.Text)
                Case 7
                    RwNo = Val(txtRow7.Text)
                Case 8
                    RwNo = Val(txtRow8.Text)
                Case 9
                    RwNo = Val(txtRow9.Text)
                Case 10
                    RwNo = Val(txtRow10.Text)
            End Select
            MainClass.OpenRecord("Service")

            For i = 0 To MainClass.Record.RecordCount - 1
                ' Both FormNo and RowNo have to match here, whereas Save matches on RowNo only.
                If MainClass.Record.Fields("FormNo").Value = SelFormNo And _
                    MainClass.Record.Fields("RowNo").Value = RwNo Then
                    MainClass.Record.Delete()
                    Exit For
                End If
                MainClass.Record.MoveNext()
            Next i
            MainClass.cnn.Close()
            ' IndexData closes the gap left in the numbering before ViewRefresh reloads. ClearPage
            ' does not reset colours, so UnSelRow is needed to remove the highlight and disable
            ' the edit and delete commands.
            Call IndexData()
            Call ViewRefresh()
            Call UnSelRow()
        End If
    End Sub
    ''' <summary>
    ''' Lays out the controls first, hides the entry panel and the calendar, then loads, filters and
    ''' draws the first ten entries for SelFormNo with PageNo at 0. The edit and delete commands
    ''' start disabled and stay so until a row is selected.
    ''' </summary>
    Private Sub frmServiceHistory_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ArrangeControls()
        Call ArrangeGB()
        gbAdd.Visible = False
        MonthCalendar1.Visible = False
        Call LoadData()
        PageNo = 0
        Call LoadPage()
        Call DisplayPage(0)
        DeleteRowToolStripMenuItem.Enabled = False
        tsEdit.Enabled = False
        tsDelete.Enabled = False
        Call UnSelRow()
        ' The heading takes the project and company names from the text boxes of
        ' frmInstallationForm's default instance, as they stand when this form loads.
        Label1.Text = "Service history of project " & frmInstallationForm.txtProjectName.Text & " of " & frmInstallationForm.txtCompany.Text
    End Sub
    ''' <summary>
    ''' Starts an add: the panel is emptied and AddFlag is set, so the next OK or Add click inserts
    ''' a record.
    ''' </summary>
    Private Sub AddDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddDataToolStripMenuItem.Click
        txtGbDate.Clear()
        txtGbSer.Clear()
        AddFlag = True
        EditFlag = False
        gbAdd.Visible = True
    End Sub
    ''' <summary>
    ''' Leaves the table unchanged. Both flags are cleared, so a later Save does not act on the add
    ''' or edit that was abandoned.
    ''' </summary>
    Private Sub btCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancel.Click
        AddFlag = False
        EditFlag = False
        gbAdd.Visible = False
    End Sub
    ''' <summary>
    ''' Both fields must be filled before saving. If one is empty, a message is shown, focus moves
    ''' to that field, and the panel stays open.
    ''' </summary>
    Private Sub btOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOK.Click
        If txtGbDate.Text = "" Then
            MsgBox("Please enter date")
            txtGbDate.Focus()
            Exit Sub
        End If
        If txtGbSer.Text = "" Then
            MsgBox("Please enter the service details")
            txtGbSer.Focus()
            Exit Sub
        End If
        Save()
        gbAdd.Visible = False
    End Sub
    ''' <summary>
    ''' Highlights grid row RowNo in blue with a bold font and enables the edit and delete commands.
    ''' UnSelRow runs first, so at most one row is highlighted. A row whose date or service box is
    ''' empty, such as a row below the last entry, is not highlighted, and the commands stay
    ''' disabled.
    ''' </summary>
    Private Sub SelRow(ByVal RNo As Integer)
        Dim FontNameSel As New Font("Arial", 10, FontStyle.Bold)
        Call UnSelRow()
        Select Case RowNo
            Case 1
                If txtDate1.Text <> "" And txtSer1.Text <> "" Then
                    With txtDate1
                        .BackColor = Color.Blue
                        .ForeColor = Color.White
                        .Font = FontNameSel
                    End With

                    With txtSer1
                        .BackColor = Color.Blue
                        .ForeColor = Color.White
                        .Font = FontNameSel
                    End With
                    RowSelected = True
                    DeleteRowToolStripMenuItem.Enabled = True
                    EditRowToolStripMenuItem.Enabled = True
                    tsEdit.Enabled = True
                    tsDelete.Enabled = True
                End If
            Case 2
                If txtDate2.Text <> "" And txtSer2.Text <> "" Then
                    With txtDate2
                        .BackColor = Color.Blue
                        .ForeColor = Color.White
                        .Font = FontNameSel
                    End With
                    With txtSer2
                        .BackColor = Color.Blue
                        .ForeColor = Color.White
                        .Font = FontNameSel
                    End With
                    RowSelected = True
                    DeleteRowToolStripMenuItem.Enabled = True
                    EditRowToolStripMenuItem.Enabled = True
                    tsEdit.Enabled = True
                    tsDelete.Enabled = True
                End If
            Case 3
                If txtDate3.Text <> "" And txtSer3.Text <> "" Then
                    With txtDate3
                        .BackColor = Color.Blue
                        .ForeColor = Color.White
                        .Font = FontNameSel
                    End With
                    With txtSer3
                        .BackColor = Color.Blue
                        .ForeColor = Color.White
                        .Font = FontNameSel
                    End With
                    RowSelected = True
                    DeleteRowToolStripMenuItem.Enabled = True
                    EditRowToolStripMenuItem.Enabled = True
                    tsEdit.Enabled = True
                    tsDelete.Enabled = True
                End If
            Case 4
                If txtDate4.Text <> "" And txtSer4.Text <> "" Then
                    With txtDate4
                        .BackColor = Color.Blue
                        .ForeColor = Color.White
                        .Font = FontNameSel
                    End With
                    With txtSer4
                        .BackColor = Color.Blue
                        .ForeColor = Color.White
                        .Font = FontNameSel
                    End With
                    RowSelected = True
                    DeleteRowToolStripMenuItem.Enabled = True
                    EditRowToolStripMenuItem.Enabled = True
                    tsEdit.Enabled = True
                    tsDelete.Enabled = True
                End If
            Case 5
                If txtDate5.Text <> "" And txtSer5.Text <> "" Then
                    With txtDate5
                        .BackColor = Color.Blue
                        .ForeColor = Color.White
                        .Font = FontNameSel
                    End With
                    With txtSer5
                        .BackColor = Color.Blue
                        .ForeColor = Color.White
                        .Font = FontNameSel
                    End With
                    RowSelected = True
                    DeleteRowToolStripMenuItem.Enabled = True
                    EditRowToolStripMenuItem.Enabled = True
                    tsEdit.Enabled = True
                    tsDelete.Enabled = True
                End If
            Case 6
                If txtDate6.Text <> "" And txtSer6.Text <> "" Then
                    With txtDate6
                        .BackColor = Color.Blue
                        .ForeColor = Color.White
                        .Font = FontNameSel
                    End With
                    With txtSer6
                        .BackColor = Color.Blue
                        .ForeColor = Color.White
                        .Font = FontNameSel
                    End With
                    RowSelected = True
                    DeleteRowToolStripMenuItem.Enabled = True
                    EditRowToolStripMenuItem.Enabled = True
                    tsEdit.Enabled = True
                    tsDelete.Enabled = True
                End If
            Case 7
                If txtDate7.Text <> "" And txtSer7.Text <> "" Then
                    With txtDate7
                        .BackColor = Color.Blue
                        .ForeColor = Color.White
                        .Font = FontNameSel
                    End With
                    With txtSer7
                        .BackColor = Color.Blue
                        .ForeColor = Color.White
                        .Font = FontNameSel
                    End With
                    RowSelected = True
                    DeleteRowToolStripMenuItem.Enabled = True
                    EditRowToolStripMenuItem.Enabled = True
                    tsEdit.Enabled = True
                    tsDelete.Enabled = True
                End If
            Case 8
                If txtDate8.Text <> "" And txtSer8.Text <> "" Then
                    With txtDate8
                        .BackColor = Color.Blue
                        .ForeColor = Color.White
                        .Font = FontNameSel
                    End With
                    With txtSer8
                        .BackColor = Color.Blue
                        .ForeColor = Color.White
                        .Font = FontNameSel
                    End With
                    RowSelected = True
                    DeleteRowToolStripMenuItem.Enabled = True
                    EditRowToolStripMenuItem.Enabled = True
                    tsEdit.Enabled = True
                    tsDelete.Enabled = True
                End If
            Case 9
                If txtDate9.Text <> "" And txtSer9.Text <> "" Then
                    With txtDate9
                        .BackColor = Color.Blue
                        .ForeColor = Color.White
                        .Font = FontNameSel
                    End With
                    With txtSer9
                        .BackColor = Color.Blue
                        .ForeColor = Color.White
                        .Font = FontNameSel
                    End With
                    RowSelected = True
                    DeleteRowToolStripMenuItem.Enabled = True
                    EditRowToolStripMenuItem.Enabled = True
                    tsEdit.Enabled = True
                    tsDelete.Enabled = True
                End If
            Case 10
                If txtDate10.Text <> "" And txtSer10.Text <> "" Then
                    With txtDate10
                        .BackColor = Color.Blue
                        .ForeColor = Color.White
                        .Font = FontNameSel
                    End With
                    With txtSer10
                        .BackColor = Color.Blue
                        .ForeColor = Color.White
                        .Font = FontNameSel
                    End With
                    RowSelected = True
                    DeleteRowToolStripMenuItem.Enabled = True
                    EditRowToolStripMenuItem.Enabled = True
                    tsEdit.Enabled = True
                    tsDelete.Enabled = True
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Saves in the same way as OK but keeps the panel open. It then clears the panel and sets
    ''' AddFlag, so the next click adds another entry. If the panel was opened for editing, this
    ''' click saves the edit, and any later click in the same panel adds a new entry.
    ''' </summary>
    Private Sub btAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAdd.Click
        If txtGbDate.Text = "" Then
            MsgBox("Please enter date")
            txtGbDate.Focus()
            Exit Sub
        End If
        If txtGbSer.Text = "" Then
            MsgBox("Please enter the service details")
            txtGbSer.Focus()
            Exit Sub
        End If
        Save()
        txtGbDate.Clear()
        txtGbSer.Clear()
        AddFlag = True
    End Sub

    ''' <summary>
    ''' The bar's Value is the index of the top entry, so PageNo follows it. The highlight is
    ''' dropped because the rows now show different entries.
    ''' </summary>
    Private Sub VScrollBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VScrollBar1.ValueChanged
        Call UnSelRow()
        PageNo = VScrollBar1.Value
        Call DisplayPage(PageNo)
    End Sub

    ''' <summary>
    ''' Restores every grid box to black on white in the normal font, but only when a row was
    ''' highlighted. In every case it then clears RowSelected and disables the edit and delete menu
    ''' items and toolbar buttons.
    ''' </summary>
    Private Sub UnSelRow()
        Dim FontNameNormal As New Font("Arial", 9, FontStyle.Regular)
        If RowSelected = True Then

            With txtDate1
                .BackColor = Color.White
                .ForeColor = Color.Black
                .Font = FontNameNormal
            End With
            With txtDate2
                .BackColor = Color.White
                .ForeColor = Color.Black
                .Font = FontNameNormal
            End With
            With txtDate3
                .BackColor = Color.White
                .ForeColor = Color.Black
                .Font = FontNameNormal
            End With
            With txtDate4
                .BackColor = Color.White
                .ForeColor = Color.Black
                .Font = FontNameNormal
            End With
            With txtDate5
                .BackColor = Color.White
                .ForeColor = Color.Black
                .Font = FontNameNormal
            End With
            With txtDate6
                .BackColor = Color.White
                .ForeColor = Color.Black
                .Font = FontNameNormal
            End With
            With txtDate7
                .BackColor = Color.White
                .ForeColor = Color.Black
                .Font = FontNameNormal
            End With
            With txtDate8
                .BackColor = Color.White
                .ForeColor = Color.Black
                .Font = FontNameNormal
            End With
            With txtDate9
                .BackColor = Color.White
                .ForeColor = Color.Black
                .Font = FontNameNormal
            End With
            With txtDate10
                .BackColor = Color.White
                .ForeColor = Color.Black
                .Font = FontNameNormal
            End With
            With txtSer1
                .BackColor = Color.White
                .ForeColor = Color.Black
                .Font = FontNameNormal
            End With
            With txtSer2
                .BackColor = Color.White
                .ForeColor = Color.Black
                .Font = FontNameNormal
            End With
            With txtSer3
                .BackColor = Color.White
                .ForeColor = Color.Black
                .Font = FontNameNormal
            End With
            With txtSer4
                .BackColor = Color.White
                .ForeColor = Color.Black
                .Font = FontNameNormal
            End With
            With txtSer5
                .BackColor = Color.White
                .ForeColor = Color.Black
                .Font = FontNameNormal
            End With
            With txtSer6
                .BackColor = Color.White
                .ForeColor = Color.Black
                .Font = FontNameNormal
            End With
            With txtSer7
                .BackColor = Color.White
                .ForeColor = Color.Black
                .Font = FontNameNormal
            End With
            With txtSer8
                .BackColor = Color.White
                .ForeColor = Color.Black
                .Font = FontNameNormal
            End With
            With txtSer9
                .BackColor = Color.White
                .ForeColor = Color.Black
                .Font = FontNameNormal
            End With
            With txtSer10
                .BackColor = Color.White
                .ForeColor = Color.Black
                .Font = FontNameNormal
            End With
        End If
        RowSelected = False
        DeleteRowToolStripMenuItem.Enabled = False
        EditRowToolStripMenuItem.Enabled = False
        tsEdit.Enabled = False
        tsDelete.Enabled = False
    End Sub

    ''' <summary>
    ''' Each row's date and service boxes share one Click handler, so a click on either box selects
    ''' the row; rows 2 to 10 below follow the same pattern.
    ''' </summary>
    Private Sub txtDate1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate1.Click, txtSer1.Click
        RowNo = 1
        Call SelRow(RowNo)
    End Sub

    Private Sub txtDate2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate2.Click, txtSer2.Click
        RowNo = 2
        Call SelRow(RowNo)
    End Sub

    Private Sub txtDate3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate3.Click, txtSer3.Click
        RowNo = 3
        Call SelRow(RowNo)
    End Sub

    Private Sub txtDate4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate4.Click, txtSer4.Click
        RowNo = 4
        Call SelRow(RowNo)
    End Sub

    Private Sub txtDate5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate5.Click, txtSer5.Click
        RowNo = 5
        Call SelRow(RowNo)
    End Sub

    Private Sub txtDate6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate6.Click, txtSer6.Click
        RowNo = 6
        Call SelRow(RowNo)
    End Sub

    Private Sub txtDate7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate7.Click, txtSer7.Click
        RowNo = 7
        Call SelRow(RowNo)
    End Sub

    Private Sub txtDate8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate8.Click, txtSer8.Click
        RowNo = 8
        Call SelRow(RowNo)
    End Sub

    Private Sub txtDate9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate9.Click, txtSer9.Click
        RowNo = 9
        Call SelRow(RowNo)
    End Sub

    Private Sub txtDate10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate10.Click, txtSer10.Click
        RowNo = 10
        Call SelRow(RowNo)
    End Sub

    ''' <summary>
    ''' Moves the window ten entries down, limited so the last window is full and PageNo does not go
    ''' below 0. Example: with 25 entries, PageNo 10 becomes 20, which is lowered to 15 to show
    ''' entries 15 to 24. With 8 entries, the limit 8 - 10 = -2 is raised to 0.
    ''' </summary>
    Private Sub PageDown()
        PageNo = PageNo + 10
        If PageNo > PageListCount - 10 Then PageNo = PageListCount - 10
        If PageNo < 0 Then PageNo = 0
        ' If Value changes, ValueChanged removes the highlight and draws the page; the DisplayPage
        ' call after it draws the same page again.
        VScrollBar1.Value = PageNo
        DisplayPage(PageNo)
    End Sub
    ''' <summary>
    ''' Shows the last full window of ten. With ten entries or fewer, that window starts at entry 0.
    ''' </summary>
    Private Sub PageEnd()
        PageNo = PageListCount - 10
        If PageNo < 0 Then PageNo = 0
        VScrollBar1.Value = PageNo
        DisplayPage(PageNo)
    End Sub
    Private Sub PageHome()
        PageNo = 0
        VScrollBar1.Value = PageNo
        DisplayPage(PageNo)
    End Sub
    ''' <summary>
    ''' Moves the window ten entries up, stopping at 0. Example: PageNo 7 becomes -3, which is
    ''' raised to 0.
    ''' </summary>
    Private Sub PageUp()
        PageNo = PageNo - 10
        If PageNo < 0 Then PageNo = 0
        VScrollBar1.Value = PageNo
        DisplayPage(PageNo)
    End Sub
    ''' <summary>
    ''' Clears AddFlag, so OK saves only this edit, then copies the selected row's text into the
    ''' panel and sets EditFlag. RowNo is left as it is because Save needs it to find the hidden
    ''' row number. With RowNo outside 1 to 10 nothing else happens.
    ''' </summary>
    Private Sub EditData()
        AddFlag = False
        Select Case RowNo
            Case 1
                EditFlag = True
                gbAdd.Visible = True
                txtGbDate.Text = txtDate1.Text
                txtGbSer.Text = txtSer1.Text
                Call UnSelRow()
            Case 2
                EditFlag = True
                gbAdd.Visible = True
                txtGbDate.Text = txtDate2.Text
                txtGbSer.Text = txtSer2.Text
                Call UnSelRow()
            Case 3
                EditFlag = True
                gbAdd.Visible = True
                txtGbDate.Text = txtDate3.Text
                txtGbSer.Text = txtSer3.Text
                Call UnSelRow()
            Case 4
                EditFlag = True
                gbAdd.Visible = True
                txtGbDate.Text = txtDate4.Text
                txtGbSer.Text = txtSer4.Text
                Call UnSelRow()
            Case 5
                EditFlag = True
                gbAdd.Visible = True
                txtGbDate.Text = txtDate5.Text
                txtGbSer.Text = txtSer5.Text
                Call UnSelRow()
            Case 6
                EditFlag = True
                gbAdd.Visible = True
                txtGbDate.Text = txtDate6.Text
                txtGbSer.Text = txtSer6.Text
                Call UnSelRow()
            Case 7
                EditFlag = True
                gbAdd.Visible = True
                txtGbDate.Text = txtDate7.Text
                txtGbSer.Text = txtSer7.Text
                Call UnSelRow()
            Case 8
                EditFlag = True
                gbAdd.Visible = True
                txtGbDate.Text = txtDate8.Text
                txtGbSer.Text = txtSer8.Text
                Call UnSelRow()
            Case 9
                EditFlag = True
                gbAdd.Visible = True
                txtGbDate.Text = txtDate9.Text
                txtGbSer.Text = txtSer9.Text
                Call UnSelRow()
            Case 10
                EditFlag = True
                gbAdd.Visible = True
                txtGbDate.Text = txtDate10.Text
                txtGbSer.Text = txtSer10.Text
                Call UnSelRow()
        End Select
    End Sub
    ''' <summary>
    ''' Opens a filled row for editing straight away, without selecting it first. RowNo is set so
    ''' that Save reads this row's txtRow number, and UnSelRow removes any other highlight. A
    ''' double-click on an empty row does nothing.
    ''' </summary>
    Private Sub txtDate1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate1.DoubleClick, txtSer1.DoubleClick
        If txtDate1.Text <> "" And txtSer1.Text <> "" Then
            RowNo = 1
            EditFlag = True
            AddFlag = False
            gbAdd.Visible = True
            txtGbDate.Text = txtDate1.Text
            txtGbSer.Text = txtSer1.Text
            Call UnSelRow()
        End If
    End Sub
    ''' <summary>
    ''' Rows 2 to 10 repeat the row 1 handler, each with its own boxes and its own RowNo value.
    ''' </summary>
    Private Sub txtDate2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate2.DoubleClick, txtSer2.DoubleClick
        If txtDate2.Text <> "" And txtSer2.Text <> "" Then
            RowNo = 2
            EditFlag = True
            AddFlag = False
            gbAdd.Visible = True
            txtGbDate.Text = txtDate2.Text
            txtGbSer.Text = txtSer2.Text
            Call UnSelRow()
        End If
    End Sub
    Private Sub txtDate3_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate3.DoubleClick, txtSer3.DoubleClick
        If txtDate3.Text <> "" And txtSer3.Text <> "" Then
            RowNo = 3
            EditFlag = True
            AddFlag = False
            gbAdd.Visible = True
            txtGbDate.Text = txtDate3.Text
            txtGbSer.Text = txtSer3.Text
            Call UnSelRow()
        End If
    End Sub
    Private Sub txtDate4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate4.DoubleClick, txtSer4.DoubleClick
        If txtDate4.Text <> "" And txtSer4.Text <> "" Then
            RowNo = 4
            EditFlag = True
            AddFlag = False
            gbAdd.Visible = True
            txtGbDate.Text = txtDate4.Text
            txtGbSer.Text = txtSer4.Text
            Call UnSelRow()
        End If
    End Sub
    Private Sub txtDate5_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate5.DoubleClick, txtSer5.DoubleClick
        If txtDate5.Text <> "" And txtSer5.Text <> "" Then
            RowNo = 5
            EditFlag = True
            AddFlag = False
            gbAdd.Visible = True
            txtGbDate.Text = txtDate5.Text
            txtGbSer.Text = txtSer5.Text
            Call UnSelRow()
        End If
    End Sub
    Private Sub txtDate6_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate6.DoubleClick, txtSer6.DoubleClick
        If txtDate6.Text <> "" And txtSer6.Text <> "" Then
            RowNo = 6
            EditFlag = True
            AddFlag = False
            gbAdd.Visible = True
            txtGbDate.Text = txtDate6.Text
            txtGbSer.Text = txtSer6.Text
            Call UnSelRow()
        End If
    End Sub
    Private Sub txtDate7_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate7.DoubleClick, txtSer7.DoubleClick
        If txtDate7.Text <> "" And txtSer7.Text <> "" Then
            RowNo = 7
            EditFlag = True
            AddFlag = False
            gbAdd.Visible = True
            txtGbDate.Text = txtDate7.Text
            txtGbSer.Text = txtSer7.Text
            Call UnSelRow()
        End If
    End Sub
    Private Sub txtDate8_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate8.DoubleClick, txtSer8.DoubleClick
        If txtDate8.Text <> "" And txtSer8.Text <> "" Then
            RowNo = 8
            EditFlag = True
            AddFlag = False
            gbAdd.Visible = True
            txtGbDate.Text = txtDate8.Text
            txtGbSer.Text = txtSer8.Text
            Call UnSelRow()
        End If
    End Sub
    Private Sub txtDate9_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate9.DoubleClick, txtSer9.DoubleClick
        If txtDate9.Text <> "" And txtSer9.Text <> "" Then
            RowNo = 9
            EditFlag = True
            AddFlag = False
            gbAdd.Visible = True
            txtGbDate.Text = txtDate9.Text
            txtGbSer.Text = txtSer9.Text
            Call UnSelRow()
        End If
    End Sub
    Private Sub txtDate10_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate10.DoubleClick, txtSer10.DoubleClick
        If txtDate10.Text <> "" And txtSer10.Text <> "" Then
            RowNo = 10
            EditFlag = True
            AddFlag = False
            gbAdd.Visible = True
            txtGbDate.Text = txtDate10.Text
            txtGbSer.Text = txtSer10.Text
            Call UnSelRow()
        End If
    End Sub
    ''' <summary>
    ''' Keyboard handling for the date boxes; the service boxes share an identical handler further
    ''' down. Delete acts only while a row is selected, and Escape closes the form. Up and Down move
    ''' the highlight by one row. PageUp and PageDown move the window by ten, while Home and End
    ''' jump to either end of the list.
    ''' </summary>
    Private Sub txtDate1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDate1.KeyDown, txtDate2.KeyDown, txtDate3.KeyDown, txtDate4.KeyDown, txtDate5.KeyDown, txtDate6.KeyDown, txtDate7.KeyDown, txtDate8.KeyDown, txtDate9.KeyDown, txtDate10.KeyDown
        Select Case e.KeyCode
            Case Keys.Delete
                If RowSelected Then DeleteData()
            Case Keys.Escape
                Me.Close()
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
        End Select
    End Sub
    ''' <summary>
    ''' Sorts the p arrays by date, oldest first, using an insertion sort into temporary arrays that
    ''' are then copied back. k counts the entries already placed. Each new entry is either inserted
    ''' before the first placed entry dated after it, shifting the rest one slot on, or appended at
    ''' slot k. Example: days 5, 1, 3 in table order become 1, 3, 5.
    ''' </summary>
    Private Sub SortData()
        Dim i As Integer
        Dim j As Integer
        Dim TempDate() As Date
        Dim TempService() As String
        Dim TempRow() As Integer
        Dim TempForm() As Integer
        Dim TempNo As Integer
        TempNo = PageListCount
        ReDim TempDate(TempNo)
        ReDim TempService(TempNo)
        ReDim TempForm(TempNo)
        ReDim TempRow(TempNo)
        Dim k As Integer
        Dim l As Integer
        ' With 0 or 1 entries there is nothing to reorder, so the p arrays are left as they are.
        If PageListCount < 2 Then Exit Sub
        TempDate(0) = pDate(0)
        TempService(0) = pService(0)
        TempForm(0) = pFormNo(0)
        TempRow(0) = pRowNo(0)
        k = 1
        For i = 1 To PageListCount - 1
            For j = 0 To k - 1
                ' Each entry is placed in front of the first kept entry dated after it, because
                ' DateDiff(Day, a, b) counts the days from a to b. An entry on the same day as a
                ' kept one goes after it, so entries of one day keep their table order.
                If DateDiff(DateInterval.Day, pDate(i), TempDate(j)) > 0 Then
                    ' Shifts slots j to k - 1 one place to the right, working back from the end so
                    ' that no slot is overwritten before it is copied. Slot k is the highest one
                    ' written, k never exceeds i, and the arrays have PageListCount + 1 slots.
                    For l = k - 1 To j Step (-1)
                        TempDate(l + 1) = TempDate(l)
                        TempService(l + 1) = TempService(l)
                        TempForm(l + 1) = TempForm(l)
                        TempRow(l + 1) = TempRow(l)
                    Next l
                    TempDate(j) = pDate(i)
                    TempService(j) = pService(i)
                    TempForm(j) = pFormNo(i)
                    TempRow(j) = pRowNo(i)
                    k = k + 1
                    ' The entry has been placed, so the jump skips the append below.
                    GoTo NextRow
                End If
            Next j
            ' No placed entry is dated after this one, so it goes at the end.
            TempDate(k) = pDate(i)
            TempService(k) = pService(i)
            TempForm(k) = pFormNo(i)
            TempRow(k) = pRowNo(i)
            k = k + 1
NextRow:
        Next i
        ' Copies the sorted order back into the p arrays; their size does not change.
        For i = 0 To PageListCount - 1
            pDate(i) = TempDate(i)
            pService(i) = TempService(i)
            pFormNo(i) = TempForm(i)
            pRowNo(i) = TempRow(i)

        Next i
    End Sub
    ''' <summary>
    ''' Handles the same keys for the service boxes as the date box handler does.
    ''' </summary>
    Private Sub txtSer1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSer1.KeyDown, txtSer2.KeyDown, txtSer3.KeyDown, txtSer4.KeyDown, txtSer5.KeyDown, txtSer6.KeyDown, txtSer7.KeyDown, txtSer8.KeyDown, txtSer9.KeyDown, txtSer10.KeyDown
        Select Case e.KeyCode
            Case Keys.Delete
                If RowSelected Then DeleteData()
            Case Keys.Escape
                Me.Close()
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
        End Select
    End Sub

    ''' <summary>
    ''' Reloads from the table at the current PageNo, picking up any change to the Service table.
    ''' </summary>
    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click
        ViewRefresh()
    End Sub

    Private Sub DeleteRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteRowToolStripMenuItem.Click
        DeleteData()
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The toolbar button starts an add in the same way as the menu item: the panel is emptied and
    ''' AddFlag is set.
    ''' </summary>
    Private Sub tsAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsAdd.Click
        txtGbDate.Clear()
        txtGbSer.Clear()
        AddFlag = True
        EditFlag = False
        gbAdd.Visible = True
    End Sub

    Private Sub tsDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsDelete.Click
        DeleteData()
    End Sub

    ''' <summary>
    ''' The toolbar button and the menu item both go through EditData, which opens the selected row
    ''' for editing.
    ''' </summary>
    Private Sub tsEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsEdit.Click
        Call EditData()
    End Sub

    Private Sub tsClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The date is picked rather than typed: a click on the read-only date box shows MonthCalendar1
    ''' offset 20 pixels from the panel's top-left corner.
    ''' </summary>
    Private Sub txtGbDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGbDate.Click
        MonthCalendar1.Visible = True
        MonthCalendar1.Left = gbAdd.Left + 20
        MonthCalendar1.Top = gbAdd.Top + 20
    End Sub

    Private Sub EditRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditRowToolStripMenuItem.Click
        Call EditData()
    End Sub

    ''' <summary>
    ''' e.Start is the picked date. Assigning it to Text converts it to a string in the current
    ''' culture; Save stores that string, and LoadData reads it back as a Date. The calendar hides
    ''' again after each pick.
    ''' </summary>
    Private Sub MonthCalendar1_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        txtGbDate.Text = e.Start
        MonthCalendar1.Visible = False
    End Sub
End Class
