''' <summary>
''' Lets the user pick a customer, enter a project name and add a project row to the "Main" record
''' set, stamped with a form number kept in the "NewFormNo" record. On load the form reads the
''' current number, fills the customer list and lays out the controls. Apply checks both inputs and
''' rereads the number. It inserts the project unless the same project and customer pair already
''' exists, writes the number plus one back, and refreshes frmInstallationForm. Each data method
''' makes its own Class1 instance and closes its connection before returning, so no connection stays
''' open between calls.
''' </summary>
Public Class frmAddProject
    Private MainClass As Class1
    ''' <summary>
    ''' Shared between methods: GetNewFormNo sets it, AddProject stores it and SetNewFormNo
    ''' increments it; if the stored value is 7, the new project gets 7 and the record becomes 8.
    ''' </summary>
    Private FormNo As Integer

    Private Sub GetNewFormNo()
        MainClass = New Class1
        MainClass.OpenRecord("NewFormNo")
        ' Val turns the field into a number, so text that is not numeric yields 0 rather than an
        ' error.
        FormNo = Val(MainClass.Record.Fields("NewFormNo").Value)
        MainClass.cnn.Close()

    End Sub
    Private Sub SetNewFormNo()
        MainClass = New Class1
        MainClass.OpenRecord("NewFormNo")
        ' Relies on FormNo from an earlier GetNewFormNo; it adds one to whatever the field holds
        ' rather than rereading the record.
        FormNo = FormNo + 1
        MainClass.Record.Update("NewFormNo", FormNo)
        MainClass.cnn.Close()

    End Sub
    Public Sub LoadCustomer()
        Dim i As Integer
        Dim RecCount As Integer

        MainClass = New Class1
        MainClass.OpenRecord("Customer")
        RecCount = MainClass.Record.RecordCount
        comCustomer.Items.Clear()

        ' With zero records the loop runs 0 To -1 and adds nothing, leaving the list empty.
        For i = 0 To RecCount - 1
            comCustomer.Items.Add(MainClass.Record.Fields("CustomerName").Value)
            MainClass.Record.MoveNext()
        Next

        MainClass.cnn.Close()
    End Sub
    Private Sub AddProject(ByVal ProjName As String, ByVal CustName As String)

        Dim RecCount As Integer
        Dim i As Integer

        MainClass = New Class1
        MainClass.OpenRecord("Main")
        RecCount = MainClass.Record.RecordCount

        ' A row counts as a duplicate only when both project and customer match, so one project
        ' name may exist under different customers.
        For i = 0 To RecCount - 1
            If ProjName = MainClass.Record.Fields("ProjectName").Value And CustName = MainClass.Record.Fields("CustomerName").Value Then
                MsgBox("This project name already exist in the database please enter a different name")
                ' Closed here because Exit Sub skips the Close at the end of the method.
                MainClass.cnn.Close()
                Exit Sub
            End If
            MainClass.Record.MoveNext()
        Next

        MainClass.Record.AddNew()
        MainClass.Record.Update("ProjectName", ProjName)
        MainClass.Record.Update("CustomerName", CustName)
        MainClass.Record.Update("FormNo", FormNo)
        ' New rows start with empty strings or zero in every field except name, customer and form
        ' number.
        MainClass.Record.Update("QuoteNo", "")
        MainClass.Record.Update("InvoiceNo", "")
        MainClass.Record.Update("DONo", "")
        MainClass.Record.Update("TypeOfWarranty", "")
        MainClass.Record.Update("From", 0)
        MainClass.Record.Update("To", 0)
        MainClass.Record.Update("WarrantyAmount", "")
        MainClass.Record.Update("ProjectAmount", "")
        MainClass.Record.Update("InsDate", 0)
        MainClass.Record.Update("SiteName", "")
        MainClass.Record.Update("Contact", "")
        MainClass.Record.Update("Mobile", "")
        MainClass.Record.Update("Tel", "")
        MainClass.Record.Update("Fax", "")
        MainClass.Record.Update("Email", "")
        MainClass.Record.Update("Web", "")
        MainClass.Record.Update("Notes", "")
        MainClass.cnn.Close()

    End Sub

    Private Sub ArrangeControls()
        Dim FrmLeft As Integer = 50
        Dim FrmTop As Integer = 50

        With Me
            .MaximizeBox = False
            .MinimizeBox = False
        End With

        With lblCustomer
            .Left = FrmLeft
            .Top = FrmTop
        End With

        With comCustomer
            ' The combo sits 35 pixels right of its label, and the text box below reuses its Left
            ' so the two inputs line up.
            .Left = lblCustomer.Right + 35
            .Top = FrmTop
            .Width = 200
            .MaxLength = 50
            ' Sorted shows names alphabetically, whatever order the records came in.
            .Sorted = True
        End With

        With lblProject
            .Left = FrmLeft
            .Top = lblCustomer.Bottom + 20
        End With

        With txtProject
            .Left = comCustomer.Left
            .Top = lblProject.Top
            .Width = 200
            .MaxLength = 50
        End With


        With btCancel
            .Width = 100
            .Height = 30
            .Left = FrmLeft
            .Top = lblProject.Bottom + 30
        End With

        With btApply
            .Width = 100
            .Height = 30
            .Left = btCancel.Right + 10
            .Top = btCancel.Top
        End With

        With btClose
            .Width = 100
            .Height = 30
            .Left = btApply.Right + 10
            .Top = btCancel.Top
        End With



    End Sub

    Private Sub frmAddProject_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        GetNewFormNo()
        LoadCustomer()
        ArrangeControls()
    End Sub

    Private Sub frmAddProject_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub

    Private Sub btApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btApply.Click

        If comCustomer.Text = "" Then
            MsgBox("Please select customer name")
            Exit Sub
        End If

        If txtProject.Text = "" Then
            MsgBox("Please enter project name")
            Exit Sub
        End If

        ' Reread just before the insert, so a number changed since the form loaded is used.
        GetNewFormNo()

        AddProject(txtProject.Text, comCustomer.Text)
        SetNewFormNo()
        ' Clearing the selection makes the refreshed tree and view show all projects, including
        ' the new one.
        frmInstallationForm.SelSystem = ""
        frmInstallationForm.SelFormNo = 0
        frmInstallationForm.ViewRefresh()
        frmInstallationForm.lblSelectedProjects.Text = "All"
        frmInstallationForm.LoadCustTreeView("All")
    End Sub

    Private Sub btCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancel.Click
        Me.Close()
    End Sub

    Private Sub btClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClose.Click
        Me.Close()
    End Sub

    Private Sub AddCustomerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddCustomerToolStripMenuItem.Click
        frmCustomer.ShowDialog()
        ' Disposing after the dialog closes means the next reference to frmCustomer gets a fresh
        ' default instance.
        frmCustomer.Dispose()
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub
End Class
