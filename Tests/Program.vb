Imports Maintenance.My

''' <summary>
''' Starts the program's main window as the program does (its default instance) and drives it.
''' </summary>
Public Module Program
    Public Function Start() As Maintenance.frmInstallationForm
        Dim Main As Maintenance.frmInstallationForm = MyProject.Forms.frmInstallationForm
        Main.Show()
        Ui.Pump()
        Return Main
    End Function

    ''' <summary>Logs in through File > Login.</summary>
    Public Sub Login(ByVal Main As Maintenance.frmInstallationForm, Optional ByVal User As String = "Administrator", Optional ByVal Password As String = "")
        Ui.OnForm(Of Maintenance.frmLogin)(Sub(Form)
                                               Form.comUserName.Text = User
                                               Form.txtPassword.Text = Password
                                               Form.btLogin.PerformClick()
                                           End Sub)
        Main.LoginToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>Raises a control's event as a user's action would, through its On method.</summary>
    Public Sub Raise(ByVal Target As Object, ByVal Method As String, ByVal Args As EventArgs)
        Target.GetType().GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {Args.GetType()}, Nothing).Invoke(Target, {Args})
    End Sub

    Public Sub Click(ByVal Target As Control)
        Raise(Target, "OnClick", EventArgs.Empty)
    End Sub

    Public Sub Key(ByVal Target As Control, ByVal KeyCode As Keys)
        Raise(Target, "OnKeyDown", New KeyEventArgs(KeyCode))
    End Sub

    ''' <summary>Chooses a project type in the list on the left, as a click on it does.</summary>
    Public Sub ShowType(ByVal Main As Maintenance.frmInstallationForm, ByVal Type As String)
        Main.lstType.SelectedItem = Type
        Click(Main.lstType)
    End Sub

    Public Function Tree(ByVal Main As Maintenance.frmInstallationForm) As List(Of String)
        Dim Paths As New List(Of String)
        For Each Customer As TreeNode In Main.TreeView1.Nodes
            For Each Project As TreeNode In Customer.Nodes
                Paths.Add(Project.FullPath)
            Next
        Next
        Paths.Sort()
        Return Paths
    End Function

    ''' <summary>Selects a project in the tree, as a click on its node does.</summary>
    Public Sub SelectProject(ByVal Main As Maintenance.frmInstallationForm, ByVal Path As String)
        For Each Customer As TreeNode In Main.TreeView1.Nodes
            For Each Project As TreeNode In Customer.Nodes
                If Project.FullPath = Path Then
                    Main.TreeView1.SelectedNode = Project
                    Return
                End If
            Next
        Next
        Throw New ArgumentException("No project " & Path)
    End Sub
End Module
