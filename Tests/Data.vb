''' <summary>
''' Reads the data files as the tests left them, straight from disk.
''' </summary>
Public Module Data
    Public Function Table(ByVal Name As String, Optional ByVal File As String = "Maintenance.mdb") As DataTable
        Dim Set1 As New DataSet
        Set1.ReadXml(IO.Path.Combine(Ui.Folder, File), XmlReadMode.ReadSchema)
        Return Set1.Tables(Name)
    End Function

    Public Function Column(ByVal TableName As String, ByVal ColumnName As String) As List(Of String)
        Dim Values As New List(Of String)
        For Each Row As DataRow In Table(TableName).Rows
            Values.Add(CStr(Row(ColumnName)))
        Next
        Return Values
    End Function

    Public Function Items(ByVal List As ListBox) As List(Of String)
        Dim Values As New List(Of String)
        For Each Item As Object In List.Items
            Values.Add(CStr(Item))
        Next
        Return Values
    End Function
End Module
