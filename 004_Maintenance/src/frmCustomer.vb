''' <summary>
''' Manages customers through the embedded Customer1 control, which is pointed at the file name from
''' Class1.GetFileName and loaded when the form opens. At load the form also copies every
''' CustomerName from the "Main" record set into CustName. That cached list lets the delete button
''' refuse to remove any customer that still has projects. Both add and delete then reload the
''' customer list on frmAddProject. Because the cache is filled only once, at load, it shows the
''' "Main" rows as they were when the form opened.
''' </summary>
Public Class frmCustomer
    Dim CustName() As String
    Dim MainListCount As Integer
    Dim MainClass As Class1

    Private Sub LoadMainData()
        Dim i As Integer

        MainClass = New Class1
        MainClass.OpenRecord("Main")
        MainListCount = MainClass.Record.RecordCount
        ' ReDim gives MainListCount + 1 slots, and the loop fills indexes 0 to MainListCount - 1,
        ' so the last slot stays Nothing; with zero records the loop does not run.
        ReDim CustName(MainListCount)

        For i = 0 To MainListCount - 1
            CustName(i) = MainClass.Record.Fields("CustomerName").Value
            MainClass.Record.MoveNext()
        Next i

        ' The connection is closed only after every row has been read through MainClass.Record.
        MainClass.cnn.Close()
    End Sub

    Private Sub ArrangeControls()
        Customer1.Left = 10
        Customer1.Top = 50
        Customer1.Height = Me.Height - 100
        With Me
            .MinimizeBox = False
            .BackColor = Color.Tan
        End With
    End Sub
    Private Sub frmCustomer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This local MainClass hides the form-level field, so the field is assigned only inside
        ' LoadMainData.
        Dim MainClass As New Class1

        Customer1.SetFileName = MainClass.GetFileName
        Customer1.LoadData()
        LoadMainData()

    End Sub

    Private Sub frmCustomer_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ArrangeControls()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Me.Close()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Customer1.Add()
        frmAddProject.LoadCustomer()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Dim i As Integer
        Dim SelCustomer As String

        SelCustomer = Customer1.GetCustomerName
        ' The match is an exact string comparison with the names cached at load.
        For i = 0 To MainListCount - 1
            If SelCustomer = CustName(i) Then
                MsgBox("There are projects in the database for this customer . Delete all the projects for this customer and then you can delete this customer")
                Exit Sub
            End If
        Next i

        Customer1.Delete()
        frmAddProject.LoadCustomer()
    End Sub

    Private Sub Customer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Customer1.Load

    End Sub
End Class
