''' <summary>
''' The main window's jobs, through the window as the program starts it.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Public Sub StartsLoggedOutAndLoginEnablesTheCommands()
        Ui.Run(Sub()
                   Dim Main As Maintenance.frmInstallationForm = Program.Start()
                   Assert.False(Main.lstType.Enabled)
                   Assert.False(Main.toolsAddNewProject.Enabled)
                   Assert.False(Main.AddNewProjectToolStripMenuItem.Enabled)
                   Assert.False(Main.SaveProjectToolStripMenuItem.Enabled)
                   Assert.True(Main.LoginToolStripMenuItem.Enabled)

                   Program.Login(Main)
                   Assert.True(Main.lstType.Enabled)
                   Assert.True(Main.toolsAddNewProject.Enabled)
                   Assert.True(Main.AddNewProjectToolStripMenuItem.Enabled)
                   Assert.True(Main.UsersToolStripMenuItem.Enabled)
                   Assert.True(Main.toolsItems.Enabled)
                   Assert.False(Main.SaveProjectToolStripMenuItem.Enabled)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub
End Class
