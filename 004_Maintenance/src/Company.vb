Option Compare Text
Imports ADODB
Namespace Company
    ''' <summary>
    ''' The supplier list that frmSupplier hosts, on table Supplier, field SupplierName.
    ''' </summary>
    Public Class Company
        ''' <summary>
        ''' Path of the database file, set through SetFileName; OpenRecord reads it on every call,
        ''' so it must be set before LoadData, Add or Delete run.
        ''' </summary>
        Dim FileName As String
        Dim cnn As Connection
        Dim Record As Recordset

        Public Event FormKeydown(ByVal e As System.Windows.Forms.KeyEventArgs)

        Public ReadOnly Property SelSupplier() As String
            Get
                ' Returns whatever the box holds, which is either a list selection copied in by
                ' the SelectedIndexChanged handler or text the user typed.
                SelSupplier = txtSupplier.Text
            End Get
        End Property
        Public Sub LoadData()
            'Load Suppliers to listbox
            Dim count As Integer = 0
            OpenRecord()
            lstSupplier.Items.Clear()
            txtSupplier.Text = ""
            ' The static cursor opened by OpenRecord reports a row count, so the loop reads each
            ' row once in cursor order; an empty table leaves the list empty.
            For count = 0 To Record.RecordCount - 1
                lstSupplier.Items.Add(Record.Fields("SupplierName").Value)
                Record.MoveNext()
            Next count
            cnn.Close()

        End Sub
        Public Property SetFileName() As String
            Get
                SetFileName = FileName
            End Get
            Set(ByVal Value As String)
                FileName = Value
            End Set
        End Property
        ''' <summary>
        ''' Each call replaces cnn and Record with new objects, so whichever method called it must
        ''' close cnn itself.
        ''' </summary>
        Private Sub OpenRecord()
            cnn = New Connection
            Record = New Recordset
            cnn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & FileName & ";Persist Security Info=false"
            cnn.Open()
            Record.Open("Supplier", cnn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        End Sub
        Public Sub Delete()
            'Used to delete the supplier from Supplier
            Dim i As Integer

            If txtSupplier.Text = "" Then
                MsgBox("Please enter supplier name")
                Exit Sub
            End If

            If MsgBox("Are you sure you want to delete this supplier?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Delete Supplier") = MsgBoxResult.Yes Then
                OpenRecord()
                For i = 0 To Record.RecordCount - 1
                    ' With Option Compare Text the match ignores case, so acme deletes the row
                    ' ACME; only the first match goes, and with none nothing changes.
                    If txtSupplier.Text = Record.Fields("SupplierName").Value Then
                        Record.Delete()
                        cnn.Close()
                        ViewRefresh()
                        Exit Sub
                    End If
                    Record.MoveNext()
                Next i
                cnn.Close()
            End If
        End Sub
        Public Sub Add()
            Dim i As Integer
            If txtSupplier.Text = "" Then
                MsgBox("Please enter supplier name")
                Exit Sub
            End If
            OpenRecord()
            'Check for Same Supplier Name
            For i = 0 To Record.RecordCount - 1
                ' The duplicate check also ignores case, so Acme is refused when ACME is stored;
                ' the connection is closed before leaving.
                If txtSupplier.Text = Record.Fields("SupplierName").Value Then
                    MsgBox("The supplier name already exist ")
                    cnn.Close()
                    Exit Sub
                End If
                Record.MoveNext()
            Next i
            'If NO MATCH Add Supplier to file
            Record.AddNew()
            ' After the scan the cursor sits past the last row; AddNew starts a new row and Update
            ' writes the name and saves it.
            Record.Update("SupplierName", txtSupplier.Text)
            cnn.Close()
            ViewRefresh()
        End Sub
        ''' <summary>
        ''' LoadData reopens the table and rebuilds the list, so the list shows the row just added
        ''' or removed.
        ''' </summary>
        Private Sub ViewRefresh()
            txtSupplier.Text = ""
            lstSupplier.Items.Clear()
            LoadData()
        End Sub
        Private Sub ArrangeControls()
            Dim l, t As Integer

            With Me.lblSupplier
                ' The label sits at 10,10 and the box starts 20 past its right edge, so a 60-wide
                ' label puts the box at left 90.
                l = 10 : t = 10 : .Left = l : .Top = t
                l = l + .Width + 20
            End With

            With Me.txtSupplier
                .Top = t : .Left = l : .Width = 300
            End With

            ' The list goes 30 below the box, at top 40, and its height is the control's height
            ' less 50.
            t = t + 30

            With Me.lstSupplier
                .Left = l : .Top = t : .Width = 300
                .Height = Me.Height - 50
            End With

        End Sub

        Private Sub Company_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            ArrangeControls()
        End Sub

        Private Sub Company_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
            ArrangeControls()
        End Sub

        Private Sub lstSupplier_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSupplier.SelectedIndexChanged
            txtSupplier.Text = lstSupplier.Text
        End Sub

        ''' <summary>
        ''' Clicking the box empties it, including a name just copied in from the list.
        ''' </summary>
        Private Sub txtSupplier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSupplier.Click
            txtSupplier.Text = ""
        End Sub

        Private Sub txtSupplier_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSupplier.KeyDown, lstSupplier.KeyDown
            ' Key presses from both the box and the list are passed to the host through
            ' FormKeydown.
            RaiseEvent FormKeydown(e)
        End Sub

    End Class
End Namespace
