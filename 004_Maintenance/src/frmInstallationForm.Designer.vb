Partial Class frmInstallationForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbProject = New System.Windows.Forms.GroupBox
        Me.txtFormNo = New System.Windows.Forms.TextBox
        Me.lblFormNo = New System.Windows.Forms.Label
        Me.txtSiteName = New System.Windows.Forms.TextBox
        Me.lblSiteName = New System.Windows.Forms.Label
        Me.txtISDate = New System.Windows.Forms.TextBox
        Me.lblISDate = New System.Windows.Forms.Label
        Me.lblProjectName = New System.Windows.Forms.Label
        Me.lblCompany = New System.Windows.Forms.Label
        Me.txtCompany = New System.Windows.Forms.TextBox
        Me.txtProjectName = New System.Windows.Forms.TextBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.toolsLogin = New System.Windows.Forms.ToolStripButton
        Me.toolsAddNewProject = New System.Windows.Forms.ToolStripButton
        Me.toolsDelProject = New System.Windows.Forms.ToolStripButton
        Me.toolsSaveProject = New System.Windows.Forms.ToolStripButton
        Me.toolsSaveProjectAs = New System.Windows.Forms.ToolStripButton
        Me.toolsInsertRow = New System.Windows.Forms.ToolStripButton
        Me.toolsDelRow = New System.Windows.Forms.ToolStripButton
        Me.toolsAddSystem = New System.Windows.Forms.ToolStripButton
        Me.toolsDelSystem = New System.Windows.Forms.ToolStripButton
        Me.toolsViewRefresh = New System.Windows.Forms.ToolStripButton
        Me.toolsItems = New System.Windows.Forms.ToolStripButton
        Me.toolsClose = New System.Windows.Forms.ToolStripButton
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoginToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddNewProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveProjectAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.AddSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InsertRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DelRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ItemsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileLocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrinterSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ItemsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.UsersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpTopicsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProductLicenseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutAMMSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.btService = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.gbWarrantyStatus = New System.Windows.Forms.GroupBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.txtProjectValue = New System.Windows.Forms.TextBox
        Me.txtWarrantyAmount = New System.Windows.Forms.TextBox
        Me.lblProjectValue = New System.Windows.Forms.Label
        Me.lblWarrantyAmount = New System.Windows.Forms.Label
        Me.txtTo = New System.Windows.Forms.TextBox
        Me.txtFrom = New System.Windows.Forms.TextBox
        Me.lblTo = New System.Windows.Forms.Label
        Me.lblFrom = New System.Windows.Forms.Label
        Me.comWarrantyType = New System.Windows.Forms.ComboBox
        Me.lblWarrantyStatus = New System.Windows.Forms.Label
        Me.lblTypeOfWarranty = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.gbSystem = New System.Windows.Forms.GroupBox
        Me.lstSystem = New System.Windows.Forms.ListBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.gbReferences = New System.Windows.Forms.GroupBox
        Me.txtDONo = New System.Windows.Forms.TextBox
        Me.txtInvNo = New System.Windows.Forms.TextBox
        Me.txtQtNo = New System.Windows.Forms.TextBox
        Me.lblDONo = New System.Windows.Forms.Label
        Me.lblInvNo = New System.Windows.Forms.Label
        Me.lblQtNo = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.gbCustomer = New System.Windows.Forms.GroupBox
        Me.txtMobile = New System.Windows.Forms.TextBox
        Me.txtWeb = New System.Windows.Forms.TextBox
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.txtTel = New System.Windows.Forms.TextBox
        Me.txtContactPerson = New System.Windows.Forms.TextBox
        Me.lblWeb = New System.Windows.Forms.Label
        Me.lblEmail = New System.Windows.Forms.Label
        Me.lblFax = New System.Windows.Forms.Label
        Me.lblTel = New System.Windows.Forms.Label
        Me.lblMobile = New System.Windows.Forms.Label
        Me.lblContactPerson = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.gbNotes = New System.Windows.Forms.GroupBox
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.gbItems = New System.Windows.Forms.GroupBox
        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar
        Me.txtQty1 = New System.Windows.Forms.TextBox
        Me.txtQty2 = New System.Windows.Forms.TextBox
        Me.txtQty3 = New System.Windows.Forms.TextBox
        Me.txtQty4 = New System.Windows.Forms.TextBox
        Me.txtQty5 = New System.Windows.Forms.TextBox
        Me.txtQty6 = New System.Windows.Forms.TextBox
        Me.txtQty7 = New System.Windows.Forms.TextBox
        Me.txtQty8 = New System.Windows.Forms.TextBox
        Me.txtQty9 = New System.Windows.Forms.TextBox
        Me.txtQty10 = New System.Windows.Forms.TextBox
        Me.txtQty11 = New System.Windows.Forms.TextBox
        Me.txtQty12 = New System.Windows.Forms.TextBox
        Me.txtQty13 = New System.Windows.Forms.TextBox
        Me.txtQty14 = New System.Windows.Forms.TextBox
        Me.txtQty15 = New System.Windows.Forms.TextBox
        Me.txtQty16 = New System.Windows.Forms.TextBox
        Me.txtQty17 = New System.Windows.Forms.TextBox
        Me.txtID1 = New System.Windows.Forms.TextBox
        Me.txtID2 = New System.Windows.Forms.TextBox
        Me.txtID3 = New System.Windows.Forms.TextBox
        Me.txtID4 = New System.Windows.Forms.TextBox
        Me.txtID5 = New System.Windows.Forms.TextBox
        Me.txtID6 = New System.Windows.Forms.TextBox
        Me.txtID7 = New System.Windows.Forms.TextBox
        Me.txtID8 = New System.Windows.Forms.TextBox
        Me.txtID9 = New System.Windows.Forms.TextBox
        Me.txtID10 = New System.Windows.Forms.TextBox
        Me.txtID11 = New System.Windows.Forms.TextBox
        Me.txtID12 = New System.Windows.Forms.TextBox
        Me.txtID13 = New System.Windows.Forms.TextBox
        Me.txtID14 = New System.Windows.Forms.TextBox
        Me.txtID15 = New System.Windows.Forms.TextBox
        Me.txtID16 = New System.Windows.Forms.TextBox
        Me.txtID17 = New System.Windows.Forms.TextBox
        Me.txtIC1 = New System.Windows.Forms.TextBox
        Me.txtIC2 = New System.Windows.Forms.TextBox
        Me.txtIC3 = New System.Windows.Forms.TextBox
        Me.txtIC4 = New System.Windows.Forms.TextBox
        Me.txtIC5 = New System.Windows.Forms.TextBox
        Me.txtIC6 = New System.Windows.Forms.TextBox
        Me.txtIC7 = New System.Windows.Forms.TextBox
        Me.txtIC8 = New System.Windows.Forms.TextBox
        Me.txtIC9 = New System.Windows.Forms.TextBox
        Me.txtIC10 = New System.Windows.Forms.TextBox
        Me.txtIC11 = New System.Windows.Forms.TextBox
        Me.txtIC12 = New System.Windows.Forms.TextBox
        Me.txtIC13 = New System.Windows.Forms.TextBox
        Me.txtIC14 = New System.Windows.Forms.TextBox
        Me.txtIC15 = New System.Windows.Forms.TextBox
        Me.txtIC16 = New System.Windows.Forms.TextBox
        Me.txtIC17 = New System.Windows.Forms.TextBox
        Me.txtSlNo17 = New System.Windows.Forms.TextBox
        Me.txtSlNo16 = New System.Windows.Forms.TextBox
        Me.txtSlNo15 = New System.Windows.Forms.TextBox
        Me.txtSlNo14 = New System.Windows.Forms.TextBox
        Me.txtSlNo13 = New System.Windows.Forms.TextBox
        Me.txtSlNo12 = New System.Windows.Forms.TextBox
        Me.txtSlNo11 = New System.Windows.Forms.TextBox
        Me.txtSlNo10 = New System.Windows.Forms.TextBox
        Me.txtSlNo9 = New System.Windows.Forms.TextBox
        Me.txtSlNo8 = New System.Windows.Forms.TextBox
        Me.txtSlNo7 = New System.Windows.Forms.TextBox
        Me.txtSlNo6 = New System.Windows.Forms.TextBox
        Me.txtSlNo5 = New System.Windows.Forms.TextBox
        Me.txtSlNo4 = New System.Windows.Forms.TextBox
        Me.txtSlNo3 = New System.Windows.Forms.TextBox
        Me.txtSlNo2 = New System.Windows.Forms.TextBox
        Me.txtSlNo1 = New System.Windows.Forms.TextBox
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.txtHQty = New System.Windows.Forms.TextBox
        Me.txtHItemDescription = New System.Windows.Forms.TextBox
        Me.txtHItemCode = New System.Windows.Forms.TextBox
        Me.txtHSlNo = New System.Windows.Forms.TextBox
        Me.lblHeading = New System.Windows.Forms.Label
        Me.lstType = New System.Windows.Forms.ListBox
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.lblSearch = New System.Windows.Forms.Label
        Me.picMain = New System.Windows.Forms.PictureBox
        Me.lblTypeOfProjects = New System.Windows.Forms.Label
        Me.lblSelectedProjects = New System.Windows.Forms.Label
        Me.SelectItems1 = New SelItems.SelectItems
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar
        Me.gbProject.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.gbWarrantyStatus.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.gbSystem.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.gbReferences.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.gbCustomer.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.gbNotes.SuspendLayout()
        Me.gbItems.SuspendLayout()
        CType(Me.picMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbProject
        '
        Me.gbProject.Controls.Add(Me.txtFormNo)
        Me.gbProject.Controls.Add(Me.lblFormNo)
        Me.gbProject.Controls.Add(Me.txtSiteName)
        Me.gbProject.Controls.Add(Me.lblSiteName)
        Me.gbProject.Controls.Add(Me.txtISDate)
        Me.gbProject.Controls.Add(Me.lblISDate)
        Me.gbProject.Controls.Add(Me.lblProjectName)
        Me.gbProject.Controls.Add(Me.lblCompany)
        Me.gbProject.Controls.Add(Me.txtCompany)
        Me.gbProject.Controls.Add(Me.txtProjectName)
        Me.gbProject.Location = New System.Drawing.Point(12, 61)
        Me.gbProject.Name = "gbProject"
        Me.gbProject.Size = New System.Drawing.Size(279, 200)
        Me.gbProject.TabIndex = 0
        Me.gbProject.TabStop = False
        Me.gbProject.Text = "Project"
        '
        'txtFormNo
        '
        Me.txtFormNo.Location = New System.Drawing.Point(103, 153)
        Me.txtFormNo.Name = "txtFormNo"
        Me.txtFormNo.Size = New System.Drawing.Size(135, 20)
        Me.txtFormNo.TabIndex = 9
        '
        'lblFormNo
        '
        Me.lblFormNo.AutoSize = True
        Me.lblFormNo.Location = New System.Drawing.Point(24, 156)
        Me.lblFormNo.Name = "lblFormNo"
        Me.lblFormNo.Size = New System.Drawing.Size(47, 13)
        Me.lblFormNo.TabIndex = 8
        Me.lblFormNo.Text = "Form No"
        '
        'txtSiteName
        '
        Me.txtSiteName.Location = New System.Drawing.Point(103, 122)
        Me.txtSiteName.Name = "txtSiteName"
        Me.txtSiteName.Size = New System.Drawing.Size(135, 20)
        Me.txtSiteName.TabIndex = 7
        '
        'lblSiteName
        '
        Me.lblSiteName.AutoSize = True
        Me.lblSiteName.Location = New System.Drawing.Point(16, 125)
        Me.lblSiteName.Name = "lblSiteName"
        Me.lblSiteName.Size = New System.Drawing.Size(56, 13)
        Me.lblSiteName.TabIndex = 6
        Me.lblSiteName.Text = "Site Name"
        '
        'txtISDate
        '
        Me.txtISDate.Location = New System.Drawing.Point(105, 87)
        Me.txtISDate.Name = "txtISDate"
        Me.txtISDate.Size = New System.Drawing.Size(135, 20)
        Me.txtISDate.TabIndex = 5
        '
        'lblISDate
        '
        Me.lblISDate.AutoSize = True
        Me.lblISDate.Location = New System.Drawing.Point(16, 87)
        Me.lblISDate.Name = "lblISDate"
        Me.lblISDate.Size = New System.Drawing.Size(83, 13)
        Me.lblISDate.TabIndex = 4
        Me.lblISDate.Text = "Installation Date"
        '
        'lblProjectName
        '
        Me.lblProjectName.AutoSize = True
        Me.lblProjectName.Location = New System.Drawing.Point(16, 60)
        Me.lblProjectName.Name = "lblProjectName"
        Me.lblProjectName.Size = New System.Drawing.Size(71, 13)
        Me.lblProjectName.TabIndex = 3
        Me.lblProjectName.Text = "Project Name"
        '
        'lblCompany
        '
        Me.lblCompany.AutoSize = True
        Me.lblCompany.Location = New System.Drawing.Point(16, 36)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(51, 13)
        Me.lblCompany.TabIndex = 2
        Me.lblCompany.Text = "Customer"
        '
        'txtCompany
        '
        Me.txtCompany.Location = New System.Drawing.Point(103, 31)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(135, 20)
        Me.txtCompany.TabIndex = 1
        '
        'txtProjectName
        '
        Me.txtProjectName.Location = New System.Drawing.Point(103, 57)
        Me.txtProjectName.Name = "txtProjectName"
        Me.txtProjectName.Size = New System.Drawing.Size(135, 20)
        Me.txtProjectName.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolsLogin, Me.toolsAddNewProject, Me.toolsDelProject, Me.toolsSaveProject, Me.toolsSaveProjectAs, Me.toolsInsertRow, Me.toolsDelRow, Me.toolsAddSystem, Me.toolsDelSystem, Me.toolsViewRefresh, Me.toolsItems, Me.toolsClose})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1028, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'toolsLogin
        '
        Me.toolsLogin.Image = My.Resources.Resources.SECUR08
        Me.toolsLogin.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolsLogin.Name = "toolsLogin"
        Me.toolsLogin.Size = New System.Drawing.Size(52, 22)
        Me.toolsLogin.Text = "Login"
        '
        'toolsAddNewProject
        '
        Me.toolsAddNewProject.Image = My.Resources.Resources.MISC18
        Me.toolsAddNewProject.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolsAddNewProject.Name = "toolsAddNewProject"
        Me.toolsAddNewProject.Size = New System.Drawing.Size(107, 22)
        Me.toolsAddNewProject.Text = "Add New Project"
        '
        'toolsDelProject
        '
        Me.toolsDelProject.Image = My.Resources.Resources.MISC19
        Me.toolsDelProject.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolsDelProject.Name = "toolsDelProject"
        Me.toolsDelProject.Size = New System.Drawing.Size(95, 22)
        Me.toolsDelProject.Text = "Delete Project"
        '
        'toolsSaveProject
        '
        Me.toolsSaveProject.Image = My.Resources.Resources.DISK04
        Me.toolsSaveProject.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolsSaveProject.Name = "toolsSaveProject"
        Me.toolsSaveProject.Size = New System.Drawing.Size(88, 22)
        Me.toolsSaveProject.Text = "Save Project"
        '
        'toolsSaveProjectAs
        '
        Me.toolsSaveProjectAs.Image = My.Resources.Resources.DISKS04
        Me.toolsSaveProjectAs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolsSaveProjectAs.Name = "toolsSaveProjectAs"
        Me.toolsSaveProjectAs.Size = New System.Drawing.Size(103, 22)
        Me.toolsSaveProjectAs.Text = "Save Project As"
        '
        'toolsInsertRow
        '
        Me.toolsInsertRow.Image = My.Resources.Resources.ARW03DN
        Me.toolsInsertRow.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolsInsertRow.Name = "toolsInsertRow"
        Me.toolsInsertRow.Size = New System.Drawing.Size(80, 22)
        Me.toolsInsertRow.Text = "Insert Row"
        '
        'toolsDelRow
        '
        Me.toolsDelRow.Image = My.Resources.Resources.ARW03UP
        Me.toolsDelRow.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolsDelRow.Name = "toolsDelRow"
        Me.toolsDelRow.Size = New System.Drawing.Size(82, 22)
        Me.toolsDelRow.Text = "Delete Row"
        '
        'toolsAddSystem
        '
        Me.toolsAddSystem.Image = My.Resources.Resources.FILES02A
        Me.toolsAddSystem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolsAddSystem.Name = "toolsAddSystem"
        Me.toolsAddSystem.Size = New System.Drawing.Size(84, 22)
        Me.toolsAddSystem.Text = "Add System"
        '
        'toolsDelSystem
        '
        Me.toolsDelSystem.Image = My.Resources.Resources.CFLICTL
        Me.toolsDelSystem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolsDelSystem.Name = "toolsDelSystem"
        Me.toolsDelSystem.Size = New System.Drawing.Size(96, 22)
        Me.toolsDelSystem.Text = "Delete System"
        '
        'toolsViewRefresh
        '
        Me.toolsViewRefresh.Image = My.Resources.Resources.MISC15
        Me.toolsViewRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolsViewRefresh.Name = "toolsViewRefresh"
        Me.toolsViewRefresh.Size = New System.Drawing.Size(90, 22)
        Me.toolsViewRefresh.Text = "View Refresh"
        '
        'toolsItems
        '
        Me.toolsItems.Image = My.Resources.Resources.CRDFLE04
        Me.toolsItems.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolsItems.Name = "toolsItems"
        Me.toolsItems.Size = New System.Drawing.Size(54, 22)
        Me.toolsItems.Text = "Items"
        '
        'toolsClose
        '
        Me.toolsClose.Image = My.Resources.Resources.KEY05
        Me.toolsClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolsClose.Name = "toolsClose"
        Me.toolsClose.Size = New System.Drawing.Size(53, 22)
        Me.toolsClose.Text = "Close"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ProjectToolStripMenuItem, Me.ToolStripMenuItem2, Me.RowsToolStripMenuItem, Me.ItemsToolStripMenuItem, Me.ToolStripMenuItem1, Me.ToolStripMenuItem3, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1028, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoginToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'LoginToolStripMenuItem
        '
        Me.LoginToolStripMenuItem.Image = My.Resources.Resources.SECUR08
        Me.LoginToolStripMenuItem.Name = "LoginToolStripMenuItem"
        Me.LoginToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.LoginToolStripMenuItem.Text = "Login"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Image = My.Resources.Resources.KEY05
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'ProjectToolStripMenuItem
        '
        Me.ProjectToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewProjectToolStripMenuItem, Me.DeleteProjectToolStripMenuItem, Me.SaveProjectToolStripMenuItem, Me.SaveProjectAsToolStripMenuItem})
        Me.ProjectToolStripMenuItem.Name = "ProjectToolStripMenuItem"
        Me.ProjectToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.ProjectToolStripMenuItem.Text = "Project"
        '
        'AddNewProjectToolStripMenuItem
        '
        Me.AddNewProjectToolStripMenuItem.Image = My.Resources.Resources.MISC18
        Me.AddNewProjectToolStripMenuItem.Name = "AddNewProjectToolStripMenuItem"
        Me.AddNewProjectToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.AddNewProjectToolStripMenuItem.Text = "Add New Project"
        '
        'DeleteProjectToolStripMenuItem
        '
        Me.DeleteProjectToolStripMenuItem.Image = My.Resources.Resources.MISC19
        Me.DeleteProjectToolStripMenuItem.Name = "DeleteProjectToolStripMenuItem"
        Me.DeleteProjectToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.DeleteProjectToolStripMenuItem.Text = "Delete Project"
        '
        'SaveProjectToolStripMenuItem
        '
        Me.SaveProjectToolStripMenuItem.Image = My.Resources.Resources.DISK04
        Me.SaveProjectToolStripMenuItem.Name = "SaveProjectToolStripMenuItem"
        Me.SaveProjectToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.SaveProjectToolStripMenuItem.Text = "Save Project"
        '
        'SaveProjectAsToolStripMenuItem
        '
        Me.SaveProjectAsToolStripMenuItem.Image = My.Resources.Resources.DISKS04
        Me.SaveProjectAsToolStripMenuItem.Name = "SaveProjectAsToolStripMenuItem"
        Me.SaveProjectAsToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.SaveProjectAsToolStripMenuItem.Text = "Save Project As"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddSystemToolStripMenuItem, Me.DeleteSystemToolStripMenuItem})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(54, 20)
        Me.ToolStripMenuItem2.Text = "System"
        '
        'AddSystemToolStripMenuItem
        '
        Me.AddSystemToolStripMenuItem.Image = My.Resources.Resources.FILES02A
        Me.AddSystemToolStripMenuItem.Name = "AddSystemToolStripMenuItem"
        Me.AddSystemToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.AddSystemToolStripMenuItem.Text = "Add System"
        '
        'DeleteSystemToolStripMenuItem
        '
        Me.DeleteSystemToolStripMenuItem.Image = My.Resources.Resources.CFLICTL
        Me.DeleteSystemToolStripMenuItem.Name = "DeleteSystemToolStripMenuItem"
        Me.DeleteSystemToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.DeleteSystemToolStripMenuItem.Text = "Delete System"
        '
        'RowsToolStripMenuItem
        '
        Me.RowsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InsertRowToolStripMenuItem, Me.DelRowToolStripMenuItem})
        Me.RowsToolStripMenuItem.Name = "RowsToolStripMenuItem"
        Me.RowsToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.RowsToolStripMenuItem.Text = "Rows"
        '
        'InsertRowToolStripMenuItem
        '
        Me.InsertRowToolStripMenuItem.Image = My.Resources.Resources.ARW03DN
        Me.InsertRowToolStripMenuItem.Name = "InsertRowToolStripMenuItem"
        Me.InsertRowToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.InsertRowToolStripMenuItem.Text = "Insert Row"
        '
        'DelRowToolStripMenuItem
        '
        Me.DelRowToolStripMenuItem.Image = My.Resources.Resources.ARW03UP
        Me.DelRowToolStripMenuItem.Name = "DelRowToolStripMenuItem"
        Me.DelRowToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.DelRowToolStripMenuItem.Text = "Delete Row"
        '
        'ItemsToolStripMenuItem
        '
        Me.ItemsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileLocationToolStripMenuItem, Me.PrinterSetupToolStripMenuItem, Me.ItemsToolStripMenuItem1})
        Me.ItemsToolStripMenuItem.Name = "ItemsToolStripMenuItem"
        Me.ItemsToolStripMenuItem.Size = New System.Drawing.Size(42, 20)
        Me.ItemsToolStripMenuItem.Text = "Data"
        '
        'FileLocationToolStripMenuItem
        '
        Me.FileLocationToolStripMenuItem.Image = My.Resources.Resources.FILES10
        Me.FileLocationToolStripMenuItem.Name = "FileLocationToolStripMenuItem"
        Me.FileLocationToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.FileLocationToolStripMenuItem.Text = "File Location"
        '
        'PrinterSetupToolStripMenuItem
        '
        Me.PrinterSetupToolStripMenuItem.Name = "PrinterSetupToolStripMenuItem"
        Me.PrinterSetupToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.PrinterSetupToolStripMenuItem.Text = "Printer Setup"
        '
        'ItemsToolStripMenuItem1
        '
        Me.ItemsToolStripMenuItem1.Image = My.Resources.Resources.CRDFLE04
        Me.ItemsToolStripMenuItem1.Name = "ItemsToolStripMenuItem1"
        Me.ItemsToolStripMenuItem1.Size = New System.Drawing.Size(144, 22)
        Me.ItemsToolStripMenuItem1.Text = "Items"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(44, 20)
        Me.ToolStripMenuItem1.Text = "View "
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.Image = My.Resources.Resources.MISC15
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.RefreshToolStripMenuItem.Text = "View Refresh"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UsersToolStripMenuItem})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(46, 20)
        Me.ToolStripMenuItem3.Text = "Users"
        '
        'UsersToolStripMenuItem
        '
        Me.UsersToolStripMenuItem.Image = My.Resources.Resources.MISC28
        Me.UsersToolStripMenuItem.Name = "UsersToolStripMenuItem"
        Me.UsersToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.UsersToolStripMenuItem.Text = "Users"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpTopicsToolStripMenuItem, Me.ProductLicenseToolStripMenuItem, Me.AboutAMMSToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'HelpTopicsToolStripMenuItem
        '
        Me.HelpTopicsToolStripMenuItem.Image = My.Resources.Resources.BOOK01A
        Me.HelpTopicsToolStripMenuItem.Name = "HelpTopicsToolStripMenuItem"
        Me.HelpTopicsToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.HelpTopicsToolStripMenuItem.Text = "Help Topics"
        '
        'ProductLicenseToolStripMenuItem
        '
        Me.ProductLicenseToolStripMenuItem.Image = My.Resources.Resources.MISC32
        Me.ProductLicenseToolStripMenuItem.Name = "ProductLicenseToolStripMenuItem"
        Me.ProductLicenseToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ProductLicenseToolStripMenuItem.Text = "Product License"
        '
        'AboutAMMSToolStripMenuItem
        '
        Me.AboutAMMSToolStripMenuItem.Image = My.Resources.Resources.NET14
        Me.AboutAMMSToolStripMenuItem.Name = "AboutAMMSToolStripMenuItem"
        Me.AboutAMMSToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.AboutAMMSToolStripMenuItem.Text = "About AMMS"
        '
        'btService
        '
        Me.btService.Location = New System.Drawing.Point(297, 325)
        Me.btService.Name = "btService"
        Me.btService.Size = New System.Drawing.Size(99, 29)
        Me.btService.TabIndex = 3
        Me.btService.Text = "Service History"
        Me.btService.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(344, 78)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(328, 241)
        Me.TabControl1.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.gbWarrantyStatus)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(320, 215)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Warranty Status"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'gbWarrantyStatus
        '
        Me.gbWarrantyStatus.Controls.Add(Me.lblStatus)
        Me.gbWarrantyStatus.Controls.Add(Me.txtProjectValue)
        Me.gbWarrantyStatus.Controls.Add(Me.txtWarrantyAmount)
        Me.gbWarrantyStatus.Controls.Add(Me.lblProjectValue)
        Me.gbWarrantyStatus.Controls.Add(Me.lblWarrantyAmount)
        Me.gbWarrantyStatus.Controls.Add(Me.txtTo)
        Me.gbWarrantyStatus.Controls.Add(Me.txtFrom)
        Me.gbWarrantyStatus.Controls.Add(Me.lblTo)
        Me.gbWarrantyStatus.Controls.Add(Me.lblFrom)
        Me.gbWarrantyStatus.Controls.Add(Me.comWarrantyType)
        Me.gbWarrantyStatus.Controls.Add(Me.lblWarrantyStatus)
        Me.gbWarrantyStatus.Controls.Add(Me.lblTypeOfWarranty)
        Me.gbWarrantyStatus.Location = New System.Drawing.Point(9, 11)
        Me.gbWarrantyStatus.Name = "gbWarrantyStatus"
        Me.gbWarrantyStatus.Size = New System.Drawing.Size(299, 188)
        Me.gbWarrantyStatus.TabIndex = 0
        Me.gbWarrantyStatus.TabStop = False
        Me.gbWarrantyStatus.Text = "Warranty Status"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(14, 24)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(37, 13)
        Me.lblStatus.TabIndex = 11
        Me.lblStatus.Text = "Status"
        '
        'txtProjectValue
        '
        Me.txtProjectValue.Location = New System.Drawing.Point(109, 160)
        Me.txtProjectValue.Name = "txtProjectValue"
        Me.txtProjectValue.Size = New System.Drawing.Size(94, 20)
        Me.txtProjectValue.TabIndex = 10
        '
        'txtWarrantyAmount
        '
        Me.txtWarrantyAmount.Location = New System.Drawing.Point(110, 134)
        Me.txtWarrantyAmount.Name = "txtWarrantyAmount"
        Me.txtWarrantyAmount.Size = New System.Drawing.Size(94, 20)
        Me.txtWarrantyAmount.TabIndex = 9
        '
        'lblProjectValue
        '
        Me.lblProjectValue.AutoSize = True
        Me.lblProjectValue.Location = New System.Drawing.Point(19, 165)
        Me.lblProjectValue.Name = "lblProjectValue"
        Me.lblProjectValue.Size = New System.Drawing.Size(79, 13)
        Me.lblProjectValue.TabIndex = 8
        Me.lblProjectValue.Text = "Project Amount"
        '
        'lblWarrantyAmount
        '
        Me.lblWarrantyAmount.AutoSize = True
        Me.lblWarrantyAmount.Location = New System.Drawing.Point(19, 137)
        Me.lblWarrantyAmount.Name = "lblWarrantyAmount"
        Me.lblWarrantyAmount.Size = New System.Drawing.Size(89, 13)
        Me.lblWarrantyAmount.TabIndex = 7
        Me.lblWarrantyAmount.Text = "Warranty Amount"
        '
        'txtTo
        '
        Me.txtTo.Location = New System.Drawing.Point(110, 103)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Size = New System.Drawing.Size(94, 20)
        Me.txtTo.TabIndex = 6
        '
        'txtFrom
        '
        Me.txtFrom.Location = New System.Drawing.Point(109, 79)
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.Size = New System.Drawing.Size(94, 20)
        Me.txtFrom.TabIndex = 5
        '
        'lblTo
        '
        Me.lblTo.AutoSize = True
        Me.lblTo.Location = New System.Drawing.Point(19, 103)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(20, 13)
        Me.lblTo.TabIndex = 4
        Me.lblTo.Text = "To"
        '
        'lblFrom
        '
        Me.lblFrom.AutoSize = True
        Me.lblFrom.Location = New System.Drawing.Point(15, 79)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(30, 13)
        Me.lblFrom.TabIndex = 3
        Me.lblFrom.Text = "From"
        '
        'comWarrantyType
        '
        Me.comWarrantyType.FormattingEnabled = True
        Me.comWarrantyType.Items.AddRange(New Object() {"Preventive Maintenance", "Comprehensive Maintenance"})
        Me.comWarrantyType.Location = New System.Drawing.Point(115, 41)
        Me.comWarrantyType.Name = "comWarrantyType"
        Me.comWarrantyType.Size = New System.Drawing.Size(138, 21)
        Me.comWarrantyType.TabIndex = 2
        '
        'lblWarrantyStatus
        '
        Me.lblWarrantyStatus.AutoSize = True
        Me.lblWarrantyStatus.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarrantyStatus.Location = New System.Drawing.Point(137, 10)
        Me.lblWarrantyStatus.Name = "lblWarrantyStatus"
        Me.lblWarrantyStatus.Size = New System.Drawing.Size(63, 22)
        Me.lblWarrantyStatus.TabIndex = 1
        Me.lblWarrantyStatus.Text = "Status"
        '
        'lblTypeOfWarranty
        '
        Me.lblTypeOfWarranty.AutoSize = True
        Me.lblTypeOfWarranty.Location = New System.Drawing.Point(6, 44)
        Me.lblTypeOfWarranty.Name = "lblTypeOfWarranty"
        Me.lblTypeOfWarranty.Size = New System.Drawing.Size(91, 13)
        Me.lblTypeOfWarranty.TabIndex = 0
        Me.lblTypeOfWarranty.Text = "Type Of Warranty"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.gbSystem)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(320, 215)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "System"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'gbSystem
        '
        Me.gbSystem.Controls.Add(Me.lstSystem)
        Me.gbSystem.Location = New System.Drawing.Point(9, 3)
        Me.gbSystem.Name = "gbSystem"
        Me.gbSystem.Size = New System.Drawing.Size(291, 197)
        Me.gbSystem.TabIndex = 0
        Me.gbSystem.TabStop = False
        Me.gbSystem.Text = "System"
        '
        'lstSystem
        '
        Me.lstSystem.FormattingEnabled = True
        Me.lstSystem.Location = New System.Drawing.Point(18, 28)
        Me.lstSystem.Name = "lstSystem"
        Me.lstSystem.Size = New System.Drawing.Size(250, 147)
        Me.lstSystem.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.gbReferences)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(320, 215)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "References"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'gbReferences
        '
        Me.gbReferences.Controls.Add(Me.txtDONo)
        Me.gbReferences.Controls.Add(Me.txtInvNo)
        Me.gbReferences.Controls.Add(Me.txtQtNo)
        Me.gbReferences.Controls.Add(Me.lblDONo)
        Me.gbReferences.Controls.Add(Me.lblInvNo)
        Me.gbReferences.Controls.Add(Me.lblQtNo)
        Me.gbReferences.Location = New System.Drawing.Point(20, 24)
        Me.gbReferences.Name = "gbReferences"
        Me.gbReferences.Size = New System.Drawing.Size(267, 170)
        Me.gbReferences.TabIndex = 0
        Me.gbReferences.TabStop = False
        Me.gbReferences.Text = "References"
        '
        'txtDONo
        '
        Me.txtDONo.Location = New System.Drawing.Point(127, 93)
        Me.txtDONo.Name = "txtDONo"
        Me.txtDONo.Size = New System.Drawing.Size(92, 20)
        Me.txtDONo.TabIndex = 5
        '
        'txtInvNo
        '
        Me.txtInvNo.Location = New System.Drawing.Point(127, 62)
        Me.txtInvNo.Name = "txtInvNo"
        Me.txtInvNo.Size = New System.Drawing.Size(92, 20)
        Me.txtInvNo.TabIndex = 4
        '
        'txtQtNo
        '
        Me.txtQtNo.Location = New System.Drawing.Point(127, 34)
        Me.txtQtNo.Name = "txtQtNo"
        Me.txtQtNo.Size = New System.Drawing.Size(92, 20)
        Me.txtQtNo.TabIndex = 3
        '
        'lblDONo
        '
        Me.lblDONo.AutoSize = True
        Me.lblDONo.Location = New System.Drawing.Point(21, 92)
        Me.lblDONo.Name = "lblDONo"
        Me.lblDONo.Size = New System.Drawing.Size(69, 13)
        Me.lblDONo.TabIndex = 2
        Me.lblDONo.Text = "Del Order No"
        '
        'lblInvNo
        '
        Me.lblInvNo.AutoSize = True
        Me.lblInvNo.Location = New System.Drawing.Point(21, 62)
        Me.lblInvNo.Name = "lblInvNo"
        Me.lblInvNo.Size = New System.Drawing.Size(59, 13)
        Me.lblInvNo.TabIndex = 1
        Me.lblInvNo.Text = "Invoice No"
        '
        'lblQtNo
        '
        Me.lblQtNo.AutoSize = True
        Me.lblQtNo.Location = New System.Drawing.Point(21, 32)
        Me.lblQtNo.Name = "lblQtNo"
        Me.lblQtNo.Size = New System.Drawing.Size(53, 13)
        Me.lblQtNo.TabIndex = 0
        Me.lblQtNo.Text = "Quote No"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.gbCustomer)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(320, 215)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Contacts"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'gbCustomer
        '
        Me.gbCustomer.Controls.Add(Me.txtMobile)
        Me.gbCustomer.Controls.Add(Me.txtWeb)
        Me.gbCustomer.Controls.Add(Me.txtEmail)
        Me.gbCustomer.Controls.Add(Me.txtFax)
        Me.gbCustomer.Controls.Add(Me.txtTel)
        Me.gbCustomer.Controls.Add(Me.txtContactPerson)
        Me.gbCustomer.Controls.Add(Me.lblWeb)
        Me.gbCustomer.Controls.Add(Me.lblEmail)
        Me.gbCustomer.Controls.Add(Me.lblFax)
        Me.gbCustomer.Controls.Add(Me.lblTel)
        Me.gbCustomer.Controls.Add(Me.lblMobile)
        Me.gbCustomer.Controls.Add(Me.lblContactPerson)
        Me.gbCustomer.Location = New System.Drawing.Point(23, 15)
        Me.gbCustomer.Name = "gbCustomer"
        Me.gbCustomer.Size = New System.Drawing.Size(275, 186)
        Me.gbCustomer.TabIndex = 0
        Me.gbCustomer.TabStop = False
        Me.gbCustomer.Text = "Contacts"
        '
        'txtMobile
        '
        Me.txtMobile.Location = New System.Drawing.Point(110, 44)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(122, 20)
        Me.txtMobile.TabIndex = 11
        '
        'txtWeb
        '
        Me.txtWeb.Location = New System.Drawing.Point(110, 151)
        Me.txtWeb.Name = "txtWeb"
        Me.txtWeb.Size = New System.Drawing.Size(122, 20)
        Me.txtWeb.TabIndex = 10
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(110, 125)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(122, 20)
        Me.txtEmail.TabIndex = 9
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(110, 99)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(122, 20)
        Me.txtFax.TabIndex = 8
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(110, 71)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(122, 20)
        Me.txtTel.TabIndex = 7
        '
        'txtContactPerson
        '
        Me.txtContactPerson.Location = New System.Drawing.Point(110, 18)
        Me.txtContactPerson.Name = "txtContactPerson"
        Me.txtContactPerson.Size = New System.Drawing.Size(122, 20)
        Me.txtContactPerson.TabIndex = 6
        '
        'lblWeb
        '
        Me.lblWeb.AutoSize = True
        Me.lblWeb.Location = New System.Drawing.Point(18, 145)
        Me.lblWeb.Name = "lblWeb"
        Me.lblWeb.Size = New System.Drawing.Size(30, 13)
        Me.lblWeb.TabIndex = 5
        Me.lblWeb.Text = "Web"
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(18, 121)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(32, 13)
        Me.lblEmail.TabIndex = 4
        Me.lblEmail.Text = "Email"
        '
        'lblFax
        '
        Me.lblFax.AutoSize = True
        Me.lblFax.Location = New System.Drawing.Point(23, 99)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(24, 13)
        Me.lblFax.TabIndex = 3
        Me.lblFax.Text = "Fax"
        '
        'lblTel
        '
        Me.lblTel.AutoSize = True
        Me.lblTel.Location = New System.Drawing.Point(23, 71)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(22, 13)
        Me.lblTel.TabIndex = 2
        Me.lblTel.Text = "Tel"
        '
        'lblMobile
        '
        Me.lblMobile.AutoSize = True
        Me.lblMobile.Location = New System.Drawing.Point(23, 51)
        Me.lblMobile.Name = "lblMobile"
        Me.lblMobile.Size = New System.Drawing.Size(38, 13)
        Me.lblMobile.TabIndex = 1
        Me.lblMobile.Text = "Mobile"
        '
        'lblContactPerson
        '
        Me.lblContactPerson.AutoSize = True
        Me.lblContactPerson.Location = New System.Drawing.Point(23, 26)
        Me.lblContactPerson.Name = "lblContactPerson"
        Me.lblContactPerson.Size = New System.Drawing.Size(80, 13)
        Me.lblContactPerson.TabIndex = 0
        Me.lblContactPerson.Text = "Contact Person"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.gbNotes)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(320, 215)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Notes"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'gbNotes
        '
        Me.gbNotes.Controls.Add(Me.txtNotes)
        Me.gbNotes.Location = New System.Drawing.Point(30, 28)
        Me.gbNotes.Name = "gbNotes"
        Me.gbNotes.Size = New System.Drawing.Size(241, 159)
        Me.gbNotes.TabIndex = 0
        Me.gbNotes.TabStop = False
        Me.gbNotes.Text = "Notes"
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(16, 20)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(190, 113)
        Me.txtNotes.TabIndex = 0
        '
        'gbItems
        '
        Me.gbItems.Controls.Add(Me.VScrollBar1)
        Me.gbItems.Controls.Add(Me.txtQty1)
        Me.gbItems.Controls.Add(Me.txtQty2)
        Me.gbItems.Controls.Add(Me.txtQty3)
        Me.gbItems.Controls.Add(Me.txtQty4)
        Me.gbItems.Controls.Add(Me.txtQty5)
        Me.gbItems.Controls.Add(Me.txtQty6)
        Me.gbItems.Controls.Add(Me.txtQty7)
        Me.gbItems.Controls.Add(Me.txtQty8)
        Me.gbItems.Controls.Add(Me.txtQty9)
        Me.gbItems.Controls.Add(Me.txtQty10)
        Me.gbItems.Controls.Add(Me.txtQty11)
        Me.gbItems.Controls.Add(Me.txtQty12)
        Me.gbItems.Controls.Add(Me.txtQty13)
        Me.gbItems.Controls.Add(Me.txtQty14)
        Me.gbItems.Controls.Add(Me.txtQty15)
        Me.gbItems.Controls.Add(Me.txtQty16)
        Me.gbItems.Controls.Add(Me.txtQty17)
        Me.gbItems.Controls.Add(Me.txtID1)
        Me.gbItems.Controls.Add(Me.txtID2)
        Me.gbItems.Controls.Add(Me.txtID3)
        Me.gbItems.Controls.Add(Me.txtID4)
        Me.gbItems.Controls.Add(Me.txtID5)
        Me.gbItems.Controls.Add(Me.txtID6)
        Me.gbItems.Controls.Add(Me.txtID7)
        Me.gbItems.Controls.Add(Me.txtID8)
        Me.gbItems.Controls.Add(Me.txtID9)
        Me.gbItems.Controls.Add(Me.txtID10)
        Me.gbItems.Controls.Add(Me.txtID11)
        Me.gbItems.Controls.Add(Me.txtID12)
        Me.gbItems.Controls.Add(Me.txtID13)
        Me.gbItems.Controls.Add(Me.txtID14)
        Me.gbItems.Controls.Add(Me.txtID15)
        Me.gbItems.Controls.Add(Me.txtID16)
        Me.gbItems.Controls.Add(Me.txtID17)
        Me.gbItems.Controls.Add(Me.txtIC1)
        Me.gbItems.Controls.Add(Me.txtIC2)
        Me.gbItems.Controls.Add(Me.txtIC3)
        Me.gbItems.Controls.Add(Me.txtIC4)
        Me.gbItems.Controls.Add(Me.txtIC5)
        Me.gbItems.Controls.Add(Me.txtIC6)
        Me.gbItems.Controls.Add(Me.txtIC7)
        Me.gbItems.Controls.Add(Me.txtIC8)
        Me.gbItems.Controls.Add(Me.txtIC9)
        Me.gbItems.Controls.Add(Me.txtIC10)
        Me.gbItems.Controls.Add(Me.txtIC11)
        Me.gbItems.Controls.Add(Me.txtIC12)
        Me.gbItems.Controls.Add(Me.txtIC13)
        Me.gbItems.Controls.Add(Me.txtIC14)
        Me.gbItems.Controls.Add(Me.txtIC15)
        Me.gbItems.Controls.Add(Me.txtIC16)
        Me.gbItems.Controls.Add(Me.txtIC17)
        Me.gbItems.Controls.Add(Me.txtSlNo17)
        Me.gbItems.Controls.Add(Me.txtSlNo16)
        Me.gbItems.Controls.Add(Me.txtSlNo15)
        Me.gbItems.Controls.Add(Me.txtSlNo14)
        Me.gbItems.Controls.Add(Me.txtSlNo13)
        Me.gbItems.Controls.Add(Me.txtSlNo12)
        Me.gbItems.Controls.Add(Me.txtSlNo11)
        Me.gbItems.Controls.Add(Me.txtSlNo10)
        Me.gbItems.Controls.Add(Me.txtSlNo9)
        Me.gbItems.Controls.Add(Me.txtSlNo8)
        Me.gbItems.Controls.Add(Me.txtSlNo7)
        Me.gbItems.Controls.Add(Me.txtSlNo6)
        Me.gbItems.Controls.Add(Me.txtSlNo5)
        Me.gbItems.Controls.Add(Me.txtSlNo4)
        Me.gbItems.Controls.Add(Me.txtSlNo3)
        Me.gbItems.Controls.Add(Me.txtSlNo2)
        Me.gbItems.Controls.Add(Me.txtSlNo1)
        Me.gbItems.Controls.Add(Me.Button17)
        Me.gbItems.Controls.Add(Me.Button16)
        Me.gbItems.Controls.Add(Me.Button15)
        Me.gbItems.Controls.Add(Me.Button14)
        Me.gbItems.Controls.Add(Me.Button13)
        Me.gbItems.Controls.Add(Me.Button12)
        Me.gbItems.Controls.Add(Me.Button11)
        Me.gbItems.Controls.Add(Me.Button10)
        Me.gbItems.Controls.Add(Me.Button9)
        Me.gbItems.Controls.Add(Me.Button8)
        Me.gbItems.Controls.Add(Me.Button7)
        Me.gbItems.Controls.Add(Me.Button6)
        Me.gbItems.Controls.Add(Me.Button5)
        Me.gbItems.Controls.Add(Me.Button4)
        Me.gbItems.Controls.Add(Me.Button3)
        Me.gbItems.Controls.Add(Me.Button2)
        Me.gbItems.Controls.Add(Me.Button1)
        Me.gbItems.Controls.Add(Me.txtHQty)
        Me.gbItems.Controls.Add(Me.txtHItemDescription)
        Me.gbItems.Controls.Add(Me.txtHItemCode)
        Me.gbItems.Controls.Add(Me.txtHSlNo)
        Me.gbItems.Controls.Add(Me.lblHeading)
        Me.gbItems.Location = New System.Drawing.Point(284, 386)
        Me.gbItems.Name = "gbItems"
        Me.gbItems.Size = New System.Drawing.Size(721, 307)
        Me.gbItems.TabIndex = 6
        Me.gbItems.TabStop = False
        Me.gbItems.Text = "Items Installed"
        '
        'VScrollBar1
        '
        Me.VScrollBar1.Location = New System.Drawing.Point(343, 22)
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.VScrollBar1.Size = New System.Drawing.Size(27, 88)
        Me.VScrollBar1.TabIndex = 15
        '
        'txtQty1
        '
        Me.txtQty1.Location = New System.Drawing.Point(628, 217)
        Me.txtQty1.Name = "txtQty1"
        Me.txtQty1.Size = New System.Drawing.Size(69, 20)
        Me.txtQty1.TabIndex = 89
        '
        'txtQty2
        '
        Me.txtQty2.Location = New System.Drawing.Point(620, 209)
        Me.txtQty2.Name = "txtQty2"
        Me.txtQty2.Size = New System.Drawing.Size(69, 20)
        Me.txtQty2.TabIndex = 88
        '
        'txtQty3
        '
        Me.txtQty3.Location = New System.Drawing.Point(612, 201)
        Me.txtQty3.Name = "txtQty3"
        Me.txtQty3.Size = New System.Drawing.Size(69, 20)
        Me.txtQty3.TabIndex = 87
        '
        'txtQty4
        '
        Me.txtQty4.Location = New System.Drawing.Point(604, 193)
        Me.txtQty4.Name = "txtQty4"
        Me.txtQty4.Size = New System.Drawing.Size(69, 20)
        Me.txtQty4.TabIndex = 86
        '
        'txtQty5
        '
        Me.txtQty5.Location = New System.Drawing.Point(596, 185)
        Me.txtQty5.Name = "txtQty5"
        Me.txtQty5.Size = New System.Drawing.Size(69, 20)
        Me.txtQty5.TabIndex = 85
        '
        'txtQty6
        '
        Me.txtQty6.Location = New System.Drawing.Point(588, 177)
        Me.txtQty6.Name = "txtQty6"
        Me.txtQty6.Size = New System.Drawing.Size(69, 20)
        Me.txtQty6.TabIndex = 84
        '
        'txtQty7
        '
        Me.txtQty7.Location = New System.Drawing.Point(580, 169)
        Me.txtQty7.Name = "txtQty7"
        Me.txtQty7.Size = New System.Drawing.Size(69, 20)
        Me.txtQty7.TabIndex = 83
        '
        'txtQty8
        '
        Me.txtQty8.Location = New System.Drawing.Point(572, 161)
        Me.txtQty8.Name = "txtQty8"
        Me.txtQty8.Size = New System.Drawing.Size(69, 20)
        Me.txtQty8.TabIndex = 82
        '
        'txtQty9
        '
        Me.txtQty9.Location = New System.Drawing.Point(564, 153)
        Me.txtQty9.Name = "txtQty9"
        Me.txtQty9.Size = New System.Drawing.Size(69, 20)
        Me.txtQty9.TabIndex = 81
        '
        'txtQty10
        '
        Me.txtQty10.Location = New System.Drawing.Point(556, 145)
        Me.txtQty10.Name = "txtQty10"
        Me.txtQty10.Size = New System.Drawing.Size(69, 20)
        Me.txtQty10.TabIndex = 80
        '
        'txtQty11
        '
        Me.txtQty11.Location = New System.Drawing.Point(548, 137)
        Me.txtQty11.Name = "txtQty11"
        Me.txtQty11.Size = New System.Drawing.Size(69, 20)
        Me.txtQty11.TabIndex = 79
        '
        'txtQty12
        '
        Me.txtQty12.Location = New System.Drawing.Point(540, 131)
        Me.txtQty12.Name = "txtQty12"
        Me.txtQty12.Size = New System.Drawing.Size(77, 20)
        Me.txtQty12.TabIndex = 78
        '
        'txtQty13
        '
        Me.txtQty13.Location = New System.Drawing.Point(532, 121)
        Me.txtQty13.Name = "txtQty13"
        Me.txtQty13.Size = New System.Drawing.Size(69, 20)
        Me.txtQty13.TabIndex = 77
        '
        'txtQty14
        '
        Me.txtQty14.Location = New System.Drawing.Point(524, 113)
        Me.txtQty14.Name = "txtQty14"
        Me.txtQty14.Size = New System.Drawing.Size(69, 20)
        Me.txtQty14.TabIndex = 76
        '
        'txtQty15
        '
        Me.txtQty15.Location = New System.Drawing.Point(516, 105)
        Me.txtQty15.Name = "txtQty15"
        Me.txtQty15.Size = New System.Drawing.Size(69, 20)
        Me.txtQty15.TabIndex = 75
        '
        'txtQty16
        '
        Me.txtQty16.Location = New System.Drawing.Point(508, 97)
        Me.txtQty16.Name = "txtQty16"
        Me.txtQty16.Size = New System.Drawing.Size(69, 20)
        Me.txtQty16.TabIndex = 74
        '
        'txtQty17
        '
        Me.txtQty17.Location = New System.Drawing.Point(497, 89)
        Me.txtQty17.Name = "txtQty17"
        Me.txtQty17.Size = New System.Drawing.Size(69, 20)
        Me.txtQty17.TabIndex = 73
        '
        'txtID1
        '
        Me.txtID1.Location = New System.Drawing.Point(516, 239)
        Me.txtID1.Name = "txtID1"
        Me.txtID1.Size = New System.Drawing.Size(69, 20)
        Me.txtID1.TabIndex = 72
        '
        'txtID2
        '
        Me.txtID2.Location = New System.Drawing.Point(508, 231)
        Me.txtID2.Name = "txtID2"
        Me.txtID2.Size = New System.Drawing.Size(69, 20)
        Me.txtID2.TabIndex = 71
        '
        'txtID3
        '
        Me.txtID3.Location = New System.Drawing.Point(500, 223)
        Me.txtID3.Name = "txtID3"
        Me.txtID3.Size = New System.Drawing.Size(69, 20)
        Me.txtID3.TabIndex = 70
        '
        'txtID4
        '
        Me.txtID4.Location = New System.Drawing.Point(492, 215)
        Me.txtID4.Name = "txtID4"
        Me.txtID4.Size = New System.Drawing.Size(69, 20)
        Me.txtID4.TabIndex = 69
        '
        'txtID5
        '
        Me.txtID5.Location = New System.Drawing.Point(484, 207)
        Me.txtID5.Name = "txtID5"
        Me.txtID5.Size = New System.Drawing.Size(69, 20)
        Me.txtID5.TabIndex = 68
        '
        'txtID6
        '
        Me.txtID6.Location = New System.Drawing.Point(476, 199)
        Me.txtID6.Name = "txtID6"
        Me.txtID6.Size = New System.Drawing.Size(69, 20)
        Me.txtID6.TabIndex = 67
        '
        'txtID7
        '
        Me.txtID7.Location = New System.Drawing.Point(468, 191)
        Me.txtID7.Name = "txtID7"
        Me.txtID7.Size = New System.Drawing.Size(69, 20)
        Me.txtID7.TabIndex = 66
        '
        'txtID8
        '
        Me.txtID8.Location = New System.Drawing.Point(460, 183)
        Me.txtID8.Name = "txtID8"
        Me.txtID8.Size = New System.Drawing.Size(69, 20)
        Me.txtID8.TabIndex = 65
        '
        'txtID9
        '
        Me.txtID9.Location = New System.Drawing.Point(452, 175)
        Me.txtID9.Name = "txtID9"
        Me.txtID9.Size = New System.Drawing.Size(69, 20)
        Me.txtID9.TabIndex = 64
        '
        'txtID10
        '
        Me.txtID10.Location = New System.Drawing.Point(444, 167)
        Me.txtID10.Name = "txtID10"
        Me.txtID10.Size = New System.Drawing.Size(69, 20)
        Me.txtID10.TabIndex = 63
        '
        'txtID11
        '
        Me.txtID11.Location = New System.Drawing.Point(436, 159)
        Me.txtID11.Name = "txtID11"
        Me.txtID11.Size = New System.Drawing.Size(69, 20)
        Me.txtID11.TabIndex = 62
        '
        'txtID12
        '
        Me.txtID12.Location = New System.Drawing.Point(428, 153)
        Me.txtID12.Name = "txtID12"
        Me.txtID12.Size = New System.Drawing.Size(77, 20)
        Me.txtID12.TabIndex = 61
        '
        'txtID13
        '
        Me.txtID13.Location = New System.Drawing.Point(420, 143)
        Me.txtID13.Name = "txtID13"
        Me.txtID13.Size = New System.Drawing.Size(69, 20)
        Me.txtID13.TabIndex = 60
        '
        'txtID14
        '
        Me.txtID14.Location = New System.Drawing.Point(412, 135)
        Me.txtID14.Name = "txtID14"
        Me.txtID14.Size = New System.Drawing.Size(69, 20)
        Me.txtID14.TabIndex = 59
        '
        'txtID15
        '
        Me.txtID15.Location = New System.Drawing.Point(404, 127)
        Me.txtID15.Name = "txtID15"
        Me.txtID15.Size = New System.Drawing.Size(69, 20)
        Me.txtID15.TabIndex = 58
        '
        'txtID16
        '
        Me.txtID16.Location = New System.Drawing.Point(396, 119)
        Me.txtID16.Name = "txtID16"
        Me.txtID16.Size = New System.Drawing.Size(69, 20)
        Me.txtID16.TabIndex = 57
        '
        'txtID17
        '
        Me.txtID17.Location = New System.Drawing.Point(385, 111)
        Me.txtID17.Name = "txtID17"
        Me.txtID17.Size = New System.Drawing.Size(69, 20)
        Me.txtID17.TabIndex = 56
        '
        'txtIC1
        '
        Me.txtIC1.Location = New System.Drawing.Point(407, 248)
        Me.txtIC1.Name = "txtIC1"
        Me.txtIC1.Size = New System.Drawing.Size(69, 20)
        Me.txtIC1.TabIndex = 55
        '
        'txtIC2
        '
        Me.txtIC2.Location = New System.Drawing.Point(399, 240)
        Me.txtIC2.Name = "txtIC2"
        Me.txtIC2.Size = New System.Drawing.Size(69, 20)
        Me.txtIC2.TabIndex = 54
        '
        'txtIC3
        '
        Me.txtIC3.Location = New System.Drawing.Point(391, 232)
        Me.txtIC3.Name = "txtIC3"
        Me.txtIC3.Size = New System.Drawing.Size(69, 20)
        Me.txtIC3.TabIndex = 53
        '
        'txtIC4
        '
        Me.txtIC4.Location = New System.Drawing.Point(383, 224)
        Me.txtIC4.Name = "txtIC4"
        Me.txtIC4.Size = New System.Drawing.Size(69, 20)
        Me.txtIC4.TabIndex = 52
        '
        'txtIC5
        '
        Me.txtIC5.Location = New System.Drawing.Point(375, 216)
        Me.txtIC5.Name = "txtIC5"
        Me.txtIC5.Size = New System.Drawing.Size(69, 20)
        Me.txtIC5.TabIndex = 51
        '
        'txtIC6
        '
        Me.txtIC6.Location = New System.Drawing.Point(367, 208)
        Me.txtIC6.Name = "txtIC6"
        Me.txtIC6.Size = New System.Drawing.Size(69, 20)
        Me.txtIC6.TabIndex = 50
        '
        'txtIC7
        '
        Me.txtIC7.Location = New System.Drawing.Point(359, 200)
        Me.txtIC7.Name = "txtIC7"
        Me.txtIC7.Size = New System.Drawing.Size(69, 20)
        Me.txtIC7.TabIndex = 49
        '
        'txtIC8
        '
        Me.txtIC8.Location = New System.Drawing.Point(351, 192)
        Me.txtIC8.Name = "txtIC8"
        Me.txtIC8.Size = New System.Drawing.Size(69, 20)
        Me.txtIC8.TabIndex = 48
        '
        'txtIC9
        '
        Me.txtIC9.Location = New System.Drawing.Point(343, 184)
        Me.txtIC9.Name = "txtIC9"
        Me.txtIC9.Size = New System.Drawing.Size(69, 20)
        Me.txtIC9.TabIndex = 47
        '
        'txtIC10
        '
        Me.txtIC10.Location = New System.Drawing.Point(335, 176)
        Me.txtIC10.Name = "txtIC10"
        Me.txtIC10.Size = New System.Drawing.Size(69, 20)
        Me.txtIC10.TabIndex = 46
        '
        'txtIC11
        '
        Me.txtIC11.Location = New System.Drawing.Point(327, 168)
        Me.txtIC11.Name = "txtIC11"
        Me.txtIC11.Size = New System.Drawing.Size(69, 20)
        Me.txtIC11.TabIndex = 45
        '
        'txtIC12
        '
        Me.txtIC12.Location = New System.Drawing.Point(319, 160)
        Me.txtIC12.Name = "txtIC12"
        Me.txtIC12.Size = New System.Drawing.Size(69, 20)
        Me.txtIC12.TabIndex = 44
        '
        'txtIC13
        '
        Me.txtIC13.Location = New System.Drawing.Point(311, 152)
        Me.txtIC13.Name = "txtIC13"
        Me.txtIC13.Size = New System.Drawing.Size(69, 20)
        Me.txtIC13.TabIndex = 43
        '
        'txtIC14
        '
        Me.txtIC14.Location = New System.Drawing.Point(303, 144)
        Me.txtIC14.Name = "txtIC14"
        Me.txtIC14.Size = New System.Drawing.Size(69, 20)
        Me.txtIC14.TabIndex = 42
        '
        'txtIC15
        '
        Me.txtIC15.Location = New System.Drawing.Point(295, 136)
        Me.txtIC15.Name = "txtIC15"
        Me.txtIC15.Size = New System.Drawing.Size(69, 20)
        Me.txtIC15.TabIndex = 41
        '
        'txtIC16
        '
        Me.txtIC16.Location = New System.Drawing.Point(287, 128)
        Me.txtIC16.Name = "txtIC16"
        Me.txtIC16.Size = New System.Drawing.Size(69, 20)
        Me.txtIC16.TabIndex = 40
        '
        'txtIC17
        '
        Me.txtIC17.Location = New System.Drawing.Point(276, 120)
        Me.txtIC17.Name = "txtIC17"
        Me.txtIC17.Size = New System.Drawing.Size(69, 20)
        Me.txtIC17.TabIndex = 39
        '
        'txtSlNo17
        '
        Me.txtSlNo17.Location = New System.Drawing.Point(231, 272)
        Me.txtSlNo17.Name = "txtSlNo17"
        Me.txtSlNo17.Size = New System.Drawing.Size(69, 20)
        Me.txtSlNo17.TabIndex = 38
        '
        'txtSlNo16
        '
        Me.txtSlNo16.Location = New System.Drawing.Point(223, 264)
        Me.txtSlNo16.Name = "txtSlNo16"
        Me.txtSlNo16.Size = New System.Drawing.Size(69, 20)
        Me.txtSlNo16.TabIndex = 37
        '
        'txtSlNo15
        '
        Me.txtSlNo15.Location = New System.Drawing.Point(215, 256)
        Me.txtSlNo15.Name = "txtSlNo15"
        Me.txtSlNo15.Size = New System.Drawing.Size(69, 20)
        Me.txtSlNo15.TabIndex = 36
        '
        'txtSlNo14
        '
        Me.txtSlNo14.Location = New System.Drawing.Point(207, 248)
        Me.txtSlNo14.Name = "txtSlNo14"
        Me.txtSlNo14.Size = New System.Drawing.Size(69, 20)
        Me.txtSlNo14.TabIndex = 35
        '
        'txtSlNo13
        '
        Me.txtSlNo13.Location = New System.Drawing.Point(199, 240)
        Me.txtSlNo13.Name = "txtSlNo13"
        Me.txtSlNo13.Size = New System.Drawing.Size(69, 20)
        Me.txtSlNo13.TabIndex = 34
        '
        'txtSlNo12
        '
        Me.txtSlNo12.Location = New System.Drawing.Point(191, 232)
        Me.txtSlNo12.Name = "txtSlNo12"
        Me.txtSlNo12.Size = New System.Drawing.Size(69, 20)
        Me.txtSlNo12.TabIndex = 33
        '
        'txtSlNo11
        '
        Me.txtSlNo11.Location = New System.Drawing.Point(183, 224)
        Me.txtSlNo11.Name = "txtSlNo11"
        Me.txtSlNo11.Size = New System.Drawing.Size(69, 20)
        Me.txtSlNo11.TabIndex = 32
        '
        'txtSlNo10
        '
        Me.txtSlNo10.Location = New System.Drawing.Point(175, 216)
        Me.txtSlNo10.Name = "txtSlNo10"
        Me.txtSlNo10.Size = New System.Drawing.Size(69, 20)
        Me.txtSlNo10.TabIndex = 31
        '
        'txtSlNo9
        '
        Me.txtSlNo9.Location = New System.Drawing.Point(167, 208)
        Me.txtSlNo9.Name = "txtSlNo9"
        Me.txtSlNo9.Size = New System.Drawing.Size(69, 20)
        Me.txtSlNo9.TabIndex = 30
        '
        'txtSlNo8
        '
        Me.txtSlNo8.Location = New System.Drawing.Point(159, 200)
        Me.txtSlNo8.Name = "txtSlNo8"
        Me.txtSlNo8.Size = New System.Drawing.Size(69, 20)
        Me.txtSlNo8.TabIndex = 29
        '
        'txtSlNo7
        '
        Me.txtSlNo7.Location = New System.Drawing.Point(228, 183)
        Me.txtSlNo7.Name = "txtSlNo7"
        Me.txtSlNo7.Size = New System.Drawing.Size(69, 20)
        Me.txtSlNo7.TabIndex = 28
        '
        'txtSlNo6
        '
        Me.txtSlNo6.Location = New System.Drawing.Point(220, 175)
        Me.txtSlNo6.Name = "txtSlNo6"
        Me.txtSlNo6.Size = New System.Drawing.Size(69, 20)
        Me.txtSlNo6.TabIndex = 27
        '
        'txtSlNo5
        '
        Me.txtSlNo5.Location = New System.Drawing.Point(212, 167)
        Me.txtSlNo5.Name = "txtSlNo5"
        Me.txtSlNo5.Size = New System.Drawing.Size(69, 20)
        Me.txtSlNo5.TabIndex = 26
        '
        'txtSlNo4
        '
        Me.txtSlNo4.Location = New System.Drawing.Point(204, 159)
        Me.txtSlNo4.Name = "txtSlNo4"
        Me.txtSlNo4.Size = New System.Drawing.Size(69, 20)
        Me.txtSlNo4.TabIndex = 25
        '
        'txtSlNo3
        '
        Me.txtSlNo3.Location = New System.Drawing.Point(196, 151)
        Me.txtSlNo3.Name = "txtSlNo3"
        Me.txtSlNo3.Size = New System.Drawing.Size(69, 20)
        Me.txtSlNo3.TabIndex = 24
        '
        'txtSlNo2
        '
        Me.txtSlNo2.Location = New System.Drawing.Point(188, 143)
        Me.txtSlNo2.Name = "txtSlNo2"
        Me.txtSlNo2.Size = New System.Drawing.Size(69, 20)
        Me.txtSlNo2.TabIndex = 23
        '
        'txtSlNo1
        '
        Me.txtSlNo1.Location = New System.Drawing.Point(177, 135)
        Me.txtSlNo1.Name = "txtSlNo1"
        Me.txtSlNo1.Size = New System.Drawing.Size(69, 20)
        Me.txtSlNo1.TabIndex = 22
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(73, 223)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(73, 21)
        Me.Button17.TabIndex = 21
        Me.Button17.Text = "Button17"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(65, 215)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(73, 21)
        Me.Button16.TabIndex = 20
        Me.Button16.Text = "Button16"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(57, 207)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(73, 21)
        Me.Button15.TabIndex = 19
        Me.Button15.Text = "Button15"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(49, 199)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(73, 21)
        Me.Button14.TabIndex = 18
        Me.Button14.Text = "Button14"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(41, 191)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(73, 21)
        Me.Button13.TabIndex = 17
        Me.Button13.Text = "Button13"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(33, 183)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(73, 21)
        Me.Button12.TabIndex = 16
        Me.Button12.Text = "Button12"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(25, 175)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(73, 21)
        Me.Button11.TabIndex = 15
        Me.Button11.Text = "Button11"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(17, 167)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(73, 21)
        Me.Button10.TabIndex = 14
        Me.Button10.Text = "Button10"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(81, 151)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(73, 21)
        Me.Button9.TabIndex = 13
        Me.Button9.Text = "Button9"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(73, 143)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(73, 21)
        Me.Button8.TabIndex = 12
        Me.Button8.Text = "Button8"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(65, 135)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(73, 21)
        Me.Button7.TabIndex = 11
        Me.Button7.Text = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(57, 127)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(73, 21)
        Me.Button6.TabIndex = 10
        Me.Button6.Text = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(49, 119)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(73, 21)
        Me.Button5.TabIndex = 9
        Me.Button5.Text = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(41, 111)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(73, 21)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(33, 103)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(73, 21)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(25, 95)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(73, 21)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(14, 89)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(73, 21)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtHQty
        '
        Me.txtHQty.Location = New System.Drawing.Point(205, 30)
        Me.txtHQty.Name = "txtHQty"
        Me.txtHQty.Size = New System.Drawing.Size(79, 20)
        Me.txtHQty.TabIndex = 4
        '
        'txtHItemDescription
        '
        Me.txtHItemDescription.Location = New System.Drawing.Point(197, 22)
        Me.txtHItemDescription.Name = "txtHItemDescription"
        Me.txtHItemDescription.Size = New System.Drawing.Size(79, 20)
        Me.txtHItemDescription.TabIndex = 3
        '
        'txtHItemCode
        '
        Me.txtHItemCode.Location = New System.Drawing.Point(189, 14)
        Me.txtHItemCode.Name = "txtHItemCode"
        Me.txtHItemCode.Size = New System.Drawing.Size(79, 20)
        Me.txtHItemCode.TabIndex = 2
        '
        'txtHSlNo
        '
        Me.txtHSlNo.Location = New System.Drawing.Point(91, 19)
        Me.txtHSlNo.Name = "txtHSlNo"
        Me.txtHSlNo.Size = New System.Drawing.Size(79, 20)
        Me.txtHSlNo.TabIndex = 1
        '
        'lblHeading
        '
        Me.lblHeading.AutoSize = True
        Me.lblHeading.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.Location = New System.Drawing.Point(35, 58)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(75, 24)
        Me.lblHeading.TabIndex = 0
        Me.lblHeading.Text = "Label1"
        '
        'lstType
        '
        Me.lstType.FormattingEnabled = True
        Me.lstType.Items.AddRange(New Object() {"All", "Under warranty", "Warranty about to expire", "Not under warranty"})
        Me.lstType.Location = New System.Drawing.Point(46, 337)
        Me.lstType.Name = "lstType"
        Me.lstType.Size = New System.Drawing.Size(104, 30)
        Me.lstType.TabIndex = 8
        '
        'TreeView1
        '
        Me.TreeView1.Location = New System.Drawing.Point(48, 385)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(101, 31)
        Me.TreeView1.TabIndex = 9
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(49, 439)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(100, 20)
        Me.txtSearch.TabIndex = 10
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.Location = New System.Drawing.Point(51, 472)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(41, 13)
        Me.lblSearch.TabIndex = 11
        Me.lblSearch.Text = "Search"
        '
        'picMain
        '
        Me.picMain.Image = My.Resources.Resources.MainPic
        Me.picMain.Location = New System.Drawing.Point(31, 276)
        Me.picMain.Name = "picMain"
        Me.picMain.Size = New System.Drawing.Size(235, 55)
        Me.picMain.TabIndex = 12
        Me.picMain.TabStop = False
        '
        'lblTypeOfProjects
        '
        Me.lblTypeOfProjects.AutoSize = True
        Me.lblTypeOfProjects.Location = New System.Drawing.Point(50, 496)
        Me.lblTypeOfProjects.Name = "lblTypeOfProjects"
        Me.lblTypeOfProjects.Size = New System.Drawing.Size(86, 13)
        Me.lblTypeOfProjects.TabIndex = 13
        Me.lblTypeOfProjects.Text = "Type Of Projects"
        '
        'lblSelectedProjects
        '
        Me.lblSelectedProjects.AutoSize = True
        Me.lblSelectedProjects.Location = New System.Drawing.Point(45, 524)
        Me.lblSelectedProjects.Name = "lblSelectedProjects"
        Me.lblSelectedProjects.Size = New System.Drawing.Size(90, 13)
        Me.lblSelectedProjects.TabIndex = 14
        Me.lblSelectedProjects.Text = "Selected Projects"
        '
        'SelectItems1
        '
        Me.SelectItems1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SelectItems1.ItemCodeColWidth = 100
        Me.SelectItems1.ItemDesColWidth = 53
        Me.SelectItems1.Location = New System.Drawing.Point(691, 92)
        Me.SelectItems1.Name = "SelectItems1"
        Me.SelectItems1.SetFileName = Nothing
        Me.SelectItems1.Size = New System.Drawing.Size(183, 137)
        Me.SelectItems1.TabIndex = 7
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.BackColor = System.Drawing.Color.Silver
        Me.MonthCalendar1.Location = New System.Drawing.Point(38, 574)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 15
        '
        'frmInstallationForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me.MonthCalendar1)
        Me.Controls.Add(Me.lblSelectedProjects)
        Me.Controls.Add(Me.lblTypeOfProjects)
        Me.Controls.Add(Me.picMain)
        Me.Controls.Add(Me.lblSearch)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.lstType)
        Me.Controls.Add(Me.SelectItems1)
        Me.Controls.Add(Me.gbItems)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btService)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.gbProject)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmInstallationForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Projects"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gbProject.ResumeLayout(False)
        Me.gbProject.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.gbWarrantyStatus.ResumeLayout(False)
        Me.gbWarrantyStatus.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.gbSystem.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.gbReferences.ResumeLayout(False)
        Me.gbReferences.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.gbCustomer.ResumeLayout(False)
        Me.gbCustomer.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.gbNotes.ResumeLayout(False)
        Me.gbNotes.PerformLayout()
        Me.gbItems.ResumeLayout(False)
        Me.gbItems.PerformLayout()
        CType(Me.picMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
