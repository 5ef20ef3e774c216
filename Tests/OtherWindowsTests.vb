''' <summary>
''' The Help Topics, About and Printer setup windows.
''' </summary>
Public Class OtherWindowsTests
    ''' <summary>
    ''' Mono's WebBrowser has no engine here, so a page can't be seen: each topic's click must
    ''' still reach Navigate without an error.
    ''' </summary>
    <Fact>
    Public Sub HelpOpensFillsItsTreeAndNavigatesOnAClick()
        Ui.Run(Sub()
                   Dim Main As Maintenance.frmInstallationForm = Program.Start()
                   Main.HelpTopicsToolStripMenuItem.PerformClick()
                   ' Help is read through the default instance, the same one the menu item opened.
                   Ui.Pump()
                   Dim Help As Maintenance.frmHelp = Maintenance.My.MyProject.Forms.frmHelp
                   Assert.True(Help.Visible)
                   Dim Groups As New List(Of String)
                   For Each Node As TreeNode In Help.TreeView1.Nodes
                       Groups.Add(Node.Text)
                   Next
                   ' The help tree has eleven top-level groups, in this order.
                   Assert.Equal({"Introduction", "Login", "Project", "Customer", "System", "Items", "Service History", "Data", "Users", "Product License", "Technical Support"}, Groups)
                   Assert.Equal(10, Help.TreeView1.Nodes("Project").Nodes.Count)

                   ' The tree shows with its first node selected; each of the 32 nodes is then clicked.
                   Help.TreeView1.SelectedNode = Nothing
                   Dim Selected As Integer = 0
                   ' The handler is attached after the tree is filled, so it counts only the
                   ' selections made below.
                   AddHandler Help.TreeView1.AfterSelect, Sub() Selected += 1
                   For Each Group As TreeNode In Help.TreeView1.Nodes
                       Help.TreeView1.SelectedNode = Group
                       For Each Topic As TreeNode In Group.Nodes
                           Help.TreeView1.SelectedNode = Topic
                       Next
                   Next
                   ' The loop alone selects all 32 nodes, so the count staying at 32 means
                   ' Previous and Next add no AfterSelect.
                   Help.btPrevious.PerformClick()
                   Help.btNext.PerformClick()
                   Ui.Pump()
                   Assert.Equal(32, Selected)
                   ' No message was shown, so navigating each topic caused no error.
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramsNameAndCompany()
        Ui.Run(Sub()
                   Dim Main As Maintenance.frmInstallationForm = Program.Start()
                   Dim Shown As String = Nothing
                   ' The handler is set before the menu click; it reads the About box when the box
                   ' appears, then closes it with OK.
                   Ui.OnForm(Of Maintenance.AboutBox1)(Sub(Form)
                                                          ' The five texts are joined with a bar, so a single
                                                          ' assert checks them all.
                                                          Shown = String.Join("|", Form.Text, Form.LabelProductName.Text, Form.LabelVersion.Text, Form.LabelCopyright.Text, Form.LabelCompanyName.Text)
                                                          Assert.NotEqual("", Form.TextBoxDescription.Text)
                                                          Form.OKButton.PerformClick()
                                                      End Sub)
                   Main.AboutAMMSToolStripMenuItem.PerformClick()
                   Assert.Equal("About AMMS|AMMS|Version 1.0.0.0|Copyright © Eltabex|Eltabex", Shown)
               End Sub)
    End Sub

    ''' <summary>
    ''' Opened twice from Data > Printer Setup. The machine may have no printers, and then all rows
    ''' are the user's own.
    ''' </summary>
    <Fact>
    Public Sub PrinterSetupSavesThisHostsRowsAndShowsThemOnReopening()
        Ui.Run(Sub()
                   ' The printer count sets how many grid rows each pass expects to be filled, so
                   ' the test holds on a machine with any number of printers.
                   Dim Printers As Integer = Drawing.Printing.PrinterSettings.InstalledPrinters.Count
                   Ui.OnForm(Of Maintenance.frmPrinterSetUp)(Sub(Form)
                                                                 Dim Grid As DataGridView = CType(Form.Controls("styleGrid"), DataGridView)
                                                                 For i As Integer = 0 To Printers - 1
                                                                     ' The grid already has one row per installed
                                                                     ' printer; the test overwrites those rows rather
                                                                     ' than adding new ones.
                                                                     Grid.Rows(i).SetValues("C" & i, "Printer " & i)
                                                                 Next
                                                                 ' The label printer is added as a row of its own,
                                                                 ' after the printer rows.
                                                                 Grid.Rows.Add("L1", "Label printer")
                                                                 ' OK saves the rows, which the second opening then
                                                                 ' reads back.
                                                                 Form.btnOK.PerformClick()
                                                             End Sub)
                   Dim Main As Maintenance.frmInstallationForm = Program.Start()
                   Main.PrinterSetupToolStripMenuItem.PerformClick()

                   Dim Rows As New List(Of String)
                   Ui.OnForm(Of Maintenance.frmPrinterSetUp)(Sub(Form)
                                                                 For Each Row As DataGridViewRow In CType(Form.Controls("styleGrid"), DataGridView).Rows
                                                                     ' The new-row placeholder is skipped, so only saved
                                                                     ' rows are compared.
                                                                     If Not Row.IsNewRow Then Rows.Add(CStr(Row.Cells(0).Value) & "|" & CStr(Row.Cells(1).Value))
                                                                 Next
                                                                 ' Cancel closes the second opening without changing
                                                                 ' the saved rows.
                                                                 Form.btnCancel.PerformClick()
                                                             End Sub)
                   Main.PrinterSetupToolStripMenuItem.PerformClick()
                   Dim Expected As New List(Of String)
                   For i As Integer = 0 To Printers - 1
                       Expected.Add("C" & i & "|Printer " & i)
                   Next
                   ' The expected rows are built the same way as the saved ones: one per printer,
                   ' then L1.
                   Expected.Add("L1|Label printer")
                   Assert.Equal(Expected, Rows)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub
End Class
