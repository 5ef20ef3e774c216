''' <summary>
''' Renames a project that is selected on the installation form. On load, it reads every row of the
''' "Main" table into parallel customer and project-name arrays. It then copies the current
''' customer, project name and form number from frmInstallationForm and lays out the controls. Apply
''' rejects an empty name, or a name already paired with the same customer in that snapshot. It then
''' reopens the table, writes the new name into the row whose FormNo matches, and pushes the name
''' back to the installation form.
''' </summary>
Public Class frmSaveProjectAs
    ''' <summary>
    ''' Copied from the installation form's SelFormNo on load; Apply uses it to find the one row to
    ''' rename.
    ''' </summary>
    Dim FormNo As Integer
    Dim MainClass As Class1
    ''' <summary>
    ''' Customer and ProjectName are parallel: index i in both holds the same table row.
    ''' </summary>
    Dim Customer() As String
    Dim ProjectName() As String
    Dim DataListCount As Integer

    Private Sub LoadData()
        Dim i, iCnt As Integer
        MainClass = New Class1
        MainClass.OpenRecord("Main")
        iCnt = MainClass.Record.RecordCount
        DataListCount = iCnt
        ' ReDim takes an upper bound, so 3 rows give indices 0 to 3; the last slot stays empty,
        ' and loops stop at DataListCount - 1.
        ReDim Customer(iCnt)
        ReDim ProjectName(iCnt)

        For i = 0 To iCnt - 1
            Customer(i) = MainClass.Record.Fields("CustomerName").Value
            ProjectName(i) = MainClass.Record.Fields("ProjectName").Value
            MainClass.Record.MoveNext()
        Next

        ' The connection is closed once the snapshot is read; Apply opens its own.
        MainClass.cnn.Close()

    End Sub
    Private Sub ArrangeControls()
        Dim LeftMargin, TopMargin As Integer

        LeftMargin = 30
        TopMargin = 30

        With Me
            .MaximizeBox = False
            .MinimizeBox = False
            .BackColor = Color.Tan
        End With

        With lblCustomerName
            .Left = LeftMargin
            .Top = TopMargin
        End With

        With txtCustomer
            .Top = lblCustomerName.Top
            ' The text boxes after this one reuse this Left, so all three line up in one column.
            .Left = lblCustomerName.Right + 50
            .Width = 200
            .MaxLength = 100
            ' Customer and current name are display only; the new name is the sole editable field.
            .ReadOnly = True
        End With

        With lblCurProjName
            .Top = lblCustomerName.Bottom + 20
            .Left = LeftMargin
        End With

        With txtCurProjName
            .Top = lblCurProjName.Top
            .Left = txtCustomer.Left
            .Width = 200
            .MaxLength = 100
            .ReadOnly = True
        End With

        With lblNewProjName
            .Top = lblCurProjName.Bottom + 20
            .Left = LeftMargin
        End With

        With txtNewProjName
            .Top = lblNewProjName.Top
            .Left = txtCustomer.Left
            .Width = 200
            .MaxLength = 100
        End With

        With btCancel
            .Left = txtCustomer.Left
            .Top = txtNewProjName.Bottom + 20
            .Width = 80
            .Height = 40
        End With

        With btApply
            .Left = btCancel.Right + 20
            .Top = btCancel.Top
            .Width = btCancel.Width
            .Height = btCancel.Height
        End With

    End Sub
    Private Sub frmSaveProjectAs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' LoadData must run first so the duplicate check in Apply has its arrays.
        LoadData()
        txtCustomer.Text = My.Forms.frmInstallationForm.txtCompany.Text
        txtCurProjName.Text = My.Forms.frmInstallationForm.txtProjectName.Text
        FormNo = My.Forms.frmInstallationForm.SelFormNo
        ArrangeControls()
    End Sub

    Private Sub frmSaveProjectAs_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
    End Sub

    Private Sub btCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancel.Click
        Me.Close()
    End Sub

    Private Sub btApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btApply.Click
        Dim i, iCnt As Integer

        If txtNewProjName.Text = "" Then
            MsgBox("Please enter the new project name")
            txtNewProjName.Focus()
        Else
            'Check for existing project with new project name
            For i = 0 To DataListCount - 1
                ' A match needs both fields, so "Pump" under customer A blocks a rename only for
                ' A, not for B.
                If txtNewProjName.Text = ProjectName(i) And txtCustomer.Text = Customer(i) Then

                    MsgBox("This project name already exists. Enter a different name")
                    txtNewProjName.Text = ""
                    txtNewProjName.Focus()
                    Exit Sub
                End If
            Next

            MainClass = New Class1
            MainClass.OpenRecord("Main")
            iCnt = MainClass.Record.RecordCount

            For i = 0 To iCnt - 1

                ' The cursor advances only on a mismatch, and Exit For stops at the first match,
                ' so at most one row is rewritten; with no match, nothing is written.
                If MainClass.Record.Fields("FormNo").Value = FormNo Then
                    MainClass.Record.Update("ProjectName", txtNewProjName.Text)
                    Exit For
                Else
                    MainClass.Record.MoveNext()
                End If

            Next
            MainClass.cnn.Close()
            ' The main form holds the new name of its project, and its list and customer tree are
            ' refreshed so they show the stored name.
            My.Forms.frmInstallationForm.SelProject = txtNewProjName.Text
            My.Forms.frmInstallationForm.txtProjectName.Text = txtNewProjName.Text
            My.Forms.frmInstallationForm.ViewRefresh()
            My.Forms.frmInstallationForm.LoadCustTreeView("All")
            Me.Close()
        End If

    End Sub
End Class
