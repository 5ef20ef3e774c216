''' <summary>
''' The project windows as the main window opens them: Add New Project with its customer list,
''' Save Project As, and Add System with its system heads.
''' </summary>
Public Class ProjectWindowsTests
    <Fact>
    Public Sub AddNewProjectAddsAMainRowWithTheNextFormNumber()
        Ui.Run(Sub()
                   ' There is a customer but no project, so the first FormNo handed out is 1.
                   Data.Add("Customer", "CustomerName", "Acme")
                   Dim Main As Maintenance.frmInstallationForm = Program.Start()
                   Program.Login(Main)
                   Program.ShowType(Main, "All")
                   Dim Counter As List(Of String) = Nothing
                   ' This handler runs when Add New Project opens its window, and it leaves by
                   ' btClose.
                   Ui.OnForm(Of Maintenance.frmAddProject)(Sub(Form)
                                                               Form.comCustomer.SelectedItem = "Acme"
                                                               Form.txtProject.Text = "P1"
                                                               ' The first Apply adds P1 with FormNo 1; the
                                                               ' NewFormNo counter read right after holds 2, the
                                                               ' next number.
                                                               Form.btApply.PerformClick()
                                                               Counter = Data.Column("NewFormNo", "NewFormNo")
                                                               ' Applying P1 again is refused as a duplicate name,
                                                               ' and no second row is added.
                                                               Form.btApply.PerformClick()
                                                               Form.comCustomer.Text = ""
                                                               ' With no customer chosen, Apply asks for one
                                                               ' instead of adding a row.
                                                               Form.btApply.PerformClick()
                                                               Form.btClose.PerformClick()
                                                           End Sub)
                   Main.AddNewProjectToolStripMenuItem.PerformClick()

                   Assert.Equal({"This project name already exist in the database please enter a different name", "Please select customer name"}, Ui.Messages)
                   ' Main still holds one row, so neither refused Apply wrote anything.
                   Assert.Equal({"1"}, Data.Column("Main", "FormNo"))
                   Assert.Equal({"P1"}, Data.Column("Main", "ProjectName"))
                   Assert.Equal({"Acme"}, Data.Column("Main", "CustomerName"))
                   Assert.Equal({"2"}, Counter)
                   ' The main window's tree shows P1 once Add New Project closes.
                   Assert.Equal({"Acme\P1"}, Program.Tree(Main))
               End Sub)
    End Sub

    <Fact>
    Public Sub CustomerWindowFromAddProjectAddsAndDeletesCustomers()
        Ui.Run(Sub()
                   Data.Add("Customer", "CustomerName", "Acme")
                   ' Acme owns P1, so Acme cannot be deleted.
                   Data.Add("Main", "FormNo", 1, "ProjectName", "P1", "CustomerName", "Acme")
                   Dim Main As Maintenance.frmInstallationForm = Program.Start()
                   Program.Login(Main)
                   ' Offered snapshots the Add Project customer list after each change, to show
                   ' that it follows the customer window.
                   Dim Offered As New List(Of List(Of String))
                   Dim AddProject As Maintenance.frmAddProject = Nothing
                   ' The Add Customer menu opens the customer window from inside Add Project; the
                   ' handler below runs then, and Add Project closes after it.
                   Ui.OnForm(Of Maintenance.frmAddProject)(Sub(Form)
                                                               AddProject = Form
                                                               Form.AddCustomerToolStripMenuItem.PerformClick()
                                                               Form.btClose.PerformClick()
                                                           End Sub)
                   Ui.OnForm(Of Maintenance.frmCustomer)(Sub(Form)
                                                             Form.Customer1.txtCustomer.Text = "Beta"
                                                             ' Adding Beta shows up at once in Add Project's
                                                             ' list: Acme, Beta.
                                                             Form.ToolStripButton1.PerformClick()
                                                             Offered.Add(Data.Items(AddProject.comCustomer))
                                                             Form.Customer1.lstCustomer.SelectedItem = "Acme"
                                                             ' Deleting Acme is refused with the message about
                                                             ' its projects, which is Messages(0).
                                                             Form.ToolStripButton2.PerformClick()
                                                             Form.Customer1.lstCustomer.SelectedItem = "Beta"
                                                             ' Beta has no projects, so its delete asks for a
                                                             ' Yes; that question is the second and last message.
                                                             Ui.Answer("Yes")
                                                             Form.ToolStripButton2.PerformClick()
                                                             Offered.Add(Data.Items(AddProject.comCustomer))
                                                             Form.ToolStripButton3.PerformClick()
                                                         End Sub)
                   Main.AddNewProjectToolStripMenuItem.PerformClick()

                   Assert.Equal("There are projects in the database for this customer . Delete all the projects for this customer and then you can delete this customer", Ui.Messages(0))
                   Assert.Equal(2, Ui.Messages.Count)
                   Assert.Equal({"Acme"}, Data.Column("Customer", "CustomerName"))
                   Assert.Equal({"Acme", "Beta"}, Offered(0))
                   ' After Beta is deleted, Add Project's list keeps only Acme.
                   Assert.Equal({"Acme"}, Offered(1))
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveProjectAsRenamesTheSelectedProject()
        Ui.Run(Sub()
                   Data.Add("Customer", "CustomerName", "Acme")
                   Data.Add("Main", "FormNo", 1, "ProjectName", "P1", "CustomerName", "Acme")
                   Data.Add("Main", "FormNo", 2, "ProjectName", "P2", "CustomerName", "Acme")
                   Dim Main As Maintenance.frmInstallationForm = Program.Start()
                   Program.Login(Main)
                   Program.ShowType(Main, "All")
                   Program.SelectProject(Main, "Acme\P1")
                   Ui.OnForm(Of Maintenance.frmSaveProjectAs)(Sub(Form)
                                                                  ' Apply with the name box empty gives the first
                                                                  ' message.
                                                                  Form.btApply.PerformClick()
                                                                  Form.txtNewProjName.Text = "P2"
                                                                  ' P2 is already taken, so this Apply is refused.
                                                                  Form.btApply.PerformClick()
                                                                  Form.txtNewProjName.Text = "P3"
                                                                  ' P3 renames P1. Its row keeps its place, so the
                                                                  ' ProjectName column reads P3, P2.
                                                                  Form.btApply.PerformClick()
                                                              End Sub)
                   Main.SaveProjectAsToolStripMenuItem.PerformClick()

                   Assert.Equal({"Please enter the new project name", "This project name already exists. Enter a different name"}, Ui.Messages)
                   Assert.Equal({"P3", "P2"}, Data.Column("Main", "ProjectName"))
                   ' Tree sorts the paths, so P2 comes first here.
                   Assert.Equal({"Acme\P2", "Acme\P3"}, Program.Tree(Main))
               End Sub)
    End Sub

    ''' <summary>
    ''' After Save As, Delete Project removes the renamed project, not the other one whose name
    ''' differs from the old name only in case.
    ''' </summary>
    <Fact>
    Public Sub DeleteProjectAfterSaveAsDeletesTheRenamedProject()
        Ui.Run(Sub()
                   Data.Add("Customer", "CustomerName", "Acme")
                   Data.Add("Main", "FormNo", 1, "ProjectName", "Tower A", "CustomerName", "Acme")
                   ' The two names differ only in case, so matching the delete by the old name
                   ' could pick the wrong row.
                   Data.Add("Main", "FormNo", 2, "ProjectName", "tower a", "CustomerName", "Acme")
                   ' Fire belongs to FormNo 1, the project being renamed, so its removal shows
                   ' which project was deleted.
                   Data.Add("SystemInstalled", "SystemName", "Fire", "FormNo", 1)
                   Dim Main As Maintenance.frmInstallationForm = Program.Start()
                   Program.Login(Main)
                   Program.ShowType(Main, "All")
                   Program.SelectProject(Main, "Acme\Tower A")
                   Ui.OnForm(Of Maintenance.frmSaveProjectAs)(Sub(Form)
                                                                  Form.txtNewProjName.Text = "Cold Room"
                                                                  Form.btApply.PerformClick()
                                                              End Sub)
                   Main.SaveProjectAsToolStripMenuItem.PerformClick()
                   ' After Save As the name box shows the new name.
                   Assert.Equal("Cold Room", Main.txtProjectName.Text)

                   Ui.Answer("Yes")
                   Main.DeleteProjectToolStripMenuItem.PerformClick()
                   Assert.Equal({"Are you sure you want to delete this project Cold Room ?"}, Ui.Messages)
                   ' FormNo 1 (now Cold Room) and its Fire system are deleted; tower a, FormNo 2,
                   ' stays.
                   Assert.Equal({"tower a"}, Data.Column("Main", "ProjectName"))
                   Assert.Empty(Data.Column("SystemInstalled", "SystemName"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AddSystemAddsASystemHeadToTheSelectedProject()
        Ui.Run(Sub()
                   Data.Add("Customer", "CustomerName", "Acme")
                   Data.Add("Main", "FormNo", 1, "ProjectName", "P1", "CustomerName", "Acme")
                   Data.Add("Main", "FormNo", 2, "ProjectName", "P2", "CustomerName", "Acme")
                   ' CCTV is the only system head before the test adds Alarm.
                   Data.Add("SystemHead", "SystemName", "CCTV")
                   Dim Main As Maintenance.frmInstallationForm = Program.Start()
                   Program.Login(Main)
                   Program.ShowType(Main, "All")
                   Program.SelectProject(Main, "Acme\P2")
                   Dim Offered As List(Of String) = Nothing
                   Ui.OnForm(Of Maintenance.frmAddSystem)(Sub(Form)
                                                              ' Edit System Head opens the system window, whose
                                                              ' handler below adds Alarm as a head and closes it.
                                                              Form.EditSystemHeadToolStripMenuItem.PerformClick()
                                                              ' Refresh reloads the heads, so Alarm, added
                                                              ' meanwhile, is offered next to CCTV as Alarm, CCTV.
                                                              Form.ViewRefreshToolStripMenuItem.PerformClick()
                                                              Offered = Data.Items(Form.comSystem)
                                                              Form.comSystem.SelectedItem = "Alarm"
                                                              ' The first add gives P2 an Alarm system; the second
                                                              ' is refused as already added.
                                                              Form.ToolStripButton1.PerformClick()
                                                              Form.ToolStripButton1.PerformClick()
                                                              Form.ToolStripButton3.PerformClick()
                                                          End Sub)
                   Ui.OnForm(Of Maintenance.frmSystemInstalled)(Sub(Form)
                                                                    Form.SystemInstalled1.txtSystem.Text = "Alarm"
                                                                    Form.ToolStripButton1.PerformClick()
                                                                    Form.ToolStripButton3.PerformClick()
                                                                End Sub)
                   Main.AddSystemToolStripMenuItem.PerformClick()

                   Assert.Equal({"Alarm", "CCTV"}, Offered)
                   Assert.Equal({"This system is already added to the project"}, Ui.Messages)
                   Assert.Equal({"Alarm"}, Data.Column("SystemInstalled", "SystemName"))
                   ' The system is stored under FormNo 2, the selected P2, not under P1.
                   Assert.Equal({"2"}, Data.Column("SystemInstalled", "FormNo"))
                   ' The main window's system list shows Alarm after Add System closes.
                   Assert.Equal({"Alarm"}, Data.Items(Main.lstSystem))
               End Sub)
    End Sub
End Class
