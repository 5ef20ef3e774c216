' Part of the stand-in for the ADO COM library (see Connection.vb): a static cursor on one
' whole table.
Public Class Recordset
    Private Table As DataTable
    ' The rows as they were at Open (plus those added since), so RecordCount is the real count
    ' and a Delete does not shift the rows still to visit.
    Private Rows As List(Of DataRow)
    Private Position As Integer
    Private Pending As DataRow

    Public Sub Open(ByVal Source As Object, ByVal ActiveConnection As Connection, ByVal CursorType As CursorTypeEnum, ByVal LockType As LockTypeEnum)
        Table = ActiveConnection.Data.Tables(CStr(Source))
        If Table Is Nothing Then
            Throw New ArgumentException("The database engine cannot find the input table '" & CStr(Source) & "'.")
        End If
        Rows = New List(Of DataRow)(Table.Select())
        Position = 0
        Pending = Nothing
    End Sub

    Public ReadOnly Property RecordCount As Integer
        Get
            Return Rows.Count
        End Get
    End Property

    Public ReadOnly Property Fields As Fields
        Get
            Return New Fields(Me)
        End Get
    End Property

    Public Sub MoveNext()
        Pending = Nothing
        Position += 1
    End Sub

    Public Sub AddNew()
        Pending = Table.NewRow()
    End Sub

    ''' <summary>
    ''' Saves the current row: the row made by AddNew, else the row the cursor is on.
    ''' </summary>
    Public Sub Update()
        If Pending IsNot Nothing Then
            Table.Rows.Add(Pending)
            Rows.Add(Pending)
            Position = Rows.Count - 1
            Pending = Nothing
        End If
        Connection.Save(Table.DataSet)
    End Sub

    Public Sub Update(ByVal FieldName As Object, ByVal Value As Object)
        SetValue(CStr(FieldName), Value)
        Update()
    End Sub

    Public Sub Delete(Optional ByVal AffectRecords As AffectEnum = AffectEnum.adAffectCurrent)
        Table.Rows.Remove(Current())
        Connection.Save(Table.DataSet)
    End Sub

    Friend Function Current() As DataRow
        If Pending IsNot Nothing Then Return Pending
        If Position < 0 OrElse Position >= Rows.Count Then
            Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
        End If
        Return Rows(Position)
    End Function

    Friend Function Column(ByVal Name As String) As DataColumn
        Dim col As DataColumn = Table.Columns(Name)
        If col Is Nothing Then
            Throw New ArgumentException("Item cannot be found in the collection corresponding to the requested name or ordinal.")
        End If
        Return col
    End Function

    ''' <summary>
    ''' Stores a value as Jet would: a number written to a date column is an OLE Automation date,
    ''' text is read as a date, and Nothing is Null.
    ''' </summary>
    Friend Sub SetValue(ByVal Name As String, ByVal Value As Object)
        Dim col As DataColumn = Column(Name)
        If Value Is Nothing OrElse IsDBNull(Value) Then
            Value = DBNull.Value
        ElseIf col.DataType Is GetType(Date) AndAlso Not TypeOf Value Is Date AndAlso Not TypeOf Value Is String Then
            Value = Date.FromOADate(CDbl(Value))
        Else
            Value = CTypeDynamic(Value, col.DataType)
        End If
        Current()(col) = Value
    End Sub
End Class

Public Class Fields
    Private ReadOnly Owner As Recordset

    Friend Sub New(ByVal Owner As Recordset)
        Me.Owner = Owner
    End Sub

    Default Public ReadOnly Property Item(ByVal Index As Object) As Field
        Get
            Return New Field(Owner, Owner.Column(CStr(Index)).ColumnName)
        End Get
    End Property
End Class

Public Class Field
    Private ReadOnly Owner As Recordset
    Private ReadOnly Name As String

    Friend Sub New(ByVal Owner As Recordset, ByVal Name As String)
        Me.Owner = Owner
        Me.Name = Name
    End Sub

    Public Property Value As Object
        Get
            Return Owner.Current()(Name)
        End Get
        Set(ByVal NewValue As Object)
            Owner.SetValue(Name, NewValue)
        End Set
    End Property
End Class
