Imports ADODB
Public Class frmFileLocation
    Dim MainClass As Class1

    Private Sub ArrangeControls()
        Dim Top As Integer
        Dim Left As Integer

        Top = 30
        Left = 30

        With Label1
            .Left = Left
            .Top = Top
        End With

        With txtFileLocation
            .Top = Label1.Top
            ' Each control is placed from the right or bottom edge of the one before it, so moving
            ' Label1 moves the whole group.
            .Left = Label1.Right + 20
            .Width = 370
            .MaxLength = 250
        End With

        With btChangeFileLocation
            .Left = txtFileLocation.Left
            .Top = Label1.Bottom + 30
            .Height = 30
            .Width = 150
        End With

        With btCancel
            .Left = btChangeFileLocation.Right + 10
            .Top = btChangeFileLocation.Top
            .Height = btChangeFileLocation.Height
            .Width = 100
        End With

        With btOK
            .Left = btCancel.Right + 10
            .Top = btChangeFileLocation.Top
            .Height = btChangeFileLocation.Height
            .Width = 100
        End With

        With Me
            .Width = 600
            .Height = 200
            .MaximizeBox = False
            .MinimizeBox = False
            .BackColor = Color.Tan
        End With
    End Sub


    Private Sub GetFileLocation()
        MainClass = New Class1
        txtFileLocation.Text = MainClass.GetFileName
    End Sub

    Private Sub frmFileLocation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call GetFileLocation()
        Call ArrangeControls()
    End Sub

    Private Sub frmFileLocation_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub

    Private Sub btCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancel.Click
        Me.Close()
    End Sub

    Private Sub btChangeFileLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btChangeFileLocation.Click
        ' The default name is only a suggestion; the text box changes only when the user confirms
        ' a file, in the FileOk handler.
        OpenFileDialog1.FileName = "Maintenance.mdb"
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub btOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOK.Click
        Dim cnn As New Connection
        Dim record As New Recordset


        ' An empty path is refused before any database work starts, and focus returns to the box.
        If txtFileLocation.Text = "" Then
            MsgBox("Please select the file name ")
            txtFileLocation.Focus()
            Exit Sub
        End If
        cnn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & System.AppDomain.CurrentDomain.BaseDirectory & "\SystemSettings.mdb;Persist Security Info=false"
        cnn.Open()
        record.Open("FileLocation", cnn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        ' ADO's Update(field, value) writes to the current row, which after Open is the table's
        ' first record.
        record.Update("FileLocation", txtFileLocation.Text)
        cnn.Close()
        Me.Close()
        ' The selection is reset before ViewRefresh, so the installation form rebuilds with no
        ' tree, no form number and no system selected.
        frmInstallationForm.TreeView1.Nodes.Clear()
        frmInstallationForm.SelFormNo = 0
        frmInstallationForm.SelSystem = ""
        frmInstallationForm.ViewRefresh()

    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        txtFileLocation.Text = OpenFileDialog1.FileName

    End Sub
End Class
