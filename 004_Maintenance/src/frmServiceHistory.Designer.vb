<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmServiceHistory
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtHDate = New System.Windows.Forms.TextBox()
        Me.txtHSer = New System.Windows.Forms.TextBox()
        Me.txtDate1 = New System.Windows.Forms.TextBox()
        Me.txtDate2 = New System.Windows.Forms.TextBox()
        Me.txtDate3 = New System.Windows.Forms.TextBox()
        Me.txtDate4 = New System.Windows.Forms.TextBox()
        Me.txtDate6 = New System.Windows.Forms.TextBox()
        Me.txtDate7 = New System.Windows.Forms.TextBox()
        Me.txtDate8 = New System.Windows.Forms.TextBox()
        Me.txtDate9 = New System.Windows.Forms.TextBox()
        Me.txtDate10 = New System.Windows.Forms.TextBox()
        Me.txtDate5 = New System.Windows.Forms.TextBox()
        Me.txtSer1 = New System.Windows.Forms.TextBox()
        Me.txtSer2 = New System.Windows.Forms.TextBox()
        Me.txtSer3 = New System.Windows.Forms.TextBox()
        Me.txtSer4 = New System.Windows.Forms.TextBox()
        Me.txtSer5 = New System.Windows.Forms.TextBox()
        Me.txtSer6 = New System.Windows.Forms.TextBox()
        Me.txtSer7 = New System.Windows.Forms.TextBox()
        Me.txtSer8 = New System.Windows.Forms.TextBox()
        Me.txtSer9 = New System.Windows.Forms.TextBox()
        Me.txtSer10 = New System.Windows.Forms.TextBox()
        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar()
        Me.gbAdd = New System.Windows.Forms.GroupBox()
        Me.txtGbSer = New System.Windows.Forms.TextBox()
        Me.txtGbDate = New System.Windows.Forms.TextBox()
        Me.txtGbHSer = New System.Windows.Forms.TextBox()
        Me.txtGbHDate = New System.Windows.Forms.TextBox()
        Me.btOK = New System.Windows.Forms.Button()
        Me.btCancel = New System.Windows.Forms.Button()
        Me.btAdd = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsAdd = New System.Windows.Forms.ToolStripButton()
        Me.tsDelete = New System.Windows.Forms.ToolStripButton()
        Me.tsEdit = New System.Windows.Forms.ToolStripButton()
        Me.tsClose = New System.Windows.Forms.ToolStripButton()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtRow1 = New System.Windows.Forms.TextBox()
        Me.txtRow2 = New System.Windows.Forms.TextBox()
        Me.txtRow3 = New System.Windows.Forms.TextBox()
        Me.txtRow4 = New System.Windows.Forms.TextBox()
        Me.txtRow5 = New System.Windows.Forms.TextBox()
        Me.txtRow6 = New System.Windows.Forms.TextBox()
        Me.txtRow7 = New System.Windows.Forms.TextBox()
        Me.txtRow8 = New System.Windows.Forms.TextBox()
        Me.txtRow9 = New System.Windows.Forms.TextBox()
        Me.txtRow10 = New System.Windows.Forms.TextBox()
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.gbAdd.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(214, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Label1"
        '
        'txtHDate
        '
        Me.txtHDate.Location = New System.Drawing.Point(207, 49)
        Me.txtHDate.Name = "txtHDate"
        Me.txtHDate.Size = New System.Drawing.Size(108, 20)
        Me.txtHDate.TabIndex = 2
        '
        'txtHSer
        '
        Me.txtHSer.Location = New System.Drawing.Point(207, 75)
        Me.txtHSer.Name = "txtHSer"
        Me.txtHSer.Size = New System.Drawing.Size(108, 20)
        Me.txtHSer.TabIndex = 3
        '
        'txtDate1
        '
        Me.txtDate1.Location = New System.Drawing.Point(175, 208)
        Me.txtDate1.Name = "txtDate1"
        Me.txtDate1.Size = New System.Drawing.Size(108, 20)
        Me.txtDate1.TabIndex = 4
        '
        'txtDate2
        '
        Me.txtDate2.Location = New System.Drawing.Point(183, 216)
        Me.txtDate2.Name = "txtDate2"
        Me.txtDate2.Size = New System.Drawing.Size(108, 20)
        Me.txtDate2.TabIndex = 5
        '
        'txtDate3
        '
        Me.txtDate3.Location = New System.Drawing.Point(191, 224)
        Me.txtDate3.Name = "txtDate3"
        Me.txtDate3.Size = New System.Drawing.Size(108, 20)
        Me.txtDate3.TabIndex = 6
        '
        'txtDate4
        '
        Me.txtDate4.Location = New System.Drawing.Point(199, 232)
        Me.txtDate4.Name = "txtDate4"
        Me.txtDate4.Size = New System.Drawing.Size(108, 20)
        Me.txtDate4.TabIndex = 7
        '
        'txtDate6
        '
        Me.txtDate6.Location = New System.Drawing.Point(207, 240)
        Me.txtDate6.Name = "txtDate6"
        Me.txtDate6.Size = New System.Drawing.Size(108, 20)
        Me.txtDate6.TabIndex = 8
        '
        'txtDate7
        '
        Me.txtDate7.Location = New System.Drawing.Point(223, 256)
        Me.txtDate7.Name = "txtDate7"
        Me.txtDate7.Size = New System.Drawing.Size(108, 20)
        Me.txtDate7.TabIndex = 10
        '
        'txtDate8
        '
        Me.txtDate8.Location = New System.Drawing.Point(231, 264)
        Me.txtDate8.Name = "txtDate8"
        Me.txtDate8.Size = New System.Drawing.Size(108, 20)
        Me.txtDate8.TabIndex = 11
        '
        'txtDate9
        '
        Me.txtDate9.Location = New System.Drawing.Point(239, 272)
        Me.txtDate9.Name = "txtDate9"
        Me.txtDate9.Size = New System.Drawing.Size(108, 20)
        Me.txtDate9.TabIndex = 12
        '
        'txtDate10
        '
        Me.txtDate10.Location = New System.Drawing.Point(247, 280)
        Me.txtDate10.Name = "txtDate10"
        Me.txtDate10.Size = New System.Drawing.Size(108, 20)
        Me.txtDate10.TabIndex = 13
        '
        'txtDate5
        '
        Me.txtDate5.Location = New System.Drawing.Point(217, 242)
        Me.txtDate5.Name = "txtDate5"
        Me.txtDate5.Size = New System.Drawing.Size(108, 20)
        Me.txtDate5.TabIndex = 9
        '
        'txtSer1
        '
        Me.txtSer1.Location = New System.Drawing.Point(107, 280)
        Me.txtSer1.Name = "txtSer1"
        Me.txtSer1.Size = New System.Drawing.Size(108, 20)
        Me.txtSer1.TabIndex = 23
        '
        'txtSer2
        '
        Me.txtSer2.Location = New System.Drawing.Point(99, 272)
        Me.txtSer2.Name = "txtSer2"
        Me.txtSer2.Size = New System.Drawing.Size(108, 20)
        Me.txtSer2.TabIndex = 22
        '
        'txtSer3
        '
        Me.txtSer3.Location = New System.Drawing.Point(91, 264)
        Me.txtSer3.Name = "txtSer3"
        Me.txtSer3.Size = New System.Drawing.Size(108, 20)
        Me.txtSer3.TabIndex = 21
        '
        'txtSer4
        '
        Me.txtSer4.Location = New System.Drawing.Point(83, 256)
        Me.txtSer4.Name = "txtSer4"
        Me.txtSer4.Size = New System.Drawing.Size(108, 20)
        Me.txtSer4.TabIndex = 20
        '
        'txtSer5
        '
        Me.txtSer5.Location = New System.Drawing.Point(77, 242)
        Me.txtSer5.Name = "txtSer5"
        Me.txtSer5.Size = New System.Drawing.Size(108, 20)
        Me.txtSer5.TabIndex = 19
        '
        'txtSer6
        '
        Me.txtSer6.Location = New System.Drawing.Point(67, 240)
        Me.txtSer6.Name = "txtSer6"
        Me.txtSer6.Size = New System.Drawing.Size(108, 20)
        Me.txtSer6.TabIndex = 18
        '
        'txtSer7
        '
        Me.txtSer7.Location = New System.Drawing.Point(59, 232)
        Me.txtSer7.Name = "txtSer7"
        Me.txtSer7.Size = New System.Drawing.Size(108, 20)
        Me.txtSer7.TabIndex = 17
        '
        'txtSer8
        '
        Me.txtSer8.Location = New System.Drawing.Point(51, 224)
        Me.txtSer8.Name = "txtSer8"
        Me.txtSer8.Size = New System.Drawing.Size(108, 20)
        Me.txtSer8.TabIndex = 16
        '
        'txtSer9
        '
        Me.txtSer9.Location = New System.Drawing.Point(43, 216)
        Me.txtSer9.Name = "txtSer9"
        Me.txtSer9.Size = New System.Drawing.Size(108, 20)
        Me.txtSer9.TabIndex = 15
        '
        'txtSer10
        '
        Me.txtSer10.Location = New System.Drawing.Point(35, 208)
        Me.txtSer10.Name = "txtSer10"
        Me.txtSer10.Size = New System.Drawing.Size(108, 20)
        Me.txtSer10.TabIndex = 14
        '
        'VScrollBar1
        '
        Me.VScrollBar1.Location = New System.Drawing.Point(340, 12)
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.VScrollBar1.Size = New System.Drawing.Size(30, 115)
        Me.VScrollBar1.TabIndex = 24
        '
        'gbAdd
        '
        Me.gbAdd.Controls.Add(Me.txtGbSer)
        Me.gbAdd.Controls.Add(Me.txtGbDate)
        Me.gbAdd.Controls.Add(Me.txtGbHSer)
        Me.gbAdd.Controls.Add(Me.txtGbHDate)
        Me.gbAdd.Controls.Add(Me.btOK)
        Me.gbAdd.Controls.Add(Me.btCancel)
        Me.gbAdd.Controls.Add(Me.btAdd)
        Me.gbAdd.Location = New System.Drawing.Point(425, 79)
        Me.gbAdd.Name = "gbAdd"
        Me.gbAdd.Size = New System.Drawing.Size(328, 271)
        Me.gbAdd.TabIndex = 25
        Me.gbAdd.TabStop = False
        Me.gbAdd.Text = "Add"
        '
        'txtGbSer
        '
        Me.txtGbSer.Location = New System.Drawing.Point(25, 161)
        Me.txtGbSer.Name = "txtGbSer"
        Me.txtGbSer.Size = New System.Drawing.Size(81, 20)
        Me.txtGbSer.TabIndex = 6
        '
        'txtGbDate
        '
        Me.txtGbDate.Location = New System.Drawing.Point(26, 187)
        Me.txtGbDate.Name = "txtGbDate"
        Me.txtGbDate.Size = New System.Drawing.Size(81, 20)
        Me.txtGbDate.TabIndex = 5
        '
        'txtGbHSer
        '
        Me.txtGbHSer.Location = New System.Drawing.Point(26, 109)
        Me.txtGbHSer.Name = "txtGbHSer"
        Me.txtGbHSer.Size = New System.Drawing.Size(81, 20)
        Me.txtGbHSer.TabIndex = 4
        '
        'txtGbHDate
        '
        Me.txtGbHDate.Location = New System.Drawing.Point(25, 135)
        Me.txtGbHDate.Name = "txtGbHDate"
        Me.txtGbHDate.Size = New System.Drawing.Size(81, 20)
        Me.txtGbHDate.TabIndex = 3
        '
        'btOK
        '
        Me.btOK.Location = New System.Drawing.Point(192, 49)
        Me.btOK.Name = "btOK"
        Me.btOK.Size = New System.Drawing.Size(62, 45)
        Me.btOK.TabIndex = 2
        Me.btOK.Text = "OK"
        Me.btOK.UseVisualStyleBackColor = True
        '
        'btCancel
        '
        Me.btCancel.Location = New System.Drawing.Point(124, 49)
        Me.btCancel.Name = "btCancel"
        Me.btCancel.Size = New System.Drawing.Size(62, 45)
        Me.btCancel.TabIndex = 1
        Me.btCancel.Text = "Cancel"
        Me.btCancel.UseVisualStyleBackColor = True
        '
        'btAdd
        '
        Me.btAdd.Location = New System.Drawing.Point(45, 49)
        Me.btAdd.Name = "btAdd"
        Me.btAdd.Size = New System.Drawing.Size(62, 45)
        Me.btAdd.TabIndex = 0
        Me.btAdd.Text = "Add"
        Me.btAdd.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsAdd, Me.tsDelete, Me.tsEdit, Me.tsClose})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(765, 25)
        Me.ToolStrip1.TabIndex = 26
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsAdd
        '
        Me.tsAdd.Image = My.Resources.Resources.MISC18
        Me.tsAdd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsAdd.Name = "tsAdd"
        Me.tsAdd.Size = New System.Drawing.Size(46, 22)
        Me.tsAdd.Text = "Add"
        '
        'tsDelete
        '
        Me.tsDelete.Image = My.Resources.Resources.MISC19
        Me.tsDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsDelete.Name = "tsDelete"
        Me.tsDelete.Size = New System.Drawing.Size(58, 22)
        Me.tsDelete.Text = "Delete"
        '
        'tsEdit
        '
        Me.tsEdit.Image = My.Resources.Resources.EDIT1
        Me.tsEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsEdit.Name = "tsEdit"
        Me.tsEdit.Size = New System.Drawing.Size(45, 22)
        Me.tsEdit.Text = "Edit"
        '
        'tsClose
        '
        Me.tsClose.Image = My.Resources.Resources.KEY05
        Me.tsClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsClose.Name = "tsClose"
        Me.tsClose.Size = New System.Drawing.Size(53, 22)
        Me.tsClose.Text = "Close"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ViewToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(765, 24)
        Me.MenuStrip1.TabIndex = 27
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddDataToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'AddDataToolStripMenuItem
        '
        Me.AddDataToolStripMenuItem.Image = My.Resources.Resources.MISC18
        Me.AddDataToolStripMenuItem.Name = "AddDataToolStripMenuItem"
        Me.AddDataToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.AddDataToolStripMenuItem.Text = "Add Data"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Image = My.Resources.Resources.KEY05
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditRowToolStripMenuItem, Me.DeleteRowToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'EditRowToolStripMenuItem
        '
        Me.EditRowToolStripMenuItem.Image = My.Resources.Resources.EDIT1
        Me.EditRowToolStripMenuItem.Name = "EditRowToolStripMenuItem"
        Me.EditRowToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.EditRowToolStripMenuItem.Text = "Edit Row"
        '
        'DeleteRowToolStripMenuItem
        '
        Me.DeleteRowToolStripMenuItem.Image = My.Resources.Resources.MISC19
        Me.DeleteRowToolStripMenuItem.Name = "DeleteRowToolStripMenuItem"
        Me.DeleteRowToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.DeleteRowToolStripMenuItem.Text = "Delete Row"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.Image = My.Resources.Resources.MISC15
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.RefreshToolStripMenuItem.Text = "View Refresh"
        '
        'txtRow1
        '
        Me.txtRow1.Location = New System.Drawing.Point(89, 394)
        Me.txtRow1.Name = "txtRow1"
        Me.txtRow1.Size = New System.Drawing.Size(108, 20)
        Me.txtRow1.TabIndex = 37
        Me.txtRow1.Visible = False
        '
        'txtRow2
        '
        Me.txtRow2.Location = New System.Drawing.Point(81, 386)
        Me.txtRow2.Name = "txtRow2"
        Me.txtRow2.Size = New System.Drawing.Size(108, 20)
        Me.txtRow2.TabIndex = 36
        Me.txtRow2.Visible = False
        '
        'txtRow3
        '
        Me.txtRow3.Location = New System.Drawing.Point(73, 378)
        Me.txtRow3.Name = "txtRow3"
        Me.txtRow3.Size = New System.Drawing.Size(108, 20)
        Me.txtRow3.TabIndex = 35
        Me.txtRow3.Visible = False
        '
        'txtRow4
        '
        Me.txtRow4.Location = New System.Drawing.Point(65, 370)
        Me.txtRow4.Name = "txtRow4"
        Me.txtRow4.Size = New System.Drawing.Size(108, 20)
        Me.txtRow4.TabIndex = 34
        Me.txtRow4.Visible = False
        '
        'txtRow5
        '
        Me.txtRow5.Location = New System.Drawing.Point(59, 356)
        Me.txtRow5.Name = "txtRow5"
        Me.txtRow5.Size = New System.Drawing.Size(108, 20)
        Me.txtRow5.TabIndex = 33
        Me.txtRow5.Visible = False
        '
        'txtRow6
        '
        Me.txtRow6.Location = New System.Drawing.Point(49, 354)
        Me.txtRow6.Name = "txtRow6"
        Me.txtRow6.Size = New System.Drawing.Size(108, 20)
        Me.txtRow6.TabIndex = 32
        Me.txtRow6.Visible = False
        '
        'txtRow7
        '
        Me.txtRow7.Location = New System.Drawing.Point(41, 346)
        Me.txtRow7.Name = "txtRow7"
        Me.txtRow7.Size = New System.Drawing.Size(108, 20)
        Me.txtRow7.TabIndex = 31
        Me.txtRow7.Visible = False
        '
        'txtRow8
        '
        Me.txtRow8.Location = New System.Drawing.Point(33, 338)
        Me.txtRow8.Name = "txtRow8"
        Me.txtRow8.Size = New System.Drawing.Size(108, 20)
        Me.txtRow8.TabIndex = 30
        Me.txtRow8.Visible = False
        '
        'txtRow9
        '
        Me.txtRow9.Location = New System.Drawing.Point(25, 330)
        Me.txtRow9.Name = "txtRow9"
        Me.txtRow9.Size = New System.Drawing.Size(108, 20)
        Me.txtRow9.TabIndex = 29
        Me.txtRow9.Visible = False
        '
        'txtRow10
        '
        Me.txtRow10.Location = New System.Drawing.Point(17, 322)
        Me.txtRow10.Name = "txtRow10"
        Me.txtRow10.Size = New System.Drawing.Size(108, 20)
        Me.txtRow10.TabIndex = 28
        Me.txtRow10.Visible = False
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.BackColor = System.Drawing.Color.Silver
        Me.MonthCalendar1.Location = New System.Drawing.Point(0, 49)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 38
        '
        'frmServiceHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(765, 436)
        Me.Controls.Add(Me.MonthCalendar1)
        Me.Controls.Add(Me.txtRow1)
        Me.Controls.Add(Me.txtRow2)
        Me.Controls.Add(Me.txtRow3)
        Me.Controls.Add(Me.txtRow4)
        Me.Controls.Add(Me.txtRow5)
        Me.Controls.Add(Me.txtRow6)
        Me.Controls.Add(Me.txtRow7)
        Me.Controls.Add(Me.txtRow8)
        Me.Controls.Add(Me.txtRow9)
        Me.Controls.Add(Me.txtRow10)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.gbAdd)
        Me.Controls.Add(Me.VScrollBar1)
        Me.Controls.Add(Me.txtSer1)
        Me.Controls.Add(Me.txtSer2)
        Me.Controls.Add(Me.txtSer3)
        Me.Controls.Add(Me.txtSer4)
        Me.Controls.Add(Me.txtSer5)
        Me.Controls.Add(Me.txtSer6)
        Me.Controls.Add(Me.txtSer7)
        Me.Controls.Add(Me.txtSer8)
        Me.Controls.Add(Me.txtSer9)
        Me.Controls.Add(Me.txtSer10)
        Me.Controls.Add(Me.txtDate10)
        Me.Controls.Add(Me.txtDate9)
        Me.Controls.Add(Me.txtDate8)
        Me.Controls.Add(Me.txtDate7)
        Me.Controls.Add(Me.txtDate5)
        Me.Controls.Add(Me.txtDate6)
        Me.Controls.Add(Me.txtDate4)
        Me.Controls.Add(Me.txtDate3)
        Me.Controls.Add(Me.txtDate2)
        Me.Controls.Add(Me.txtDate1)
        Me.Controls.Add(Me.txtHSer)
        Me.Controls.Add(Me.txtHDate)
        Me.Controls.Add(Me.Label1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmServiceHistory"
        Me.Text = "Service History"
        Me.gbAdd.ResumeLayout(False)
        Me.gbAdd.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtHDate As System.Windows.Forms.TextBox
    Friend WithEvents txtHSer As System.Windows.Forms.TextBox
    Friend WithEvents txtDate1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDate2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDate3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDate4 As System.Windows.Forms.TextBox
    Friend WithEvents txtDate6 As System.Windows.Forms.TextBox
    Friend WithEvents txtDate7 As System.Windows.Forms.TextBox
    Friend WithEvents txtDate8 As System.Windows.Forms.TextBox
    Friend WithEvents txtDate9 As System.Windows.Forms.TextBox
    Friend WithEvents txtDate10 As System.Windows.Forms.TextBox
    Friend WithEvents txtDate5 As System.Windows.Forms.TextBox
    Friend WithEvents txtSer1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSer2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSer3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSer4 As System.Windows.Forms.TextBox
    Friend WithEvents txtSer5 As System.Windows.Forms.TextBox
    Friend WithEvents txtSer6 As System.Windows.Forms.TextBox
    Friend WithEvents txtSer7 As System.Windows.Forms.TextBox
    Friend WithEvents txtSer8 As System.Windows.Forms.TextBox
    Friend WithEvents txtSer9 As System.Windows.Forms.TextBox
    Friend WithEvents txtSer10 As System.Windows.Forms.TextBox
    Friend WithEvents VScrollBar1 As System.Windows.Forms.VScrollBar
    Friend WithEvents gbAdd As System.Windows.Forms.GroupBox
    Friend WithEvents btAdd As System.Windows.Forms.Button
    Friend WithEvents btOK As System.Windows.Forms.Button
    Friend WithEvents btCancel As System.Windows.Forms.Button
    Friend WithEvents txtGbHDate As System.Windows.Forms.TextBox
    Friend WithEvents txtGbDate As System.Windows.Forms.TextBox
    Friend WithEvents txtGbHSer As System.Windows.Forms.TextBox
    Friend WithEvents txtGbSer As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtRow1 As System.Windows.Forms.TextBox
    Friend WithEvents txtRow2 As System.Windows.Forms.TextBox
    Friend WithEvents txtRow3 As System.Windows.Forms.TextBox
    Friend WithEvents txtRow4 As System.Windows.Forms.TextBox
    Friend WithEvents txtRow5 As System.Windows.Forms.TextBox
    Friend WithEvents txtRow6 As System.Windows.Forms.TextBox
    Friend WithEvents txtRow7 As System.Windows.Forms.TextBox
    Friend WithEvents txtRow8 As System.Windows.Forms.TextBox
    Friend WithEvents txtRow9 As System.Windows.Forms.TextBox
    Friend WithEvents txtRow10 As System.Windows.Forms.TextBox
    Friend WithEvents EditRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
End Class
