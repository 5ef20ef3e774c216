' Handles the menu and toolbar commands of the installation form. Most commands either open
' another window or act on the shared selection state (SelProject, SelSystem, SelCustomer,
' SelFormNo) and then call ViewRefresh. Many call AskToSave first, so pending edits are settled
' before the view reloads or data is removed. Menu items and toolbar buttons come in pairs with
' the same bodies, so a change to one must be copied to its twin. Option Compare Text makes string
' comparisons here case-insensitive, including the Select Case on DateRequest.
Option Compare Text

Imports ADODB
Imports Maintenance.Company.Company

Partial Public Class frmInstallationForm
    Inherits System.Windows.Forms.Form

#Region " Variable "
#End Region

    Private Sub CloseToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        AskToSave()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Modal dialogs are shown on their default instance and then disposed, so the next open builds
    ''' a fresh window with its fields reset.
    ''' </summary>
    Private Sub LoginToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginToolStripMenuItem.Click
        frmLogin.ShowDialog()
        frmLogin.Dispose()
    End Sub

    Private Sub toolsClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolsClose.Click
        AskToSave()
        Me.Close()
    End Sub


    Private Sub AddNewProjectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewProjectToolStripMenuItem.Click
        AskToSave()
        frmAddProject.ShowDialog()
        frmAddProject.Dispose()
    End Sub

    Private Sub ProductLicenseToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProductLicenseToolStripMenuItem.Click
        frmLicense.ShowDialog()
        frmLicense.Dispose()
    End Sub

    Private Sub AboutAMMSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutAMMSToolStripMenuItem.Click
        AboutBox1.ShowDialog()
        AboutBox1.Dispose()
    End Sub

    ''' <summary>
    ''' This window is shown modeless and not disposed, so it stays open beside this form, and a
    ''' second click reuses the same instance while it is open.
    ''' </summary>
    Private Sub ItemsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemsToolStripMenuItem1.Click
        frmItems.Show()
    End Sub

    ''' <summary>
    ''' Pending edits are settled before the system is removed, and the view reloads afterwards so
    ''' the deleted system no longer shows.
    ''' </summary>
    Private Sub DeleteSystemToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteSystemToolStripMenuItem.Click
        AskToSave()
        DeleteSystem()
        ViewRefresh()

    End Sub

    Private Sub AddSystemToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddSystemToolStripMenuItem.Click
        frmAddSystem.ShowDialog()
        frmAddSystem.Dispose()
    End Sub

    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click
        AskToSave()
        ViewRefresh()
    End Sub

    Private Sub DeleteProjectToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteProjectToolStripMenuItem.Click
        ' Only a Yes answer proceeds. The deletions run in a fixed order with the form record
        ' last. The selection variables are cleared before the view and tree reload, so neither
        ' shows the removed project.
        If MsgBox("Are you sure you want to delete this project " & SelProject & " ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            DeleteServiceHistory()
            DeleteItems()
            SelSystem = ""
            DeleteSystemInstalled()
            DeleteForm()
            SelCustomer = ""        'After deleting the project, the treeview will be default with no select project
            SelProject = ""
            ViewRefresh()
            LoadCustTreeView(lblSelectedProjects.Text)
            ' Form number 0 is shown after the delete. The change flags are reset only after
            ' ShowForm, so the screen starts with nothing pending whatever ShowForm marked.
            SelFormNo = 0
            ShowForm()
            PageDataChanged = False
            FormDataChanged = False
        End If
    End Sub

    Private Sub SaveProjectToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveProjectToolStripMenuItem.Click
        ' Items are saved before the form record of SelFormNo, with no confirmation asked, and
        ' ViewRefresh then reloads the view.
        SaveItems()
        SaveForm(SelFormNo)
        ViewRefresh()
    End Sub

    Private Sub SaveProjectAsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveProjectAsToolStripMenuItem.Click
        frmSaveProjectAs.ShowDialog()
        frmSaveProjectAs.Dispose()
    End Sub

#Region " Toolbar buttons "
    Private Sub ToolsAddNewProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolsAddNewProject.Click
        AskToSave()
        frmAddProject.ShowDialog()
        frmAddProject.Dispose()

    End Sub

    Private Sub toolsLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolsLogin.Click
        frmLogin.ShowDialog()
        frmLogin.Dispose()
    End Sub

    ''' <summary>
    ''' Same steps as the Delete Project menu item; keep the two bodies identical.
    ''' </summary>
    Private Sub toolsDelProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolsDelProject.Click
        If MsgBox("Are you sure you want to delete this project " & SelProject & " ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            DeleteServiceHistory()
            DeleteItems()
            SelSystem = ""
            DeleteSystemInstalled()
            DeleteForm()
            SelCustomer = ""            'After deleting the project, the treeview will be default with no select project
            SelProject = ""
            ViewRefresh()
            LoadCustTreeView(lblSelectedProjects.Text)
            SelFormNo = 0
            ShowForm()
            PageDataChanged = False
            FormDataChanged = False
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the Save Project menu item.
    ''' </summary>
    Private Sub toolsSaveProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolsSaveProject.Click
        SaveItems()
        SaveForm(SelFormNo)
        ViewRefresh()
    End Sub

    Private Sub toolsSaveProjectAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolsSaveProjectAs.Click
        frmSaveProjectAs.ShowDialog()
        frmSaveProjectAs.Dispose()
    End Sub

    Private Sub toolsAddSystem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolsAddSystem.Click
        frmAddSystem.ShowDialog()
        frmAddSystem.Dispose()
    End Sub

    Private Sub toolsDelSystem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolsDelSystem.Click
        AskToSave()
        DeleteSystem()
        ViewRefresh()
    End Sub

    Private Sub toolsInsertRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolsInsertRow.Click
        ' Acts on the item of the row held in RowNo.
        InsertRow(PageNo + RowNo)

    End Sub

    Private Sub toolsDelRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolsDelRow.Click
        ' Uses the same index as toolsInsertRow, PageNo plus RowNo, so PageNo 20 with RowNo 3
        ' deletes at 23.
        DelRow(PageNo + RowNo)
    End Sub

    Private Sub toolsViewRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolsViewRefresh.Click
        AskToSave()
        ViewRefresh()
    End Sub

    Private Sub toolsItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolsItems.Click
        frmItems.Show()
    End Sub
#End Region

    ''' <summary>
    ''' Pending edits are settled before the file location can change.
    ''' </summary>
    Private Sub FileLocationToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileLocationToolStripMenuItem.Click
        AskToSave()
        frmFileLocation.ShowDialog()
        frmFileLocation.Dispose()
    End Sub

    Private Sub PrinterSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrinterSetupToolStripMenuItem.Click
        ' A new window each time: its Load adds the grid's columns.
        Using Setup As New frmPrinterSetUp
            Setup.ShowDialog()
        End Using
    End Sub

    Private Sub HelpTopicsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpTopicsToolStripMenuItem.Click
        frmHelp.Show()
    End Sub

    Private Sub txtISDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtISDate.TextChanged

    End Sub

    Private Sub MonthCalendar1_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged

    End Sub

    Private Sub MonthCalendar1_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        ' Which text box receives the date depends on DateRequest. A value matching none of the
        ' three cases leaves the calendar open and changes nothing.
        Select Case DateRequest       'select the date either of the three
            Case "Installation Date"
                ' e.Start is a Date converted implicitly to text in the current culture's format.
                txtISDate.Text = e.Start
                MonthCalendar1.Visible = False

            Case "To Date"
                txtTo.Text = e.Start
                MonthCalendar1.Visible = False
                ' The warranty is current while the end date is today or later. Picking today
                ' gives a difference of 0 and Under Warranty; picking yesterday gives -1 and
                ' Warranty Expired.
                If DateDiff(DateInterval.Day, Today, e.Start) >= 0 Then
                    lblWarrantyStatus.Text = "Under Warranty"
                    lblWarrantyStatus.ForeColor = Color.Green
                Else
                    lblWarrantyStatus.Text = "Warranty Expired"
                    lblWarrantyStatus.ForeColor = Color.Red
                End If
            Case "From Date"
                txtFrom.Text = e.Start
                MonthCalendar1.Visible = False
        End Select
    End Sub

End Class
