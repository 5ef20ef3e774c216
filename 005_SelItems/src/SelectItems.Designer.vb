Partial Class SelectItems
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtRecMain = New System.Windows.Forms.TextBox
        Me.txtRec20 = New System.Windows.Forms.TextBox
        Me.txtRec19 = New System.Windows.Forms.TextBox
        Me.txtRec18 = New System.Windows.Forms.TextBox
        Me.txtRec17 = New System.Windows.Forms.TextBox
        Me.txtRec16 = New System.Windows.Forms.TextBox
        Me.txtRec15 = New System.Windows.Forms.TextBox
        Me.txtRec14 = New System.Windows.Forms.TextBox
        Me.txtRec13 = New System.Windows.Forms.TextBox
        Me.txtRec12 = New System.Windows.Forms.TextBox
        Me.txtRec11 = New System.Windows.Forms.TextBox
        Me.txtRec10 = New System.Windows.Forms.TextBox
        Me.txtRec9 = New System.Windows.Forms.TextBox
        Me.txtRec8 = New System.Windows.Forms.TextBox
        Me.txtRec7 = New System.Windows.Forms.TextBox
        Me.txtRec6 = New System.Windows.Forms.TextBox
        Me.txtRec5 = New System.Windows.Forms.TextBox
        Me.txtRec4 = New System.Windows.Forms.TextBox
        Me.txtRec3 = New System.Windows.Forms.TextBox
        Me.txtRec2 = New System.Windows.Forms.TextBox
        Me.txtRec1 = New System.Windows.Forms.TextBox
        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar
        Me.txtID20 = New System.Windows.Forms.TextBox
        Me.txtID19 = New System.Windows.Forms.TextBox
        Me.txtID18 = New System.Windows.Forms.TextBox
        Me.txtID17 = New System.Windows.Forms.TextBox
        Me.txtID16 = New System.Windows.Forms.TextBox
        Me.txtIC20 = New System.Windows.Forms.TextBox
        Me.txtIC19 = New System.Windows.Forms.TextBox
        Me.txtIC18 = New System.Windows.Forms.TextBox
        Me.txtIC17 = New System.Windows.Forms.TextBox
        Me.txtIC16 = New System.Windows.Forms.TextBox
        Me.txtID15 = New System.Windows.Forms.TextBox
        Me.txtID14 = New System.Windows.Forms.TextBox
        Me.txtID13 = New System.Windows.Forms.TextBox
        Me.txtID12 = New System.Windows.Forms.TextBox
        Me.txtID11 = New System.Windows.Forms.TextBox
        Me.txtIC15 = New System.Windows.Forms.TextBox
        Me.txtIC14 = New System.Windows.Forms.TextBox
        Me.txtIC13 = New System.Windows.Forms.TextBox
        Me.txtIC12 = New System.Windows.Forms.TextBox
        Me.txtIC11 = New System.Windows.Forms.TextBox
        Me.txtID1 = New System.Windows.Forms.TextBox
        Me.txtID2 = New System.Windows.Forms.TextBox
        Me.txtID3 = New System.Windows.Forms.TextBox
        Me.txtID4 = New System.Windows.Forms.TextBox
        Me.txtID5 = New System.Windows.Forms.TextBox
        Me.txtID6 = New System.Windows.Forms.TextBox
        Me.txtID7 = New System.Windows.Forms.TextBox
        Me.txtID8 = New System.Windows.Forms.TextBox
        Me.txtID9 = New System.Windows.Forms.TextBox
        Me.txtID10 = New System.Windows.Forms.TextBox
        Me.txtIC10 = New System.Windows.Forms.TextBox
        Me.txtIC9 = New System.Windows.Forms.TextBox
        Me.txtIC8 = New System.Windows.Forms.TextBox
        Me.txtIC7 = New System.Windows.Forms.TextBox
        Me.txtIC6 = New System.Windows.Forms.TextBox
        Me.txtIC5 = New System.Windows.Forms.TextBox
        Me.txtIC4 = New System.Windows.Forms.TextBox
        Me.txtIC3 = New System.Windows.Forms.TextBox
        Me.txtIC2 = New System.Windows.Forms.TextBox
        Me.txtIC1 = New System.Windows.Forms.TextBox
        Me.txtHItemDes = New System.Windows.Forms.TextBox
        Me.txtHItemCode = New System.Windows.Forms.TextBox
        Me.lblSupplier = New System.Windows.Forms.Label
        Me.comSupplier = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'txtRecMain
        '
        Me.txtRecMain.Location = New System.Drawing.Point(124, 283)
        Me.txtRecMain.Name = "txtRecMain"
        Me.txtRecMain.Size = New System.Drawing.Size(90, 20)
        Me.txtRecMain.TabIndex = 139
        Me.txtRecMain.Visible = False
        '
        'txtRec20
        '
        Me.txtRec20.Location = New System.Drawing.Point(189, 270)
        Me.txtRec20.Name = "txtRec20"
        Me.txtRec20.Size = New System.Drawing.Size(90, 20)
        Me.txtRec20.TabIndex = 138
        Me.txtRec20.Visible = False
        '
        'txtRec19
        '
        Me.txtRec19.Location = New System.Drawing.Point(211, 296)
        Me.txtRec19.Name = "txtRec19"
        Me.txtRec19.Size = New System.Drawing.Size(90, 20)
        Me.txtRec19.TabIndex = 137
        Me.txtRec19.Visible = False
        '
        'txtRec18
        '
        Me.txtRec18.Location = New System.Drawing.Point(131, 309)
        Me.txtRec18.Name = "txtRec18"
        Me.txtRec18.Size = New System.Drawing.Size(90, 20)
        Me.txtRec18.TabIndex = 136
        Me.txtRec18.Visible = False
        '
        'txtRec17
        '
        Me.txtRec17.Location = New System.Drawing.Point(246, 309)
        Me.txtRec17.Name = "txtRec17"
        Me.txtRec17.Size = New System.Drawing.Size(90, 20)
        Me.txtRec17.TabIndex = 135
        Me.txtRec17.Visible = False
        '
        'txtRec16
        '
        Me.txtRec16.Location = New System.Drawing.Point(326, 206)
        Me.txtRec16.Name = "txtRec16"
        Me.txtRec16.Size = New System.Drawing.Size(90, 20)
        Me.txtRec16.TabIndex = 134
        Me.txtRec16.Visible = False
        '
        'txtRec15
        '
        Me.txtRec15.Location = New System.Drawing.Point(318, 198)
        Me.txtRec15.Name = "txtRec15"
        Me.txtRec15.Size = New System.Drawing.Size(90, 20)
        Me.txtRec15.TabIndex = 133
        Me.txtRec15.Visible = False
        '
        'txtRec14
        '
        Me.txtRec14.Location = New System.Drawing.Point(310, 190)
        Me.txtRec14.Name = "txtRec14"
        Me.txtRec14.Size = New System.Drawing.Size(90, 20)
        Me.txtRec14.TabIndex = 132
        Me.txtRec14.Visible = False
        '
        'txtRec13
        '
        Me.txtRec13.Location = New System.Drawing.Point(302, 182)
        Me.txtRec13.Name = "txtRec13"
        Me.txtRec13.Size = New System.Drawing.Size(90, 20)
        Me.txtRec13.TabIndex = 131
        Me.txtRec13.Visible = False
        '
        'txtRec12
        '
        Me.txtRec12.Location = New System.Drawing.Point(294, 174)
        Me.txtRec12.Name = "txtRec12"
        Me.txtRec12.Size = New System.Drawing.Size(90, 20)
        Me.txtRec12.TabIndex = 130
        Me.txtRec12.Visible = False
        '
        'txtRec11
        '
        Me.txtRec11.Location = New System.Drawing.Point(286, 166)
        Me.txtRec11.Name = "txtRec11"
        Me.txtRec11.Size = New System.Drawing.Size(90, 20)
        Me.txtRec11.TabIndex = 129
        Me.txtRec11.Visible = False
        '
        'txtRec10
        '
        Me.txtRec10.Location = New System.Drawing.Point(278, 158)
        Me.txtRec10.Name = "txtRec10"
        Me.txtRec10.Size = New System.Drawing.Size(90, 20)
        Me.txtRec10.TabIndex = 128
        Me.txtRec10.Visible = False
        '
        'txtRec9
        '
        Me.txtRec9.Location = New System.Drawing.Point(270, 150)
        Me.txtRec9.Name = "txtRec9"
        Me.txtRec9.Size = New System.Drawing.Size(90, 20)
        Me.txtRec9.TabIndex = 127
        Me.txtRec9.Visible = False
        '
        'txtRec8
        '
        Me.txtRec8.Location = New System.Drawing.Point(262, 142)
        Me.txtRec8.Name = "txtRec8"
        Me.txtRec8.Size = New System.Drawing.Size(90, 20)
        Me.txtRec8.TabIndex = 126
        Me.txtRec8.Visible = False
        '
        'txtRec7
        '
        Me.txtRec7.Location = New System.Drawing.Point(254, 134)
        Me.txtRec7.Name = "txtRec7"
        Me.txtRec7.Size = New System.Drawing.Size(90, 20)
        Me.txtRec7.TabIndex = 125
        Me.txtRec7.Visible = False
        '
        'txtRec6
        '
        Me.txtRec6.Location = New System.Drawing.Point(246, 126)
        Me.txtRec6.Name = "txtRec6"
        Me.txtRec6.Size = New System.Drawing.Size(90, 20)
        Me.txtRec6.TabIndex = 124
        Me.txtRec6.Visible = False
        '
        'txtRec5
        '
        Me.txtRec5.Location = New System.Drawing.Point(272, 126)
        Me.txtRec5.Name = "txtRec5"
        Me.txtRec5.Size = New System.Drawing.Size(90, 20)
        Me.txtRec5.TabIndex = 123
        Me.txtRec5.Visible = False
        '
        'txtRec4
        '
        Me.txtRec4.Location = New System.Drawing.Point(238, 118)
        Me.txtRec4.Name = "txtRec4"
        Me.txtRec4.Size = New System.Drawing.Size(90, 20)
        Me.txtRec4.TabIndex = 122
        Me.txtRec4.Visible = False
        '
        'txtRec3
        '
        Me.txtRec3.Location = New System.Drawing.Point(230, 110)
        Me.txtRec3.Name = "txtRec3"
        Me.txtRec3.Size = New System.Drawing.Size(90, 20)
        Me.txtRec3.TabIndex = 121
        Me.txtRec3.Visible = False
        '
        'txtRec2
        '
        Me.txtRec2.Location = New System.Drawing.Point(211, 108)
        Me.txtRec2.Name = "txtRec2"
        Me.txtRec2.Size = New System.Drawing.Size(90, 20)
        Me.txtRec2.TabIndex = 120
        Me.txtRec2.Visible = False
        '
        'txtRec1
        '
        Me.txtRec1.Location = New System.Drawing.Point(56, 215)
        Me.txtRec1.Name = "txtRec1"
        Me.txtRec1.Size = New System.Drawing.Size(90, 20)
        Me.txtRec1.TabIndex = 119
        Me.txtRec1.Visible = False
        '
        'VScrollBar1
        '
        Me.VScrollBar1.LargeChange = 20
        Me.VScrollBar1.Location = New System.Drawing.Point(19, 91)
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.VScrollBar1.Size = New System.Drawing.Size(17, 111)
        Me.VScrollBar1.TabIndex = 118
        '
        'txtID20
        '
        Me.txtID20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID20.Location = New System.Drawing.Point(375, 246)
        Me.txtID20.Name = "txtID20"
        Me.txtID20.ReadOnly = True
        Me.txtID20.Size = New System.Drawing.Size(129, 21)
        Me.txtID20.TabIndex = 117
        '
        'txtID19
        '
        Me.txtID19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID19.Location = New System.Drawing.Point(367, 238)
        Me.txtID19.Name = "txtID19"
        Me.txtID19.ReadOnly = True
        Me.txtID19.Size = New System.Drawing.Size(129, 21)
        Me.txtID19.TabIndex = 116
        '
        'txtID18
        '
        Me.txtID18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID18.Location = New System.Drawing.Point(359, 230)
        Me.txtID18.Name = "txtID18"
        Me.txtID18.ReadOnly = True
        Me.txtID18.Size = New System.Drawing.Size(129, 21)
        Me.txtID18.TabIndex = 115
        '
        'txtID17
        '
        Me.txtID17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID17.Location = New System.Drawing.Point(351, 222)
        Me.txtID17.Name = "txtID17"
        Me.txtID17.ReadOnly = True
        Me.txtID17.Size = New System.Drawing.Size(129, 21)
        Me.txtID17.TabIndex = 114
        '
        'txtID16
        '
        Me.txtID16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID16.Location = New System.Drawing.Point(343, 214)
        Me.txtID16.Name = "txtID16"
        Me.txtID16.ReadOnly = True
        Me.txtID16.Size = New System.Drawing.Size(129, 21)
        Me.txtID16.TabIndex = 113
        '
        'txtIC20
        '
        Me.txtIC20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC20.Location = New System.Drawing.Point(335, 206)
        Me.txtIC20.Name = "txtIC20"
        Me.txtIC20.ReadOnly = True
        Me.txtIC20.Size = New System.Drawing.Size(129, 21)
        Me.txtIC20.TabIndex = 112
        '
        'txtIC19
        '
        Me.txtIC19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC19.Location = New System.Drawing.Point(327, 198)
        Me.txtIC19.Name = "txtIC19"
        Me.txtIC19.ReadOnly = True
        Me.txtIC19.Size = New System.Drawing.Size(129, 21)
        Me.txtIC19.TabIndex = 111
        '
        'txtIC18
        '
        Me.txtIC18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC18.Location = New System.Drawing.Point(319, 190)
        Me.txtIC18.Name = "txtIC18"
        Me.txtIC18.ReadOnly = True
        Me.txtIC18.Size = New System.Drawing.Size(129, 21)
        Me.txtIC18.TabIndex = 110
        '
        'txtIC17
        '
        Me.txtIC17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC17.Location = New System.Drawing.Point(311, 182)
        Me.txtIC17.Name = "txtIC17"
        Me.txtIC17.ReadOnly = True
        Me.txtIC17.Size = New System.Drawing.Size(129, 21)
        Me.txtIC17.TabIndex = 109
        '
        'txtIC16
        '
        Me.txtIC16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC16.Location = New System.Drawing.Point(303, 174)
        Me.txtIC16.Name = "txtIC16"
        Me.txtIC16.ReadOnly = True
        Me.txtIC16.Size = New System.Drawing.Size(129, 21)
        Me.txtIC16.TabIndex = 108
        '
        'txtID15
        '
        Me.txtID15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID15.Location = New System.Drawing.Point(295, 166)
        Me.txtID15.Name = "txtID15"
        Me.txtID15.ReadOnly = True
        Me.txtID15.Size = New System.Drawing.Size(129, 21)
        Me.txtID15.TabIndex = 107
        '
        'txtID14
        '
        Me.txtID14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID14.Location = New System.Drawing.Point(287, 158)
        Me.txtID14.Name = "txtID14"
        Me.txtID14.ReadOnly = True
        Me.txtID14.Size = New System.Drawing.Size(129, 21)
        Me.txtID14.TabIndex = 106
        '
        'txtID13
        '
        Me.txtID13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID13.Location = New System.Drawing.Point(279, 150)
        Me.txtID13.Name = "txtID13"
        Me.txtID13.ReadOnly = True
        Me.txtID13.Size = New System.Drawing.Size(129, 21)
        Me.txtID13.TabIndex = 105
        '
        'txtID12
        '
        Me.txtID12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID12.Location = New System.Drawing.Point(271, 142)
        Me.txtID12.Name = "txtID12"
        Me.txtID12.ReadOnly = True
        Me.txtID12.Size = New System.Drawing.Size(129, 21)
        Me.txtID12.TabIndex = 104
        '
        'txtID11
        '
        Me.txtID11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID11.Location = New System.Drawing.Point(263, 134)
        Me.txtID11.Name = "txtID11"
        Me.txtID11.ReadOnly = True
        Me.txtID11.Size = New System.Drawing.Size(129, 21)
        Me.txtID11.TabIndex = 103
        '
        'txtIC15
        '
        Me.txtIC15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC15.Location = New System.Drawing.Point(255, 126)
        Me.txtIC15.Name = "txtIC15"
        Me.txtIC15.ReadOnly = True
        Me.txtIC15.Size = New System.Drawing.Size(129, 21)
        Me.txtIC15.TabIndex = 102
        '
        'txtIC14
        '
        Me.txtIC14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC14.Location = New System.Drawing.Point(247, 118)
        Me.txtIC14.Name = "txtIC14"
        Me.txtIC14.ReadOnly = True
        Me.txtIC14.Size = New System.Drawing.Size(129, 21)
        Me.txtIC14.TabIndex = 101
        '
        'txtIC13
        '
        Me.txtIC13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC13.Location = New System.Drawing.Point(239, 110)
        Me.txtIC13.Name = "txtIC13"
        Me.txtIC13.ReadOnly = True
        Me.txtIC13.Size = New System.Drawing.Size(129, 21)
        Me.txtIC13.TabIndex = 100
        '
        'txtIC12
        '
        Me.txtIC12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC12.Location = New System.Drawing.Point(231, 102)
        Me.txtIC12.Name = "txtIC12"
        Me.txtIC12.ReadOnly = True
        Me.txtIC12.Size = New System.Drawing.Size(129, 21)
        Me.txtIC12.TabIndex = 99
        '
        'txtIC11
        '
        Me.txtIC11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC11.Location = New System.Drawing.Point(223, 94)
        Me.txtIC11.Name = "txtIC11"
        Me.txtIC11.ReadOnly = True
        Me.txtIC11.Size = New System.Drawing.Size(129, 21)
        Me.txtIC11.TabIndex = 98
        '
        'txtID1
        '
        Me.txtID1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID1.Location = New System.Drawing.Point(383, 229)
        Me.txtID1.Name = "txtID1"
        Me.txtID1.ReadOnly = True
        Me.txtID1.Size = New System.Drawing.Size(129, 21)
        Me.txtID1.TabIndex = 97
        '
        'txtID2
        '
        Me.txtID2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID2.Location = New System.Drawing.Point(375, 221)
        Me.txtID2.Name = "txtID2"
        Me.txtID2.ReadOnly = True
        Me.txtID2.Size = New System.Drawing.Size(129, 21)
        Me.txtID2.TabIndex = 96
        '
        'txtID3
        '
        Me.txtID3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID3.Location = New System.Drawing.Point(367, 213)
        Me.txtID3.Name = "txtID3"
        Me.txtID3.ReadOnly = True
        Me.txtID3.Size = New System.Drawing.Size(129, 21)
        Me.txtID3.TabIndex = 95
        '
        'txtID4
        '
        Me.txtID4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID4.Location = New System.Drawing.Point(359, 205)
        Me.txtID4.Name = "txtID4"
        Me.txtID4.ReadOnly = True
        Me.txtID4.Size = New System.Drawing.Size(129, 21)
        Me.txtID4.TabIndex = 94
        '
        'txtID5
        '
        Me.txtID5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID5.Location = New System.Drawing.Point(351, 197)
        Me.txtID5.Name = "txtID5"
        Me.txtID5.ReadOnly = True
        Me.txtID5.Size = New System.Drawing.Size(129, 21)
        Me.txtID5.TabIndex = 93
        '
        'txtID6
        '
        Me.txtID6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID6.Location = New System.Drawing.Point(343, 189)
        Me.txtID6.Name = "txtID6"
        Me.txtID6.ReadOnly = True
        Me.txtID6.Size = New System.Drawing.Size(129, 21)
        Me.txtID6.TabIndex = 92
        '
        'txtID7
        '
        Me.txtID7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID7.Location = New System.Drawing.Point(335, 181)
        Me.txtID7.Name = "txtID7"
        Me.txtID7.ReadOnly = True
        Me.txtID7.Size = New System.Drawing.Size(129, 21)
        Me.txtID7.TabIndex = 91
        '
        'txtID8
        '
        Me.txtID8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID8.Location = New System.Drawing.Point(327, 173)
        Me.txtID8.Name = "txtID8"
        Me.txtID8.ReadOnly = True
        Me.txtID8.Size = New System.Drawing.Size(129, 21)
        Me.txtID8.TabIndex = 90
        '
        'txtID9
        '
        Me.txtID9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID9.Location = New System.Drawing.Point(319, 165)
        Me.txtID9.Name = "txtID9"
        Me.txtID9.ReadOnly = True
        Me.txtID9.Size = New System.Drawing.Size(129, 21)
        Me.txtID9.TabIndex = 89
        '
        'txtID10
        '
        Me.txtID10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID10.Location = New System.Drawing.Point(311, 158)
        Me.txtID10.Name = "txtID10"
        Me.txtID10.ReadOnly = True
        Me.txtID10.Size = New System.Drawing.Size(129, 21)
        Me.txtID10.TabIndex = 88
        '
        'txtIC10
        '
        Me.txtIC10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC10.Location = New System.Drawing.Point(124, 174)
        Me.txtIC10.Name = "txtIC10"
        Me.txtIC10.ReadOnly = True
        Me.txtIC10.Size = New System.Drawing.Size(129, 21)
        Me.txtIC10.TabIndex = 87
        '
        'txtIC9
        '
        Me.txtIC9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC9.Location = New System.Drawing.Point(116, 166)
        Me.txtIC9.Name = "txtIC9"
        Me.txtIC9.ReadOnly = True
        Me.txtIC9.Size = New System.Drawing.Size(129, 21)
        Me.txtIC9.TabIndex = 86
        '
        'txtIC8
        '
        Me.txtIC8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC8.Location = New System.Drawing.Point(108, 158)
        Me.txtIC8.Name = "txtIC8"
        Me.txtIC8.ReadOnly = True
        Me.txtIC8.Size = New System.Drawing.Size(129, 21)
        Me.txtIC8.TabIndex = 85
        '
        'txtIC7
        '
        Me.txtIC7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC7.Location = New System.Drawing.Point(100, 150)
        Me.txtIC7.Name = "txtIC7"
        Me.txtIC7.ReadOnly = True
        Me.txtIC7.Size = New System.Drawing.Size(129, 21)
        Me.txtIC7.TabIndex = 84
        '
        'txtIC6
        '
        Me.txtIC6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC6.Location = New System.Drawing.Point(92, 142)
        Me.txtIC6.Name = "txtIC6"
        Me.txtIC6.ReadOnly = True
        Me.txtIC6.Size = New System.Drawing.Size(129, 21)
        Me.txtIC6.TabIndex = 83
        '
        'txtIC5
        '
        Me.txtIC5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC5.Location = New System.Drawing.Point(84, 134)
        Me.txtIC5.Name = "txtIC5"
        Me.txtIC5.ReadOnly = True
        Me.txtIC5.Size = New System.Drawing.Size(129, 21)
        Me.txtIC5.TabIndex = 82
        '
        'txtIC4
        '
        Me.txtIC4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC4.Location = New System.Drawing.Point(76, 126)
        Me.txtIC4.Name = "txtIC4"
        Me.txtIC4.ReadOnly = True
        Me.txtIC4.Size = New System.Drawing.Size(129, 21)
        Me.txtIC4.TabIndex = 81
        '
        'txtIC3
        '
        Me.txtIC3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC3.Location = New System.Drawing.Point(68, 118)
        Me.txtIC3.Name = "txtIC3"
        Me.txtIC3.ReadOnly = True
        Me.txtIC3.Size = New System.Drawing.Size(129, 21)
        Me.txtIC3.TabIndex = 80
        '
        'txtIC2
        '
        Me.txtIC2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC2.Location = New System.Drawing.Point(60, 110)
        Me.txtIC2.Name = "txtIC2"
        Me.txtIC2.ReadOnly = True
        Me.txtIC2.Size = New System.Drawing.Size(129, 21)
        Me.txtIC2.TabIndex = 79
        '
        'txtIC1
        '
        Me.txtIC1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIC1.Location = New System.Drawing.Point(52, 103)
        Me.txtIC1.Name = "txtIC1"
        Me.txtIC1.ReadOnly = True
        Me.txtIC1.Size = New System.Drawing.Size(129, 21)
        Me.txtIC1.TabIndex = 78
        '
        'txtHItemDes
        '
        Me.txtHItemDes.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.txtHItemDes.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHItemDes.ForeColor = System.Drawing.SystemColors.Menu
        Me.txtHItemDes.Location = New System.Drawing.Point(167, 60)
        Me.txtHItemDes.Name = "txtHItemDes"
        Me.txtHItemDes.ReadOnly = True
        Me.txtHItemDes.Size = New System.Drawing.Size(350, 22)
        Me.txtHItemDes.TabIndex = 77
        Me.txtHItemDes.Text = " Item Description"
        '
        'txtHItemCode
        '
        Me.txtHItemCode.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.txtHItemCode.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHItemCode.ForeColor = System.Drawing.SystemColors.Menu
        Me.txtHItemCode.Location = New System.Drawing.Point(47, 60)
        Me.txtHItemCode.Name = "txtHItemCode"
        Me.txtHItemCode.ReadOnly = True
        Me.txtHItemCode.Size = New System.Drawing.Size(114, 22)
        Me.txtHItemCode.TabIndex = 76
        Me.txtHItemCode.Text = " Item Code"
        '
        'lblSupplier
        '
        Me.lblSupplier.AutoSize = True
        Me.lblSupplier.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSupplier.Location = New System.Drawing.Point(67, 29)
        Me.lblSupplier.Name = "lblSupplier"
        Me.lblSupplier.Size = New System.Drawing.Size(53, 15)
        Me.lblSupplier.TabIndex = 74
        Me.lblSupplier.Text = "Supplier"
        '
        'comSupplier
        '
        Me.comSupplier.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comSupplier.FormattingEnabled = True
        Me.comSupplier.Location = New System.Drawing.Point(185, 21)
        Me.comSupplier.Name = "comSupplier"
        Me.comSupplier.Size = New System.Drawing.Size(195, 23)
        Me.comSupplier.Sorted = True
        Me.comSupplier.TabIndex = 75
        '
        'SelectItems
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
        Me.Name = "SelectItems"
        Me.Size = New System.Drawing.Size(567, 372)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
