' Maintains item records in an Access database through ADODB and drives the item grid of this user
' control. Save checks the form, then either inserts a new item (when AddNew has set AddNewFlag)
' or rewrites the description of the record whose RecNo matches txtRecMain, and afterwards
' re-indexes and refreshes the view. SearchItem scrolls the grid to the first listed code starting
' with a typed character and selects the matching visible row. Every database call goes through
' OpenTable, which reads FileName, so SetFileName must be assigned first; callers close the shared
' cnn when done. Option Compare Text makes all these string tests case-insensitive.
Option Compare Text
Option Strict Off
Imports ADODB
Partial Public Class Items
    Inherits System.Windows.Forms.UserControl

    Sub Save()
        Dim I As Integer = 0

        ' Each check stops at the first empty field, so only one message is shown per call.
        If comSupplier.Text = "" Then
            MsgBox("Please select the supplier name")
        ElseIf txtItemCode.Text = "" Then
            MsgBox("Please enter the itemcode")
        ElseIf txtItemDes.Text = "" Then
            MsgBox("Please enter item description")
        Else
            If AddNewFlag = True Then
                ' Duplicates are judged against the cached ItemCode and Supplier arrays, not the
                ' table. A code is rejected only when it already exists for the same supplier,
                ' ignoring case.
                For I = 0 To ItemListCount - 1
                    If txtItemCode.Text = ItemCode(I) And comSupplier.Text = Supplier(I) Then
                        MsgBox("The item code already exist in the database")
                        Exit Sub
                    End If
                Next

                OpenTable("Items")
                Record.AddNew()
                ' Each Update call writes one field to the newly added row.
                Record.Update("ItemCode", txtItemCode.Text)
                Record.Update("ItemDescription", txtItemDes.Text)
                Record.Update("Supplier", comSupplier.Text)
                ' The new row's RecNo is the current PageListCount, so with 12 listed items it
                ' receives 12.
                Record.Update("RecNo", PageListCount)
                cnn.Close()

                ' Clearing the flag makes the next Save take the update branch.
                AddNewFlag = False
                IndexData()
                ViewRefresh()

            Else
                OpenTable("Items")
                ' Walks the table row by row. Option Strict Off lets the field value be compared
                ' with the text box string.
                For I = 0 To Record.RecordCount - 1
                    If Record.Fields("RecNo").Value = txtRecMain.Text Then
                        Record.Update("ItemDescription", txtItemDes.Text)
                        Exit For
                    End If
                    Record.MoveNext()
                Next
                cnn.Close()
                IndexData()
                ViewRefresh()
            End If

        End If
    End Sub

    Sub AddNew()
        ClearForm()
        AddNewFlag = True
    End Sub

    Private Sub SearchItem(ByVal ch As Char)
        Dim i As Integer = 0
        '***********************************************************************+
        ' Search any code that starting letter is ch, then display the grid form
        ' display from that item code. If this item code is the last record in 
        ' the return list then display maximum row in the grid form
        '***********************************************************************
        If PageListCount = 0 Then
            Exit Sub
        End If

        For i = 0 To PageListCount - 1
            ' With 20 or fewer items everything fits on one page, so no scrolling is done and only
            ' row selection below applies.
            If PageListCount < 21 Then
                Exit For
            End If
            If CStr(ch) = Strings.Left(pItemCode(i), 1) Then
                PageNo = i

                ' Clamps the page start so a full 20-row page stays visible. For example, with 50
                ' items and a match at index 45, PageNo becomes 30, showing items 30 to 49.
                If PageNo > PageListCount - 20 Then PageNo = PageListCount - 20
                VScrollBar1.Value = PageNo
                Exit For
            End If
        Next

        ' Selects the first visible row whose code starts with ch. If no row matches, the current
        ' selection is left unchanged.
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
        Else

        End If

    End Sub

    ''' <summary>
    ''' Holds the Access database path that OpenTable uses to build its connection string.
    ''' </summary>
    Property SetFileName() As String
        Get
            Return FileName
        End Get
        Set(ByVal value As String)
            FileName = value
        End Set
    End Property

    'open Access table for reading or writing
    Private Sub OpenTable(ByVal TableName As String)
        'assign values to the connection
        cnn = New Connection()
        ' A new connection and recordset are created on every call. The static cursor gives a
        ' usable RecordCount, and optimistic locking allows Save to write rows.
        Record = New Recordset

        cnn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0" _
                   & "; Data Source=" & FileName & ";Persist Security Info=false"
        cnn.Open()
        Record.Open(TableName, cnn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
    End Sub

    Sub LoadSupplier()
        Dim I As Integer

        comSupplier.Items.Clear()
        ' The combo box is emptied first, so repeated loads do not duplicate supplier names.
        OpenTable("Supplier")
        For I = 0 To Record.RecordCount - 1
            comSupplier.Items.Add(Record.Fields("SupplierName").Value)
            Record.MoveNext()
        Next
        cnn.Close()
    End Sub

  
    ''' <summary>
    ''' Stores the item-code column width in ItemCodeWidth.
    ''' </summary>
    Public Property ItemCodeColWidth() As Integer
        Get
            Return ItemCodeWidth
        End Get
        Set(ByVal value As Integer)
            ItemCodeWidth = value
        End Set
    End Property

    ''' <summary>
    ''' Stores the description column width in ItemDesWidth.
    ''' </summary>
    Public Property ItemDesColWidth() As Integer
        Get
            Return ItemDesWidth
        End Get
        Set(ByVal value As Integer)
            ItemDesWidth = value
        End Set
    End Property

End Class
