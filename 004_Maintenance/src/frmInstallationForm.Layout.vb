' Lays out the installation form's controls in code. ArrangeControls first runs ShowForm and
' ShowItems, then sets pixel positions and sizes for a left search panel (search box, project-type
' list, project tree) and for several group boxes of label/field pairs. Each group follows one
' grid: labels sit at a left margin, fields sit to the right of one chosen label's width plus a
' 20-pixel gap, and rows step 25 pixels apart. Group sizes are computed from the same numbers so
' the fields fit inside. Shared locals carry margins and widths from group to group, so changing
' one shifts every later group that reads it.
Imports ADODB
Imports Items
Imports Customer
Imports SystemInstalled


Partial Public Class frmInstallationForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Positions here read label widths and other controls' edges at the moment each With block
    ''' runs, so the order of the blocks decides which values are used.
    ''' </summary>
    Private Sub ArrangeControls()

        ShowForm()
        ShowItems()

        Dim LabelLeft As Integer
        Dim FirstTop As Integer
        Dim FieldWidth As Integer

        Dim My_CALeft As Integer
        Dim My_CATop As Integer
        Dim textwidth As Integer
        Dim Hl As Integer
        Dim spacing As Integer
        Dim Vl As Integer
        Dim Vt As Integer

        Me.MaximizeBox = False
        Me.BackColor = Color.Tan

        With SelectItems1

            .Top = gbProject.Bottom - 50
            .Left = TreeView1.Right + 100
            .Width = 600
            .Height = 500

        End With

        ' Grid constants: 10,20 is the first label's offset, 175 the field width, 25 the row pitch
        ' and 20 the label-to-field gap. Vl,Vt (10,10) is the origin every group box below takes
        ' inside its own container.
        My_CALeft = 10
        My_CATop = 20
        textwidth = 175
        spacing = 25
        Hl = 20
        Vl = 10
        Vt = 10
        ' Each text box below gets this 50-character limit on typed input.
        Dim MaxLength As Integer = 50

        Dim top As Integer = 50


        With lblSearch

            .Left = 10
            .Top = top + 12
            .BackColor = Color.White
            .Font = New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Pixel)

        End With

        With txtSearch

            .Left = lblSearch.Right + 5
            ' lblSearch sits at top 62 (50 + 12), and the search box beside it is raised 2 pixels
            ' to 60.
            .Top = lblSearch.Top - 2
            .Width = 162
            .TabIndex = 1
            .Font = New Font("Arial", 9, FontStyle.Regular, GraphicsUnit.Point)

        End With


        ' A 235x662 backdrop that starts at the search row's base top. SendToBack puts it beneath
        ' the panel controls in z-order, so they draw over it.
        With picMain
            .Left = 0
            .Top = top
            .Height = 662
            .Width = 235
            .SendToBack()
        End With

        With lblTypeOfProjects
            .Left = 8
            .Top = txtSearch.Bottom + 7
            .ForeColor = Color.White
            .Font = New Font("Arial", 9, FontStyle.Bold, GraphicsUnit.Point)
            .BackColor = Choco
        End With

        With lstType
            .Left = 6
            .Top = lblTypeOfProjects.Bottom + 3
            ' The list spans the search label plus box. For example, a 60-pixel label gives 162 +
            ' 60 + 13 = 235 pixels.
            .Width = txtSearch.Width + lblSearch.Width + 13
            .Height = 72
        End With

        With lblSelectedProjects
            .Left = 8
            .Top = lstType.Bottom + 2
            .ForeColor = Color.White
            .Font = New Font("Arial", 9, FontStyle.Bold, GraphicsUnit.Point)
            .BackColor = Choco
        End With

        With TreeView1
            .Left = lstType.Left
            .Top = lblSelectedProjects.Bottom + 5
            .Width = lstType.Width
            .Height = 510
            ' Sort orders the tree's existing nodes by their text.
            .Sort()
        End With

        With TabControl1
            .Left = gbProject.Right + 20
            .Top = gbProject.Top
            .Height = 225
            .Width = 332
            .TabIndex = 316
        End With

        With gbCustomer

            .Left = Vl
            .Top = Vt
            .Width = My_CALeft + lblContactPerson.Width + Hl + textwidth + 10
            ' Width is 10 + label width + 20 + 175 + 10, so a 90-pixel label gives 305. Height is
            ' 10 + 6*25 + 15 = 175, which covers six rows whose tops run from 20 to 145.
            .Height = Vt + (6 * spacing) + 15

        End With
        With lblContactPerson
            .Left = My_CALeft
            .Top = My_CATop
        End With
        With txtContactPerson
            ' Every field in this group aligns on lblContactPerson's width, so any longer label in
            ' this column would reach under its field.
            .Left = My_CALeft + lblContactPerson.Width + Hl
            .Top = My_CATop
            .Width = textwidth
            .MaxLength = MaxLength
        End With

        With lblMobile
            .Left = My_CALeft
            .Top = My_CATop + (spacing * 1)
        End With
        With txtMobile
            .Left = My_CALeft + lblContactPerson.Width + Hl
            .Top = My_CATop + (spacing * 1)
            .Width = textwidth
            .MaxLength = MaxLength
        End With
        With lblTel
            .Left = My_CALeft
            .Top = My_CATop + (spacing * 2)
        End With
        With txtTel
            .Left = My_CALeft + lblContactPerson.Width + Hl
            .Top = My_CATop + (spacing * 2)
            .Width = textwidth
            .MaxLength = MaxLength
        End With
        With lblFax
            .Left = My_CALeft
            .Top = My_CATop + (spacing * 3)
        End With
        With txtFax
            .Left = My_CALeft + lblContactPerson.Width + Hl
            .Top = My_CATop + (spacing * 3)
            .Width = textwidth
            .MaxLength = MaxLength
        End With
        With lblEmail
            .Left = My_CALeft
            .Top = My_CATop + (spacing * 4)
        End With
        With txtEmail
            .Left = My_CALeft + lblContactPerson.Width + Hl
            .Top = My_CATop + (spacing * 4)
            .Width = textwidth
            .MaxLength = MaxLength
        End With
        With lblWeb
            .Left = My_CALeft
            .Top = My_CATop + (spacing * 5)
        End With
        With txtWeb
            .Left = My_CALeft + lblContactPerson.Width + Hl
            .Top = My_CATop + (spacing * 5)
            .Width = textwidth
            .MaxLength = MaxLength
        End With

        ' FieldWidth holds the text-box width (175). LabelLeft and FirstTop restart the 10,20
        ' margins for the project group.
        LabelLeft = My_CALeft
        FirstTop = My_CATop
        FieldWidth = textwidth

        With gbProject
            ' gbProject is placed right of the tree at the search row's top (62), and every row
            ' aligns on lblISDate's width. Its height, 20 + 5*25 + 10 = 155, fits five rows at
            ' tops 20 to 120.
            .Left = TreeView1.Right + 12
            .Top = lblSearch.Top
            .Width = LabelLeft + lblISDate.Width + Hl + FieldWidth + 10
            .Height = FirstTop + (spacing * 5) + 10
        End With


        With lblCompany
            .Left = LabelLeft
            .Top = FirstTop
        End With

        With txtCompany
            .Left = LabelLeft + lblISDate.Width + Hl
            .Top = FirstTop
            .Width = FieldWidth
            .MaxLength = MaxLength
            ' Company, project name and form number are ReadOnly here. Site name and date take tab
            ' stops 2 and 3, after the search box's 1.
            .ReadOnly = True
            .TabIndex = 314
        End With

        With lblProjectName
            .Left = LabelLeft
            .Top = FirstTop + (spacing * 1)
        End With

        With txtProjectName
            .Left = LabelLeft + lblISDate.Width + Hl
            .Top = FirstTop + (spacing * 1)
            .Width = FieldWidth
            .MaxLength = MaxLength
            .ReadOnly = True
            .TabIndex = 315
        End With

        With lblSiteName
            .Left = LabelLeft
            .Top = FirstTop + (spacing * 2)
        End With

        With txtSiteName
            .Left = LabelLeft + lblISDate.Width + Hl
            .Top = FirstTop + (spacing * 2)
            .Width = FieldWidth
            .MaxLength = MaxLength
            .TabIndex = 2
        End With

        With lblISDate
            .Left = LabelLeft
            .Top = FirstTop + (spacing * 3)
        End With

        ' No Width is set for txtISDate or txtFormNo, so they keep the width they already had.
        With txtISDate
            .Left = LabelLeft + lblISDate.Width + Hl
            .Top = FirstTop + (spacing * 3)

            .MaxLength = MaxLength
            .TabIndex = 3
        End With
        With lblFormNo
            .Left = LabelLeft
            .Top = FirstTop + (spacing * 4)
        End With

        With txtFormNo
            .Left = LabelLeft + lblISDate.Width + Hl
            .Top = FirstTop + (spacing * 4)

            .MaxLength = MaxLength
            .ReadOnly = True
        End With



        'ws warranty status

        Dim My_WLeft As Integer = My_CALeft
        Dim My_WTop As Integer = My_CATop


        ' ComboWidth keeps the 175-pixel text width for the group width and the warranty combo.
        ' textwidth then drops to 100 for the date and amount boxes that follow.
        Dim ComboWidth As Integer
        ComboWidth = textwidth
        textwidth = 100

        With gbWarrantyStatus
            .Left = Vl
            .Top = Vt
            ' The width uses ComboWidth (175) because the combo is the widest field in this group.
            ' The height is 20 + 6*25 + 10 = 180.
            .Width = My_WLeft + lblTypeOfWarranty.Width + Hl + ComboWidth + 10
            .Height = My_WTop + (spacing * 6) + 10
        End With
        With lblStatus
            .Left = My_WLeft
            .Top = My_WTop
        End With

        With lblWarrantyStatus
            .Left = My_WLeft + lblTypeOfWarranty.Width + Hl
            ' The status value is lifted 5 pixels above the first row, while every later row is
            ' pushed 5 pixels down. Row tops run 15, 50, 75, 100, 125, 150.
            .Top = My_WTop - 5
            .Width = textwidth
        End With

        With lblTypeOfWarranty
            .Left = My_WLeft
            .Top = My_WTop + spacing + 5
        End With

        ' Only the combo keeps the 175 width. The date and amount boxes below use the reduced 100.
        With comWarrantyType
            .Left = My_WLeft + lblTypeOfWarranty.Width + Hl
            .Top = My_WTop + spacing + 5
            .Width = ComboWidth
            .TabIndex = 317
        End With

        With lblFrom
            .Left = My_WLeft
            .Top = My_WTop + (spacing * 2) + 5
        End With

        With txtFrom
            .Left = My_WLeft + lblTypeOfWarranty.Width + Hl
            .Top = My_WTop + (spacing * 2) + 5
            .Width = textwidth
            .MaxLength = MaxLength
            .TabIndex = 318
        End With

        With lblTo
            .Left = My_WLeft
            .Top = My_WTop + (spacing * 3) + 5
        End With

        With txtTo
            .Left = My_WLeft + lblTypeOfWarranty.Width + Hl
            .Top = My_WTop + (spacing * 3) + 5
            .Width = textwidth
            .MaxLength = MaxLength
            .TabIndex = 319
        End With

        With lblWarrantyAmount
            .Left = My_WLeft
            .Top = My_WTop + (spacing * 4) + 5
        End With

        With txtWarrantyAmount
            .Left = My_WLeft + lblTypeOfWarranty.Width + Hl
            .Top = My_WTop + (spacing * 4) + 5
            .Width = textwidth
            .MaxLength = MaxLength
            .TabIndex = 320
        End With

        With lblProjectValue
            .Left = My_WLeft
            .Top = My_WTop + (spacing * 5) + 5
        End With

        With txtProjectValue
            .Left = My_WLeft + lblTypeOfWarranty.Width + Hl
            .Top = My_WTop + (spacing * 5) + 5
            .Width = textwidth
            .MaxLength = MaxLength
            .TabIndex = 321
        End With


        With gbNotes
            .Left = Vl
            .Top = Vt
            .Width = 300
            .Height = 180
        End With

        ' The notes box fills the 300x180 group minus margins: 280 wide (10 each side) and 150
        ' tall, ending at 170, which is 10 above the bottom.
        With txtNotes
            .Left = My_CALeft
            .Top = My_CATop
            .Width = gbNotes.Width - 20
            .Height = gbNotes.Height - 30
        End With

        ' The margins restart at 10,20, and the fields narrow to 100 for the three reference
        ' numbers.
        LabelLeft = My_CALeft
        FirstTop = My_CATop
        FieldWidth = 100

        With gbReferences
            .Left = Vl
            .Top = Vt
            ' The width is 10 + lblQtNo.Width + 20 + 100 + 10, and the height is 20 + 3*25 + 10 =
            ' 105. Vl stands where the other groups use the label margin; both are 10, so changing
            ' only one shifts this width.
            .Width = Vl + lblQtNo.Width + Hl + FieldWidth + 10
            .Height = FirstTop + (spacing * 3) + 10
        End With

        With lblQtNo
            .Left = LabelLeft
            .Top = FirstTop
        End With

        With txtQtNo
            .Left = LabelLeft + lblQtNo.Width + Hl
            .Top = FirstTop
            .Width = FieldWidth
            .MaxLength = MaxLength
        End With

        With lblInvNo
            .Left = LabelLeft
            .Top = FirstTop + (spacing * 1)
        End With

        With txtInvNo
            .Left = LabelLeft + lblQtNo.Width + Hl
            .Top = FirstTop + (spacing * 1)
            .Width = FieldWidth
            .MaxLength = MaxLength
        End With

        With lblDONo
            .Left = LabelLeft
            .Top = FirstTop + (spacing * 2)
        End With

        With txtDONo
            .Left = LabelLeft + lblQtNo.Width + Hl
            .Top = FirstTop + (spacing * 2)
            .Width = FieldWidth
            .MaxLength = MaxLength
        End With


        With gbSystem
            ' Locals declared inside a With block are scoped to that block, so the lstSystem block
            ' declares the same four again. The group's 175 height comes from 20 + 150 + 5, and
            ' its 300 width from 280 + 20.
            Dim My_System As Integer = My_CALeft
            Dim My_SystemTop As Integer = My_CATop
            Dim My_Width As Integer = 280
            Dim My_Height As Integer = 150
            .Left = Vl
            .Top = Vt
            .Height = My_SystemTop + My_Height + 5
            .Width = My_Width + 20
        End With
        With lstSystem
            Dim My_System As Integer = My_CALeft
            Dim My_SystemTop As Integer = My_CATop
            Dim My_Width As Integer = 280
            Dim My_Height As Integer = 150

            .Left = My_System
            .Top = My_SystemTop
            .Width = My_Width
            .Height = My_Height
            ' Sorted keeps the list's items in alphabetical order as they are added.
            .Sorted = True
        End With

        With btService
            .Height = 40
            .Width = 120
            ' The service button sits 15 pixels under gbProject, left-aligned with it, so it
            ' follows wherever gbProject was placed above.
            .Top = gbProject.Bottom + 15
            .Left = gbProject.Left
            .BackColor = Choco
            .ForeColor = Color.White
            .Font = New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Pixel)
        End With

    End Sub
End Class
