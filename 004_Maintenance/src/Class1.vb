''' <summary>
''' Reads a database path stored in SystemSettings.mdb beside the application, then opens named
''' tables of that database into the shared cnn and Record fields. OpenRecord calls GetFileName
''' first, and both reuse the same fields, so GetFileName closes its connection before OpenRecord
''' replaces them. EncryptPassword and DecryptPassword undo each other: each shifts every character
''' by the string's length and reverses the order.
''' </summary>
Public Class Class1
    Public cnn As ADODB.Connection
    Public Record As ADODB.Recordset

    Public Function GetFileName() As String
        cnn = New ADODB.Connection
        Record = New ADODB.Recordset
        cnn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "\SystemSettings.mdb;Persist Security Info=false"
        cnn.Open()
        Record.Open("FileLocation", cnn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Only the first record's FileLocation value is read, and the connection is closed right
        ' after.
        GetFileName = Record.Fields("FileLocation").Value
        cnn.Close()
    End Function

    Public Function EncryptPassword(ByVal pass1 As String)
        Dim i As Integer, k As Integer
        Dim lenPass As Integer = 0, newPass As String = ""
        i = 0
        lenPass = Len(pass1)
        Dim ch(lenPass) As Char
        For i = 0 To lenPass - 1
            ch(i) = Left(pass1, 1)
            k = Char.ConvertToUtf32(ch(i), 0)
            ' For "ab" (length 2), 'a' becomes 'c' and 'b' becomes 'd', and the reversal below
            ' yields "dc". Empty input returns an empty string.
            k = k + lenPass
            ch(i) = ChrW(k)
            pass1 = Right(pass1, lenPass - i - 1)
        Next
        For i = lenPass - 1 To 0 Step -1
            newPass = newPass & ch(i)
        Next
        EncryptPassword = newPass
    End Function

    Public Function DecryptPassword(ByVal EncryPass As String)
        Dim i As Integer, k As Integer
        Dim lenPass As Integer = 0, newPass As String = ""
        i = 0
        lenPass = Len(EncryPass)
        Dim ch(lenPass) As Char
        For i = 0 To lenPass - 1
            ch(i) = Left(EncryPass, 1)
            k = Char.ConvertToUtf32(ch(i), 0)
            k = k - lenPass
            ch(i) = ChrW(k)
            EncryPass = Right(EncryPass, lenPass - i - 1)
        Next
        For i = lenPass - 1 To 0 Step -1
            newPass = newPass & ch(i)
        Next
        DecryptPassword = newPass
    End Function

    Public Sub OpenRecord(ByVal RecordName As String)
        Dim dbName As String = GetFileName()
        cnn = New ADODB.Connection
        Record = New ADODB.Recordset
        cnn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbName & ";Persist Security Info=false"
        cnn.Open()
        ' The connection stays open after this call so callers can use Record, and closing cnn is
        ' left to them.
        Record.Open(RecordName, cnn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub
End Class
