' Supports a list control showing up to 20 item rows at a time: it jumps to and highlights an item
' by the first letter typed, and it loads supplier names from an Access (Jet) database file
' through ADODB. FileName must be set through SetFileName before LoadSupplier runs, because
' OpenTable builds its connection string from it. OpenTable leaves cnn and Record open for its
' caller, which reads the rows and then closes cnn. SearchItem works with the shared PageNo,
' SelRowNo and PageListCount values together with the scroll bar. Option Compare Text makes every
' string "=" here case-insensitive, so typing "a" matches codes starting with "A".
Option Compare Text

Imports ADODB

Partial Public Class SelectItems
    Inherits System.Windows.Forms.UserControl

    Private Sub SearchItem(ByVal ch As Char)
        Dim Index As Integer = 0

        ' An empty list has nothing to search or highlight.
        If PageListCount = 0 Then Exit Sub
        For Index = 0 To PageListCount - 1
            ' Scrolling happens only when the list is longer than the 20 visible rows; shorter
            ' lists skip straight to the row search below.
            If PageListCount < 21 Then Exit For
            ' Takes the first code in list order whose first letter matches.
            If CStr(ch) = Strings.Left(pItemCode(Index), 1) Then
                PageNo = Index
                ' Clamps the page so the last page stays full, e.g. 30 items with a match at index
                ' 25 gives PageNo 10, showing items 10 to 29.
                If PageNo > PageListCount - 20 Then PageNo = PageListCount - 20
                VScrollBar1.Value = PageNo
                Exit For
            End If
        Next Index
        ' Moves the highlight to the first of the 20 visible code boxes whose text starts with the
        ' letter, clearing the old row first; if none matches, the selection is left unchanged.
        If Strings.Left(txtIC1.Text, 1) = CStr(ch) Then
            UnSelectRow(SelRowNo)
            SelRowNo = 1
            SelectRow(SelRowNo)
        ElseIf Strings.Left(txtIC2.Text, 1) = CStr(ch) Then
            UnSelectRow(SelRowNo)
            SelRowNo = 2
            SelectRow(SelRowNo)
        ElseIf Strings.Left(txtIC3.Text, 1) = CStr(ch) Then
            UnSelectRow(SelRowNo)
            SelRowNo = 3
            SelectRow(SelRowNo)
        ElseIf Strings.Left(txtIC4.Text, 1) = CStr(ch) Then
            UnSelectRow(SelRowNo)
            SelRowNo = 4
            SelectRow(SelRowNo)
        ElseIf Strings.Left(txtIC5.Text, 1) = CStr(ch) Then
            UnSelectRow(SelRowNo)
            SelRowNo = 5
            SelectRow(SelRowNo)
        ElseIf Strings.Left(txtIC6.Text, 1) = CStr(ch) Then
            UnSelectRow(SelRowNo)
            SelRowNo = 6
            SelectRow(SelRowNo)
        ElseIf Strings.Left(txtIC7.Text, 1) = CStr(ch) Then
            UnSelectRow(SelRowNo)
            SelRowNo = 7
            SelectRow(SelRowNo)
        ElseIf Strings.Left(txtIC8.Text, 1) = CStr(ch) Then
            UnSelectRow(SelRowNo)
            SelRowNo = 8
            SelectRow(SelRowNo)
        ElseIf Strings.Left(txtIC9.Text, 1) = CStr(ch) Then
            UnSelectRow(SelRowNo)
            SelRowNo = 9
            SelectRow(SelRowNo)
        ElseIf Strings.Left(txtIC10.Text, 1) = CStr(ch) Then
            UnSelectRow(SelRowNo)
            SelRowNo = 10
            SelectRow(SelRowNo)
        ElseIf Strings.Left(txtIC11.Text, 1) = CStr(ch) Then
            UnSelectRow(SelRowNo)
            SelRowNo = 11
            SelectRow(SelRowNo)
        ElseIf Strings.Left(txtIC12.Text, 1) = CStr(ch) Then
            UnSelectRow(SelRowNo)
            SelRowNo = 12
            SelectRow(SelRowNo)
        ElseIf Strings.Left(txtIC13.Text, 1) = CStr(ch) Then
            UnSelectRow(SelRowNo)
            SelRowNo = 13
            SelectRow(SelRowNo)
        ElseIf Strings.Left(txtIC14.Text, 1) = CStr(ch) Then
            UnSelectRow(SelRowNo)
            SelRowNo = 14
            SelectRow(SelRowNo)
        ElseIf Strings.Left(txtIC15.Text, 1) = CStr(ch) Then
            UnSelectRow(SelRowNo)
            SelRowNo = 15
            SelectRow(SelRowNo)
        ElseIf Strings.Left(txtIC16.Text, 1) = CStr(ch) Then
            UnSelectRow(SelRowNo)
            SelRowNo = 16
            SelectRow(SelRowNo)
        ElseIf Strings.Left(txtIC17.Text, 1) = CStr(ch) Then
            UnSelectRow(SelRowNo)
            SelRowNo = 17
            SelectRow(SelRowNo)
        ElseIf Strings.Left(txtIC18.Text, 1) = CStr(ch) Then
            UnSelectRow(SelRowNo)
            SelRowNo = 18
            SelectRow(SelRowNo)
        ElseIf Strings.Left(txtIC19.Text, 1) = CStr(ch) Then
            UnSelectRow(SelRowNo)
            SelRowNo = 19
            SelectRow(SelRowNo)
        ElseIf Strings.Left(txtIC20.Text, 1) = CStr(ch) Then
            UnSelectRow(SelRowNo)
            SelRowNo = 20
            SelectRow(SelRowNo)
        End If
    End Sub

    ' Get or set the database file name.
    ' Set specifies the selected database file name with path
    '  - it should be set before invoking LoadSupplier method
    Public Property SetFileName() As String
        Get
            Return FileName
        End Get

        Set(ByVal Value As String)
            FileName = Value
        End Set
    End Property

    ''' <summary>
    ''' Each call creates a fresh connection and recordset, replacing the ones held in cnn and
    ''' Record.
    ''' </summary>
    Private Sub OpenTable(ByVal TableName As String)
        cnn = New Connection()
        Record = New Recordset()

        cnn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; " & "Data Source=" & FileName & _
                                ";Persist Security Info=false"
        cnn.Open()
        ' A static cursor is used so that RecordCount returns the real row count, which
        ' LoadSupplier relies on for its loop.
        Record.Open(TableName, cnn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
    End Sub

    Public Sub LoadSupplier()
        Dim Index As Integer

        ' Clearing first keeps repeated loads from adding duplicate names.
        comSupplier.Items.Clear()
        OpenTable("Supplier") ' Supplier table
        With Record
            ' If the table is empty, the loop does not run and the combo box stays empty.
            For Index = 0 To .RecordCount - 1
                comSupplier.Items.Add(.Fields("SupplierName").Value)
                .MoveNext()
            Next Index
        End With
        ' The recordset is read fully before the connection it depends on is closed here.
        cnn.Close()
    End Sub

    ' Get and set the width the Code field in the list
    Public Property ItemCodeColWidth() As Integer
        Get
            Return ItemCodeWidth
        End Get

        Set(ByVal Value As Integer)
            ' Only the stored width changes here; nothing in this setter redraws the list.
            ItemCodeWidth = Value
        End Set
    End Property

    ' Get and set the width the Description field in the list
    Public Property ItemDesColWidth() As Integer
        Get
            Return ItemDesWidth
        End Get

        Set(ByVal Value As Integer)
            ItemDesWidth = Value
        End Set
    End Property
End Class
