' Stand-in for the ADO COM library (ADODB) and the Jet OLE DB provider, which do not exist
' under Mono. It holds only the members the program calls. An .mdb file here is an XML DataSet
' file with its schema inline, read and written by System.Data (DataSet.ReadXml / WriteXml).
Public Class Connection
    ' One DataSet per file, shared by every connection in the process, so that connections to
    ' the same file see each other's saved changes. It is read again when the file on disk has
    ' changed since it was last read or written here.
    Private Shared ReadOnly Files As New Dictionary(Of String, DataSet)
    Private Shared ReadOnly Stamps As New Dictionary(Of String, String)

    Public Property ConnectionString As String
    Friend Data As DataSet

    ''' <summary>
    ''' Opens the file named by "Data Source=" in the connection string; a relative path is taken
    ''' from the program's folder.
    ''' </summary>
    Public Sub Open()
        Dim source As String = ""
        For Each part As String In ConnectionString.Split(";"c)
            Dim pair() As String = part.Split(New Char() {"="c}, 2)
            If pair.Length = 2 AndAlso String.Equals(pair(0).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase) Then
                source = pair(1).Trim()
            End If
        Next
        Dim fileName As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, source.Replace("\"c, Path.DirectorySeparatorChar)))
        If Not File.Exists(fileName) Then
            Throw New FileNotFoundException("Could not find file '" & fileName & "'.", fileName)
        End If
        SyncLock Files
            If Not Files.ContainsKey(fileName) OrElse Stamps(fileName) <> Stamp(fileName) Then
                Dim ds As New DataSet
                ds.ReadXml(fileName, XmlReadMode.ReadSchema)
                ds.ExtendedProperties("FileName") = fileName
                Files(fileName) = ds
                Stamps(fileName) = Stamp(fileName)
            End If
            Data = Files(fileName)
        End SyncLock
    End Sub

    Public Sub Close()
        Data = Nothing
    End Sub

    ''' <summary>
    ''' Writes the whole file that holds the table, as Jet commits each update at once.
    ''' </summary>
    Friend Shared Sub Save(ByVal ds As DataSet)
        Dim fileName As String = CStr(ds.ExtendedProperties("FileName"))
        SyncLock Files
            ds.WriteXml(fileName, XmlWriteMode.WriteSchema)
            Stamps(fileName) = Stamp(fileName)
        End SyncLock
    End Sub

    Private Shared Function Stamp(ByVal fileName As String) As String
        Dim info As New FileInfo(fileName)
        Return info.LastWriteTimeUtc.Ticks & ":" & info.Length
    End Function
End Class
