''' <summary>
''' Lets the user attach systems to one installation record, whose form number is taken from
''' frmInstallationForm.SelFormNo when the form loads. Rows of the "Main" table are cached in
''' parallel arrays, and the row with that form number fills the read-only customer and project
''' boxes. "SystemInstalled" rows with the same form number fill the list, and "SystemHead" names
''' fill the combo. Each loader creates a new Class1, opens one table, walks it with MoveNext and
''' closes the connection. LoadList reads the arrays, so LoadMainData must run before it.
''' </summary>
Public Class frmAddSystem
    Dim MainClass As Class1
    Dim FormNo As Integer
    ''' <summary>
    ''' Customer, MainFNo and ProjectName are parallel arrays: index i holds the same Main row in
    ''' each, and MainListCount says how many slots are filled.
    ''' </summary>
    Dim Customer() As String
    Dim MainFNo() As String
    Dim ProjectName() As String
    Dim MainListCount As Integer


    Private Sub LoadMainData()
        MainClass = New Class1
        MainClass.OpenRecord("Main")
        Dim MainCount As Integer
        Dim MainCh As Integer
        MainCount = MainClass.Record.RecordCount
        MainListCount = MainCount
        ' ReDim with MainCount gives MainCount + 1 slots, so the last slot stays Nothing; the
        ' loops stop at MainListCount - 1 and never read it.
        ReDim Customer(MainCount)
        ReDim ProjectName(MainCount)
        ReDim MainFNo(MainCount)
        For MainCh = 0 To MainListCount - 1
            Customer(MainCh) = MainClass.Record.Fields("CustomerName").Value
            ProjectName(MainCh) = MainClass.Record.Fields("ProjectName").Value
            MainFNo(MainCh) = MainClass.Record.Fields("FormNo").Value
            MainClass.Record.MoveNext()
        Next
        MainClass.cnn.Close()
    End Sub

    Private Sub ArrangeControls()
        Dim Left As Integer
        Dim CTop As Integer
        Dim Width As Integer
        Left = 50
        CTop = 70
        Width = 250

        With lblCustomer
            .Left = Left
            .Top = CTop
        End With
        With txtCustomer
            ' Inputs sit 20 pixels right of lblCustomer and rows are 20 pixels apart. For example,
            ' if lblCustomer.Bottom is 90, lblProject.Top becomes 110.
            .Left = lblCustomer.Right + 20
            .Top = CTop
            .Width = Width
            .ReadOnly = True
        End With
        With lblProject
            .Left = Left
            .Top = lblCustomer.Bottom + 20
        End With
        With txtProject
            .Left = lblCustomer.Right + 20
            .Top = lblProject.Top
            .Width = Width
            .ReadOnly = True
        End With
        With lblSystem
            .Left = Left
            .Top = lblProject.Bottom + 20
        End With

        With comSystem
            .Left = lblCustomer.Right + 20
            .Top = lblProject.Bottom + 20
            .Width = Width
            .Sorted = True
        End With
        With lstSystem
            .Left = lblCustomer.Right + 20
            .Top = comSystem.Bottom + 20
            .Width = Width
            ' The list keeps a fixed 220-pixel margin below it, and the Resize handler reapplies
            ' the same margin.
            .Height = Me.Height - 220
            .Sorted = True
        End With
    End Sub

    Private Sub LoadList()
        Dim Ch As Integer
        MainClass = New Class1
        lstSystem.Items.Clear()
        txtCustomer.Clear()
        txtProject.Clear()
        For Ch = 0 To MainListCount - 1
            ' Val turns the stored form-number text into a number. The first match fills both
            ' boxes; if nothing matches, they stay cleared.
            If FormNo = Val(MainFNo(Ch)) Then
                txtCustomer.Text = Customer(Ch)
                txtProject.Text = ProjectName(Ch)
                Exit For
            End If
        Next

        Dim RCount As Integer
        Dim RCh As Integer
        MainClass.OpenRecord("SystemInstalled")
        RCount = MainClass.Record.RecordCount

        For RCh = 0 To RCount - 1
            ' Only installed systems for this form number are listed. Sorted is set, so names
            ' appear alphabetically.
            If FormNo = MainClass.Record.Fields("FormNo").Value Then
                lstSystem.Items.Add(MainClass.Record.Fields("SystemName").Value)
            End If
            MainClass.Record.MoveNext()
        Next
        MainClass.cnn.Close()
    End Sub

    Private Sub LoadCombo()
        MainClass = New Class1
        MainClass.OpenRecord("SystemHead")
        Dim Ch As Integer
        Dim Count As Integer
        Count = MainClass.Record.RecordCount
        comSystem.Items.Clear()
        For Ch = 0 To Count - 1
            comSystem.Items.Add(MainClass.Record.Fields("SystemName").Value)
            MainClass.Record.MoveNext()
        Next
        MainClass.cnn.Close()
    End Sub

    Private Sub ViewRefresh()
        LoadMainData()
        LoadCombo()
        LoadList()
    End Sub

    Private Sub Add()
        Dim Ch As Integer

        If comSystem.Text = "" Then
            MsgBox("Please select the system to add")
            Return
        End If

        ' This blocks duplicates by exact text match between the combo text and the names already
        ' listed.
        For Ch = 0 To lstSystem.Items.Count - 1
            If comSystem.Text = lstSystem.Items(Ch) Then
                MsgBox("This system is already added to the project")
                Return
            End If
        Next

        MainClass = New Class1
        MainClass.OpenRecord("SystemInstalled")
        ' AddNew starts a row, and each Update call sets a field and saves it.
        MainClass.Record.AddNew()
        MainClass.Record.Update("SystemName", comSystem.Text)
        MainClass.Record.Update("FormNo", FormNo)
        MainClass.cnn.Close()
        ' Reloads all three data sets so the new system appears in the list.
        ViewRefresh()
        frmInstallationForm.ViewRefresh()
    End Sub

    Private Sub frmAddSystem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormNo = frmInstallationForm.SelFormNo
        ' LoadMainData runs before LoadList because LoadList reads its arrays; ArrangeControls
        ' comes last to position the filled controls.
        LoadCombo()
        LoadMainData()
        LoadList()
        ArrangeControls()
    End Sub


    Private Sub frmAddSystem_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        lstSystem.Height = Me.Height - 220
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Me.Close()
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub EditSystemHeadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditSystemHeadToolStripMenuItem.Click
        ' Changes made in this dialog appear here only after View Refresh.
        frmSystemInstalled.ShowDialog()
        frmSystemInstalled.Dispose()
    End Sub

    Private Sub ViewRefreshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewRefreshToolStripMenuItem.Click
        ViewRefresh()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Add()
        ' This refresh also runs when Add returned early after a validation message.
        frmInstallationForm.ViewRefresh()
    End Sub
End Class
