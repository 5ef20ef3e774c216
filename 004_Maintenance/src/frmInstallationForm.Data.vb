Option Compare Text

Partial Public Class frmInstallationForm
    Inherits System.Windows.Forms.Form

    Private Sub frmInstallationForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Controls are laid out before the data is loaded, and the same two calls run again on
        ' every resize.
        ArrangeControls()
        ArrangeGbItems()
        ' Shown only when a date box is clicked.
        MonthCalendar1.Visible = False
        ViewRefresh()
        ' The window starts logged out.
        frmLogin.LogIn("")
    End Sub

    Private Sub frmInstallationForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ArrangeControls()
        ArrangeGbItems()
    End Sub

    Private Sub frmInstallationForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Runs on every close, including the menu and toolbar Close commands, which call AskToSave
        ' themselves before Me.Close, so it is called a second time on that path.
        AskToSave()
    End Sub

    Private Sub txtISDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtISDate.Click
        ' These strings must match the Case labels in MonthCalendar1_DateSelected, where Option
        ' Compare Text makes the match ignore case; the picked date goes to the box named here.
        DateRequest = "Installation Date"
        MonthCalendar1.Visible = True
    End Sub

    Private Sub txtFrom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFrom.Click
        DateRequest = "From Date"
        MonthCalendar1.Visible = True
    End Sub

    Private Sub txtTo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTo.Click
        DateRequest = "To Date"
        MonthCalendar1.Visible = True
    End Sub

    ''' <summary>
    ''' Reloads customers, projects, installed systems and project items from the data file.
    ''' </summary>
    Private Sub LoadData()
        Dim I As Integer

        ' Each table is read through its own new Class1 whose connection is closed before the next
        ' table is opened.
        MainClass = New Class1
        MainClass.OpenRecord("Customer")
        CustListCount = MainClass.Record.RecordCount
        ' ReDim to the row count gives one slot more than needed: with 3 customers Customer has
        ' slots 0 to 3 and the loop fills 0 to 2.
        ReDim Customer(CustListCount)
        For I = 0 To CustListCount - 1
            Customer(I) = MainClass.Record.Fields("CustomerName").Value
            MainClass.Record.MoveNext()
        Next
        MainClass.cnn.Close()

        LoadFormData()

        MainClass = New Class1
        MainClass.OpenRecord("SystemInstalled")
        SysListCount = MainClass.Record.RecordCount
        ReDim SysName(SysListCount)
        ReDim SysFormNo(SysListCount)
        For I = 0 To SysListCount - 1
            SysName(I) = MainClass.Record.Fields("SystemName").Value
            SysFormNo(I) = MainClass.Record.Fields("FormNo").Value
            MainClass.Record.MoveNext()
        Next
        MainClass.cnn.Close()

        LoadProjItems()
        ' Runs after the last table read, so the picker gets its file name from the most recent
        ' Class1.
        SelectItems1.SetFileName = MainClass.GetFileName
    End Sub

    ''' <summary>
    ''' Reads every Main row into the project lists that DisplayForm searches.
    ''' </summary>
    Private Sub LoadFormData()
        Dim I As Integer

        MainClass = New Class1
        MainClass.OpenRecord("Main")
        ' All twenty arrays share index I, so one index gives one Main row; LoadCustTreeView
        ' relies on this when it reads CustomerName(J), ToDate(J) and ProjectName(J) together.
        FormListCount = MainClass.Record.RecordCount
        ReDim FormNo(FormListCount)
        ReDim ProjectName(FormListCount)
        ReDim CustomerName(FormListCount)
        ReDim QuoteNo(FormListCount)
        ReDim InvNo(FormListCount)
        ReDim DONo(FormListCount)
        ReDim TypeOfWarranty(FormListCount)
        ReDim FromDate(FormListCount)
        ReDim ToDate(FormListCount)
        ReDim WarrantyAmount(FormListCount)
        ReDim ProjectAmount(FormListCount)
        ReDim InsDate(FormListCount)
        ReDim SiteName(FormListCount)
        ReDim Contact(FormListCount)
        ReDim Mobile(FormListCount)
        ReDim Tel(FormListCount)
        ReDim Fax(FormListCount)
        ReDim Email(FormListCount)
        ReDim Web(FormListCount)
        ReDim Notes(FormListCount)

        For I = 0 To FormListCount - 1
            With MainClass.Record
                FormNo(I) = .Fields("FormNo").Value
                ProjectName(I) = .Fields("ProjectName").Value
                CustomerName(I) = .Fields("CustomerName").Value
                QuoteNo(I) = .Fields("QuoteNo").Value
                InvNo(I) = .Fields("InvoiceNo").Value
                DONo(I) = .Fields("DONo").Value
                TypeOfWarranty(I) = .Fields("TypeOfWarranty").Value
                ' The Main columns From and To fill FromDate and ToDate; ToDate drives the
                ' warranty filter in LoadCustTreeView.
                FromDate(I) = .Fields("From").Value
                ToDate(I) = .Fields("To").Value
                WarrantyAmount(I) = .Fields("WarrantyAmount").Value
                ProjectAmount(I) = .Fields("ProjectAmount").Value
                InsDate(I) = .Fields("InsDate").Value
                SiteName(I) = .Fields("SiteName").Value
                Contact(I) = .Fields("Contact").Value
                Mobile(I) = .Fields("Mobile").Value
                Tel(I) = .Fields("Tel").Value
                Fax(I) = .Fields("Fax").Value
                Email(I) = .Fields("Email").Value
                Web(I) = .Fields("Web").Value
                Notes(I) = .Fields("Notes").Value
                .MoveNext()
            End With
        Next
        MainClass.cnn.Close()
    End Sub

    ''' <summary>
    ''' Fills the tree with each customer and, under it, its projects of the chosen type from
    ''' lstType. A customer with none of them gets no node.
    ''' </summary>
    Public Sub LoadCustTreeView(ByVal ProjectType As String)
        Dim I, J As Integer
        Dim DaysLeft As Long
        Dim Keep As Boolean
        Dim CustNode As TreeNode

        TreeView1.Nodes.Clear()
        For I = 0 To CustListCount - 1
            CustNode = Nothing
            For J = 0 To FormListCount - 1
                ' With Option Compare Text the name match ignores case; a customer listed twice in
                ' Customer gets a node for each listing.
                If CustomerName(J) = Customer(I) Then
                    ' The same rule as DisplayForm: under warranty through the To date itself.
                    DaysLeft = DateDiff(DateInterval.Day, Today, ToDate(J))
                    ' With today on the 10th, a To date on the 25th gives 15 and passes All, Under
                    ' warranty and Warranty about to expire; a To date 41 days ahead passes only
                    ' All and Under warranty; the 9th gives -1 and passes All and Not under
                    ' warranty. Any other type keeps nothing, leaving the tree empty.
                    Select Case ProjectType
                        Case "All"
                            Keep = True
                        Case "Under warranty"
                            Keep = DaysLeft >= 0
                        Case "Warranty about to expire"
                            Keep = DaysLeft >= 0 And DaysLeft <= 30
                        Case "Not under warranty"
                            Keep = DaysLeft < 0
                        Case Else
                            Keep = False
                    End Select
                    If Keep Then
                        ' The customer node is added on its first kept project, so its projects
                        ' follow the order of the Main rows.
                        If CustNode Is Nothing Then CustNode = TreeView1.Nodes.Add(Customer(I))
                        CustNode.Nodes.Add(ProjectName(J))
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Lists the systems of the selected project and enables the commands that need one. With
    ''' SelFormNo 0 no project is selected, and the project boxes are emptied.
    ''' </summary>
    Public Sub ShowForm()
        Dim I As Integer
        ' A nonzero SelFormNo counts as a selected project; the delete project commands set it to
        ' 0 before calling here.
        Dim HasProject As Boolean = SelFormNo <> 0

        If Not HasProject Then ClearForm()
        SaveProjectToolStripMenuItem.Enabled = HasProject
        SaveProjectAsToolStripMenuItem.Enabled = HasProject
        DeleteProjectToolStripMenuItem.Enabled = HasProject
        AddSystemToolStripMenuItem.Enabled = HasProject
        toolsSaveProject.Enabled = HasProject
        toolsSaveProjectAs.Enabled = HasProject
        toolsDelProject.Enabled = HasProject
        toolsAddSystem.Enabled = HasProject
        btService.Enabled = HasProject

        ' Cleared every time, so with no project the system list stays empty.
        lstSystem.Items.Clear()
        For I = 0 To SysListCount - 1
            If HasProject And SelFormNo = SysFormNo(I) Then
                lstSystem.Items.Add(SysName(I))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes the project boxes into the Main row of the given form number. A blank date is
    ''' written as 0, as frmAddProject does.
    ''' </summary>
    Private Sub SaveForm(ByVal FormNumber As Integer)
        Dim I As Integer

        MainClass = New Class1
        MainClass.OpenRecord("Main")
        ' Only the first row whose FormNo equals FormNumber is written; each Update call writes
        ' one field of that row.
        For I = 0 To MainClass.Record.RecordCount - 1
            If MainClass.Record.Fields("FormNo").Value = FormNumber Then
                With MainClass.Record
                    .Update("QuoteNo", txtQtNo.Text)
                    .Update("InvoiceNo", txtInvNo.Text)
                    .Update("DONo", txtDONo.Text)
                    .Update("TypeOfWarranty", comWarrantyType.Text)
                    .Update("From", IIf(txtFrom.Text = "", 0, txtFrom.Text))
                    .Update("To", IIf(txtTo.Text = "", 0, txtTo.Text))
                    .Update("WarrantyAmount", txtWarrantyAmount.Text)
                    .Update("ProjectAmount", txtProjectValue.Text)
                    .Update("InsDate", IIf(txtISDate.Text = "", 0, txtISDate.Text))
                    .Update("SiteName", txtSiteName.Text)
                    .Update("Contact", txtContactPerson.Text)
                    .Update("Mobile", txtMobile.Text)
                    .Update("Tel", txtTel.Text)
                    .Update("Fax", txtFax.Text)
                    .Update("Email", txtEmail.Text)
                    .Update("Web", txtWeb.Text)
                    .Update("Notes", txtNotes.Text)
                End With
                Exit For
            End If
            MainClass.Record.MoveNext()
        Next
        MainClass.cnn.Close()
        ' Cleared even when no row matched, so a missing form number drops the pending change flag
        ' without writing.
        FormDataChanged = False
    End Sub

    ''' <summary>
    ''' Replaces the ProjItems rows of SelFormNo and SelSystem with the grid's non-blank rows,
    ''' numbered from 1 in grid order so that LoadPage places each of them again.
    ''' </summary>
    Private Sub SaveItems()
        Dim I, Count As Integer

        ' With no system selected nothing is written and PageDataChanged keeps its value.
        If SelSystem = "" Then Exit Sub
        MainClass = New Class1
        MainClass.OpenRecord("ProjItems")
        ' The first pass deletes the old rows of this form and system; the second pass appends the
        ' grid rows to the same recordset.
        For I = 0 To MainClass.Record.RecordCount - 1
            If MainClass.Record.Fields("FormNo").Value = SelFormNo And MainClass.Record.Fields("System").Value = SelSystem Then
                MainClass.Record.Delete()
            End If
            MainClass.Record.MoveNext()
        Next
        ' Slots 0 to 499 are read here and pSel is not stored. A row counts when its code,
        ' description or quantity is non-blank, so with rows 0 and 2 blank and rows 1 and 3 filled
        ' the stored SlNo values are 1 and 2.
        For I = 0 To 499
            If pItemCode(I) <> "" Or pItemDes(I) <> "" Or pQty(I) <> "" Then
                Count = Count + 1
                With MainClass.Record
                    .AddNew()
                    .Update("SlNo", Count)
                    .Update("ItemCode", pItemCode(I))
                    .Update("ItemDes", pItemDes(I))
                    .Update("Qty", pQty(I))
                    .Update("System", SelSystem)
                    .Update("FormNo", SelFormNo)
                End With
            End If
        Next
        MainClass.cnn.Close()
        ' Cleared only after the rows are written.
        PageDataChanged = False
    End Sub

    ''' <summary>
    ''' Shows the item picker over the grid and gives it the focus, so its keys and double-click
    ''' reach its handlers in this form.
    ''' </summary>
    Private Sub ShowSelItems()
        ' The picker is made visible before it is brought to front and focused, since a hidden
        ' control cannot take the focus.
        SelectItems1.Visible = True
        SelectItems1.BringToFront()
        SelectItems1.SetFocus()
    End Sub

End Class
