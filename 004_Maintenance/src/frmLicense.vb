''' <summary>
''' Shows the product code and the license-code state, and lets the user enter a four-part license
''' code to activate the product. Load runs the license and trial checks, fills the product-code
''' boxes, and locks or unlocks the license boxes. A notice reports the trial days left or the
''' licensed state. The TextChanged handlers move focus from box to box and enable Apply. Apply
''' decodes the entry and compares it with the shown product code; on a match it saves the code,
''' locks the boxes and refreshes the notice. Most helpers replace the shared clLicense with a new
''' instance, so each flag is read from whichever instance was created last.
''' </summary>
Public Class frmLicense

    Private clLicense As ClassLicense
    Private Const DateFileName As String = "log77298.txt"
    Private Const ProductCodeFileLocation As String = "C:\Windows\System32\msspckr50311\887663\"
    Private RDays As Integer

    Private Sub DisplayProductCode()
        clLicense = New ClassLicense

        'create new product code
        clLicense.CheckValidation()
        'display product code
        txtPC1.Text = clLicense.PCode1
        txtPC2.Text = clLicense.PCode2
        txtPC3.Text = clLicense.PCode3
        txtPC4.Text = clLicense.PCode4
    End Sub

    Private Sub DisplayLicenseCode()
        'display Licensecode
        clLicense = New ClassLicense()
        clLicense.OpenFile("LicenseCode")
        txtLC1.Text = clLicense.Record.Fields("Code1").Value
        txtLC2.Text = clLicense.Record.Fields("Code2").Value
        txtLC3.Text = clLicense.Record.Fields("Code3").Value
        txtLC4.Text = clLicense.Record.Fields("Code4").Value
    End Sub

    Private Sub GetRemainingDays()
        Dim FirstDate As Date
        ' The file text is converted implicitly to a Date, so the file must hold text that the
        ' current culture can read as a date.
        FirstDate = My.Computer.FileSystem.ReadAllText(ProductCodeFileLocation & DateFileName)
        ' Counts whole days from the stored first date to today. For example, a first date ten
        ' days ago gives RDays = 10.
        RDays = DateDiff(DateInterval.Day, FirstDate, [DateAndTime].Today)

    End Sub

    Private Sub DisplayNotice()
        clLicense = New ClassLicense
        clLicense.CheckTrialPeriod()
        clLicense.CheckLicense()
        GetRemainingDays()

        ' With RDays = 10 the notice reads "end in 20 days", counting against a 30-day trial.
        If clLicense.TrialPeriod = True Then
            lblNotice.Text = "Your trial period will end in " & 30 - RDays & " days"
        ElseIf clLicense.TrialPeriod = False Then
            lblNotice.Text = "Your trial period has expired please enter the license code " & Chr(13) & "or contact www.eltabex.example to buy"
        End If

        ' Checked after the trial branch so that a valid license overwrites any trial message.
        If clLicense.LicenseValid = True Then
            lblNotice.Text = "This product is licensed to " & My.Computer.Name
        End If
    End Sub

    Private Sub frmLicense_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmInstallationForm.ProductLicenseToolStripMenuItem.Enabled = True
    End Sub

    Private Sub frmLicense_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Reset the text boxes
        clLicense = New ClassLicense
        clLicense.CheckLicense()
        clLicense.CheckTrialPeriod()

        ' This replaces clLicense, so the LicenseValid read below belongs to the instance created
        ' in DisplayProductCode.
        DisplayProductCode()

        If clLicense.LicenseValid = True Then
            DisplayLicenseCode()
            txtLC1.ReadOnly = True
            txtLC2.ReadOnly = True
            txtLC3.ReadOnly = True
            txtLC4.ReadOnly = True

        Else
            txtLC1.ReadOnly = False
            txtLC2.ReadOnly = False
            txtLC3.ReadOnly = False
            txtLC4.ReadOnly = False

        End If

        btApply.Enabled = False
        DisplayNotice()
        ' The menu item stays disabled while this form is open; FormClosed turns it back on.
        frmInstallationForm.ProductLicenseToolStripMenuItem.Enabled = False


    End Sub

    Private Sub EnableApplyButton()
        ' Apply is enabled only when each box holds exactly four characters. Nothing here disables
        ' it again; Load and a successful Apply do that.
        If Len(txtLC1.Text) = 4 And Len(txtLC2.Text) = 4 And Len(txtLC3.Text) = 4 And Len(txtLC4.Text) = 4 Then
            btApply.Enabled = True
        End If
    End Sub

    Private Sub txtLC1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLC1.TextChanged
        ' Once a box passes three characters, focus jumps to the next box. SelectAll makes new
        ' typing replace whatever that box already holds.
        If Len(txtLC1.Text) > 3 Then
            txtLC2.Focus()
            txtLC2.SelectAll()
        End If
        EnableApplyButton()
    End Sub

    Private Sub txtLC2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLC2.TextChanged
        If Len(txtLC2.Text) > 3 Then
            txtLC3.Focus()
            txtLC3.SelectAll()
        End If

        EnableApplyButton()
    End Sub

    Private Sub txtLC3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLC3.TextChanged
        If Len(txtLC3.Text) > 3 Then
            txtLC4.Focus()
            txtLC4.SelectAll()
        End If
        EnableApplyButton()
    End Sub

    Private Sub btCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancel.Click
        Me.Close()
    End Sub

    Private Sub btApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btApply.Click
        'Get the decoded license code.
        clLicense = New ClassLicense
        clLicense.DecryptCode(txtLC1.Text, txtLC2.Text, txtLC3.Text, txtLC4.Text)
        Dim LC1, LC2, LC3, LC4 As String
        LC1 = clLicense.RCode1
        LC2 = clLicense.RCode2
        LC3 = clLicense.RCode3
        LC4 = clLicense.RCode4

        ' The decoded parts must match the displayed product code part by part for the license to
        ' be accepted.
        If LC1 = txtPC1.Text And LC2 = txtPC2.Text And LC3 = txtPC3.Text And LC4 = txtPC4.Text Then
            clLicense.LicenseValid = True
            MsgBox("Congradulations for buying Address Book", MsgBoxStyle.OkOnly, "License Key")
            'You can Save the code in the Access DB
            clLicense.OpenFile("LicenseCode")
            clLicense.Record.Update("Code1", txtLC1.Text)
            clLicense.Record.Update("Code2", txtLC2.Text)
            clLicense.Record.Update("Code3", txtLC3.Text)
            clLicense.Record.Update("Code4", txtLC4.Text)
            ' Closes the connection opened by OpenFile once all four codes are written.
            clLicense.cnn.Close()
            'Disable the license buttons
            txtLC1.ReadOnly = True
            txtLC2.ReadOnly = True
            txtLC3.ReadOnly = True
            txtLC4.ReadOnly = True
            btApply.Enabled = False
            DisplayNotice()

            'Allow to use the application
            clLicense.AllowToUse()
        Else
            clLicense.LicenseValid = False
            MsgBox("Incorrect license code Please contact Eltabex", MsgBoxStyle.OkOnly, "License Key")
            ' Focus returns to the first box so the user can re-enter the code.
            txtLC1.Focus()
        End If

    End Sub

    Private Sub txtLC4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLC4.TextChanged
        EnableApplyButton()
    End Sub
End Class
