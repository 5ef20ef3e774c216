' Positions and styles a fixed grid of 17 item rows inside the gbItems group box. The grid has a
' header row of read-only caption boxes and a column of small flat buttons on the left. Each row
' then has serial number, item code, description and quantity text boxes, and a vertical scroll
' bar sits at the right edge. Every position is computed from a few local widths and offsets, and
' most controls are placed relative to the Right or Bottom of a control set earlier, so the blocks
' must run in the order written; a block moved above the control it reads from would be placed
' using stale coordinates. Tab indexes set here fix keyboard order across rows and put the buttons
' after every grid cell. The scroll bar's page size comes from the form's TotalRows member.
Partial Public Class frmInstallationForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets only geometry, fonts, colours and tab order; it creates no controls, so every control
    ''' it names must already exist on the form when it runs. Running it again gives the same
    ''' layout, because every value comes from the local constants below or from controls this
    ''' method has itself just positioned.
    ''' </summary>
    Private Sub ArrangeGbItems()
        'Note : This should not change later
        Dim HeadingHgt As Integer
        ' SlNoFont (Arial 9) is shared by every data cell in the grid, not only the serial number
        ' column; HItemFont (Arial 10 bold italic, in points) is used only for the four header
        ' boxes.
        Dim SlNoFont As New Font("Arial", 9)
        Dim HItemFont As New Font("Arial", 10, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point)
        Dim ButtonWid As Integer, ButtonHgt As Integer
        ' Column widths in pixels total 50 + 120 + 480 + 50 = 700. The scroll bar position at the
        ' end adds them up again, so changing a width here moves the bar as well as the columns.
        Dim SlNoWid As Integer = 50, ItemCodeWid As Integer = 120, ItemDescriptionWid As Integer = 480, QtyWid As Integer = 50
        ' HCHeight is a nominal row height used only for the group box and scroll bar heights;
        ' each actual row top comes from a text box's Bottom. HCXPos starts as the 10-pixel left
        ' margin for the button column and is reassigned further down, so later uses see a
        ' different value. HeadingHgt begins as the caption's top (20) and is later raised by 30
        ' to give the header row's top, 50.
        Dim HCHeight As Integer = 19, HCXPos As Integer = 10 : HeadingHgt = 20
        ' Group box origin on the form: 240 across and 285 down.
        Dim ItemsGbLeft As Integer = 240, ItemsGbTop As Integer = 285
        ' W is a one-pixel overlap. Each cell starts at the previous cell's Right or Bottom minus
        ' 1, so neighbouring borders share one pixel line instead of drawing a double border.
        Const W As Integer = 1

        'Main gbItems
        gbItems.Left = ItemsGbLeft : gbItems.Top = ItemsGbTop
        ' Width 770 spans the grid from x = 10 to the scroll bar's right edge at 762, with a
        ' little margin.
        gbItems.Width = 770
        ' HeadingHgt is still 20 here, so the height is 20 + 19 * 19 + 40 = 421 pixels; this must
        ' be computed before HeadingHgt is increased below.
        gbItems.Height = HeadingHgt + 19 * HCHeight + 40

        ' Headings
        With lblHeading
            ' The caption sits at x = 45, y = 20, which is the header row's left edge before the
            ' one-pixel overlap is applied.
            .Left = HCXPos + 35
            .Top = HeadingHgt
        End With

        'New 19.10.2013
        HeadingHgt = HeadingHgt + 30

        'SlNo
        With txtHSlNo
            ' The header row sits at top 50. Its left edge is 10 + 35 - 1 = 44, one pixel inside
            ' the right edge of the button column (10 + 35 = 45).
            .Left = HCXPos + 35 - W : .Top = HeadingHgt : .Width = SlNoWid
            ' The header boxes are read-only text boxes styled gray with white text, so they act
            ' as captions rather than inputs.
            .Font = HItemFont : .BackColor = Color.Gray : .ForeColor = Color.White
            .Text = "Sl No" : .ReadOnly = True
        End With

        'ItemCode
        With txtHItemCode
            ' Each header box starts one pixel left of the previous one's right edge, so the item
            ' code header is at 44 + 50 - 1 = 93.
            .Left = txtHSlNo.Left + txtHSlNo.Width - W : .Top = HeadingHgt : .Width = ItemCodeWid
            .Font = HItemFont : .BackColor = Color.Gray : .ForeColor = Color.White
            .Text = "Item Code" : .ReadOnly = True
        End With

        'Descripton
        With txtHItemDescription
            ' The description header is at 93 + 120 - 1 = 212.
            .Left = txtHItemCode.Left + txtHItemCode.Width - W : .Top = HeadingHgt : .Width = ItemDescriptionWid
            .Font = HItemFont : .BackColor = Color.Gray : .ForeColor = Color.White
            .Text = "Item Description" : .ReadOnly = True
        End With

        'Qty
        With txtHQty
            ' The quantity header is at 212 + 480 - 1 = 691, so its right edge is 741.
            .Left = txtHItemDescription.Left + txtHItemDescription.Width - W : .Top = HeadingHgt : .Width = QtyWid
            .Font = HItemFont : .BackColor = Color.Gray : .ForeColor = Color.White
            .Text = "Qty" : .ReadOnly = True
        End With

        'Buttons
        ButtonWid = 35 : ButtonHgt = 21
        ' The first button sits directly under the header row (header bottom minus W) at x = 10.
        ' Button2 to Button17 then stack below it in order, each reading the bottom of the one
        ' before.
        With Button1
            .Width = ButtonWid : .Height = ButtonHgt : .Left = HCXPos
            .Top = txtHSlNo.Bottom - W : .FlatStyle = FlatStyle.Flat
            ' Button tab indexes run from 300 to 316, above the last grid cell (295), so Tab
            ' visits every row's cells before reaching any button.
            .TabIndex = 300
        End With
        With Button2
            ' Each button's top is the previous button's bottom minus 1, which gives a fixed
            ' 20-pixel step from the 21-pixel height. The text rows instead step by their own text
            ' box height, which this method does not set.
            .Width = ButtonWid : .Height = ButtonHgt : .Left = HCXPos : .Top = Button1.Bottom - W
            .FlatStyle = FlatStyle.Flat
            .TabIndex = 301
        End With
        With Button3
            .Width = ButtonWid : .Height = ButtonHgt : .Left = HCXPos : .Top = Button2.Bottom - W
            .FlatStyle = FlatStyle.Flat
            .TabIndex = 302
        End With
        With Button4
            .Width = ButtonWid : .Height = ButtonHgt : .Left = HCXPos : .Top = Button3.Bottom - W
            .FlatStyle = FlatStyle.Flat
            .TabIndex = 303
        End With
        With Button5
            .Width = ButtonWid : .Height = ButtonHgt : .Left = HCXPos : .Top = Button4.Bottom - W
            .FlatStyle = FlatStyle.Flat
            .TabIndex = 304
        End With
        With Button6
            .Width = ButtonWid : .Height = ButtonHgt : .Left = HCXPos : .Top = Button5.Bottom - W
            .FlatStyle = FlatStyle.Flat
            .TabIndex = 305
        End With
        With Button7
            .Width = ButtonWid : .Height = ButtonHgt : .Left = HCXPos : .Top = Button6.Bottom - W
            .FlatStyle = FlatStyle.Flat
            .TabIndex = 306
        End With
        With Button8
            .Width = ButtonWid : .Height = ButtonHgt : .Left = HCXPos : .Top = Button7.Bottom - W
            .FlatStyle = FlatStyle.Flat
            .TabIndex = 307
        End With
        With Button9
            .Width = ButtonWid : .Height = ButtonHgt : .Left = HCXPos : .Top = Button8.Bottom - W
            .FlatStyle = FlatStyle.Flat
            .TabIndex = 308
        End With
        With Button10
            .Width = ButtonWid : .Height = ButtonHgt : .Left = HCXPos : .Top = Button9.Bottom - W
            .FlatStyle = FlatStyle.Flat
            .TabIndex = 309
        End With
        With Button11
            .Width = ButtonWid : .Height = ButtonHgt : .Left = HCXPos : .Top = Button10.Bottom - W
            .FlatStyle = FlatStyle.Flat
            .TabIndex = 310
        End With
        With Button12
            .Width = ButtonWid : .Height = ButtonHgt : .Left = HCXPos : .Top = Button11.Bottom - W
            .FlatStyle = FlatStyle.Flat
            .TabIndex = 311
        End With
        With Button13
            .Width = ButtonWid : .Height = ButtonHgt : .Left = HCXPos : .Top = Button12.Bottom - W
            .FlatStyle = FlatStyle.Flat
            .TabIndex = 312
        End With
        With Button14
            .Width = ButtonWid : .Height = ButtonHgt : .Left = HCXPos : .Top = Button13.Bottom - W
            .FlatStyle = FlatStyle.Flat
            .TabIndex = 313
        End With
        With Button15
            .Width = ButtonWid : .Height = ButtonHgt : .Left = HCXPos : .Top = Button14.Bottom - W
            .FlatStyle = FlatStyle.Flat
            .TabIndex = 314
        End With
        With Button16
            .Width = ButtonWid : .Height = ButtonHgt : .Left = HCXPos : .Top = Button15.Bottom - W
            .FlatStyle = FlatStyle.Flat
            .TabIndex = 315
        End With
        With Button17
            .Width = ButtonWid : .Height = ButtonHgt : .Left = HCXPos : .Top = Button16.Bottom - W
            .FlatStyle = FlatStyle.Flat
            .TabIndex = 316
        End With

        'SlNo
        HCXPos = Button1.Right - 1
        ' HCXPos has just been reset to Button1.Right - 1 = 44, the same left edge as the header
        ' row, so the serial column lines up under its caption. HCXPos stays 44 from here on, and
        ' the scroll bar calculation depends on that.
        With txtSlNo1
            ' Tab indexes advance by 18 per row. Row n gets 4 + 18(n - 1) for its serial cell and
            ' the next three numbers for item code, description and quantity, so Tab moves across
            ' a row before dropping to the next; row 17 starts at 292.
            .Left = HCXPos : .Top = txtHSlNo.Bottom - W : .Width = SlNoWid : .TabIndex = 4
            ' Serial cells are read-only and centred. The white back colour is set explicitly
            ' because a read-only TextBox otherwise shows the system control colour.
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center : .ReadOnly = True
            .BackColor = Color.White
        End With
        With txtSlNo2
            ' Each serial box's top chains from the box above it. The item code column takes its
            ' row tops from this column, while the description and quantity columns chain within
            ' themselves, so the four columns stay level only while their text boxes have equal
            ' heights.
            .Left = HCXPos : .Top = txtSlNo1.Bottom - W : .Width = SlNoWid : .TabIndex = 22
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center : .ReadOnly = True
            .BackColor = Color.White
        End With
        With txtSlNo3
            .Left = HCXPos : .Top = txtSlNo2.Bottom - W : .Width = SlNoWid : .TabIndex = 40
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center : .ReadOnly = True
            .BackColor = Color.White
        End With
        With txtSlNo4
            .Left = HCXPos : .Top = txtSlNo3.Bottom - W : .Width = SlNoWid : .TabIndex = 58
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center : .ReadOnly = True
            .BackColor = Color.White
        End With
        With txtSlNo5
            .Left = HCXPos : .Top = txtSlNo4.Bottom - W : .Width = SlNoWid : .TabIndex = 76
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center : .ReadOnly = True
            .BackColor = Color.White
        End With
        With txtSlNo6
            .Left = HCXPos : .Top = txtSlNo5.Bottom - W : .Width = SlNoWid : .TabIndex = 94
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center : .ReadOnly = True
            .BackColor = Color.White
        End With
        With txtSlNo7
            .Left = HCXPos : .Top = txtSlNo6.Bottom - W : .Width = SlNoWid : .TabIndex = 112
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center : .ReadOnly = True
            .BackColor = Color.White
        End With
        With txtSlNo8
            .Left = HCXPos : .Top = txtSlNo7.Bottom - W : .Width = SlNoWid : .TabIndex = 130
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center : .ReadOnly = True
            .BackColor = Color.White
        End With
        With txtSlNo9
            .Left = HCXPos : .Top = txtSlNo8.Bottom - W : .Width = SlNoWid : .TabIndex = 148
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center : .ReadOnly = True
            .BackColor = Color.White
        End With
        With txtSlNo10
            .Left = HCXPos : .Top = txtSlNo9.Bottom - W : .Width = SlNoWid : .TabIndex = 166
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center : .ReadOnly = True
            .BackColor = Color.White
        End With
        With txtSlNo11
            .Left = HCXPos : .Top = txtSlNo10.Bottom - W : .Width = SlNoWid : .TabIndex = 184
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center : .ReadOnly = True
            .BackColor = Color.White
        End With
        With txtSlNo12
            .Left = HCXPos : .Top = txtSlNo11.Bottom - W : .Width = SlNoWid : .TabIndex = 202
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center : .ReadOnly = True
            .BackColor = Color.White
        End With
        With txtSlNo13
            .Left = HCXPos : .Top = txtSlNo12.Bottom - W : .Width = SlNoWid : .TabIndex = 220
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center : .ReadOnly = True
            .BackColor = Color.White
        End With
        With txtSlNo14
            .Left = HCXPos : .Top = txtSlNo13.Bottom - W : .Width = SlNoWid : .TabIndex = 238
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center : .ReadOnly = True
            .BackColor = Color.White
        End With
        With txtSlNo15
            .Left = HCXPos : .Top = txtSlNo14.Bottom - W : .Width = SlNoWid : .TabIndex = 256
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center : .ReadOnly = True
            .BackColor = Color.White
        End With
        With txtSlNo16
            .Left = HCXPos : .Top = txtSlNo15.Bottom - W : .Width = SlNoWid : .TabIndex = 274
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center : .ReadOnly = True
            .BackColor = Color.White
        End With
        With txtSlNo17
            .Left = HCXPos : .Top = txtSlNo16.Bottom - W : .Width = SlNoWid : .TabIndex = 292
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center : .ReadOnly = True
            .BackColor = Color.White
        End With

        'Item Code
        With txtIC1
            ' Item code row 1 takes its top from the item code header. Its left edge is the serial
            ' box's right minus 1, which is 44 + 50 - 1 = 93, matching the header above it.
            .Left = txtSlNo1.Right - W : .Top = txtHItemCode.Bottom - W : .Width = ItemCodeWid : .TabIndex = 5
            .Font = SlNoFont
        End With
        With txtIC2
            ' Row 2's top is txtSlNo1.Bottom - W, which equals txtSlNo2.Top, so the box sits level
            ' with the serial cell beside it without reading that cell directly. The same pattern
            ' repeats for every later row.
            .Left = txtSlNo2.Right - W : .Top = txtSlNo1.Bottom - W : .Width = ItemCodeWid : .TabIndex = 23
            .Font = SlNoFont
        End With
        With txtIC3
            .Left = txtSlNo3.Right - W : .Top = txtSlNo2.Bottom - W : .Width = ItemCodeWid : .TabIndex = 41
            .Font = SlNoFont
        End With
        With txtIC4
            .Left = txtSlNo4.Right - W : .Top = txtSlNo3.Bottom - W : .Width = ItemCodeWid : .TabIndex = 59
            .Font = SlNoFont
        End With
        With txtIC5
            .Left = txtSlNo5.Right - W : .Top = txtSlNo4.Bottom - W : .Width = ItemCodeWid : .TabIndex = 77
            .Font = SlNoFont
        End With
        With txtIC6
            .Left = txtSlNo6.Right - W : .Top = txtSlNo5.Bottom - W : .Width = ItemCodeWid : .TabIndex = 95
            .Font = SlNoFont
        End With
        With txtIC7
            .Left = txtSlNo7.Right - W : .Top = txtSlNo6.Bottom - W : .Width = ItemCodeWid : .TabIndex = 113
            .Font = SlNoFont
        End With
        With txtIC8
            .Left = txtSlNo8.Right - W : .Top = txtSlNo7.Bottom - W : .Width = ItemCodeWid : .TabIndex = 131
            .Font = SlNoFont
        End With
        With txtIC9
            .Left = txtSlNo9.Right - W : .Top = txtSlNo8.Bottom - W : .Width = ItemCodeWid : .TabIndex = 149
            .Font = SlNoFont
        End With
        With txtIC10
            .Left = txtSlNo10.Right - W : .Top = txtSlNo9.Bottom - W : .Width = ItemCodeWid : .TabIndex = 167
            .Font = SlNoFont
        End With
        With txtIC11
            .Left = txtSlNo11.Right - W : .Top = txtSlNo10.Bottom - W : .Width = ItemCodeWid : .TabIndex = 185
            .Font = SlNoFont
        End With
        With txtIC12
            .Left = txtSlNo12.Right - W : .Top = txtSlNo11.Bottom - W : .Width = ItemCodeWid : .TabIndex = 203
            .Font = SlNoFont
        End With
        With txtIC13
            .Left = txtSlNo13.Right - W : .Top = txtSlNo12.Bottom - W : .Width = ItemCodeWid : .TabIndex = 221
            .Font = SlNoFont
        End With
        With txtIC14
            .Left = txtSlNo14.Right - W : .Top = txtSlNo13.Bottom - W : .Width = ItemCodeWid : .TabIndex = 239
            .Font = SlNoFont
        End With
        With txtIC15
            .Left = txtSlNo15.Right - W : .Top = txtSlNo14.Bottom - W : .Width = ItemCodeWid : .TabIndex = 257
            .Font = SlNoFont
        End With
        With txtIC16
            .Left = txtSlNo16.Right - W : .Top = txtSlNo15.Bottom - W : .Width = ItemCodeWid : .TabIndex = 275
            .Font = SlNoFont
        End With
        With txtIC17
            .Left = txtSlNo17.Right - W : .Top = txtSlNo16.Bottom - W : .Width = ItemCodeWid : .TabIndex = 293
            .Font = SlNoFont
        End With

        'Item Description
        With txtID1
            ' Every description box is placed at txtIC1's right minus 1, which is 93 + 120 - 1 =
            ' 212, rather than at its own row's item code box. The x position is still right
            ' because all item code boxes share the same left edge and width.
            .Left = txtIC1.Right - W : .Top = txtHItemDescription.Bottom - W : .Width = ItemDescriptionWid : .TabIndex = 6
            .Font = SlNoFont
        End With
        With txtID2
            ' Description rows after the first take their top from the description box above, not
            ' from the serial column.
            .Left = txtIC1.Right - W : .Top = txtID1.Bottom - W : .Width = ItemDescriptionWid : .TabIndex = 24
            .Font = SlNoFont
        End With
        With txtID3
            .Left = txtIC1.Right - W : .Top = txtID2.Bottom - W : .Width = ItemDescriptionWid : .TabIndex = 42
            .Font = SlNoFont
        End With
        With txtID4
            .Left = txtIC1.Right - W : .Top = txtID3.Bottom - W : .Width = ItemDescriptionWid : .TabIndex = 60
            .Font = SlNoFont
        End With
        With txtID5
            .Left = txtIC1.Right - W : .Top = txtID4.Bottom - W : .Width = ItemDescriptionWid : .TabIndex = 78
            .Font = SlNoFont
        End With
        With txtID6
            .Left = txtIC1.Right - W : .Top = txtID5.Bottom - W : .Width = ItemDescriptionWid : .TabIndex = 96
            .Font = SlNoFont
        End With
        With txtID7
            .Left = txtIC1.Right - W : .Top = txtID6.Bottom - W : .Width = ItemDescriptionWid : .TabIndex = 114
            .Font = SlNoFont
        End With
        With txtID8
            .Left = txtIC1.Right - W : .Top = txtID7.Bottom - W : .Width = ItemDescriptionWid : .TabIndex = 132
            .Font = SlNoFont
        End With
        With txtID9
            .Left = txtIC1.Right - W : .Top = txtID8.Bottom - W : .Width = ItemDescriptionWid : .TabIndex = 150
            .Font = SlNoFont
        End With
        With txtID10
            .Left = txtIC1.Right - W : .Top = txtID9.Bottom - W : .Width = ItemDescriptionWid : .TabIndex = 168
            .Font = SlNoFont
        End With
        With txtID11
            .Left = txtIC1.Right - W : .Top = txtID10.Bottom - W : .Width = ItemDescriptionWid : .TabIndex = 186
            .Font = SlNoFont
        End With
        With txtID12
            .Left = txtIC1.Right - W : .Top = txtID11.Bottom - W : .Width = ItemDescriptionWid : .TabIndex = 204
            .Font = SlNoFont
        End With
        With txtID13
            .Left = txtIC1.Right - W : .Top = txtID12.Bottom - W : .Width = ItemDescriptionWid : .TabIndex = 222
            .Font = SlNoFont
        End With
        With txtID14
            .Left = txtIC1.Right - W : .Top = txtID13.Bottom - W : .Width = ItemDescriptionWid : .TabIndex = 240
            .Font = SlNoFont
        End With
        With txtID15
            .Left = txtIC1.Right - W : .Top = txtID14.Bottom - W : .Width = ItemDescriptionWid : .TabIndex = 258
            .Font = SlNoFont
        End With
        With txtID16
            .Left = txtIC1.Right - W : .Top = txtID15.Bottom - W : .Width = ItemDescriptionWid : .TabIndex = 276
            .Font = SlNoFont
        End With
        With txtID17
            .Left = txtIC1.Right - W : .Top = txtID16.Bottom - W : .Width = ItemDescriptionWid : .TabIndex = 294
            .Font = SlNoFont
        End With
        'Qty
        With txtQty1
            ' Every quantity box uses txtID1's right minus 1, which is 212 + 480 - 1 = 691, the
            ' same left edge as the quantity header. These boxes are centred like the serial
            ' column but remain editable.
            .Left = txtID1.Right - W : .Top = txtHQty.Bottom - W : .Width = QtyWid : .TabIndex = 7
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center
        End With
        With txtQty2
            .Left = txtID1.Right - W : .Top = txtQty1.Bottom - W : .Width = QtyWid : .TabIndex = 25
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center
        End With
        With txtQty3
            .Left = txtID1.Right - W : .Top = txtQty2.Bottom - W : .Width = QtyWid : .TabIndex = 43
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center
        End With
        With txtQty4
            .Left = txtID1.Right - W : .Top = txtQty3.Bottom - W : .Width = QtyWid : .TabIndex = 61
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center
        End With
        With txtQty5
            .Left = txtID1.Right - W : .Top = txtQty4.Bottom - W : .Width = QtyWid : .TabIndex = 79
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center
        End With
        With txtQty6
            .Left = txtID1.Right - W : .Top = txtQty5.Bottom - W : .Width = QtyWid : .TabIndex = 97
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center
        End With
        With txtQty7
            .Left = txtID1.Right - W : .Top = txtQty6.Bottom - W : .Width = QtyWid : .TabIndex = 115
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center
        End With
        With txtQty8
            .Left = txtID1.Right - W : .Top = txtQty7.Bottom - W : .Width = QtyWid : .TabIndex = 133
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center
        End With
        With txtQty9
            .Left = txtID1.Right - W : .Top = txtQty8.Bottom - W : .Width = QtyWid : .TabIndex = 151
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center
        End With
        With txtQty10
            .Left = txtID1.Right - W : .Top = txtQty9.Bottom - W : .Width = QtyWid : .TabIndex = 169
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center
        End With
        With txtQty11
            .Left = txtID1.Right - W : .Top = txtQty10.Bottom - W : .Width = QtyWid : .TabIndex = 187
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center
        End With
        With txtQty12
            .Left = txtID1.Right - W : .Top = txtQty11.Bottom - W : .Width = QtyWid : .TabIndex = 205
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center
        End With
        With txtQty13
            .Left = txtID1.Right - W : .Top = txtQty12.Bottom - W : .Width = QtyWid : .TabIndex = 223
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center
        End With
        With txtQty14
            .Left = txtID1.Right - W : .Top = txtQty13.Bottom - W : .Width = QtyWid : .TabIndex = 241
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center
        End With
        With txtQty15
            .Left = txtID1.Right - W : .Top = txtQty14.Bottom - W : .Width = QtyWid : .TabIndex = 259
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center
        End With
        With txtQty16
            .Left = txtID1.Right - W : .Top = txtQty15.Bottom - W : .Width = QtyWid : .TabIndex = 277
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center
        End With
        With txtQty17
            .Left = txtID1.Right - W : .Top = txtQty16.Bottom - W : .Width = QtyWid : .TabIndex = 295
            .Font = SlNoFont : .TextAlign = HorizontalAlignment.Center
        End With
        'Vertical Scroll Bar
        With VScrollBar1
            ' HCXPos is 44 at this point, so the bar's left edge is 44 + 700 - 2 = 742, just past
            ' the quantity column's right edge at 741. Its right edge, 762, falls inside the group
            ' box width of 770.
            .Left = HCXPos + SlNoWid + ItemCodeWid + ItemDescriptionWid + QtyWid - 2 : .Width = 20
            ' The bar starts level with the first data row and is 18 * 19 = 342 pixels tall. Its
            ' range is 0 to 499, but as with any WinForms scroll bar, the highest value a user can
            ' reach by scrolling is Maximum - LargeChange + 1.
            .Top = txtQty1.Top : .Height = 18 * HCHeight : .Maximum = 499 : .Minimum = 0
            ' LargeChange takes TotalRows' value at the moment this runs, so a click on the track
            ' moves the value by that many. A later change to TotalRows does not affect the bar
            ' unless LargeChange is assigned again.
            .LargeChange = TotalRows
        End With

    End Sub

End Class
