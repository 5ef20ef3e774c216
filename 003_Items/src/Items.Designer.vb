Partial Class Items
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblItemCode = New System.Windows.Forms.Label()
        Me.lblItemDes = New System.Windows.Forms.Label()
        Me.txtItemCode = New System.Windows.Forms.TextBox()
        Me.txtItemDes = New System.Windows.Forms.TextBox()
        Me.lblSupplier = New System.Windows.Forms.Label()
        Me.comSupplier = New System.Windows.Forms.ComboBox()
        Me.txtHItemCode = New System.Windows.Forms.TextBox()
        Me.txtHItemDes = New System.Windows.Forms.TextBox()
        Me.txtIC1 = New System.Windows.Forms.TextBox()
        Me.txtIC2 = New System.Windows.Forms.TextBox()
        Me.txtIC3 = New System.Windows.Forms.TextBox()
        Me.txtIC4 = New System.Windows.Forms.TextBox()
        Me.txtIC5 = New System.Windows.Forms.TextBox()
        Me.txtIC6 = New System.Windows.Forms.TextBox()
        Me.txtIC7 = New System.Windows.Forms.TextBox()
        Me.txtIC8 = New System.Windows.Forms.TextBox()
        Me.txtIC9 = New System.Windows.Forms.TextBox()
        Me.txtIC10 = New System.Windows.Forms.TextBox()
        Me.txtID1 = New System.Windows.Forms.TextBox()
        Me.txtID2 = New System.Windows.Forms.TextBox()
        Me.txtID3 = New System.Windows.Forms.TextBox()
        Me.txtID4 = New System.Windows.Forms.TextBox()
        Me.txtID5 = New System.Windows.Forms.TextBox()
        Me.txtID6 = New System.Windows.Forms.TextBox()
        Me.txtID7 = New System.Windows.Forms.TextBox()
        Me.txtID8 = New System.Windows.Forms.TextBox()
        Me.txtID9 = New System.Windows.Forms.TextBox()
        Me.txtID10 = New System.Windows.Forms.TextBox()
        Me.txtIC11 = New System.Windows.Forms.TextBox()
        Me.txtIC12 = New System.Windows.Forms.TextBox()
        Me.txtIC13 = New System.Windows.Forms.TextBox()
        Me.txtIC14 = New System.Windows.Forms.TextBox()
        Me.txtIC15 = New System.Windows.Forms.TextBox()
        Me.txtID11 = New System.Windows.Forms.TextBox()
        Me.txtID12 = New System.Windows.Forms.TextBox()
        Me.txtID13 = New System.Windows.Forms.TextBox()
        Me.txtID14 = New System.Windows.Forms.TextBox()
        Me.txtID15 = New System.Windows.Forms.TextBox()
        Me.txtIC16 = New System.Windows.Forms.TextBox()
        Me.txtIC17 = New System.Windows.Forms.TextBox()
        Me.txtIC18 = New System.Windows.Forms.TextBox()
        Me.txtIC19 = New System.Windows.Forms.TextBox()
        Me.txtIC20 = New System.Windows.Forms.TextBox()
        Me.txtID16 = New System.Windows.Forms.TextBox()
        Me.txtID17 = New System.Windows.Forms.TextBox()
        Me.txtID18 = New System.Windows.Forms.TextBox()
        Me.txtID19 = New System.Windows.Forms.TextBox()
        Me.txtID20 = New System.Windows.Forms.TextBox()
        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar()
        Me.txtRec1 = New System.Windows.Forms.TextBox()
        Me.txtRec2 = New System.Windows.Forms.TextBox()
        Me.txtRec3 = New System.Windows.Forms.TextBox()
        Me.txtRec4 = New System.Windows.Forms.TextBox()
        Me.txtRec5 = New System.Windows.Forms.TextBox()
        Me.txtRec6 = New System.Windows.Forms.TextBox()
        Me.txtRec7 = New System.Windows.Forms.TextBox()
        Me.txtRec8 = New System.Windows.Forms.TextBox()
        Me.txtRec9 = New System.Windows.Forms.TextBox()
        Me.txtRec10 = New System.Windows.Forms.TextBox()
        Me.txtRec11 = New System.Windows.Forms.TextBox()
        Me.txtRec12 = New System.Windows.Forms.TextBox()
        Me.txtRec13 = New System.Windows.Forms.TextBox()
        Me.txtRec14 = New System.Windows.Forms.TextBox()
        Me.txtRec15 = New System.Windows.Forms.TextBox()
        Me.txtRec16 = New System.Windows.Forms.TextBox()
        Me.txtRec17 = New System.Windows.Forms.TextBox()
        Me.txtRec18 = New System.Windows.Forms.TextBox()
        Me.txtRec19 = New System.Windows.Forms.TextBox()
        Me.txtRec20 = New System.Windows.Forms.TextBox()
        Me.txtRecMain = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblItemCode
        '
        Me.lblItemCode.AutoSize = True
        Me.lblItemCode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItemCode.Location = New System.Drawing.Point(41, 73)
        Me.lblItemCode.Name = "lblItemCode"
        Me.lblItemCode.Size = New System.Drawing.Size(64, 15)
        Me.lblItemCode.TabIndex = 0
        Me.lblItemCode.Text = "Item Code"
        '
        'lblItemDes
        '
        Me.lblItemDes.AutoSize = True
        Me.lblItemDes.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItemDes.Location = New System.Drawing.Point(41, 110)
        Me.lblItemDes.Name = "lblItemDes"
        Me.lblItemDes.Size = New System.Drawing.Size(97, 15)
        Me.lblItemDes.TabIndex = 1
        Me.lblItemDes.Text = "Item Description"
        '
        'txtItemCode
        '
        Me.txtItemCode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtItemCode.Location = New System.Drawing.Point(159, 70)
        Me.txtItemCode.MaxLength = 50
        Me.txtItemCode.Name = "txtItemCode"
        Me.txtItemCode.Size = New System.Drawing.Size(195, 21)
        Me.txtItemCode.TabIndex = 2
        '
        'txtItemDes
        '
        Me.txtItemDes.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtItemDes.Location = New System.Drawing.Point(159, 97)
        Me.txtItemDes.MaxLength = 250
        Me.txtItemDes.Multiline = True
        Me.txtItemDes.Name = "txtItemDes"
        Me.txtItemDes.Size = New System.Drawing.Size(350, 68)
        Me.txtItemDes.TabIndex = 3
        '
        'lblSupplier
        '
        Me.lblSupplier.AutoSize = True
        Me.lblSupplier.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSupplier.Location = New System.Drawing.Point(41, 47)
        Me.lblSupplier.Name = "lblSupplier"
        Me.lblSupplier.Size = New System.Drawing.Size(53, 15)
        Me.lblSupplier.TabIndex = 4
        Me.lblSupplier.Text = "Supplier"
        '
        'comSupplier
        '
        Me.comSupplier.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comSupplier.FormattingEnabled = True
        Me.comSupplier.Location = New System.Drawing.Point(159, 39)
        Me.comSupplier.Name = "comSupplier"
        Me.comSupplier.Size = New System.Drawing.Size(195, 23)
        Me.comSupplier.Sorted = True
        Me.comSupplier.TabIndex = 5
        '
        'txtHItemCode
        '
        Me.txtHItemCode.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.txtHItemCode.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHItemCode.ForeColor = System.Drawing.SystemColors.Menu
        Me.txtHItemCode.Location = New System.Drawing.Point(39, 171)
        Me.txtHItemCode.Name = "txtHItemCode"
        Me.txtHItemCode.ReadOnly = True
        Me.txtHItemCode.Size = New System.Drawing.Size(114, 22)
        Me.txtHItemCode.TabIndex = 6
        Me.txtHItemCode.Text = " Item Code"
        '
        'txtHItemDes
        '
        Me.txtHItemDes.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.txtHItemDes.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHItemDes.ForeColor = System.Drawing.SystemColors.Menu
        Me.txtHItemDes.Location = New System.Drawing.Point(159, 171)
        Me.txtHItemDes.Name = "txtHItemDes"
        Me.txtHItemDes.ReadOnly = True
        Me.txtHItemDes.Size = New System.Drawing.Size(350, 22)
        Me.txtHItemDes.TabIndex = 7
        Me.txtHItemDes.Text = " Item Description"
        '
        'txtIC1
        '
        Me.txtIC1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC1.Location = New System.Drawing.Point(44, 214)
        Me.txtIC1.Name = "txtIC1"
        Me.txtIC1.ReadOnly = True
        Me.txtIC1.Size = New System.Drawing.Size(129, 21)
        Me.txtIC1.TabIndex = 8
        '
        'txtIC2
        '
        Me.txtIC2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC2.Location = New System.Drawing.Point(52, 221)
        Me.txtIC2.Name = "txtIC2"
        Me.txtIC2.ReadOnly = True
        Me.txtIC2.Size = New System.Drawing.Size(129, 21)
        Me.txtIC2.TabIndex = 9
        '
        'txtIC3
        '
        Me.txtIC3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC3.Location = New System.Drawing.Point(60, 229)
        Me.txtIC3.Name = "txtIC3"
        Me.txtIC3.ReadOnly = True
        Me.txtIC3.Size = New System.Drawing.Size(129, 21)
        Me.txtIC3.TabIndex = 10
        '
        'txtIC4
        '
        Me.txtIC4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC4.Location = New System.Drawing.Point(68, 237)
        Me.txtIC4.Name = "txtIC4"
        Me.txtIC4.ReadOnly = True
        Me.txtIC4.Size = New System.Drawing.Size(129, 21)
        Me.txtIC4.TabIndex = 11
        '
        'txtIC5
        '
        Me.txtIC5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC5.Location = New System.Drawing.Point(76, 245)
        Me.txtIC5.Name = "txtIC5"
        Me.txtIC5.ReadOnly = True
        Me.txtIC5.Size = New System.Drawing.Size(129, 21)
        Me.txtIC5.TabIndex = 12
        '
        'txtIC6
        '
        Me.txtIC6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC6.Location = New System.Drawing.Point(84, 253)
        Me.txtIC6.Name = "txtIC6"
        Me.txtIC6.ReadOnly = True
        Me.txtIC6.Size = New System.Drawing.Size(129, 21)
        Me.txtIC6.TabIndex = 13
        '
        'txtIC7
        '
        Me.txtIC7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC7.Location = New System.Drawing.Point(92, 261)
        Me.txtIC7.Name = "txtIC7"
        Me.txtIC7.ReadOnly = True
        Me.txtIC7.Size = New System.Drawing.Size(129, 21)
        Me.txtIC7.TabIndex = 14
        '
        'txtIC8
        '
        Me.txtIC8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC8.Location = New System.Drawing.Point(100, 269)
        Me.txtIC8.Name = "txtIC8"
        Me.txtIC8.ReadOnly = True
        Me.txtIC8.Size = New System.Drawing.Size(129, 21)
        Me.txtIC8.TabIndex = 15
        '
        'txtIC9
        '
        Me.txtIC9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC9.Location = New System.Drawing.Point(108, 277)
        Me.txtIC9.Name = "txtIC9"
        Me.txtIC9.ReadOnly = True
        Me.txtIC9.Size = New System.Drawing.Size(129, 21)
        Me.txtIC9.TabIndex = 16
        '
        'txtIC10
        '
        Me.txtIC10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC10.Location = New System.Drawing.Point(116, 285)
        Me.txtIC10.Name = "txtIC10"
        Me.txtIC10.ReadOnly = True
        Me.txtIC10.Size = New System.Drawing.Size(129, 21)
        Me.txtIC10.TabIndex = 17
        '
        'txtID1
        '
        Me.txtID1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID1.Location = New System.Drawing.Point(375, 340)
        Me.txtID1.Name = "txtID1"
        Me.txtID1.ReadOnly = True
        Me.txtID1.Size = New System.Drawing.Size(129, 21)
        Me.txtID1.TabIndex = 27
        '
        'txtID2
        '
        Me.txtID2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID2.Location = New System.Drawing.Point(367, 332)
        Me.txtID2.Name = "txtID2"
        Me.txtID2.ReadOnly = True
        Me.txtID2.Size = New System.Drawing.Size(129, 21)
        Me.txtID2.TabIndex = 26
        '
        'txtID3
        '
        Me.txtID3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID3.Location = New System.Drawing.Point(359, 324)
        Me.txtID3.Name = "txtID3"
        Me.txtID3.ReadOnly = True
        Me.txtID3.Size = New System.Drawing.Size(129, 21)
        Me.txtID3.TabIndex = 25
        '
        'txtID4
        '
        Me.txtID4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID4.Location = New System.Drawing.Point(351, 316)
        Me.txtID4.Name = "txtID4"
        Me.txtID4.ReadOnly = True
        Me.txtID4.Size = New System.Drawing.Size(129, 21)
        Me.txtID4.TabIndex = 24
        '
        'txtID5
        '
        Me.txtID5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID5.Location = New System.Drawing.Point(343, 308)
        Me.txtID5.Name = "txtID5"
        Me.txtID5.ReadOnly = True
        Me.txtID5.Size = New System.Drawing.Size(129, 21)
        Me.txtID5.TabIndex = 23
        '
        'txtID6
        '
        Me.txtID6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID6.Location = New System.Drawing.Point(335, 300)
        Me.txtID6.Name = "txtID6"
        Me.txtID6.ReadOnly = True
        Me.txtID6.Size = New System.Drawing.Size(129, 21)
        Me.txtID6.TabIndex = 22
        '
        'txtID7
        '
        Me.txtID7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID7.Location = New System.Drawing.Point(327, 292)
        Me.txtID7.Name = "txtID7"
        Me.txtID7.ReadOnly = True
        Me.txtID7.Size = New System.Drawing.Size(129, 21)
        Me.txtID7.TabIndex = 21
        '
        'txtID8
        '
        Me.txtID8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID8.Location = New System.Drawing.Point(319, 284)
        Me.txtID8.Name = "txtID8"
        Me.txtID8.ReadOnly = True
        Me.txtID8.Size = New System.Drawing.Size(129, 21)
        Me.txtID8.TabIndex = 20
        '
        'txtID9
        '
        Me.txtID9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID9.Location = New System.Drawing.Point(311, 276)
        Me.txtID9.Name = "txtID9"
        Me.txtID9.ReadOnly = True
        Me.txtID9.Size = New System.Drawing.Size(129, 21)
        Me.txtID9.TabIndex = 19
        '
        'txtID10
        '
        Me.txtID10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID10.Location = New System.Drawing.Point(303, 269)
        Me.txtID10.Name = "txtID10"
        Me.txtID10.ReadOnly = True
        Me.txtID10.Size = New System.Drawing.Size(129, 21)
        Me.txtID10.TabIndex = 18
        '
        'txtIC11
        '
        Me.txtIC11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC11.Location = New System.Drawing.Point(215, 205)
        Me.txtIC11.Name = "txtIC11"
        Me.txtIC11.ReadOnly = True
        Me.txtIC11.Size = New System.Drawing.Size(129, 21)
        Me.txtIC11.TabIndex = 28
        '
        'txtIC12
        '
        Me.txtIC12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC12.Location = New System.Drawing.Point(223, 213)
        Me.txtIC12.Name = "txtIC12"
        Me.txtIC12.ReadOnly = True
        Me.txtIC12.Size = New System.Drawing.Size(129, 21)
        Me.txtIC12.TabIndex = 29
        '
        'txtIC13
        '
        Me.txtIC13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC13.Location = New System.Drawing.Point(231, 221)
        Me.txtIC13.Name = "txtIC13"
        Me.txtIC13.ReadOnly = True
        Me.txtIC13.Size = New System.Drawing.Size(129, 21)
        Me.txtIC13.TabIndex = 30
        '
        'txtIC14
        '
        Me.txtIC14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC14.Location = New System.Drawing.Point(239, 229)
        Me.txtIC14.Name = "txtIC14"
        Me.txtIC14.ReadOnly = True
        Me.txtIC14.Size = New System.Drawing.Size(129, 21)
        Me.txtIC14.TabIndex = 31
        '
        'txtIC15
        '
        Me.txtIC15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC15.Location = New System.Drawing.Point(247, 237)
        Me.txtIC15.Name = "txtIC15"
        Me.txtIC15.ReadOnly = True
        Me.txtIC15.Size = New System.Drawing.Size(129, 21)
        Me.txtIC15.TabIndex = 32
        '
        'txtID11
        '
        Me.txtID11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID11.Location = New System.Drawing.Point(255, 245)
        Me.txtID11.Name = "txtID11"
        Me.txtID11.ReadOnly = True
        Me.txtID11.Size = New System.Drawing.Size(129, 21)
        Me.txtID11.TabIndex = 33
        '
        'txtID12
        '
        Me.txtID12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID12.Location = New System.Drawing.Point(263, 253)
        Me.txtID12.Name = "txtID12"
        Me.txtID12.ReadOnly = True
        Me.txtID12.Size = New System.Drawing.Size(129, 21)
        Me.txtID12.TabIndex = 34
        '
        'txtID13
        '
        Me.txtID13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID13.Location = New System.Drawing.Point(271, 261)
        Me.txtID13.Name = "txtID13"
        Me.txtID13.ReadOnly = True
        Me.txtID13.Size = New System.Drawing.Size(129, 21)
        Me.txtID13.TabIndex = 35
        '
        'txtID14
        '
        Me.txtID14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID14.Location = New System.Drawing.Point(279, 269)
        Me.txtID14.Name = "txtID14"
        Me.txtID14.ReadOnly = True
        Me.txtID14.Size = New System.Drawing.Size(129, 21)
        Me.txtID14.TabIndex = 36
        '
        'txtID15
        '
        Me.txtID15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID15.Location = New System.Drawing.Point(287, 277)
        Me.txtID15.Name = "txtID15"
        Me.txtID15.ReadOnly = True
        Me.txtID15.Size = New System.Drawing.Size(129, 21)
        Me.txtID15.TabIndex = 37
        '
        'txtIC16
        '
        Me.txtIC16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC16.Location = New System.Drawing.Point(295, 285)
        Me.txtIC16.Name = "txtIC16"
        Me.txtIC16.ReadOnly = True
        Me.txtIC16.Size = New System.Drawing.Size(129, 21)
        Me.txtIC16.TabIndex = 38
        '
        'txtIC17
        '
        Me.txtIC17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC17.Location = New System.Drawing.Point(303, 293)
        Me.txtIC17.Name = "txtIC17"
        Me.txtIC17.ReadOnly = True
        Me.txtIC17.Size = New System.Drawing.Size(129, 21)
        Me.txtIC17.TabIndex = 39
        '
        'txtIC18
        '
        Me.txtIC18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC18.Location = New System.Drawing.Point(311, 301)
        Me.txtIC18.Name = "txtIC18"
        Me.txtIC18.ReadOnly = True
        Me.txtIC18.Size = New System.Drawing.Size(129, 21)
        Me.txtIC18.TabIndex = 40
        '
        'txtIC19
        '
        Me.txtIC19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC19.Location = New System.Drawing.Point(319, 309)
        Me.txtIC19.Name = "txtIC19"
        Me.txtIC19.ReadOnly = True
        Me.txtIC19.Size = New System.Drawing.Size(129, 21)
        Me.txtIC19.TabIndex = 41
        '
        'txtIC20
        '
        Me.txtIC20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC20.Location = New System.Drawing.Point(327, 317)
        Me.txtIC20.Name = "txtIC20"
        Me.txtIC20.ReadOnly = True
        Me.txtIC20.Size = New System.Drawing.Size(129, 21)
        Me.txtIC20.TabIndex = 42
        '
        'txtID16
        '
        Me.txtID16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID16.Location = New System.Drawing.Point(335, 325)
        Me.txtID16.Name = "txtID16"
        Me.txtID16.ReadOnly = True
        Me.txtID16.Size = New System.Drawing.Size(129, 21)
        Me.txtID16.TabIndex = 43
        '
        'txtID17
        '
        Me.txtID17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID17.Location = New System.Drawing.Point(343, 333)
        Me.txtID17.Name = "txtID17"
        Me.txtID17.ReadOnly = True
        Me.txtID17.Size = New System.Drawing.Size(129, 21)
        Me.txtID17.TabIndex = 44
        '
        'txtID18
        '
        Me.txtID18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID18.Location = New System.Drawing.Point(351, 341)
        Me.txtID18.Name = "txtID18"
        Me.txtID18.ReadOnly = True
        Me.txtID18.Size = New System.Drawing.Size(129, 21)
        Me.txtID18.TabIndex = 45
        '
        'txtID19
        '
        Me.txtID19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID19.Location = New System.Drawing.Point(359, 349)
        Me.txtID19.Name = "txtID19"
        Me.txtID19.ReadOnly = True
        Me.txtID19.Size = New System.Drawing.Size(129, 21)
        Me.txtID19.TabIndex = 46
        '
        'txtID20
        '
        Me.txtID20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID20.Location = New System.Drawing.Point(367, 357)
        Me.txtID20.Name = "txtID20"
        Me.txtID20.ReadOnly = True
        Me.txtID20.Size = New System.Drawing.Size(129, 21)
        Me.txtID20.TabIndex = 47
        '
        'VScrollBar1
        '
        Me.VScrollBar1.LargeChange = 20
        Me.VScrollBar1.Location = New System.Drawing.Point(11, 202)
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.VScrollBar1.Size = New System.Drawing.Size(17, 111)
        Me.VScrollBar1.TabIndex = 48
        '
        'txtRec1
        '
        Me.txtRec1.Location = New System.Drawing.Point(48, 326)
        Me.txtRec1.Name = "txtRec1"
        Me.txtRec1.Size = New System.Drawing.Size(90, 20)
        Me.txtRec1.TabIndex = 49
        Me.txtRec1.Visible = False
        '
        'txtRec2
        '
        Me.txtRec2.Location = New System.Drawing.Point(203, 219)
        Me.txtRec2.Name = "txtRec2"
        Me.txtRec2.Size = New System.Drawing.Size(90, 20)
        Me.txtRec2.TabIndex = 50
        Me.txtRec2.Visible = False
        '
        'txtRec3
        '
        Me.txtRec3.Location = New System.Drawing.Point(222, 221)
        Me.txtRec3.Name = "txtRec3"
        Me.txtRec3.Size = New System.Drawing.Size(90, 20)
        Me.txtRec3.TabIndex = 51
        Me.txtRec3.Visible = False
        '
        'txtRec4
        '
        Me.txtRec4.Location = New System.Drawing.Point(230, 229)
        Me.txtRec4.Name = "txtRec4"
        Me.txtRec4.Size = New System.Drawing.Size(90, 20)
        Me.txtRec4.TabIndex = 52
        Me.txtRec4.Visible = False
        '
        'txtRec5
        '
        Me.txtRec5.Location = New System.Drawing.Point(264, 237)
        Me.txtRec5.Name = "txtRec5"
        Me.txtRec5.Size = New System.Drawing.Size(90, 20)
        Me.txtRec5.TabIndex = 53
        Me.txtRec5.Visible = False
        '
        'txtRec6
        '
        Me.txtRec6.Location = New System.Drawing.Point(238, 237)
        Me.txtRec6.Name = "txtRec6"
        Me.txtRec6.Size = New System.Drawing.Size(90, 20)
        Me.txtRec6.TabIndex = 54
        Me.txtRec6.Visible = False
        '
        'txtRec7
        '
        Me.txtRec7.Location = New System.Drawing.Point(246, 245)
        Me.txtRec7.Name = "txtRec7"
        Me.txtRec7.Size = New System.Drawing.Size(90, 20)
        Me.txtRec7.TabIndex = 55
        Me.txtRec7.Visible = False
        '
        'txtRec8
        '
        Me.txtRec8.Location = New System.Drawing.Point(254, 253)
        Me.txtRec8.Name = "txtRec8"
        Me.txtRec8.Size = New System.Drawing.Size(90, 20)
        Me.txtRec8.TabIndex = 56
        Me.txtRec8.Visible = False
        '
        'txtRec9
        '
        Me.txtRec9.Location = New System.Drawing.Point(262, 261)
        Me.txtRec9.Name = "txtRec9"
        Me.txtRec9.Size = New System.Drawing.Size(90, 20)
        Me.txtRec9.TabIndex = 57
        Me.txtRec9.Visible = False
        '
        'txtRec10
        '
        Me.txtRec10.Location = New System.Drawing.Point(270, 269)
        Me.txtRec10.Name = "txtRec10"
        Me.txtRec10.Size = New System.Drawing.Size(90, 20)
        Me.txtRec10.TabIndex = 58
        Me.txtRec10.Visible = False
        '
        'txtRec11
        '
        Me.txtRec11.Location = New System.Drawing.Point(278, 277)
        Me.txtRec11.Name = "txtRec11"
        Me.txtRec11.Size = New System.Drawing.Size(90, 20)
        Me.txtRec11.TabIndex = 59
        Me.txtRec11.Visible = False
        '
        'txtRec12
        '
        Me.txtRec12.Location = New System.Drawing.Point(286, 285)
        Me.txtRec12.Name = "txtRec12"
        Me.txtRec12.Size = New System.Drawing.Size(90, 20)
        Me.txtRec12.TabIndex = 60
        Me.txtRec12.Visible = False
        '
        'txtRec13
        '
        Me.txtRec13.Location = New System.Drawing.Point(294, 293)
        Me.txtRec13.Name = "txtRec13"
        Me.txtRec13.Size = New System.Drawing.Size(90, 20)
        Me.txtRec13.TabIndex = 61
        Me.txtRec13.Visible = False
        '
        'txtRec14
        '
        Me.txtRec14.Location = New System.Drawing.Point(302, 301)
        Me.txtRec14.Name = "txtRec14"
        Me.txtRec14.Size = New System.Drawing.Size(90, 20)
        Me.txtRec14.TabIndex = 62
        Me.txtRec14.Visible = False
        '
        'txtRec15
        '
        Me.txtRec15.Location = New System.Drawing.Point(310, 309)
        Me.txtRec15.Name = "txtRec15"
        Me.txtRec15.Size = New System.Drawing.Size(90, 20)
        Me.txtRec15.TabIndex = 63
        Me.txtRec15.Visible = False
        '
        'txtRec16
        '
        Me.txtRec16.Location = New System.Drawing.Point(318, 317)
        Me.txtRec16.Name = "txtRec16"
        Me.txtRec16.Size = New System.Drawing.Size(90, 20)
        Me.txtRec16.TabIndex = 64
        Me.txtRec16.Visible = False
        '
        'txtRec17
        '
        Me.txtRec17.Location = New System.Drawing.Point(238, 420)
        Me.txtRec17.Name = "txtRec17"
        Me.txtRec17.Size = New System.Drawing.Size(90, 20)
        Me.txtRec17.TabIndex = 65
        Me.txtRec17.Visible = False
        '
        'txtRec18
        '
        Me.txtRec18.Location = New System.Drawing.Point(123, 420)
        Me.txtRec18.Name = "txtRec18"
        Me.txtRec18.Size = New System.Drawing.Size(90, 20)
        Me.txtRec18.TabIndex = 66
        Me.txtRec18.Visible = False
        '
        'txtRec19
        '
        Me.txtRec19.Location = New System.Drawing.Point(203, 407)
        Me.txtRec19.Name = "txtRec19"
        Me.txtRec19.Size = New System.Drawing.Size(90, 20)
        Me.txtRec19.TabIndex = 67
        Me.txtRec19.Visible = False
        '
        'txtRec20
        '
        Me.txtRec20.Location = New System.Drawing.Point(181, 381)
        Me.txtRec20.Name = "txtRec20"
        Me.txtRec20.Size = New System.Drawing.Size(90, 20)
        Me.txtRec20.TabIndex = 68
        Me.txtRec20.Visible = False
        '
        'txtRecMain
        '
        Me.txtRecMain.Location = New System.Drawing.Point(116, 394)
        Me.txtRecMain.Name = "txtRecMain"
        Me.txtRecMain.Size = New System.Drawing.Size(90, 20)
        Me.txtRecMain.TabIndex = 69
        Me.txtRecMain.Visible = False
        '
        'Items
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txtRecMain)
        Me.Controls.Add(Me.txtRec20)
        Me.Controls.Add(Me.txtRec19)
        Me.Controls.Add(Me.txtRec18)
        Me.Controls.Add(Me.txtRec17)
        Me.Controls.Add(Me.txtRec16)
        Me.Controls.Add(Me.txtRec15)
        Me.Controls.Add(Me.txtRec14)
        Me.Controls.Add(Me.txtRec13)
        Me.Controls.Add(Me.txtRec12)
        Me.Controls.Add(Me.txtRec11)
        Me.Controls.Add(Me.txtRec10)
        Me.Controls.Add(Me.txtRec9)
        Me.Controls.Add(Me.txtRec8)
        Me.Controls.Add(Me.txtRec7)
        Me.Controls.Add(Me.txtRec6)
        Me.Controls.Add(Me.txtRec5)
        Me.Controls.Add(Me.txtRec4)
        Me.Controls.Add(Me.txtRec3)
        Me.Controls.Add(Me.txtRec2)
        Me.Controls.Add(Me.txtRec1)
        Me.Controls.Add(Me.VScrollBar1)
        Me.Controls.Add(Me.txtID20)
        Me.Controls.Add(Me.txtID19)
        Me.Controls.Add(Me.txtID18)
        Me.Controls.Add(Me.txtID17)
        Me.Controls.Add(Me.txtID16)
        Me.Controls.Add(Me.txtIC20)
        Me.Controls.Add(Me.txtIC19)
        Me.Controls.Add(Me.txtIC18)
        Me.Controls.Add(Me.txtIC17)
        Me.Controls.Add(Me.txtIC16)
        Me.Controls.Add(Me.txtID15)
        Me.Controls.Add(Me.txtID14)
        Me.Controls.Add(Me.txtID13)
        Me.Controls.Add(Me.txtID12)
        Me.Controls.Add(Me.txtID11)
        Me.Controls.Add(Me.txtIC15)
        Me.Controls.Add(Me.txtIC14)
        Me.Controls.Add(Me.txtIC13)
        Me.Controls.Add(Me.txtIC12)
        Me.Controls.Add(Me.txtIC11)
        Me.Controls.Add(Me.txtID1)
        Me.Controls.Add(Me.txtID2)
        Me.Controls.Add(Me.txtID3)
        Me.Controls.Add(Me.txtID4)
        Me.Controls.Add(Me.txtID5)
        Me.Controls.Add(Me.txtID6)
        Me.Controls.Add(Me.txtID7)
        Me.Controls.Add(Me.txtID8)
        Me.Controls.Add(Me.txtID9)
        Me.Controls.Add(Me.txtID10)
        Me.Controls.Add(Me.txtIC10)
        Me.Controls.Add(Me.txtIC9)
        Me.Controls.Add(Me.txtIC8)
        Me.Controls.Add(Me.txtIC7)
        Me.Controls.Add(Me.txtIC6)
        Me.Controls.Add(Me.txtIC5)
        Me.Controls.Add(Me.txtIC4)
        Me.Controls.Add(Me.txtIC3)
        Me.Controls.Add(Me.txtIC2)
        Me.Controls.Add(Me.txtIC1)
        Me.Controls.Add(Me.txtHItemDes)
        Me.Controls.Add(Me.txtHItemCode)
        Me.Controls.Add(Me.comSupplier)
        Me.Controls.Add(Me.lblSupplier)
        Me.Controls.Add(Me.txtItemDes)
        Me.Controls.Add(Me.txtItemCode)
        Me.Controls.Add(Me.lblItemDes)
        Me.Controls.Add(Me.lblItemCode)
        Me.Name = "Items"
        Me.Size = New System.Drawing.Size(535, 462)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
