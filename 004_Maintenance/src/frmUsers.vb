''' <summary>
''' Maintains the Users table through a form: each stored user name, password and user type is run
''' through Class1's EncryptPassword before it is written and through DecryptPassword after it is
''' read. LoadData copies the whole table into three parallel arrays, LoadList fills the list box
''' from them, and DisplayPage shows the selected user's values in the edit fields. Save and Delete
''' open the table again, change it, close the connection and call ViewRefresh, which rebuilds the
''' arrays and the list. AddNewFlag decides whether Save inserts or updates, and DataChanged, set by
''' any edit, makes closing the form offer to save first.
''' </summary>
Public Class frmUsers
    ''' <summary>
    ''' UserName, UserPassword and UserType share one index per record and hold decrypted text;
    ''' ReDim with DataListCount gives DataListCount+1 slots, and every loop uses only indexes 0 to
    ''' DataListCount-1.
    ''' </summary>
    Dim UserName() As String
    Dim UserPassword() As String
    Dim UserType() As String
    Dim DataListCount As Integer

    Dim MainClass As Class1
    Dim AddNewFlag As Boolean

    Dim DataChanged As Boolean

    ''' <summary>
    ''' The stored name is encrypted, so the typed name is encrypted the same way and the two
    ''' encrypted strings are compared; this finds the row only if EncryptPassword returns the same
    ''' output for the same input.
    ''' </summary>
    Private Sub Delete()
        Dim UserName1 As String
        Dim t As Integer
        MainClass = New Class1
        UserName1 = ""
        UserName1 = txtUserName.Text

        If UserName1 = "" Then
            MsgBox("Please select the user to delete")
            Exit Sub
        End If
        If UserName1 = "Administrator" Then
            MsgBox("Cannot delete Administrator")
            Exit Sub
        End If
        UserName1 = MainClass.EncryptPassword(UserName1)
        If MsgBox("Are you sure you want to delete the user " & txtUserName.Text, MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = MsgBoxResult.Yes Then


            MainClass.OpenRecord("Users")


            ' Walks the recordset from its first row, calling MoveNext until a row matches, and
            ' deletes only that one row; if nothing matches, nothing is removed.
            For t = 0 To MainClass.Record.RecordCount - 1
                If MainClass.Record.Fields("UserName").Value = UserName1 Then
                    MainClass.Record.Delete(ADODB.AffectEnum.adAffectCurrent)
                    Exit For
                Else
                    MainClass.Record.MoveNext()
                End If
            Next t
            MainClass.cnn.Close()
            ' The list is rebuilt from the table so the deleted user disappears, and the first
            ' remaining user is shown.
            ViewRefresh()
            DataChanged = False
        End If
    End Sub
    Private Sub ViewRefresh()
        LoadData()
        LoadList()
        If lstUsers.Items.Count > 0 Then
            DisplayPage(lstUsers.Items(0))
            ' Setting Text selects that item; if the selection changes, SelectedIndexChanged calls
            ' DisplayPage again and clears AddNewFlag.
            lstUsers.Text = lstUsers.Items(0)
        End If
    End Sub
    Private Sub ClearPage()
        txtUserName.Clear()
        txtPassword.Clear()
        txtConfirmPassword.Clear()
        optUser.Checked = True

    End Sub
    ''' <summary>
    ''' Finds the first array entry equal to User1 and shows it, clearing the fields first so an
    ''' unknown name leaves a blank page with User checked; Confirm Password is filled with the
    ''' stored password so an unchanged record passes Save's match check.
    ''' </summary>
    Private Sub DisplayPage(ByVal User1 As String)
        Dim t As Integer
        Call ClearPage()
        For t = 0 To DataListCount - 1
            If User1 = UserName(t) Then
                txtUserName.Text = UserName(t)
                txtPassword.Text = UserPassword(t)
                txtConfirmPassword.Text = UserPassword(t)
                If UserType(t) = "Admin" Then
                    optAdmin.Checked = True
                Else
                    optUser.Checked = True
                End If
                ' The Administrator account cannot be deleted or set to the User type from this
                ' page.
                If UserName(t) = "Administrator" Then
                    tsDelete.Enabled = False
                    optUser.Enabled = False
                Else
                    tsDelete.Enabled = True
                    optUser.Enabled = True
                End If
                Exit For
             End If
        Next
    End Sub
    Private Sub LoadList()
        Dim t As Integer
        lstUsers.Items.Clear()
        For t = 0 To DataListCount - 1
            lstUsers.Items.Add(UserName(t))
        Next
    End Sub
    ''' <summary>
    ''' The record count must be read before the loop because it sizes the arrays; each field is
    ''' decrypted as it is copied, then the cursor moves to the next row.
    ''' </summary>
    Private Sub LoadData()
        Dim t As Integer
        MainClass = New Class1
        MainClass.OpenRecord("Users")
        DataListCount = MainClass.Record.RecordCount
        ReDim UserName(DataListCount)
        ReDim UserPassword(DataListCount)
        ReDim UserType(DataListCount)
        For t = 0 To DataListCount - 1
            UserName(t) = MainClass.Record.Fields("UserName").Value
            UserName(t) = MainClass.DecryptPassword(UserName(t))
            UserPassword(t) = MainClass.Record.Fields("Password").Value
            UserPassword(t) = MainClass.DecryptPassword(UserPassword(t))
            UserType(t) = MainClass.Record.Fields("UserType").Value
            UserType(t) = MainClass.DecryptPassword(UserType(t))

            MainClass.Record.MoveNext()
        Next t
        MainClass.cnn.Close()

    End Sub
    Private Sub ArrangeControls()
        Dim LabelLeft, LabelTop As Integer
        Dim ControlWidth As Integer
        ControlWidth = 300
        LabelLeft = 50
        LabelTop = 50
        With Me
            .BackColor = Color.Tan
            .Left = 50
            .Top = 50
        End With
        With lblUserName
            .Left = LabelLeft
            .Top = LabelTop
        End With
        With txtUserName
            ' Every text box lines up to the right of lblConfirmPassword; its Right is read here
            ' before that label is moved further down, so the column depends on where that label
            ' starts.
            .Left = lblConfirmPassword.Right + 10
            .Top = lblUserName.Top
            .MaxLength = 100
            .Width = ControlWidth
        End With

        With lblPassword
            .Left = lblUserName.Left
            .Top = txtUserName.Bottom + 10
        End With
        With txtPassword
            .Left = txtUserName.Left
            .Top = txtUserName.Bottom + 10
            .PasswordChar = "*"
            .MaxLength = 100
            .Width = ControlWidth
        End With
        With lblConfirmPassword
            .Left = lblPassword.Left
            .Top = txtPassword.Bottom + 10
        End With
        With txtConfirmPassword
            .Left = txtPassword.Left
            .Top = txtPassword.Bottom + 10
            .PasswordChar = "*"
            .MaxLength = 100
            .Width = ControlWidth
        End With
        With optAdmin
            .Left = txtConfirmPassword.Left
            .Top = txtConfirmPassword.Bottom + 10
        End With
        With optUser
            .Left = optAdmin.Right + 20
            .Top = optAdmin.Top

        End With
        With lstUsers
            .Left = txtConfirmPassword.Left
            .Top = optAdmin.Bottom + 10
            .Width = ControlWidth
        End With
        
    End Sub

    Private Sub frmUsers_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Ans As MsgBoxResult

        ' With no edits since the last load or save, the form closes without asking.
        If DataChanged Then
            Ans = MsgBox("Do you want to save the changes made? ", MsgBoxStyle.YesNoCancel)
            Select Case Ans
                Case MsgBoxResult.Yes
                    Call Save()
                    ' A refused save leaves DataChanged set and the window open.
                    e.Cancel = DataChanged

                Case MsgBoxResult.No
                    ' Do nothing

                Case MsgBoxResult.Cancel
                    e.Cancel = True

            End Select
        End If

    End Sub

    Private Sub frmUsers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call ArrangeControls()
        Call LoadData()
        Call LoadList()
        ' LoadData must run before LoadList because the list is filled from the arrays.
        AddNewFlag = False
        optUser.Checked = True
        If lstUsers.Items.Count > 0 Then
            Call DisplayPage(lstUsers.Items(0))
        End If

        ' Filling the fields in code does not count as an edit, so the form starts with no unsaved
        ' changes.
        DataChanged = False

    End Sub

    Private Sub frmUsers_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' The list grows and shrinks with the form, leaving 220 pixels for the rest of the form.
        lstUsers.Height = Me.Height - 220

    End Sub

    Private Sub tsClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsClose.Click
        AddNewFlag = False
        Me.Close()
    End Sub

    Private Sub tsAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsAddNew.Click
        ' Only the fields are cleared; the list selection stays, and Save now inserts a new row
        ' instead of updating one.
        AddNewFlag = True
        txtUserName.Clear()
        txtPassword.Clear()
        txtConfirmPassword.Clear()
        optUser.Enabled = True
    End Sub
    Private Function Encrypt(ByVal UserName1 As String, ByVal Password1 As String)
        Dim UserType1 As String
        Dim UserNameLen As Integer
        Dim PasswordLen As Integer

        Dim EncryptedString As String

        UserType1 = ""
        UserNameLen = 0
        PasswordLen = 0

        EncryptedString = ""

        If optAdmin.Checked = True Then
            UserType1 = "01"
        ElseIf optUser.Checked = True Then
            UserType1 = "02"
        End If

        UserNameLen = Len(UserName1)
        PasswordLen = Len(Password1)

        EncryptedString = UserType1 + Format(UserNameLen, "0#") + Format(PasswordLen, "0#") + UserName1 + Password1

        Return EncryptedString
    End Function
    ''' <summary>
    ''' Checks run in this order: a user name must be present, both password boxes must match, and
    ''' in add mode the name must not already be loaded; a failed check returns early and leaves
    ''' DataChanged set.
    ''' </summary>
    Private Sub Save()
        Dim t As Integer
        Dim Password1, UserName1, UserType1 As String
        Password1 = ""
        UserName1 = ""
        UserType1 = ""
        MainClass = New Class1

        If txtUserName.Text = "" Then
            MsgBox("Please enter user name")
            Exit Sub
        End If

        If txtPassword.Text <> txtConfirmPassword.Text Then
            MsgBox("Incorrect password reenter confirm password")
            txtConfirmPassword.Clear()
            txtConfirmPassword.Focus()
            Exit Sub
        End If

        UserName1 = MainClass.EncryptPassword(txtUserName.Text)
        If optAdmin.Checked = True Then
            UserType1 = MainClass.EncryptPassword("Admin")
        Else
            UserType1 = MainClass.EncryptPassword("User")
        End If
        Password1 = MainClass.EncryptPassword(txtPassword.Text)

        If AddNewFlag = True Then
            For t = 0 To DataListCount - 1
                ' The duplicate check uses the decrypted names loaded by LoadData, so it sees only
                ' what was in the table at the last refresh.
                If txtUserName.Text = UserName(t) Then
                    MsgBox("This user name already exist. Please enter a different user name")
                    txtUserName.Clear()
                    txtUserName.Focus()
                    Exit Sub
                End If
            Next t

            MainClass.OpenRecord("Users")

            ' Each field is written with the encrypted value prepared above.
            MainClass.Record.AddNew()
            MainClass.Record.Update("UserName", UserName1)
            MainClass.Record.Update("Password", Password1)
            MainClass.Record.Update("UserType", UserType1)
            MainClass.cnn.Close()
            ViewRefresh()
            AddNewFlag = False
            DataChanged = False

        Else

            ' In edit mode the user name is the key: only the password and type are updated, so
            ' changing the name in the text box makes the lookup fail.
            MainClass.OpenRecord("Users")

            For t = 0 To MainClass.Record.RecordCount - 1
                If UserName1 = MainClass.Record.Fields("UserName").Value Then
                    MainClass.Record.Update("Password", Password1)
                    MainClass.Record.Update("UserType", UserType1)
                    Exit For
                Else
                    MainClass.Record.MoveNext()

                End If
            Next t
            MainClass.cnn.Close()
            ' t reaches RecordCount only when the loop ends without Exit For, so no row matched;
            ' with 3 rows and no match, t is 3 and the message is shown.
            If t = MainClass.Record.RecordCount Then
                MsgBox("This user name does not exist. Please use Add New to add a new user")
                Exit Sub
            End If
            ViewRefresh()
            DataChanged = False
        End If

    End Sub
    Private Sub tsSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsSave.Click
        Call Save()
    End Sub

    ''' <summary>
    ''' Delete removes the user shown in the fields, not necessarily the highlighted list item, and
    ''' Escape closes the form through the same closing prompt.
    ''' </summary>
    Private Sub lstUsers_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstUsers.KeyDown
        If e.KeyCode = Keys.Delete Then
            Call Delete()
        End If
        If e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub

    Private Sub lstUsers_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstUsers.SelectedIndexChanged
        Call DisplayPage(lstUsers.Text)
        ' Picking a user from the list ends add mode, so the next save updates that user.
        AddNewFlag = False

    End Sub

    Private Sub tsDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsDelete.Click
        Call Delete()
    End Sub

    Private Sub txtUserName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUserName.KeyUp
        ' Every key release counts as a change, including keys that do not alter the text, such as
        ' arrow keys.
        DataChanged = True
    End Sub

    Private Sub txtPassword_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyUp
        DataChanged = True
    End Sub

    Private Sub txtConfirmPassword_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConfirmPassword.KeyUp
        DataChanged = True
    End Sub

    ''' <summary>
    ''' Only a click marks a change; setting Checked in code, as DisplayPage does, leaves
    ''' DataChanged alone.
    ''' </summary>
    Private Sub optAdmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAdmin.Click
        DataChanged = True
    End Sub

    Private Sub optUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optUser.Click
        DataChanged = True

    End Sub


End Class
