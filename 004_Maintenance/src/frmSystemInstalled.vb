''' <summary>
''' Hosts the SystemInstalled1 control, gives it the data file name from Class1 and loads it when
''' the form opens; the toolbar buttons add, delete or close, and each resize recolors the form and
''' refits the control.
''' </summary>
Public Class frmSystemInstalled
    Dim MainClass As Class1
   
    Private Sub ArrangeControls()
        With Me
            .BackColor = Color.Tan
        End With
        With SystemInstalled1
            .Left = 10
            .Top = 50
            ' The control sits 50 pixels down and is 100 pixels shorter than the form, for example
            ' 220 tall in a 320-pixel form, and its width is left unchanged.
            .Height = Me.Height - 100
        End With
    End Sub
    Private Sub frmSystemInstalled_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MainClass = New Class1
        SystemInstalled1.SetFileName = MainClass.GetFileName
        SystemInstalled1.LoadData()
    End Sub

    Private Sub frmSystemInstalled_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Call ArrangeControls()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Me.Close()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        SystemInstalled1.Delete()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        SystemInstalled1.Add()
    End Sub

End Class
