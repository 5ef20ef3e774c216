' Handles selection on the installation form. Picking a tree node splits its path into customer
' and project, fills the form from parallel arrays and redraws the item grid. The grid shows 17
' rows, each with a button and SlNo, IC, ID and Qty text boxes, over a longer item list. The
' shared PageNo holds the scroll offset and RowNo the row on screen, so PageNo + RowNo picks the
' item that row actions target. AskToSave must run before the selection changes so that pending
' edits go to the old project. The delete helpers open recordsets through Class1, remove matching
' rows and close the connection. Option Compare Text makes every string comparison below
' case-insensitive.
Option Compare Text

Partial Public Class frmInstallationForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hides the item group and disables the system and row commands when no system is selected,
    ''' then returns. Otherwise it enables system deletion, reloads the item data and resets the
    ''' grid to its first page. Nothing here re-enables the row insert and delete commands.
    ''' </summary>
    Sub ShowItems()

        ' SelSystem is blank after ClearForm, so a form that has just been cleared always takes
        ' this branch.
        If SelSystem = "" Then
            gbItems.Visible = False
            DeleteSystemToolStripMenuItem.Enabled = False
            toolsDelSystem.Enabled = False
            InsertRowToolStripMenuItem.Enabled = False
            DelRowToolStripMenuItem.Enabled = False
            toolsInsertRow.Enabled = False
            toolsDelRow.Enabled = False
            SelectItems1.Visible = False
            Exit Sub
        End If

        gbItems.Visible = True
        DeleteSystemToolStripMenuItem.Enabled = True
        toolsDelSystem.Enabled = True

        LoadArray()
        LoadPage()

        ' Setting VScrollBar1.Value raises ValueChanged only when the value actually changes, so
        ' DisplayPage(0) is also called directly to make sure page 0 is drawn. When the bar was
        ' elsewhere, page 0 is drawn twice, once by the handler and once here.
        CurNo = 0
        VScrollBar1.Value = 0
        DisplayPage(0)

    End Sub
    ''' <summary>
    ''' Blanks the form's text boxes and resets the selection state (SelFormNo 0, SelSystem blank,
    ''' system list emptied). Blanking txtFormNo fires its TextChanged handler: Val("") is 0 and
    ''' Format(0, "0000") is "0000", so the box ends up showing "0000", not empty.
    ''' </summary>
    Private Sub ClearForm()
        txtFormNo.Text = ""
        txtQtNo.Text = ""
        txtInvNo.Text = ""
        txtDONo.Text = ""
        comWarrantyType.Text = ""
        txtFrom.Text = ""
        txtTo.Text = ""
        txtWarrantyAmount.Text = ""
        txtProjectValue.Text = ""
        txtISDate.Text = ""
        txtProjectName.Text = ""
        txtSiteName.Text = ""
        txtContactPerson.Text = ""
        txtCompany.Text = ""
        txtMobile.Text = ""
        txtTel.Text = ""
        txtFax.Text = ""
        txtEmail.Text = ""
        txtWeb.Text = ""
        txtNotes.Text = ""

        SelFormNo = 0
        SelSystem = ""
        lstSystem.Items.Clear()

    End Sub
    ''' <summary>
    ''' Walks the "Main" recordset forward from where OpenRecord leaves the cursor and deletes the
    ''' first record whose CustomerName and ProjectName equal SelCustomer and SelProject. At most
    ''' one record is removed. With no match the loop runs RecordCount times and leaves the cursor
    ''' at the end.
    ''' </summary>
    Private Sub DeleteForm()
        Dim I As Integer

        MainClass = New Class1
        MainClass.OpenRecord("Main")
        For I = 0 To MainClass.Record.RecordCount - 1
            If SelCustomer = MainClass.Record.Fields("CustomerName").Value And SelProject = MainClass.Record.Fields("ProjectName").Value Then
                ' MoveNext is skipped on a match because Exit For follows the delete at once.
                MainClass.Record.Delete(ADODB.AffectEnum.adAffectCurrent)
                Exit For
            Else
                MainClass.Record.MoveNext()
            End If
        Next
        ' The connection is closed whether or not a record was deleted.
        MainClass.cnn.Close()
    End Sub
    ''' <summary>
    ''' Asks once if either the item page or the form has unsaved changes, naming SelProject. On
    ''' Yes, each changed part is saved and then reloaded. On No, both flags are cleared, so the
    ''' edits are dropped and not offered again. The flags are not cleared here on Yes.
    ''' </summary>
    Public Sub AskToSave()

        If PageDataChanged = True Or FormDataChanged = True Then
            If MsgBox("Do you want to save the data for the project " & SelProject, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                If PageDataChanged = True Then
                    SaveItems()
                    LoadProjItems()
                End If

                If FormDataChanged = True Then
                    ' SaveForm receives SelFormNo, so this must run while SelFormNo still belongs
                    ' to the project that was edited, before DisplayForm or ClearForm resets it.
                    SaveForm(SelFormNo)
                    LoadFormData()
                End If

            Else
                FormDataChanged = False
                PageDataChanged = False
            End If
        End If

    End Sub
    Public Sub ViewRefresh()
        ' Any error raised by any of the four refresh calls jumps to LocateDB. A failure in
        ' ShowForm or ShowItems therefore shows the same database message as a failure in
        ' LoadData.
        On Error GoTo LocateDB
        LoadData()
        SelectItems1.ViewRefresh()
        ShowForm()
        ShowItems()
        Exit Sub
LocateDB:
        MsgBox("Cannot locate the database file")
        ' The view is not reloaded after this dialog closes. It is a new window, since the default
        ' one may be the dialog whose OK led here, and that can't be shown again while it is open;
        ' it is disposed when it closes.
        Using Asked As New frmFileLocation
            Asked.ShowDialog()
        End Using
    End Sub
    ''' <summary>
    ''' Clears the form, then searches linearly over the first FormListCount entries of the parallel
    ''' arrays for the first entry whose customer and project both match. It fills the fields from
    ''' that entry and stops. With no match the form stays cleared and SelFormNo stays 0.
    ''' </summary>
    Private Sub DisplayForm(ByVal CustName As String, ByVal ProjName As String)
        Dim I As Integer

        ClearForm()

        For I = 0 To FormListCount - 1
            If CustName = CustomerName(I) And ProjName = ProjectName(I) Then
                ' Assigning this text fires txtFormNo_TextChanged, which pads it, for example "7"
                ' becomes "0007".
                txtFormNo.Text = FormNo(I)
                SelFormNo = CInt(FormNo(I))
                txtQtNo.Text = QuoteNo(I)
                txtInvNo.Text = InvNo(I)
                txtDONo.Text = DONo(I)
                comWarrantyType.Text = TypeOfWarranty(I)
                txtFrom.Text = CStr(FromDate(I))
                txtTo.Text = CStr(ToDate(I))
                ' DateDiff counts whole days from today to ToDate. An end date of today gives 0,
                ' which counts as under warranty, and yesterday gives -1, which counts as expired.
                If DateDiff(DateInterval.Day, Today, ToDate(I)) >= 0 Then
                    lblWarrantyStatus.Text = "Under Warranty"
                    lblWarrantyStatus.ForeColor = Color.Green
                Else
                    lblWarrantyStatus.Text = "Warranty Expired"
                    lblWarrantyStatus.ForeColor = Color.Red
                End If
                ' Val reads the leading number and Format keeps two decimals. For example
                ' "1234.5abc" becomes 1234.5, shown as "1234.50", and a non-numeric string becomes
                ' 0, shown as "0.00".
                txtWarrantyAmount.Text = Format(Val(WarrantyAmount(I)), "##0.00")
                txtProjectValue.Text = Format(Val(ProjectAmount(I)), "##0.00")
                txtISDate.Text = CStr(InsDate(I))
                txtProjectName.Text = ProjectName(I)
                txtSiteName.Text = SiteName(I)
                txtContactPerson.Text = Contact(I)
                txtCompany.Text = CustomerName(I)
                txtMobile.Text = Mobile(I)
                txtTel.Text = Tel(I)
                txtFax.Text = Fax(I)
                txtEmail.Text = Email(I)
                txtWeb.Text = Web(I)
                txtNotes.Text = Notes(I)
                Exit Sub

            End If
        Next
    End Sub
    ''' <summary>
    ''' Splits the selected node's FullPath at its first backslash, the TreeView default
    ''' PathSeparator, into customer and project. It stores them as the selection and redraws the
    ''' form and items. A root node has no backslash, so both parts stay blank. Deeper paths keep
    ''' everything after the first separator, so "CustA\Proj1\X" gives project "Proj1\X".
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Dim CustPart As String
        Dim I As Integer
        Dim length As Integer
        Dim J As Integer
        Dim ProjPart As String
        Dim Chars() As String
        Dim NodePath As String = ""

        CustPart = ""
        ProjPart = ""

        ' This runs before SelCustomer, SelProject and SelFormNo change, so the prompt names and
        ' saves the previously selected project.
        AskToSave()
        NodePath = e.Node.FullPath

        length = Len(NodePath)

        ' This array has length + 1 slots. The last slot is left empty, so the project loop below
        ' that reads up to index length adds nothing for it.
        ReDim Chars(length)

        ' Copies the path one character at a time into Chars. Inside a Form, Left and Right
        ' resolve to control properties, so the Strings module qualifier is needed.
        For I = 0 To length - 1
            Chars(I) = Strings.Left(NodePath, 1)
            NodePath = Strings.Right(NodePath, Len(NodePath) - 1)
        Next

        ' For "CustA\Proj1" the length is 11 and the backslash is found at I = 5. Chars(0..4)
        ' gives CustPart "CustA", and Chars(6..11) gives ProjPart "Proj1", where Chars(11) is the
        ' empty spare slot.
        For I = 0 To length - 1
            If Chars(I) = "\" Then
                For J = 0 To I - 1
                    CustPart = CustPart & Chars(J)
                Next
                For J = I + 1 To length
                    ProjPart = ProjPart & Chars(J)
                Next
                Exit For
            End If
        Next

        SelCustomer = CustPart
        SelProject = ProjPart

        ' DisplayForm goes through ClearForm, which empties SelSystem and the system list.
        ' ShowItems at the end therefore hides the item grid unless ShowForm selects a system in
        ' between.
        DisplayForm(CustPart, ProjPart)
        ShowForm()

        ShowItems()

    End Sub


    ''' <summary>
    ''' Restores the default back colour, fore colour and a regular Arial 9 font on all 68 grid text
    ''' boxes (SlNo, IC, ID and Qty for each of the 17 rows). It then disables the row insert and
    ''' delete commands. All 68 boxes share one Font instance created at the top.
    ''' </summary>
    Private Sub UnSelRow()

        Dim Fnt As New Font("Arial", 9, FontStyle.Regular)

        With txtSlNo1

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtSlNo2

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtSlNo3

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtSlNo4

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtSlNo5

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtSlNo6

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtSlNo7

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtSlNo8

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtSlNo9

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtSlNo10

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtSlNo11

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtSlNo12

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtSlNo13

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtSlNo14

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtSlNo15

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtSlNo16

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtSlNo17

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtIC1

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtIC2

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtIC3

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtIC4

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtIC5

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtIC6

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtIC7

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtIC8

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtIC9

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtIC10

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtIC11

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtIC12

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtIC13

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtIC14

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtIC15

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtIC16

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtIC17

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtID1

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtID2

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtID3

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtID4

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtID5

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtID6

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtID7

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtID8

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtID9

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtID10

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtID11

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtID12

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtID13

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtID14

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtID15

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtID16

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtID17

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtQty1

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtQty2

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtQty3

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtQty4

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtQty5

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With

        With txtQty6

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtQty7

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtQty8

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtQty9

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtQty10

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtQty11

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtQty12

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtQty13

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtQty14

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtQty15

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtQty16

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        With txtQty17

            .BackColor = DefBackColor
            .ForeColor = DefForeColor
            .Font = Fnt

        End With


        ' Runs on every row button's LostFocus, so the row commands are enabled only while
        ' whatever else enables them has last done so after that focus change.
        InsertRowToolStripMenuItem.Enabled = False
        DelRowToolStripMenuItem.Enabled = False
        toolsInsertRow.Enabled = False
        toolsDelRow.Enabled = False
    End Sub

    ''' <summary>
    ''' Val keeps the leading number and "0000" pads it to at least four digits. For example "12"
    ''' becomes "0012", "abc" becomes "0000", and "12345" stays "12345". The result is unchanged by
    ''' a second pass, so the nested TextChanged that the assignment raises produces the same text.
    ''' </summary>
    Private Sub txtFormNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormNo.TextChanged
        txtFormNo.Text = Format(Val(txtFormNo.Text), "0000")
    End Sub

    ''' <summary>
    ''' Deletes every "SystemInstalled" record whose FormNo equals SelFormNo, moving on after each
    ''' record, deleted or not, for RecordCount steps. SelFormNo must still hold the form's number,
    ''' so this must run before ClearForm, which sets it to 0.
    ''' </summary>
    Private Sub DeleteSystemInstalled()
        Dim I As Integer

        MainClass = New Class1
        MainClass.OpenRecord("SystemInstalled")
        For I = 0 To MainClass.Record.RecordCount - 1
            If MainClass.Record.Fields("FormNo").Value = SelFormNo Then
                MainClass.Record.Delete(ADODB.AffectEnum.adAffectCurrent)
            End If
            MainClass.Record.MoveNext()
        Next
        MainClass.cnn.Close()
    End Sub
    ''' <summary>
    ''' Does the same walk as DeleteSystemInstalled over the "Service" recordset, removing every
    ''' record for SelFormNo, with the same need to run before ClearForm.
    ''' </summary>
    Private Sub DeleteServiceHistory()
        Dim I As Integer

        MainClass = New Class1
        MainClass.OpenRecord("Service")
        For I = 0 To MainClass.Record.RecordCount - 1
            If MainClass.Record.Fields("FormNo").Value = SelFormNo Then
                MainClass.Record.Delete(ADODB.AffectEnum.adAffectCurrent)
            End If
            MainClass.Record.MoveNext()
        Next
        MainClass.cnn.Close()
    End Sub



    ''' <summary>
    ''' PageNo is kept equal to the scroll value, and the page is redrawn. Every code path that sets
    ''' VScrollBar1.Value to a new value reaches DisplayPage through here.
    ''' </summary>
    Private Sub VScrollBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VScrollBar1.ValueChanged
        PageNo = VScrollBar1.Value
        DisplayPage(VScrollBar1.Value)
    End Sub

    ''' <summary>
    ''' Moves focus up one row in the Qty column. On row 0 with PageNo above 0, it scrolls up one
    ''' step instead, leaving RowNo at 0 and focus where it was. PageNo therefore acts as the offset
    ''' of the first visible row. On row 0 of page 0, txtQty1 just gets focus again. For example,
    ''' RowNo 5 becomes 4 and focus goes to txtQty5.
    ''' </summary>
    Private Sub ScrollUpQty()
        If RowNo = 0 And PageNo > 0 Then
            PageNo = PageNo - 1
            If PageNo < 0 Then PageNo = 0
            ' Assigning Value raises ValueChanged, which calls DisplayPage with the new PageNo.
            ' The value must lie between the bar's Minimum and Maximum, or the assignment throws.
            VScrollBar1.Value = PageNo
            Exit Sub
        End If

        If RowNo > 0 Then RowNo = RowNo - 1

        Select Case RowNo

            Case 0
                txtQty1.Focus()
            Case 1
                txtQty2.Focus()
            Case 2
                txtQty3.Focus()
            Case 3
                txtQty4.Focus()
            Case 4
                txtQty5.Focus()
            Case 5
                txtQty6.Focus()
            Case 6
                txtQty7.Focus()
            Case 7
                txtQty8.Focus()
            Case 8
                txtQty9.Focus()
            Case 9
                txtQty10.Focus()
            Case 10
                txtQty11.Focus()
            Case 11
                txtQty12.Focus()
            Case 12
                txtQty13.Focus()
            Case 13
                txtQty14.Focus()
            Case 14
                txtQty15.Focus()
            Case 15
                txtQty16.Focus()
            Case 16
                txtQty17.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Works like ScrollUpQty but moves focus within the ID column.
    ''' </summary>
    Private Sub ScrollUpID()
        If RowNo = 0 And PageNo > 0 Then
            PageNo = PageNo - 1
            If PageNo < 0 Then PageNo = 0
            VScrollBar1.Value = PageNo
            Exit Sub
        End If

        If RowNo > 0 Then RowNo = RowNo - 1

        Select Case RowNo

            Case 0
                txtID1.Focus()
            Case 1
                txtID2.Focus()
            Case 2
                txtID3.Focus()
            Case 3
                txtID4.Focus()
            Case 4
                txtID5.Focus()
            Case 5
                txtID6.Focus()
            Case 6
                txtID7.Focus()
            Case 7
                txtID8.Focus()
            Case 8
                txtID9.Focus()
            Case 9
                txtID10.Focus()
            Case 10
                txtID11.Focus()
            Case 11
                txtID12.Focus()
            Case 12
                txtID13.Focus()
            Case 13
                txtID14.Focus()
            Case 14
                txtID15.Focus()
            Case 15
                txtID16.Focus()
            Case 16
                txtID17.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Works like ScrollUpQty but moves focus within the IC column.
    ''' </summary>
    Private Sub ScrollUpIC()
        If RowNo = 0 And PageNo > 0 Then
            PageNo = PageNo - 1
            If PageNo < 0 Then PageNo = 0
            VScrollBar1.Value = PageNo
            Exit Sub
        End If

        If RowNo > 0 Then RowNo = RowNo - 1

        Select Case RowNo

            Case 0
                txtIC1.Focus()
            Case 1
                txtIC2.Focus()
            Case 2
                txtIC3.Focus()
            Case 3
                txtIC4.Focus()
            Case 4
                txtIC5.Focus()
            Case 5
                txtIC6.Focus()
            Case 6
                txtIC7.Focus()
            Case 7
                txtIC8.Focus()
            Case 8
                txtIC9.Focus()
            Case 9
                txtIC10.Focus()
            Case 10
                txtIC11.Focus()
            Case 11
                txtIC12.Focus()
            Case 12
                txtIC13.Focus()
            Case 13
                txtIC14.Focus()
            Case 14
                txtIC15.Focus()
            Case 15
                txtIC16.Focus()
            Case 16
                txtIC17.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Each row button's GotFocus stores its zero-based row, Button1 giving 0 up to Button17 giving
    ''' 16, and highlights that row through SelRow.
    ''' </summary>
    Private Sub Button1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.GotFocus
        RowNo = 0
        SelRow(RowNo)
    End Sub

    Private Sub Button2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.GotFocus
        RowNo = 1
        SelRow(RowNo)
    End Sub

    Private Sub Button3_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.GotFocus
        RowNo = 2
        SelRow(RowNo)
    End Sub
    Private Sub Button4_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.GotFocus
        RowNo = 3
        SelRow(RowNo)
    End Sub
    Private Sub Button5_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.GotFocus
        RowNo = 4
        SelRow(RowNo)
    End Sub
    Private Sub Button6_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.GotFocus
        RowNo = 5
        SelRow(RowNo)
    End Sub
    Private Sub Button7_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.GotFocus
        RowNo = 6
        SelRow(RowNo)
    End Sub
    Private Sub Button8_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.GotFocus
        RowNo = 7
        SelRow(RowNo)
    End Sub
    Private Sub Button9_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.GotFocus
        RowNo = 8
        SelRow(RowNo)
    End Sub
    Private Sub Button10_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.GotFocus
        RowNo = 9
        SelRow(RowNo)
    End Sub
    Private Sub Button11_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.GotFocus
        RowNo = 10
        SelRow(RowNo)
    End Sub
    Private Sub Button12_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.GotFocus
        RowNo = 11
        SelRow(RowNo)
    End Sub
    Private Sub Button13_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.GotFocus
        RowNo = 12
        SelRow(RowNo)
    End Sub
    Private Sub Button14_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.GotFocus
        RowNo = 13
        SelRow(RowNo)
    End Sub
    Private Sub Button15_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.GotFocus
        RowNo = 14
        SelRow(RowNo)
    End Sub
    Private Sub Button16_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.GotFocus
        RowNo = 15
        SelRow(RowNo)
    End Sub
    Private Sub Button17_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.GotFocus
        RowNo = 16
        SelRow(RowNo)
    End Sub


    ''' <summary>
    ''' One handler serves all 17 row buttons. Insert and Delete act on the item at PageNo + RowNo,
    ''' where RowNo was set by that button's GotFocus. For example, PageNo 10 with Button3 focused
    ''' gives RowNo 2 and item 12.
    ''' </summary>
    Private Sub Button1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Button1.KeyDown, Button9.KeyDown, Button8.KeyDown, Button7.KeyDown, Button6.KeyDown, Button5.KeyDown, Button4.KeyDown, Button3.KeyDown, Button2.KeyDown, Button16.KeyDown, Button15.KeyDown, Button14.KeyDown, Button13.KeyDown, Button12.KeyDown, Button11.KeyDown, Button10.KeyDown, Button17.KeyDown
        Select Case e.KeyCode

            Case Keys.Insert
                InsertRow(PageNo + RowNo)

            Case Keys.Delete
                DelRow(PageNo + RowNo)
        End Select
    End Sub

    ''' <summary>
    ''' Only Button1 handles KeyUp. Pressing Down sends focus to Button1 itself.
    ''' </summary>
    Private Sub Button1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Button1.KeyUp
        Select Case e.KeyCode

            Case Keys.Down

                Button1.Focus()
        End Select
    End Sub


    ''' <summary>
    ''' Any row button losing focus clears the highlighting on every row and disables the row
    ''' commands.
    ''' </summary>
    Private Sub Button1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.LostFocus, Button9.LostFocus, Button8.LostFocus, Button7.LostFocus, Button6.LostFocus, Button5.LostFocus, Button4.LostFocus, Button3.LostFocus, Button2.LostFocus, Button16.LostFocus, Button15.LostFocus, Button14.LostFocus, Button13.LostFocus, Button12.LostFocus, Button11.LostFocus, Button10.LostFocus, Button17.LostFocus
        UnSelRow()

    End Sub


    ''' <summary>
    ''' A double-click on any IC box calls ShowSelItems. No row is passed, so whatever RowNo
    ''' currently holds is what the call sees.
    ''' </summary>
    Private Sub txtIC1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIC1.DoubleClick, txtIC9.DoubleClick, txtIC8.DoubleClick, txtIC7.DoubleClick, txtIC6.DoubleClick, txtIC5.DoubleClick, txtIC4.DoubleClick, txtIC3.DoubleClick, txtIC2.DoubleClick, txtIC17.DoubleClick, txtIC16.DoubleClick, txtIC15.DoubleClick, txtIC14.DoubleClick, txtIC13.DoubleClick, txtIC12.DoubleClick, txtIC11.DoubleClick, txtIC10.DoubleClick
        ShowSelItems()
    End Sub

    ''' <summary>
    ''' Only the first-row boxes set RowNo on focus, to 0. Focusing a box in rows 2 to 17 leaves
    ''' RowNo as it was.
    ''' </summary>
    Private Sub txtIC1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIC1.GotFocus, txtID1.GotFocus, txtQty1.GotFocus, txtSlNo1.GotFocus
        RowNo = 0
    End Sub


    ''' <summary>
    ''' Draws offset 0 directly, then sets the bar. If the bar was elsewhere, ValueChanged draws
    ''' offset 0 a second time.
    ''' </summary>
    Private Sub PageHome()
        PageNo = 0
        DisplayPage(PageNo)
        VScrollBar1.Value = 0
    End Sub

    ''' <summary>
    ''' Jumps to the fixed offset 483 and then moves the bar there. The bar's Maximum must be at
    ''' least 483 or the Value assignment throws.
    ''' </summary>
    Private Sub PageEnd()
        PageNo = 483
        DisplayPage(PageNo)
        VScrollBar1.Value = PageNo
    End Sub


End Class
