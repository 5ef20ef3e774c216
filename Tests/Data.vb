''' <summary>
''' Reads the data files as the tests left them, straight from disk.
''' </summary>
Public Module Data
    Public Function Table(ByVal Name As String, Optional ByVal File As String = "Maintenance.mdb") As DataTable
        Dim Set1 As New DataSet
        Set1.ReadXml(IO.Path.Combine(Ui.Folder, File), XmlReadMode.ReadSchema)
        Return Set1.Tables(Name)
    End Function

    ''' <summary>
    ''' Adds a row to a table of the data file as the program stores one: the fields not named are
    ''' empty text, and 0 for numbers and dates (as frmAddProject writes a blank date).
    ''' </summary>
    Public Sub Add(ByVal TableName As String, ByVal ParamArray NamesAndValues() As Object)
        Dim FileName As String = IO.Path.Combine(Ui.Folder, "Maintenance.mdb")
        Dim Set1 As New DataSet
        Set1.ReadXml(FileName, XmlReadMode.ReadSchema)
        Dim Row As DataRow = Set1.Tables(TableName).NewRow()
        For Each Col As DataColumn In Row.Table.Columns
            If Col.DataType Is GetType(String) Then
                Row(Col) = ""
            ElseIf Col.DataType Is GetType(Date) Then
                Row(Col) = Date.FromOADate(0)
            Else
                Row(Col) = 0
            End If
        Next
        For I As Integer = 0 To NamesAndValues.Length - 1 Step 2
            Row(CStr(NamesAndValues(I))) = NamesAndValues(I + 1)
        Next
        Row.Table.Rows.Add(Row)
        Set1.WriteXml(FileName, XmlWriteMode.WriteSchema)
    End Sub

    Public Function Column(ByVal TableName As String, ByVal ColumnName As String) As List(Of String)
        Dim Values As New List(Of String)
        For Each Row As DataRow In Table(TableName).Rows
            Values.Add(CStr(Row(ColumnName)))
        Next
        Return Values
    End Function

    ''' <summary>The items of a list box or combo box.</summary>
    Public Function Items(ByVal Box As Object) As List(Of String)
        Dim Values As New List(Of String)
        For Each Item As Object In Box.Items
            Values.Add(CStr(Item))
        Next
        Return Values
    End Function
End Module
