' Shows the supplier list in the Company1 control, which is pointed at Class1's data file and
' loaded when the form opens. A supplier is deleted, from the toolbar or the Delete key, only
' after a scan of the "Items" records finds none whose Supplier equals Company1.SelSupplier;
' otherwise the user is told to remove those items first. Escape closes the form.
Imports ADODB
Public Class frmSupplier
    Dim MainClass As Class1
    Private Sub ArrangeControls()
        Dim Left, Top As Integer
        Left = 20
        ' Places the control 20 pixels below the toolstrip and sizes it to the form height less
        ' 100, so a 600-pixel-tall form gives a 500-pixel-tall control.
        Top = tsMain.Height + 20
        With Company1
            .Left = 20
            .Top = Top
            .Width = 500
            .Height = Me.Height - 100
        End With
        With Me
            .BackColor = Color.Tan
        End With
    End Sub

    Private Sub frmSupplier_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MainClass = New Class1
        Company1.SetFileName = MainClass.GetFileName
        Company1.LoadData()
    End Sub

    Private Sub frmSupplier_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Call ArrangeControls()
    End Sub
   
    
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Company1.Add()
    End Sub

    Private Sub tsClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsClose.Click
        Me.Close()
    End Sub

    Private Sub tsAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsAdd.Click
        Company1.Add()
    End Sub

    Private Sub tsDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsDelete.Click
        Dim i, RCount As Integer

        MainClass = New Class1
        MainClass.OpenRecord("Items")
        RCount = MainClass.Record.RecordCount
        ' Walks every Items row with MoveNext, and the first row matching the selected supplier
        ' stops both the scan and the delete. With a RecordCount of 0 the loop body never runs and
        ' the delete goes ahead.
        For i = 0 To RCount - 1
            If MainClass.Record.Fields("Supplier").Value = Company1.SelSupplier Then
                MsgBox("Delete all the items of this supplier and then try to delete the supplier")
                MainClass.cnn.Close()
                Exit Sub
            End If
            MainClass.Record.MoveNext()
        Next
        MainClass.cnn.Close()
        
        Company1.Delete()
    End Sub

    Private Sub Company1_FormKeydown(ByVal e As System.Windows.Forms.KeyEventArgs) Handles Company1.FormKeydown
        Dim i, RCount As Integer
        Select Case e.KeyCode
            Case Keys.Delete
                ' Same check as the toolbar delete, so the Delete key cannot remove a supplier
                ' that still has items.
                MainClass = New Class1
                MainClass.OpenRecord("Items")
                RCount = MainClass.Record.RecordCount
                For i = 0 To RCount - 1
                    If MainClass.Record.Fields("Supplier").Value = Company1.SelSupplier Then
                        MsgBox("Delete all the items of this supplier and then try to delete the supplier")
                        MainClass.cnn.Close()
                        Exit Sub
                    End If
                    MainClass.Record.MoveNext()
                Next
                MainClass.cnn.Close()
                
                Company1.Delete()
            Case Keys.Escape
                Me.Close()
        End Select
       
    End Sub

    
    Private Sub Company1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Company1.Load

    End Sub
End Class
