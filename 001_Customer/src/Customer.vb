Option Compare Text
Imports ADODB
Public Class Customer
    Dim FileName As String
    Dim cnn As Connection
    Dim Record As Recordset

    Public ReadOnly Property GetCustomerName()
        Get
            GetCustomerName = txtCustomer.Text
        End Get
    End Property
    Public Sub LoadData()
        'Load Customers to listbox
        Dim row As Integer = 0 'display data to listbox
        OpenRecord()
        lstCustomer.Items.Clear()
        txtCustomer.Text = ""
        ' On an empty table the upper bound is -1, so the loop adds nothing.
        For row = 0 To Record.RecordCount - 1
            lstCustomer.Items.Add(Record.Fields("CustomerName").Value)
            Record.MoveNext()
        Next row
        ' Every operation opens its own connection through OpenRecord and closes it when done.
        cnn.Close()

    End Sub
    Public Property SetFileName() As String
        Get
            SetFileName = FileName
        End Get
        Set(ByVal Value As String)
            FileName = Value
        End Set
    End Property
    Private Sub OpenRecord()
        cnn = New Connection
        Record = New Recordset

        ' FileName must be set before LoadData, Add or Delete is called.
        cnn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & FileName & ";Persist Security Info=false"
        cnn.Open()

        ' A static cursor is needed so RecordCount gives the real row count that the loops in
        ' LoadData, Delete and Add depend on.
        Record.Open("Customer", cnn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

    End Sub
    Public Sub Delete()
        'Used to delete Customer from Customers
        Dim row As Integer

        If txtCustomer.Text = "" Then
            MsgBox("Please enter supplier name")
            Exit Sub
        End If

        If MsgBox("Are you sure you want to delete this supplier?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Delete Supplier") = MsgBoxResult.Yes Then
            OpenRecord()
            'Goes thru the customer Table to find name
            For row = 0 To Record.RecordCount - 1
                ' The match ignores case, and only the first matching row is deleted before the
                ' method exits.
                If txtCustomer.Text = Record.Fields("CustomerName").Value Then
                    'If customer name is found then delete and exit 
                    Record.Delete()
                    cnn.Close()
                    ViewRefresh()
                    Exit Sub
                End If
                Record.MoveNext()
            Next row
            cnn.Close()
        End If
    End Sub
    Public Sub Add()
        Dim row As Integer = 0
        If txtCustomer.Text = "" Then
            MsgBox("Please enter customer name")
            Exit Sub
        End If
        OpenRecord()
        'Check for Same Customer Name
        For row = 0 To Record.RecordCount - 1
            ' Option Compare Text makes this match ignore case, so "smith" counts as a duplicate
            ' of "Smith".
            If txtCustomer.Text = Record.Fields("CustomerName").Value Then
                MsgBox("The customer name already exist ")
                cnn.Close()
                Exit Sub
            End If
            Record.MoveNext()
        Next row
        'If NO MATCH Add Customer to file
        Record.AddNew()
        ' Writes the text box value into the new row's CustomerName field and saves it.
        Record.Update("CustomerName", txtCustomer.Text)
        cnn.Close()
        ViewRefresh()
    End Sub
    Private Sub ViewRefresh()
        txtCustomer.Text = ""
        lstCustomer.Items.Clear()
        LoadData()
    End Sub
    Private Sub ArrangeControls()
        Dim l, t As Integer

        With Me.lblCustomer
            l = 10 : t = 10 : .Left = l : .Top = t
            ' The text box starts 20 pixels right of the label, so a 62-wide label puts it at 92.
            l = l + .Width + 20
        End With

        With Me.txtCustomer
            .Top = t : .Left = l : .Width = 300
        End With

        t = t + 30

        With Me.lstCustomer
            .Left = l : .Top = t : .Width = 300
            ' With the default height of 257 this gives 207, leaving a 10-pixel margin below the
            ' list, which starts at 40.
            .Height = Me.Height - 50

        End With

    End Sub

    Private Sub Customer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'This event handles the initial arrangement of controls
        ArrangeControls()
    End Sub

    Private Sub Customer_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        'This event handles the rearrangement of controls 
        'when the control is being resized
        ArrangeControls()
    End Sub

    Private Sub lstCustomer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstCustomer.SelectedIndexChanged
        ' Selecting a name fills the text box, which Delete then matches against.
        txtCustomer.Text = lstCustomer.Text
    End Sub

    Private Sub txtCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCustomer.Click
        txtCustomer.Text = ""
    End Sub

End Class
