Imports System.Drawing.Printing

Public Class frmPrinterSetUp
    Inherits System.Windows.Forms.Form

    Dim objUserSettings As UserSettings = Nothing
    Dim SelectedPrinter As Integer

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Private Sub frmPrinterSetUp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        objUserSettings = New UserSettings()

        SelectedPrinter = objUserSettings.GetSelectedPrinterPreference(System.Net.Dns.GetHostName())

        Dim CodeColumn As New DataGridViewTextBoxColumn
        CodeColumn.HeaderText = "Printer Code"
        styleGrid.Columns.Add(CodeColumn)

        'add printer setup
        Dim PrinterColumn As New DataGridViewTextBoxColumn
        PrinterColumn.HeaderText = "Printer"
        styleGrid.Columns.Add(PrinterColumn)

        Dim i As Integer
        ' Row i's header shows installed printer i, so the row order follows the system's printer
        ' order.
        For i = 0 To PrinterSettings.InstalledPrinters.Count - 1
            styleGrid.Rows.Add("row" & i.ToString)
            styleGrid.Rows(i).HeaderCell.Value = PrinterSettings.InstalledPrinters.Item(i)
            ListBox1.Items.Add(PrinterSettings.InstalledPrinters.Item(i))
        Next
        ' The saved printer is selected, so OK keeps it; -1 is the default printer.
        If SelectedPrinter < ListBox1.Items.Count Then ListBox1.SelectedIndex = SelectedPrinter

        i = 0
        Dim hostSettings As HostViewSettings = objUserSettings.GetHostViewPreference(System.Net.Dns.GetHostName())
        ' Rows are filled by position: the i-th saved view goes into row i, whatever printer that
        ' row's header names. Views beyond the printer rows get rows of their own.
        For Each view As ViewSetting In hostSettings.ViewSettings
            If i = styleGrid.NewRowIndex Then styleGrid.Rows.Add()
            styleGrid.Rows(i).Cells(0).Value = view.PrinterCode
            styleGrid.Rows(i).Cells(1).Value = view.DefaultPrinter
            i += 1
        Next

        styleGrid.Refresh()

    End Sub

    ''' <summary>
    ''' Shift must be the only modifier held, since the check is an exact match. In that case the
    ''' grid is not saved at all.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        'Code checks if the shift key is pressed to change the default setting
        If Windows.Forms.Control.ModifierKeys = Windows.Forms.Keys.Shift Then

            'this setting allows any caller method to fire a custom alternate action because the default printer was chosen
            objUserSettings.ChangeDefaultPrinterSelection()

        Else
            'first call the user settings and set the view settings
            Dim hostSettings As New HostViewSettings()
            ' The host name is the same key used on load, so the saved settings apply only to this
            ' workstation.
            hostSettings.HostName = System.Net.Dns.GetHostName()
            For Each Row As DataGridViewRow In Me.styleGrid.Rows
                ' The grid's empty row for new entries is not a setting.
                If Row.IsNewRow Then Continue For
                Dim setting As New ViewSetting()
                ' The view name and the printer code both come from the first column.
                setting.ViewName = Row.Cells(0).Value
                setting.PrinterCode = Row.Cells(0).Value
                setting.DefaultPrinter = Row.Cells(1).Value
                hostSettings.ViewSettings.Add(setting)
            Next

            objUserSettings.SetHostViewPreference(hostSettings)
            'set printer chosen
            objUserSettings.SetEnvironmentPreference(System.Net.Dns.GetHostName(), Me.ListBox1.SelectedIndex)
        End If

        ' Setting DialogResult closes the form when it is shown modally.
        Me.DialogResult = DialogResult.OK

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.DialogResult = DialogResult.Cancel

    End Sub
End Class
