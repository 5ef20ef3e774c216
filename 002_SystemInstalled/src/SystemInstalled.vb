' Keeps a list of system names stored in the SystemHead table of an Access database whose path
' comes from SetFileName, which must be set before any data method runs. LoadData, Add and Delete
' each open their own connection through OpenRecord and close it before returning. Add and Delete
' scan every row and compare SystemName with the text box, and ViewRefresh reloads the list after
' a change. Choosing a list item copies it into the text box, which is how Delete picks its row.
' Text comparison mode makes these name matches ignore case.
Option Compare Text

Public Class SystemInstalled
    Dim FileName As String
    Dim cnn As ADODB.Connection
    Dim Record As ADODB.Recordset


    Public Sub LoadData()
        Dim i As Integer = 0

        OpenRecord()
        lstSystem.Items.Clear()
        txtSystem.Text = ""

        ' Each pass adds the current row's name and then moves on, so an empty table leaves the
        ' list empty.
        For i = 0 To Record.RecordCount - 1

            lstSystem.Items.Add(Record.Fields("SystemName").Value)
            Record.MoveNext()
        Next

        cnn.Close()

    End Sub

    Public Property SetFileName() As String

        Get
            Return FileName

        End Get
        Set(ByVal Value As String)

            FileName = Value
        End Set
    End Property


    Private Sub OpenRecord()
        cnn = New ADODB.Connection
        Record = New ADODB.Recordset

        cnn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & FileName & ";Persist Security Info=false"
        cnn.Open()
        ' The static cursor gives the loops below a real RecordCount.
        Record.Open("SystemHead", cnn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub

    Public Sub Delete()
        Dim i As Integer = 0
        Dim NumOfRec As Integer = 0

        ' Confirmation comes before the empty-name check, so an empty box is reported only after
        ' the user answers Yes.
        If MsgBox("Are you sure you want to delete this supplier?", vbCritical + vbYesNo, "Delete Supplier") = vbYes Then

            If txtSystem.Text = "" Then

                MsgBox("Please enter supplier name")
                Exit Sub
            Else

                OpenRecord()

                NumOfRec = Record.RecordCount

                For i = 0 To NumOfRec - 1
                    If txtSystem.Text = Record.Fields("SystemName").Value Then

                        ' Only the first matching row is removed, and the connection is closed
                        ' before ViewRefresh opens a new one to reload the list.
                        Record.Delete()
                        cnn.Close()

                        ViewRefresh()
                        Exit Sub
                    Else
                        Record.MoveNext()
                    End If
                Next

                cnn.Close()

            End If
        End If
    End Sub


    Public Sub Add()
        Dim i As Integer = 0
        Dim NumOfRec As Integer = 0


        If txtSystem.Text = "" Then
            MsgBox("Please enter system name")
        Else

            OpenRecord()

            NumOfRec = Record.RecordCount

            For i = 0 To NumOfRec - 1
                ' With text comparison, typing server when SERVER exists counts as a duplicate,
                ' and nothing is added.
                If txtSystem.Text = Record.Fields("SystemName").Value Then
                    MsgBox("The system name already exist ")
                    cnn.Close()
                    Exit Sub
                Else
                    Record.MoveNext()
                End If
            Next
            Record.AddNew()
            ' Passing a field name and a value writes the new row's SystemName and saves it in one
            ' call.
            Record.Update("SystemName", txtSystem.Text)


            cnn.Close()
            ViewRefresh()
        End If


    End Sub


    Private Sub ViewRefresh()

        txtSystem.Text = ""
        lstSystem.Items.Clear()
        LoadData()
    End Sub


    Private Sub ArrangeControls()
        Dim X As Integer = 10
        Dim Y As Integer = 10

        With lblSystem
            .Left = X
            .Top = Y
            ' The text box starts 20 pixels right of the label, so a 60-wide label puts it at X =
            ' 10 + 60 + 20 = 90.
            X = X + .Width + 20

        End With


        With txtSystem
            .Top = Y
            .Left = X
            .Width = 300

        End With

        Y = Y + 30
        With lstSystem
            .Left = X
            .Top = Y
            .Width = 300
            ' The list fills the form height less 50, so the Resize handler keeps it sized to the
            ' window.
            .Height = Me.Height - 50


        End With

    End Sub


    Private Sub SystemInstalled_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ArrangeControls()


    End Sub

    Private Sub SystemInstalled_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Call ArrangeControls()
    End Sub

    Private Sub lstSystem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSystem.SelectedIndexChanged
        txtSystem.Text = lstSystem.Text
    End Sub

    Private Sub txtSystem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSystem.Click
        ' Clicking the box empties it and discards any name copied in from the list.
        txtSystem.Text = ""
    End Sub
End Class
