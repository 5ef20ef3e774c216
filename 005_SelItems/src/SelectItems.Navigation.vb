' Drives selection and scrolling for a grid of twenty visible rows, where row n is the code box
' txtICn, the description box txtIDn and txtRecn. Every move first clears the highlight on row
' SelRowNo, then changes SelRowNo or PageNo within limits set by PageListCount, and assigns PageNo
' to VScrollBar1.Value; the scroll bar's handler passes that value to DisplayPage. When a row is
' chosen, SelectRow highlights it and copies its txtRec text into txtRecMain. Key and double-click
' events are raised to the host through FormKeyDown and FormDoubleClicked, and typed characters go
' to SearchItem. SortItemData orders the four parallel item arrays by ItemCode, and Option Compare
' Text makes its string comparisons case-insensitive.
Option Compare Text
Imports ADODB
Partial Public Class SelectItems
    Inherits UserControl
#Region "Private Subroutines"
    ''' <summary>
    ''' Highlights row RNo (1 to 20) by giving its code and description boxes a blue background,
    ''' white text and bold Arial 9, then copies that row's txtRec text into txtRecMain. A row whose
    ''' code box is blank gets no styling, and txtRecMain then keeps whatever text it had before.
    ''' </summary>
    Private Sub SelectRow(ByVal RNo As Integer)
        ' A new bold font is built on every call, and both boxes of the chosen row share it.
        Dim BFont As New Font("Arial", 9, FontStyle.Bold)
        Select Case RNo
            Case 1
                ' Only rows whose code box shows text are highlighted; every case below uses the
                ' same test on its own row.
                If txtIC1.Text <> "" Then
                    With txtIC1
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White
                    End With
                    With txtID1
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White
                    End With
                    ' Within this file only SelectRow fills txtRecMain, and only ClearForm empties
                    ' it.
                    txtRecMain.Text = txtRec1.Text

                End If

            Case 2
                If txtIC2.Text <> "" Then
                    With txtIC2
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White

                    End With
                    With txtID2
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White
                    End With
                    txtRecMain.Text = txtRec2.Text

                End If


            Case 3
                If txtIC3.Text <> "" Then
                    With txtIC3
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White

                    End With
                    With txtID3
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White

                    End With
                    txtRecMain.Text = txtRec3.Text

                End If

            Case 4
                If txtIC4.Text <> "" Then
                    With txtIC4
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White


                    End With
                    With txtID4
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White

                    End With
                    txtRecMain.Text = txtRec4.Text

                End If

            Case 5
                If txtIC5.Text <> "" Then
                    With txtIC5
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White

                    End With
                    With txtID5
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White
                    End With
                    txtRecMain.Text = txtRec5.Text

                End If

            Case 6
                If txtIC6.Text <> "" Then
                    With txtIC6
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White

                    End With
                    With txtID6
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White
                    End With
                    txtRecMain.Text = txtRec6.Text

                End If

            Case 7
                If txtIC7.Text <> "" Then
                    With txtIC7
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White
                    End With
                    With txtID7
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White
                    End With
                    txtRecMain.Text = txtRec7.Text

                End If

            Case 8
                If txtIC8.Text <> "" Then
                    With txtIC8
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White
                    End With
                    With txtID8
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White
                    End With
                    txtRecMain.Text = txtRec8.Text

                End If

            Case 9
                If txtIC9.Text <> "" Then
                    With txtIC9
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White

                    End With
                    With txtID9
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White

                    End With
                    txtRecMain.Text = txtRec9.Text

                End If

            Case 10
                If txtIC10.Text <> "" Then
                    With txtIC10
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White
                    End With
                    With txtID10
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White
                    End With
                    txtRecMain.Text = txtRec10.Text

                End If

            Case 11
                If txtIC11.Text <> "" Then
                    With txtIC11
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White

                    End With
                    With txtID11
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White

                    End With
                    txtRecMain.Text = txtRec11.Text

                End If

            Case 12
                If txtIC12.Text <> "" Then
                    With txtIC12
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White


                    End With
                    With txtID12
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White


                    End With
                    txtRecMain.Text = txtRec12.Text

                End If

            Case 13
                If txtIC13.Text <> "" Then
                    With txtIC13
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White

                    End With
                    With txtID13
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White

                    End With
                    txtRecMain.Text = txtRec13.Text

                End If

            Case 14
                If txtIC14.Text <> "" Then
                    With txtIC14
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White

                    End With
                    With txtID14
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White


                    End With
                    txtRecMain.Text = txtRec14.Text

                End If

            Case 15
                If txtIC15.Text <> "" Then
                    With txtIC15
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White

                    End With
                    With txtID15
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White


                    End With
                    txtRecMain.Text = txtRec15.Text

                End If

            Case 16
                If txtIC16.Text <> "" Then
                    With txtIC16
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White

                    End With
                    With txtID16
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White
                    End With
                    txtRecMain.Text = txtRec16.Text

                End If

            Case 17
                If txtIC17.Text <> "" Then
                    With txtIC17
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White


                    End With
                    With txtID17
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White

                    End With
                    txtRecMain.Text = txtRec17.Text

                End If

            Case 18
                If txtIC18.Text <> "" Then
                    With txtIC18
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White


                    End With
                    With txtID18
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White


                    End With
                    txtRecMain.Text = txtRec18.Text

                End If

            Case 19
                If txtIC19.Text <> "" Then
                    With txtIC19
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White

                    End With
                    With txtID19
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White


                    End With
                    txtRecMain.Text = txtRec19.Text

                End If

            Case 20
                If txtIC20.Text <> "" Then
                    With txtIC20
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White

                    End With
                    With txtID20
                        .BackColor = Color.Blue
                        .Font = BFont
                        .ForeColor = Color.White


                    End With
                    txtRecMain.Text = txtRec20.Text

                End If

        End Select
        ' SelRowNo is set even when the row was blank, and also for numbers outside 1 to 20, which
        ' match no case. The next UnSelectRow, ScrollUp or ScrollDown then starts from this
        ' number. Example: with five entries on screen, pressing Down on row 5 makes SelRowNo 6
        ' even though row 6 is blank and nothing is highlighted.
        SelRowNo = RNo

    End Sub
    ''' <summary>
    ''' Moves the selection one row down. Within the visible rows only SelRowNo changes. Stepping
    ''' past row 20 keeps the selection on row 20 and advances PageNo by one instead, never beyond
    ''' PageListCount - 20. The old row is cleared first because UnSelectRow acts on the current
    ''' SelRowNo.
    ''' </summary>
    Private Sub ScrollDown()
        UnSelectRow(SelRowNo)
        SelRowNo += 1
        ' Example: with PageListCount 25 and PageNo 4, Down on row 20 gives PageNo 5 and the list
        ' moves one entry. A second Down gives 6, which is clamped back to 5, so the view stays
        ' where it is.
        If SelRowNo > 20 Then
            SelRowNo = 20
            ' With 20 or fewer entries PageNo is left alone, so Down on row 20 simply reselects
            ' row 20.
            If PageListCount > 20 Then
                PageNo += 1
                If PageNo > (PageListCount - 20) Then
                    PageNo = PageListCount - 20
                End If
            End If
            ' When the value actually changes, assigning it runs VScrollBar1_ValueChanged and
            ' DisplayPage right away, so the rows are refilled before SelectRow reads them below.
            ' Assigning the value the bar already holds raises no ValueChanged, so no refill
            ' happens.
            VScrollBar1.Value = PageNo
        End If
        ' Selecting after the refill makes txtRecMain take the txtRec text of whatever entry now
        ' sits in row SelRowNo.
        SelectRow(SelRowNo)
        ' Focus moves to the selected row's code box, so later keys keep arriving at the shared
        ' KeyDown handler.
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
    ''' Moves the view up 20 entries, stopping at 0; for example, PageNo 13 becomes -7 and is
    ''' clamped to 0. The highlight is removed and no row is reselected, but SelRowNo keeps its
    ''' number. Nothing happens when the list is empty.
    ''' </summary>
    Private Sub PageUp()
        If PageListCount = 0 Then Exit Sub
        UnSelectRow(SelRowNo)
        ' A page is a fixed step of 20 here, matching the twenty visible rows.
        PageNo -= 20
        If PageNo < 0 Then PageNo = 0
        VScrollBar1.Value = PageNo
    End Sub
    ''' <summary>
    ''' Moves the view down 20 entries but not past PageListCount - 20, so the last page is always
    ''' full. For example, PageListCount 45 with PageNo 20 gives 40, which is clamped to 25. With 20
    ''' or fewer entries PageNo stays as it is and only the highlight is cleared.
    ''' </summary>
    Private Sub PageDown()
        If PageListCount = 0 Then Exit Sub
        UnSelectRow(SelRowNo)
        If PageListCount > 20 Then
            PageNo += 20
            If PageNo > (PageListCount - 20) Then
                PageNo = PageListCount - 20
            End If
        End If
        ' This assignment runs even when PageNo did not change, and in that case it triggers no
        ' refill.
        VScrollBar1.Value = PageNo
    End Sub
    ''' <summary>
    ''' Works like ScrollDown in the other direction. It moves the selection up a row, and stepping
    ''' above row 1 keeps row 1 while lowering PageNo by one, not below 0. No PageListCount test is
    ''' needed, because the lower bound 0 does not depend on the list size.
    ''' </summary>
    Private Sub ScrollUp()
        UnSelectRow(SelRowNo)
        SelRowNo -= 1
        If SelRowNo < 1 Then
            SelRowNo = 1
            PageNo -= 1
            If PageNo < 0 Then PageNo = 0
            ' As in ScrollDown, this comes before SelectRow so that the refilled row 1 is the one
            ' copied into txtRecMain. At PageNo 0 the value does not change, so the rows stay as
            ' they are.
            VScrollBar1.Value = PageNo
        End If
        SelectRow(SelRowNo)
        ' Focus returns to the code box of the selected row so that the next arrow key is handled
        ' again.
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
    ''' Puts row RNo's code and description boxes back to black, regular Arial 9 on white, undoing
    ''' SelectRow. It does this whether or not the row was highlighted, and a number outside 1 to 20
    ''' changes no box.
    ''' </summary>
    Private Sub UnSelectRow(ByVal RNo As Integer)
        ' A new regular font is created on every call, just as SelectRow creates its bold one.
        Dim RegularFont As New Font("Arial", 9, FontStyle.Regular)
        Select Case RNo
            Case 1
                With txtIC1
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black
                End With
                With txtID1
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black
                End With


            Case 2
                With txtIC2
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With
                With txtID2
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black
                End With


            Case 3
                With txtIC3
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With
                With txtID3
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With


            Case 4
                With txtIC4
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black


                End With
                With txtID4
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With


            Case 5
                With txtIC5
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With
                With txtID5
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black
                End With


            Case 6
                With txtIC6
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With
                With txtID6
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black


                End With


            Case 7
                With txtIC7
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With
                With txtID7
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black
                End With

            Case 8
                With txtIC8
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With
                With txtID8
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With


            Case 9
                With txtIC9
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With
                With txtID9
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black
                End With


            Case 10
                With txtIC10
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With
                With txtID10
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With


            Case 11
                With txtIC11
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With
                With txtID11
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black
                End With


            Case 12
                With txtIC12
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With
                With txtID12
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With


            Case 13
                With txtIC13
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With
                With txtID13
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With


            Case 14
                With txtIC14
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With
                With txtID14
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black
                End With


            Case 15
                With txtIC15
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With
                With txtID15
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With


            Case 16
                With txtIC16
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With
                With txtID16
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black
                End With


            Case 17
                With txtIC17
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With
                With txtID17
                    .BackColor = Color.White
                    .Font = RegularFont

                    .ForeColor = Color.Black
                End With


            Case 18
                With txtIC18
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With
                With txtID18
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With


            Case 19
                With txtIC19
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With
                With txtID19
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With


            Case 20
                With txtIC20
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black

                End With
                With txtID20
                    .BackColor = Color.White
                    .Font = RegularFont
                    .ForeColor = Color.Black
                End With

        End Select
        ' RowSelected is cleared on every call, including when RNo matched no row.
        RowSelected = False
    End Sub
    ''' <summary>
    ''' Empties the supplier combo box text and txtRecMain. Row highlighting, SelRowNo and PageNo
    ''' are left unchanged.
    ''' </summary>
    Private Sub ClearForm()
        comSupplier.Text = ""
        txtRecMain.Text = ""

    End Sub

#End Region
#Region "Control Event Handlers"
    ''' <summary>
    ''' Clicking either box of row 1 selects that row. RowNo records the clicked row, the previous
    ''' highlight is cleared through SelRowNo, and SelectRow then moves SelRowNo to this row.
    ''' Clicking the row that is already selected clears its highlight and applies it again.
    ''' </summary>
    Private Sub txtIC1_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles txtIC1.Click, txtID1.Click
        RowNo = 1
        UnSelectRow(SelRowNo)
        SelectRow(RowNo)

    End Sub

    ''' <summary>
    ''' Does the same for row 2, from either of its two boxes.
    ''' </summary>
    Private Sub txtIC2_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles txtIC2.Click, txtID2.Click
        RowNo = 2
        UnSelectRow(SelRowNo)
        SelectRow(RowNo)

    End Sub

    Private Sub txtIC3_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles txtIC3.Click, txtID3.Click
        RowNo = 3
        UnSelectRow(SelRowNo)
        SelectRow(RowNo)

    End Sub

    Private Sub txtIC4_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles txtIC4.Click, txtID4.Click
        ' RowNo is set before the old row is cleared, but UnSelectRow uses SelRowNo, so the order
        ' of these two steps does not matter.
        RowNo = 4

        UnSelectRow(SelRowNo)
        SelectRow(RowNo)


    End Sub
    Private Sub txtIC5_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles txtIC5.Click, txtID5.Click
        RowNo = 5
        UnSelectRow(SelRowNo)
        SelectRow(RowNo)

    End Sub
    ''' <summary>
    ''' Sorts the parallel arrays ItemCode, ItemDescription, Supplier and RecNo by ItemCode. It
    ''' inserts each entry into temporary arrays and then copies them back, moving all four values
    ''' of an entry together so they stay aligned. Order comes from the string &lt; operator, which
    ''' under Option Compare Text ignores case, so "abc" and "ABC" count as equal.
    ''' </summary>
    Private Sub SortItemData()
        Dim ItemCount As Integer
        Dim TempCodeList() As String
        Dim TempRecList() As String
        Dim TempSupplierList() As String
        Dim TempDescrList() As String
        Dim J As Integer
        Dim PlacedCount As Integer
        Dim Counter As Integer
        Dim Start As Integer


        ' Each temporary array gets upper bound ItemCount, which gives ItemCount + 1 slots. The
        ' shift loop writes at most index PlacedCount, which is never more than ItemCount - 1.
        ItemCount = ItemListCount

        ReDim TempCodeList(ItemCount)
        ReDim TempDescrList(ItemCount)
        ReDim TempSupplierList(ItemCount)
        ReDim TempRecList(ItemCount)

        ' A list of zero or one entry is already in order and is left untouched, although the
        ' ReDim statements above still run.
        If ItemListCount < 2 Then Exit Sub

        'Store First Item Value in Temporary Array
        TempCodeList(0) = ItemCode(0)
        TempDescrList(0) = ItemDescription(0)
        TempSupplierList(0) = Supplier(0)
        TempRecList(0) = RecNo(0)
        ' PlacedCount counts the items already placed in the temporary arrays, which are kept in
        ' sorted order.
        PlacedCount = 1

        ' Each pass takes the next unsorted entry and looks for the first placed code that is
        ' strictly greater. Because the test is strict, an entry whose code equals placed ones
        ' goes after them, so entries with equal codes keep their original relative order.
        For Start = 1 To ItemListCount - 1
            For Counter = 0 To PlacedCount - 1
                If ItemCode(Start) < TempCodeList(Counter) Then
                    ' Shifts entries Counter to PlacedCount - 1 one place right to open slot Counter.
                    ' The J > 0 test keeps J - 1 from going below zero when the new item goes
                    ' first.
                    For J = PlacedCount To Counter Step -1
                        If J > 0 Then
                            TempCodeList(J) = TempCodeList(J - 1)
                            TempDescrList(J) = TempDescrList(J - 1)
                            TempSupplierList(J) = TempSupplierList(J - 1)
                            TempRecList(J) = TempRecList(J - 1)
                        End If
                    Next
                    ' The shift has already copied the old value at Counter to Counter + 1, so
                    ' writing the new entry here loses nothing.
                    TempCodeList(Counter) = ItemCode(Start)
                    TempDescrList(Counter) = ItemDescription(Start)
                    TempSupplierList(Counter) = Supplier(Start)
                    TempRecList(Counter) = RecNo(Start)

                    PlacedCount += 1
                    ' The jump skips the append below and goes to the next outer pass, ending the
                    ' search for this entry.
                    GoTo FoundPlace
                End If
            Next
            ' Reached only when no placed code is greater, so the entry goes at the end. Example
            ' with codes B, A, C: B is placed first. A is less than B, so B shifts to index 1 and
            ' A goes to 0. C is not less than A or B, so it is appended at 2, giving A, B, C.
            TempCodeList(PlacedCount) = ItemCode(Start)
            TempDescrList(PlacedCount) = ItemDescription(Start)
            TempSupplierList(PlacedCount) = Supplier(Start)
            TempRecList(PlacedCount) = RecNo(Start)
            PlacedCount += 1

FoundPlace:
        Next Start

        'Assign Temporary Array Item to Original Array

        For Start = 0 To PlacedCount - 1
            ' By now PlacedCount equals ItemListCount, so every original slot from 0 to
            ' ItemListCount - 1 is overwritten in sorted order.
            ItemCode(Start) = TempCodeList(Start)
            ItemDescription(Start) = TempDescrList(Start)
            Supplier(Start) = TempSupplierList(Start)
            RecNo(Start) = TempRecList(Start)
        Next
    End Sub
    ''' <summary>
    ''' Scrolls the view by one entry per wheel event, and only when there are more than 20 entries.
    ''' A negative Delta, the wheel turned toward the user, moves down with PageNo capped at
    ''' PageListCount - 20. A positive Delta moves up with PageNo floored at 0.
    ''' </summary>
    Private Sub MouseWheelScroll(ByVal e As MouseEventArgs)
        If PageListCount > 0 And PageListCount > 20 Then
            If e.Delta < 0 Then
                PageNo += 1
                ' Example: with PageListCount 30 and PageNo 10, turning the wheel toward the user
                ' leaves PageNo at 10 because 11 exceeds 30 - 20.
                If PageNo > PageListCount - 20 Then PageNo = PageListCount - 20
                VScrollBar1.Value = PageNo
            End If
            If e.Delta > 0 Then
                PageNo -= 1
                If PageNo < 0 Then PageNo = 0
                VScrollBar1.Value = PageNo
            End If
            ' The highlight is cleared only after the view has moved. SelRowNo keeps its number
            ' and no row is reselected, so no row stays highlighted after wheel scrolling.
            UnSelectRow(SelRowNo)
        End If

    End Sub
    ''' <summary>
    ''' Jumps to the first entry by setting PageNo to 0 and clears the highlight. It does nothing on
    ''' an empty list.
    ''' </summary>
    Private Sub PageHome()

        If PageListCount = 0 Then Exit Sub
        UnSelectRow(SelRowNo)
        PageNo = 0
        VScrollBar1.Value = PageNo

    End Sub
    ''' <summary>
    ''' Shows the last 20 entries by setting PageNo to PageListCount - 20; for example, 53 entries
    ''' give PageNo 33. A list shorter than 20 returns at once, and a list of exactly 20 gives
    ''' PageNo 0.
    ''' </summary>
    Private Sub PageEnd()
        If PageListCount < 20 Then Exit Sub
        UnSelectRow(SelRowNo)
        PageNo = PageListCount - 20
        VScrollBar1.Value = PageNo
    End Sub

    ''' <summary>
    ''' A double-click on any of the 40 row boxes raises FormDoubleClicked to the host. The handler
    ''' does not change the selection itself.
    ''' </summary>
    Private Sub txtIC1_DoubleClick(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles txtIC1.DoubleClick, txtID1.DoubleClick, txtIC2.DoubleClick, txtID2.DoubleClick, txtIC3.DoubleClick, txtID3.DoubleClick, txtIC4.DoubleClick, txtID4.DoubleClick, txtIC5.DoubleClick, txtID5.DoubleClick, txtIC6.DoubleClick, txtID6.DoubleClick, txtIC7.DoubleClick, txtID7.DoubleClick, txtIC8.DoubleClick, txtID8.DoubleClick, txtIC9.DoubleClick, txtID9.DoubleClick, txtIC10.DoubleClick, txtID10.DoubleClick, txtIC11.DoubleClick, txtID11.DoubleClick, txtIC12.DoubleClick, txtID12.DoubleClick, txtIC13.DoubleClick, txtID13.DoubleClick, txtIC14.DoubleClick, txtID14.DoubleClick, txtIC15.DoubleClick, txtID15.DoubleClick, txtIC16.DoubleClick, txtID16.DoubleClick, txtIC17.DoubleClick, txtID17.DoubleClick, txtIC18.DoubleClick, txtID18.DoubleClick, txtIC19.DoubleClick, txtID19.DoubleClick, txtIC20.DoubleClick, txtID20.DoubleClick

        RaiseEvent FormDoubleClicked()
    End Sub

    ''' <summary>
    ''' This single KeyDown handler serves all 40 row boxes. FormKeyDown is raised before any
    ''' navigation, so the host sees every key, including the ones acted on below, while SelRowNo
    ''' and PageNo still hold their earlier values.
    ''' </summary>
    Private Sub txtIC1_KeyDown(ByVal sender As System.Object, _
                               ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIC1.KeyDown, txtID1.KeyDown, txtIC2.KeyDown, txtID2.KeyDown, txtIC3.KeyDown, txtID3.KeyDown, txtIC4.KeyDown, txtID4.KeyDown, txtIC5.KeyDown, txtID5.KeyDown, txtIC6.KeyDown, txtID6.KeyDown, txtIC7.KeyDown, txtID7.KeyDown, txtIC8.KeyDown, txtID8.KeyDown, txtIC9.KeyDown, txtID9.KeyDown, txtIC10.KeyDown, txtID10.KeyDown, txtIC11.KeyDown, txtID11.KeyDown, txtIC12.KeyDown, txtID12.KeyDown, txtIC13.KeyDown, txtID13.KeyDown, txtIC14.KeyDown, txtID14.KeyDown, txtIC15.KeyDown, txtID15.KeyDown, txtIC16.KeyDown, txtID16.KeyDown, txtIC17.KeyDown, txtID17.KeyDown, txtIC18.KeyDown, txtID18.KeyDown, txtIC19.KeyDown, txtID19.KeyDown, txtIC20.KeyDown, txtID20.KeyDown
        RaiseEvent FormKeyDown(e)
        Select Case e.KeyCode
            Case Keys.Escape
                ' Escape hides the whole control but leaves the selection, PageNo and txtRecMain
                ' as they are.
                Me.Visible = False
            ' Up, Down, PageUp, PageDown, Home and End go to the navigation methods above; every
            ' other key reaches only the host event.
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

    Private Sub txtIC1_KeyPress(ByVal sender As System.Object, _
                                ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIC1.KeyPress, txtID1.KeyPress, txtIC2.KeyPress, txtID2.KeyPress, txtIC3.KeyPress, txtID3.KeyPress, txtIC4.KeyPress, txtID4.KeyPress, txtIC5.KeyPress, txtID5.KeyPress, txtIC6.KeyPress, txtID6.KeyPress, txtIC7.KeyPress, txtID7.KeyPress, txtIC8.KeyPress, txtID8.KeyPress, txtIC9.KeyPress, txtID9.KeyPress, txtIC10.KeyPress, txtID10.KeyPress, txtIC11.KeyPress, txtID11.KeyPress, txtIC12.KeyPress, txtID12.KeyPress, txtIC13.KeyPress, txtID13.KeyPress, txtIC14.KeyPress, txtID14.KeyPress, txtIC15.KeyPress, txtID15.KeyPress, txtIC16.KeyPress, txtID16.KeyPress, txtIC17.KeyPress, txtID17.KeyPress, txtIC18.KeyPress, txtID18.KeyPress, txtIC19.KeyPress, txtID19.KeyPress, txtIC20.KeyPress, txtID20.KeyPress
        ' Each character typed in a row box goes to SearchItem. Arrow and paging keys produce no
        ' KeyPress, so only the KeyDown handler deals with them.
        SearchItem(e.KeyChar)
    End Sub

    Private Sub txtIC1_MouseWheel(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtIC1.MouseWheel, txtID1.MouseWheel, txtIC2.MouseWheel, txtID2.MouseWheel, txtIC3.MouseWheel, txtID3.MouseWheel, txtIC4.MouseWheel, txtID4.MouseWheel, txtIC5.MouseWheel, txtID5.MouseWheel, txtIC6.MouseWheel, txtID6.MouseWheel, txtIC7.MouseWheel, txtID7.MouseWheel, txtIC8.MouseWheel, txtID8.MouseWheel, txtIC9.MouseWheel, txtID9.MouseWheel, txtIC10.MouseWheel, txtID10.MouseWheel, txtIC11.MouseWheel, txtID11.MouseWheel, txtIC12.MouseWheel, txtID12.MouseWheel, txtIC13.MouseWheel, txtID13.MouseWheel, txtIC14.MouseWheel, txtID14.MouseWheel, txtIC15.MouseWheel, txtID15.MouseWheel, txtIC16.MouseWheel, txtID16.MouseWheel, txtIC17.MouseWheel, txtID17.MouseWheel, txtIC18.MouseWheel, txtID18.MouseWheel, txtIC19.MouseWheel, txtID19.MouseWheel, txtIC20.MouseWheel, txtID20.MouseWheel
        ' Wheel events from any of the 40 row boxes go to MouseWheelScroll, so the wheel works
        ' wherever the focus sits in the grid.
        MouseWheelScroll(e)
    End Sub

    ''' <summary>
    ''' The arrow, paging and wheel moves and the search set VScrollBar1.Value rather than
    ''' redrawing directly, so this handler refills the visible rows for the new PageNo.
    ''' </summary>
    Private Sub VScrollBar1_ValueChanged(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) Handles VScrollBar1.ValueChanged
        DisplayPage(VScrollBar1.Value)
    End Sub
    ''' <summary>
    ''' Does the same as row 1's handler for row 6, from either its code or description box.
    ''' </summary>
    Private Sub txtIC6_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles txtIC6.Click, txtID6.Click
        RowNo = 6
        UnSelectRow(SelRowNo)
        SelectRow(RowNo)

    End Sub

    ''' <summary>
    ''' Selects row 7 the same way, clearing the previous highlight first.
    ''' </summary>
    Private Sub txtIC7_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles txtIC7.Click, txtID7.Click
        RowNo = 7
        UnSelectRow(SelRowNo)
        SelectRow(RowNo)

    End Sub

    ''' <summary>
    ''' Selects row 8 the same way; RowNo is set before the old row is cleared, which has no effect
    ''' on the order of styling.
    ''' </summary>
    Private Sub txtIC8_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles txtIC8.Click, txtID8.Click
        RowNo = 8

        UnSelectRow(SelRowNo)
        SelectRow(RowNo)


    End Sub

    ''' <summary>
    ''' Selects row 9 the same way, from either of its two boxes.
    ''' </summary>
    Private Sub txtIC9_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles txtIC9.Click, txtID9.Click
        RowNo = 9
        UnSelectRow(SelRowNo)
        SelectRow(RowNo)

    End Sub
    ''' <summary>
    ''' Selects row 10 the same way; SelectRow then makes it SelRowNo, so the arrow keys move on
    ''' from row 10.
    ''' </summary>
    Private Sub txtIC10_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles txtIC10.Click, txtID10.Click
        RowNo = 10
        UnSelectRow(SelRowNo)
        SelectRow(RowNo)

    End Sub

#End Region
End Class
