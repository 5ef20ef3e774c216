''' <summary>
''' The 30-day trial and Product License, through the main window as the program starts it. The
''' trial files lie where the program writes them (under Mono a name relative to the folder the
''' tests run in); each test puts them back as it found them.
''' </summary>
Public Class LicenseTests
    ''' <summary>
    ''' The trial files live at this fixed absolute path, outside the test folder, so KeepTrial must
    ''' restore them after each test.
    ''' </summary>
    Private Const TrialFolder As String = "C:\Windows\System32\msspckr50311\887663\"
    Private Const ProductCodeFile As String = TrialFolder & "log2356.txt"
    Private Const DateFile As String = TrialFolder & "log77298.txt"

    ''' <summary>
    ''' Runs Body with the trial files as they are, and puts their contents back afterwards (or
    ''' removes them when there were none), so the other tests still run inside the trial.
    ''' </summary>
    Private Sub KeepTrial(ByVal Body As Action)
        ' A path is saved only when its file existed, so a missing key later means the file must
        ' be removed rather than rewritten.
        Dim Saved As New Dictionary(Of String, String)
        For Each Name As String In {ProductCodeFile, DateFile}
            If IO.File.Exists(Name) Then Saved(Name) = IO.File.ReadAllText(Name)
        Next
        ' Finally runs even when an assertion inside Body fails, so a failed test still restores
        ' the files.
        Try
            Body()
        Finally
            For Each Name As String In {ProductCodeFile, DateFile}
                If Saved.ContainsKey(Name) Then
                    IO.File.WriteAllText(Name, Saved(Name))
                Else
                    IO.File.Delete(Name)
                End If
            Next
        End Try
    End Sub

    ''' <summary>
    ''' These four menu and toolbar entries are checked together; a live trial enables all four and
    ''' an expired trial disables all four.
    ''' </summary>
    Private Shared Function ItemsEnabled(ByVal Main As Maintenance.frmInstallationForm) As Boolean()
        Return {Main.LoginToolStripMenuItem.Enabled, Main.toolsLogin.Enabled, _
                Main.FileLocationToolStripMenuItem.Enabled, Main.HelpTopicsToolStripMenuItem.Enabled}
    End Function

    <Fact>
    Public Sub FirstStartBeginsTheTrialAndAllowsUse()
        KeepTrial(Sub()
                      ' Both files are removed first so the start behaves as the very first run.
                      IO.File.Delete(ProductCodeFile)
                      IO.File.Delete(DateFile)
                      Ui.Run(Sub()
                                 Dim Main As Maintenance.frmInstallationForm = Program.Start()
                                 ' The first start writes a 32-character product code and today's
                                 ' date as the trial start.
                                 Assert.Equal(32, IO.File.ReadAllText(ProductCodeFile).Length)
                                 Assert.Equal(Today, CDate(IO.File.ReadAllText(DateFile)))
                                 Assert.Equal({True, True, True, True}, ItemsEnabled(Main))
                                 Assert.Empty(Ui.Messages)
                             End Sub)
                  End Sub)
    End Sub

    <Fact>
    Public Sub ProductLicenseShowsCodeAndDaysLeftAndRefusesAWrongCode()
        KeepTrial(Sub()
                      Ui.Run(Sub()
                                 Dim Main As Maintenance.frmInstallationForm = Program.Start()
                                 ' The start date is moved ten days back after startup. The
                                 ' license window opened below reads it, so 30 − 10 = 20 days are
                                 ' left.
                                 IO.File.WriteAllText(DateFile, CStr(Today.AddDays(-10)))
                                 Dim Expected As New Maintenance.ClassLicense
                                 ' Expected recomputes the four code parts from the stored product
                                 ' code so they can be compared with what the window shows.
                                 Expected.GenerateProductCode(IO.File.ReadAllText(ProductCodeFile))
                                 ' The stored license row is captured before the wrong code is
                                 ' applied, so the last assertion can show it was left unchanged.
                                 Dim Stored() As Object = Data.Table("LicenseCode", "SystemSettings.mdb").Rows(0).ItemArray
                                 Dim Shown(3), Notice As String
                                 Ui.OnForm(Of Maintenance.frmLicense)(Sub(Form)
                                                                         Shown = {Form.txtPC1.Text, Form.txtPC2.Text, Form.txtPC3.Text, Form.txtPC4.Text}
                                                                         Notice = Form.lblNotice.Text
                                                                         Form.txtLC1.Text = "ABCD"
                                                                         Form.txtLC2.Text = "EFGH"
                                                                         Form.txtLC3.Text = "IJKL"
                                                                         Form.txtLC4.Text = "MNOP"
                                                                         ' Apply with a made-up code is refused. Cancel then
                                                                         ' closes the window so the menu click can return.
                                                                         Form.btApply.PerformClick()
                                                                         Form.btCancel.PerformClick()
                                                                     End Sub)
                                 Main.ProductLicenseToolStripMenuItem.PerformClick()
                                 Assert.Equal({Expected.PCode1, Expected.PCode2, Expected.PCode3, Expected.PCode4}, Shown)
                                 Assert.Equal("Your trial period will end in 20 days", Notice)
                                 Assert.Equal({"Incorrect license code Please contact Eltabex"}, Ui.Messages)
                                 Assert.Equal(Stored, Data.Table("LicenseCode", "SystemSettings.mdb").Rows(0).ItemArray)
                             End Sub)
                  End Sub)
    End Sub

    <Fact>
    Public Sub ExpiredTrialLocksTheMenuAndShowsProductLicense()
        KeepTrial(Sub()
                      ' A start first, so that the trial files exist.
                      Ui.Run(Sub() Program.Start())
                      ' A start thirty days back and a start dated tomorrow are both treated as
                      ' expired; each locks the four entries.
                      For Each Start As Date In {Today.AddDays(-30), Today.AddDays(1)}
                          Ui.Run(Sub()
                                     IO.File.WriteAllText(DateFile, CStr(Start))
                                     Dim Main As Maintenance.frmInstallationForm = Program.Start()
                                     Assert.Equal({False, False, False, False}, ItemsEnabled(Main))
                                     Dim License As Maintenance.frmLicense = Maintenance.My.MyProject.Forms.frmLicense
                                     ' At startup the license window is already open with the
                                     ' expiry notice. Cancelling it and opening it again from the
                                     ' menu shows the same notice.
                                     Assert.True(License.Visible)
                                     Assert.StartsWith("Your trial period has expired ", License.lblNotice.Text)
                                     License.btCancel.PerformClick()
                                     Dim Again As String = Nothing
                                     Ui.OnForm(Of Maintenance.frmLicense)(Sub(Form)
                                                                             Again = Form.lblNotice.Text
                                                                             Form.btCancel.PerformClick()
                                                                         End Sub)
                                     Main.ProductLicenseToolStripMenuItem.PerformClick()
                                     Assert.StartsWith("Your trial period has expired ", Again)
                                 End Sub)
                      Next
                  End Sub)
    End Sub
End Class
