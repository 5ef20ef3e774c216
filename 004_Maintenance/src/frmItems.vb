' Hosts the Items1 grid control in a resizable window. Loading points the grid at the file name
' from Class1 and then loads suppliers and data. Toolbar buttons forward add, save, delete and
' refresh to the grid, and Escape pressed inside the grid closes the window.
Imports Maintenance.Company.Company
Public Class frmItems
#Region "Variables"
    Dim MainClass As Class1

#End Region

    ''' <summary>
    ''' Called on every resize. The grid keeps a 10 pixel left margin and its width tracks the form,
    ''' so a form 800 wide gives a grid 770 wide.
    ''' </summary>
    Private Sub ArrangeControls()
        ''item grid control
        Items1.Left = 10
        Items1.Top = 30
        Items1.Width = Width - 30
        With Me
            .BackColor = Color.Tan
        End With
    End Sub

    Private Sub frmItems_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MainClass = New Class1
        ' The file name must be set first, since the supplier list and the data are both read from
        ' that file.
        Items1.SetFileName = MainClass.GetFileName()
        Items1.LoadSupplier()
        Items1.LoadData()
    End Sub

    Private Sub frmItems_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ArrangeControls()
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        Me.Close()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Items1.AddNew()

    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Items1.Save()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Items1.Delete()
    End Sub

    ''' <summary>
    ''' Raised by the grid for its key presses. Only Escape is acted on, closing this window; other
    ''' keys have no effect here.
    ''' </summary>
    Private Sub Items1_FormKeydown(ByVal e As System.Windows.Forms.KeyEventArgs) Handles Items1.FormKeydown
        Select Case e.KeyCode

            Case Keys.Escape
                Me.Close()

        End Select

    End Sub


    Private Sub Items1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Items1.Load

    End Sub

    ''' <summary>
    ''' The supplier dialog is disposed after it closes, so each click opens a fresh instance.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        frmSupplier.ShowDialog()
        frmSupplier.Dispose()
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        Items1.ViewRefresh()
    End Sub
End Class
