''' <summary>
''' A login dialog that reads every row of the Users table into three parallel in-memory arrays when
''' the form loads, passing each field through DecryptPassword, then closes the connection. Load
''' lays out the controls first, then reads the users, then fills the user-name combo box from the
''' arrays. Login by button or Enter looks up the typed name, compares the password, and passes the
''' matched user type to LogIn, which enables or disables controls on frmInstallationForm. A wrong
''' password and Logout both call LogIn with an empty type, which locks that form down.
''' </summary>
Public Class frmLogin
    Dim MainClass As Class1

    ''' <summary>
    ''' Parallel arrays filled by LoadData: index i of each array describes the same user row. Only
    ''' indices 0 to DataListCount - 1 are filled.
    ''' </summary>
    Dim UserName() As String
    Dim UserPassword() As String
    Dim UserType() As String

    ''' <summary>
    ''' Holds the row count read in LoadData. LoadCombo and both login handlers use it to bound
    ''' their loops.
    ''' </summary>
    Dim DataListCount As Integer

    ''' <summary>
    ''' Reads the Users rows in cursor order, storing the decoded values so that later comparisons
    ''' are made against the text the user types. The connection is closed at the end, so logins
    ''' never query the database again.
    ''' </summary>
    Private Sub LoadData()
        Dim i As Integer

        MainClass = New Class1

        MainClass.OpenRecord("Users")
        DataListCount = MainClass.Record.RecordCount
        ' ReDim takes an upper bound, so each array gets DataListCount + 1 slots. For example, 3
        ' rows give slots 0 to 3, and slot 3 stays empty.
        ReDim UserName(DataListCount)
        ReDim UserPassword(DataListCount)
        ReDim UserType(DataListCount)

        For i = 0 To MainClass.Record.RecordCount - 1

            UserName(i) = MainClass.Record.Fields("UserName").Value
            UserName(i) = MainClass.DecryptPassword(UserName(i))
            UserPassword(i) = MainClass.Record.Fields("Password").Value
            UserPassword(i) = MainClass.DecryptPassword(UserPassword(i))

            UserType(i) = MainClass.Record.Fields("UserType").Value
            UserType(i) = MainClass.DecryptPassword(UserType(i))

            MainClass.Record.MoveNext()
        Next

        MainClass.cnn.Close()
    End Sub
    ''' <summary>
    ''' Places each control relative to the one laid out before it, so this order of steps matters.
    ''' For example, the combo box sits at lblUserName.Right + 10 and 5 pixels higher than the
    ''' label, to line up with it.
    ''' </summary>
    Private Sub ArrangeControls()
        Dim VLeft, VTop As Integer

        VLeft = 30
        VTop = 30

        With lblUserName
            .Left = VLeft
            .Top = VTop
        End With

        With comUserName
            .Left = lblUserName.Right + 10
            .Top = lblUserName.Top - 5
            .Width = 220
            ' Pre-fills the user name before LoadCombo adds any items.
            .Text = "Administrator"
        End With

        With lblPassword
            .Left = lblUserName.Left
            .Top = lblUserName.Bottom + 20
        End With

        With txtPassword
            .Left = comUserName.Left
            .Top = lblPassword.Top - 5
            .Width = 220
            .PasswordChar = "*"
            .MaxLength = 100
        End With

        With btLogin
            .Left = txtPassword.Left
            .Top = lblPassword.Bottom + 20
            .Width = 70
            .Height = 30
        End With

        With btLogout
            .Left = btLogin.Right + 5
            .Top = btLogin.Top
            .Width = btLogin.Width
            .Height = btLogin.Height
        End With

        With btCancel
            .Left = btLogout.Right + 5
            .Top = btLogout.Top
            .Width = btLogout.Width
            .Height = btLogout.Height
        End With

        With Me
            .MaximizeBox = False
            .MinimizeBox = False

            .Width = 400
            .Height = 200
            .Left = 300
            .Top = 200
        End With

    End Sub
    ''' <summary>
    ''' Must run after LoadData, because it reads DataListCount and UserName.
    ''' </summary>
    Private Sub LoadCombo()
        Dim i As Integer

        comUserName.Items.Clear()

        For i = 0 To DataListCount - 1
            comUserName.Items.Add(UserName(i))
        Next
    End Sub

    ''' <summary>
    ''' Clears the password each time the dialog comes to the front, so a typed password never
    ''' carries over between logins.
    ''' </summary>
    Private Sub frmLogin_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtPassword.Clear()
        txtPassword.Focus()
    End Sub

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ArrangeControls()
        LoadData()
        LoadCombo()
    End Sub
    ''' <summary>
    ''' "Admin" and "User" enable the same controls, except that only "Admin" enables the Users
    ''' menu. Any other value, including an empty one, disables a wider set and clears TreeView1.
    ''' Only that branch touches the save, delete and add-system tools.
    ''' </summary>
    Sub LogIn(ByVal UserType As String)
        Select Case UserType
            Case "Admin"
                frmInstallationForm.lstType.Enabled = True
                frmInstallationForm.txtSearch.Enabled = True
                frmInstallationForm.toolsAddNewProject.Enabled = True
                frmInstallationForm.toolsItems.Enabled = True
                frmInstallationForm.toolsViewRefresh.Enabled = True
                frmInstallationForm.AddNewProjectToolStripMenuItem.Enabled = True
                frmInstallationForm.RefreshToolStripMenuItem.Enabled = True
                frmInstallationForm.ItemsToolStripMenuItem1.Enabled = True
                frmInstallationForm.UsersToolStripMenuItem.Enabled = True
            Case "User"
                frmInstallationForm.lstType.Enabled = True
                frmInstallationForm.txtSearch.Enabled = True
                frmInstallationForm.toolsAddNewProject.Enabled = True
                frmInstallationForm.toolsItems.Enabled = True
                frmInstallationForm.toolsViewRefresh.Enabled = True

                frmInstallationForm.AddNewProjectToolStripMenuItem.Enabled = True
                frmInstallationForm.RefreshToolStripMenuItem.Enabled = True
                frmInstallationForm.ItemsToolStripMenuItem1.Enabled = True
                frmInstallationForm.UsersToolStripMenuItem.Enabled = False
            Case Else
                frmInstallationForm.lstType.Enabled = False
                frmInstallationForm.txtSearch.Enabled = False
                frmInstallationForm.toolsAddNewProject.Enabled = False
                frmInstallationForm.toolsSaveProject.Enabled = False
                frmInstallationForm.toolsSaveProjectAs.Enabled = False
                frmInstallationForm.toolsDelProject.Enabled = False
                frmInstallationForm.toolsAddSystem.Enabled = False
                frmInstallationForm.toolsItems.Enabled = False
                frmInstallationForm.toolsViewRefresh.Enabled = False

                frmInstallationForm.AddNewProjectToolStripMenuItem.Enabled = False
                frmInstallationForm.RefreshToolStripMenuItem.Enabled = False
                frmInstallationForm.ItemsToolStripMenuItem1.Enabled = False
                frmInstallationForm.UsersToolStripMenuItem.Enabled = False
                frmInstallationForm.TreeView1.Nodes.Clear()

        End Select
    End Sub
    Private Sub btCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancel.Click
        Me.Close()
    End Sub

    Private Sub btLogin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btLogin.Click
        Dim i As Integer
        Dim LoggedInType As String

        LoggedInType = ""
        ' Runs AskToSave before any credential check, because a failed login calls LogIn("") and
        ' locks the installation form down.
        frmInstallationForm.AskToSave()

        ' Stops at the first row whose name matches. If no name matches, the loop ends with no
        ' message and no change.
        For i = 0 To DataListCount - 1
            If comUserName.Text = UserName(i) Then
                If txtPassword.Text = UserPassword(i) Then
                    LoggedInType = UserType(i)
                    LogIn(LoggedInType)
                    Me.Close()
                    Exit Sub
                Else
                    MsgBox("The Password is incorrect. Please reenter the password")
                    ' LoggedInType is still "" here, so this takes the Case Else branch: the
                    ' installation form is locked and its selection is reset below.
                    LogIn(LoggedInType)
                    txtPassword.Clear()
                    txtPassword.Focus()
                    frmInstallationForm.SelSystem = ""
                    frmInstallationForm.ShowItems()
                    frmInstallationForm.SelFormNo = 0
                    frmInstallationForm.ShowForm()
                    Exit Sub
                End If
            End If
        Next


    End Sub
    ''' <summary>
    ''' Pressing Enter repeats the button's lookup. Unlike btLogin_Click, it calls neither AskToSave
    ''' nor the SelSystem, ShowItems, SelFormNo and ShowForm reset.
    ''' </summary>
    Private Sub txtPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyDown
        Dim i As Integer
        Dim LoggedInType As String

        If e.KeyCode = Keys.Enter Then
            LoggedInType = ""
            For i = 0 To DataListCount - 1
                If comUserName.Text = UserName(i) Then
                    If txtPassword.Text = UserPassword(i) Then
                        LoggedInType = UserType(i)
                        LogIn(LoggedInType)
                        Me.Close()
                        Exit Sub
                    Else
                        MsgBox("The Password is incorrect. Please reenter the password")
                        LogIn(LoggedInType)
                        txtPassword.Clear()
                        txtPassword.Focus()
                        Exit Sub
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The save prompt comes first and does not depend on the confirmation. Answering No leaves the
    ''' current session unchanged.
    ''' </summary>
    Private Sub btLogout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btLogout.Click
        frmInstallationForm.AskToSave()
        If MsgBox("Are you sure you want to logout?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            LogIn("")

            txtPassword.Clear()
            txtPassword.Focus()
            frmInstallationForm.SelSystem = ""
            frmInstallationForm.ShowItems()
            frmInstallationForm.SelFormNo = 0
            frmInstallationForm.ShowForm()
        End If

    End Sub
End Class
