Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()
        '
        'LaDT2
        '
        Me.LaDT2.Location = New System.Drawing.Point(549, 125)
        Me.LaDT2.Name = "LaDT2"
        Me.LaDT2.Size = New System.Drawing.Size(78, 15)
        Me.LaDT2.TabIndex = 92
        Me.LaDT2.Text = "Delay Call"
        Me.LaDT2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LaDT2.Visible = False
        '
        'DTNumericUpDown1
        '
        Me.DTNumericUpDown1.Location = New System.Drawing.Point(633, 74)
        Me.DTNumericUpDown1.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.DTNumericUpDown1.Name = "DTNumericUpDown1"
        Me.DTNumericUpDown1.Size = New System.Drawing.Size(32, 20)
        Me.DTNumericUpDown1.TabIndex = 91
        Me.DTNumericUpDown1.TabStop = False
        Me.DTNumericUpDown1.Visible = False
        '
        'LaDT1
        '
        Me.LaDT1.Location = New System.Drawing.Point(549, 77)
        Me.LaDT1.Name = "LaDT1"
        Me.LaDT1.Size = New System.Drawing.Size(78, 15)
        Me.LaDT1.TabIndex = 92
        Me.LaDT1.Text = "Delay Call"
        Me.LaDT1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LaDT1.Visible = False
        '
        'DTNumericUpDown0
        '
        Me.DTNumericUpDown0.Location = New System.Drawing.Point(633, 26)
        Me.DTNumericUpDown0.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.DTNumericUpDown0.Name = "DTNumericUpDown0"
        Me.DTNumericUpDown0.Size = New System.Drawing.Size(32, 20)
        Me.DTNumericUpDown0.TabIndex = 89
        Me.DTNumericUpDown0.TabStop = False
        Me.DTNumericUpDown0.Visible = False
        '
        'LaDT0
        '
        Me.LaDT0.Location = New System.Drawing.Point(549, 29)
        Me.LaDT0.Name = "LaDT0"
        Me.LaDT0.Size = New System.Drawing.Size(78, 15)
        Me.LaDT0.TabIndex = 6
        Me.LaDT0.Text = "Delay Call"
        Me.LaDT0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LaDT0.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.DarkGray
        Me.GroupBox6.Controls.Add(Me.BuAPTFind)
        Me.GroupBox6.Controls.Add(Me.TBAPTFind)
        Me.GroupBox6.Controls.Add(Me.LaAptFind)
        Me.GroupBox6.Location = New System.Drawing.Point(422, 482)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Size = New System.Drawing.Size(365, 34)
        Me.GroupBox6.TabIndex = 152
        Me.GroupBox6.TabStop = False
        '
        'BuAPTFind
        '
        Me.BuAPTFind.Image = My.Resources.Find16
        Me.BuAPTFind.Location = New System.Drawing.Point(330, 7)
        Me.BuAPTFind.Name = "BuAPTFind"
        Me.BuAPTFind.Size = New System.Drawing.Size(22, 24)
        Me.BuAPTFind.TabIndex = 406
        Me.BuAPTFind.TabStop = False
        Me.BuAPTFind.UseVisualStyleBackColor = True
        '
        'TBAPTFind
        '
        Me.TBAPTFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBAPTFind.Location = New System.Drawing.Point(70, 9)
        Me.TBAPTFind.MaxLength = 16
        Me.TBAPTFind.Name = "TBAPTFind"
        Me.TBAPTFind.Size = New System.Drawing.Size(255, 23)
        Me.TBAPTFind.TabIndex = 405
        Me.TBAPTFind.TabStop = False
        '
        'LaAptFind
        '
        Me.LaAptFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaAptFind.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaAptFind.Location = New System.Drawing.Point(4, 10)
        Me.LaAptFind.Name = "LaAptFind"
        Me.LaAptFind.Size = New System.Drawing.Size(76, 22)
        Me.LaAptFind.TabIndex = 356
        Me.LaAptFind.Text = "FIND"
        Me.LaAptFind.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'La2270ENNote
        '
        Me.La2270ENNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.La2270ENNote.ForeColor = System.Drawing.Color.Red
        Me.La2270ENNote.Location = New System.Drawing.Point(6, 486)
        Me.La2270ENNote.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.La2270ENNote.Name = "La2270ENNote"
        Me.La2270ENNote.Size = New System.Drawing.Size(412, 27)
        Me.La2270ENNote.TabIndex = 141
        Me.La2270ENNote.Text = "Set 'Start ID' and 'End ID'  on settings page to enable ID's"
        Me.La2270ENNote.Visible = False
        '
        'LBDIV3No9
        '
        Me.LBDIV3No9.Location = New System.Drawing.Point(316, 461)
        Me.LBDIV3No9.Name = "LBDIV3No9"
        Me.LBDIV3No9.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV3No9.TabIndex = 140
        Me.LBDIV3No9.Text = "DIV 3"
        Me.LBDIV3No9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBTELE9
        '
        Me.LBTELE9.Location = New System.Drawing.Point(133, 439)
        Me.LBTELE9.Name = "LBTELE9"
        Me.LBTELE9.Size = New System.Drawing.Size(44, 16)
        Me.LBTELE9.TabIndex = 132
        Me.LBTELE9.Text = "TEL"
        Me.LBTELE9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBNAME9
        '
        Me.LBNAME9.Location = New System.Drawing.Point(500, 440)
        Me.LBNAME9.Name = "LBNAME9"
        Me.LBNAME9.Size = New System.Drawing.Size(43, 14)
        Me.LBNAME9.TabIndex = 135
        Me.LBNAME9.Text = "Name"
        Me.LBNAME9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBNAME9.Visible = False
        '
        'LBDIV2No9
        '
        Me.LBDIV2No9.Location = New System.Drawing.Point(133, 461)
        Me.LBDIV2No9.Name = "LBDIV2No9"
        Me.LBDIV2No9.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV2No9.TabIndex = 139
        Me.LBDIV2No9.Text = "DIV 2"
        Me.LBDIV2No9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBCODE9
        '
        Me.LBCODE9.Location = New System.Drawing.Point(500, 460)
        Me.LBCODE9.Name = "LBCODE9"
        Me.LBCODE9.Size = New System.Drawing.Size(43, 16)
        Me.LBCODE9.TabIndex = 136
        Me.LBCODE9.Text = "Code"
        Me.LBCODE9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBCODE9.Visible = False
        '
        'LBID9
        '
        Me.LBID9.Location = New System.Drawing.Point(7, 439)
        Me.LBID9.Name = "LBID9"
        Me.LBID9.Size = New System.Drawing.Size(57, 16)
        Me.LBID9.TabIndex = 131
        Me.LBID9.Text = "Button"
        Me.LBID9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBAPT9
        '
        Me.LBAPT9.Location = New System.Drawing.Point(7, 461)
        Me.LBAPT9.Name = "LBAPT9"
        Me.LBAPT9.Size = New System.Drawing.Size(57, 15)
        Me.LBAPT9.TabIndex = 134
        Me.LBAPT9.Text = "APT NO."
        Me.LBAPT9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBAPT9.Visible = False
        '
        'LBTimeBand9
        '
        Me.LBTimeBand9.Location = New System.Drawing.Point(668, 461)
        Me.LBTimeBand9.Name = "LBTimeBand9"
        Me.LBTimeBand9.Size = New System.Drawing.Size(46, 15)
        Me.LBTimeBand9.TabIndex = 138
        Me.LBTimeBand9.Text = "TB"
        Me.LBTimeBand9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LBTimeBand9, "Time Bands")
        Me.LBTimeBand9.Visible = False
        '
        'LBDTO9
        '
        Me.LBDTO9.Location = New System.Drawing.Point(692, 440)
        Me.LBDTO9.Name = "LBDTO9"
        Me.LBDTO9.Size = New System.Drawing.Size(39, 15)
        Me.LBDTO9.TabIndex = 137
        Me.LBDTO9.Text = "DTO"
        Me.LBDTO9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDTO9.Visible = False
        '
        'LBDIV1No9
        '
        Me.LBDIV1No9.Location = New System.Drawing.Point(316, 438)
        Me.LBDIV1No9.Name = "LBDIV1No9"
        Me.LBDIV1No9.Size = New System.Drawing.Size(44, 19)
        Me.LBDIV1No9.TabIndex = 133
        Me.LBDIV1No9.Text = "DIV 1"
        Me.LBDIV1No9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDIV3No8
        '
        Me.LBDIV3No8.Location = New System.Drawing.Point(316, 413)
        Me.LBDIV3No8.Name = "LBDIV3No8"
        Me.LBDIV3No8.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV3No8.TabIndex = 140
        Me.LBDIV3No8.Text = "DIV 3"
        Me.LBDIV3No8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBTELE8
        '
        Me.LBTELE8.Location = New System.Drawing.Point(133, 390)
        Me.LBTELE8.Name = "LBTELE8"
        Me.LBTELE8.Size = New System.Drawing.Size(44, 16)
        Me.LBTELE8.TabIndex = 132
        Me.LBTELE8.Text = "TEL"
        Me.LBTELE8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBNAME8
        '
        Me.LBNAME8.Location = New System.Drawing.Point(500, 391)
        Me.LBNAME8.Name = "LBNAME8"
        Me.LBNAME8.Size = New System.Drawing.Size(43, 14)
        Me.LBNAME8.TabIndex = 135
        Me.LBNAME8.Text = "Name"
        Me.LBNAME8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBNAME8.Visible = False
        '
        'LBDIV2No8
        '
        Me.LBDIV2No8.Location = New System.Drawing.Point(133, 413)
        Me.LBDIV2No8.Name = "LBDIV2No8"
        Me.LBDIV2No8.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV2No8.TabIndex = 139
        Me.LBDIV2No8.Text = "DIV 2"
        Me.LBDIV2No8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBCODE8
        '
        Me.LBCODE8.Location = New System.Drawing.Point(500, 412)
        Me.LBCODE8.Name = "LBCODE8"
        Me.LBCODE8.Size = New System.Drawing.Size(43, 16)
        Me.LBCODE8.TabIndex = 136
        Me.LBCODE8.Text = "Code"
        Me.LBCODE8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBCODE8.Visible = False
        '
        'LBID8
        '
        Me.LBID8.Location = New System.Drawing.Point(7, 390)
        Me.LBID8.Name = "LBID8"
        Me.LBID8.Size = New System.Drawing.Size(57, 16)
        Me.LBID8.TabIndex = 131
        Me.LBID8.Text = "Button"
        Me.LBID8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBAPT8
        '
        Me.LBAPT8.Location = New System.Drawing.Point(7, 413)
        Me.LBAPT8.Name = "LBAPT8"
        Me.LBAPT8.Size = New System.Drawing.Size(57, 15)
        Me.LBAPT8.TabIndex = 134
        Me.LBAPT8.Text = "APT NO."
        Me.LBAPT8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBAPT8.Visible = False
        '
        'LBTimeBand8
        '
        Me.LBTimeBand8.Location = New System.Drawing.Point(668, 413)
        Me.LBTimeBand8.Name = "LBTimeBand8"
        Me.LBTimeBand8.Size = New System.Drawing.Size(46, 15)
        Me.LBTimeBand8.TabIndex = 138
        Me.LBTimeBand8.Text = "TB"
        Me.LBTimeBand8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LBTimeBand8, "Time Bands")
        Me.LBTimeBand8.Visible = False
        '
        'LBDTO8
        '
        Me.LBDTO8.Location = New System.Drawing.Point(692, 391)
        Me.LBDTO8.Name = "LBDTO8"
        Me.LBDTO8.Size = New System.Drawing.Size(39, 15)
        Me.LBDTO8.TabIndex = 137
        Me.LBDTO8.Text = "DTO"
        Me.LBDTO8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDTO8.Visible = False
        '
        'LBDIV1No8
        '
        Me.LBDIV1No8.Location = New System.Drawing.Point(316, 389)
        Me.LBDIV1No8.Name = "LBDIV1No8"
        Me.LBDIV1No8.Size = New System.Drawing.Size(44, 19)
        Me.LBDIV1No8.TabIndex = 133
        Me.LBDIV1No8.Text = "DIV 1"
        Me.LBDIV1No8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDIV3No7
        '
        Me.LBDIV3No7.Location = New System.Drawing.Point(316, 365)
        Me.LBDIV3No7.Name = "LBDIV3No7"
        Me.LBDIV3No7.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV3No7.TabIndex = 140
        Me.LBDIV3No7.Text = "DIV 3"
        Me.LBDIV3No7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBTELE7
        '
        Me.LBTELE7.Location = New System.Drawing.Point(133, 342)
        Me.LBTELE7.Name = "LBTELE7"
        Me.LBTELE7.Size = New System.Drawing.Size(44, 16)
        Me.LBTELE7.TabIndex = 132
        Me.LBTELE7.Text = "TEL"
        Me.LBTELE7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBNAME7
        '
        Me.LBNAME7.Location = New System.Drawing.Point(500, 343)
        Me.LBNAME7.Name = "LBNAME7"
        Me.LBNAME7.Size = New System.Drawing.Size(43, 14)
        Me.LBNAME7.TabIndex = 135
        Me.LBNAME7.Text = "Name"
        Me.LBNAME7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBNAME7.Visible = False
        '
        'LBDIV2No7
        '
        Me.LBDIV2No7.Location = New System.Drawing.Point(133, 365)
        Me.LBDIV2No7.Name = "LBDIV2No7"
        Me.LBDIV2No7.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV2No7.TabIndex = 139
        Me.LBDIV2No7.Text = "DIV 2"
        Me.LBDIV2No7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBCODE7
        '
        Me.LBCODE7.Location = New System.Drawing.Point(500, 364)
        Me.LBCODE7.Name = "LBCODE7"
        Me.LBCODE7.Size = New System.Drawing.Size(43, 16)
        Me.LBCODE7.TabIndex = 136
        Me.LBCODE7.Text = "Code"
        Me.LBCODE7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBCODE7.Visible = False
        '
        'LBID7
        '
        Me.LBID7.Location = New System.Drawing.Point(7, 342)
        Me.LBID7.Name = "LBID7"
        Me.LBID7.Size = New System.Drawing.Size(57, 16)
        Me.LBID7.TabIndex = 131
        Me.LBID7.Text = "Button"
        Me.LBID7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBAPT7
        '
        Me.LBAPT7.Location = New System.Drawing.Point(7, 365)
        Me.LBAPT7.Name = "LBAPT7"
        Me.LBAPT7.Size = New System.Drawing.Size(57, 15)
        Me.LBAPT7.TabIndex = 134
        Me.LBAPT7.Text = "APT NO."
        Me.LBAPT7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBAPT7.Visible = False
        '
        'LBTimeBand7
        '
        Me.LBTimeBand7.Location = New System.Drawing.Point(670, 365)
        Me.LBTimeBand7.Name = "LBTimeBand7"
        Me.LBTimeBand7.Size = New System.Drawing.Size(44, 15)
        Me.LBTimeBand7.TabIndex = 138
        Me.LBTimeBand7.Text = "TB"
        Me.LBTimeBand7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LBTimeBand7, "Time Bands")
        Me.LBTimeBand7.Visible = False
        '
        'LBDTO7
        '
        Me.LBDTO7.Location = New System.Drawing.Point(692, 343)
        Me.LBDTO7.Name = "LBDTO7"
        Me.LBDTO7.Size = New System.Drawing.Size(39, 15)
        Me.LBDTO7.TabIndex = 137
        Me.LBDTO7.Text = "DTO"
        Me.LBDTO7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDTO7.Visible = False
        '
        'LBDIV1No7
        '
        Me.LBDIV1No7.Location = New System.Drawing.Point(316, 341)
        Me.LBDIV1No7.Name = "LBDIV1No7"
        Me.LBDIV1No7.Size = New System.Drawing.Size(44, 19)
        Me.LBDIV1No7.TabIndex = 133
        Me.LBDIV1No7.Text = "DIV 1"
        Me.LBDIV1No7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDIV3No6
        '
        Me.LBDIV3No6.Location = New System.Drawing.Point(316, 316)
        Me.LBDIV3No6.Name = "LBDIV3No6"
        Me.LBDIV3No6.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV3No6.TabIndex = 140
        Me.LBDIV3No6.Text = "DIV 3"
        Me.LBDIV3No6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBTELE6
        '
        Me.LBTELE6.Location = New System.Drawing.Point(133, 294)
        Me.LBTELE6.Name = "LBTELE6"
        Me.LBTELE6.Size = New System.Drawing.Size(44, 16)
        Me.LBTELE6.TabIndex = 132
        Me.LBTELE6.Text = "TEL"
        Me.LBTELE6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBNAME6
        '
        Me.LBNAME6.Location = New System.Drawing.Point(500, 295)
        Me.LBNAME6.Name = "LBNAME6"
        Me.LBNAME6.Size = New System.Drawing.Size(43, 14)
        Me.LBNAME6.TabIndex = 135
        Me.LBNAME6.Text = "Name"
        Me.LBNAME6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBNAME6.Visible = False
        '
        'LBDIV2No6
        '
        Me.LBDIV2No6.Location = New System.Drawing.Point(133, 316)
        Me.LBDIV2No6.Name = "LBDIV2No6"
        Me.LBDIV2No6.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV2No6.TabIndex = 139
        Me.LBDIV2No6.Text = "DIV 2"
        Me.LBDIV2No6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBCODE6
        '
        Me.LBCODE6.Location = New System.Drawing.Point(500, 315)
        Me.LBCODE6.Name = "LBCODE6"
        Me.LBCODE6.Size = New System.Drawing.Size(43, 16)
        Me.LBCODE6.TabIndex = 136
        Me.LBCODE6.Text = "Code"
        Me.LBCODE6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBCODE6.Visible = False
        '
        'LBID6
        '
        Me.LBID6.Location = New System.Drawing.Point(7, 294)
        Me.LBID6.Name = "LBID6"
        Me.LBID6.Size = New System.Drawing.Size(57, 16)
        Me.LBID6.TabIndex = 131
        Me.LBID6.Text = "Button"
        Me.LBID6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBAPT6
        '
        Me.LBAPT6.Location = New System.Drawing.Point(7, 316)
        Me.LBAPT6.Name = "LBAPT6"
        Me.LBAPT6.Size = New System.Drawing.Size(57, 15)
        Me.LBAPT6.TabIndex = 134
        Me.LBAPT6.Text = "APT NO."
        Me.LBAPT6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBAPT6.Visible = False
        '
        'LBTimeBand6
        '
        Me.LBTimeBand6.Location = New System.Drawing.Point(668, 316)
        Me.LBTimeBand6.Name = "LBTimeBand6"
        Me.LBTimeBand6.Size = New System.Drawing.Size(46, 15)
        Me.LBTimeBand6.TabIndex = 138
        Me.LBTimeBand6.Text = "TB"
        Me.LBTimeBand6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LBTimeBand6, "Time Bands")
        Me.LBTimeBand6.Visible = False
        '
        'LBDTO6
        '
        Me.LBDTO6.Location = New System.Drawing.Point(692, 295)
        Me.LBDTO6.Name = "LBDTO6"
        Me.LBDTO6.Size = New System.Drawing.Size(39, 15)
        Me.LBDTO6.TabIndex = 137
        Me.LBDTO6.Text = "DTO"
        Me.LBDTO6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDTO6.Visible = False
        '
        'LBDIV1No6
        '
        Me.LBDIV1No6.Location = New System.Drawing.Point(316, 293)
        Me.LBDIV1No6.Name = "LBDIV1No6"
        Me.LBDIV1No6.Size = New System.Drawing.Size(44, 19)
        Me.LBDIV1No6.TabIndex = 133
        Me.LBDIV1No6.Text = "DIV 1"
        Me.LBDIV1No6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDIV3No5
        '
        Me.LBDIV3No5.Location = New System.Drawing.Point(316, 269)
        Me.LBDIV3No5.Name = "LBDIV3No5"
        Me.LBDIV3No5.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV3No5.TabIndex = 140
        Me.LBDIV3No5.Text = "DIV 3"
        Me.LBDIV3No5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBTELE5
        '
        Me.LBTELE5.Location = New System.Drawing.Point(133, 247)
        Me.LBTELE5.Name = "LBTELE5"
        Me.LBTELE5.Size = New System.Drawing.Size(44, 16)
        Me.LBTELE5.TabIndex = 132
        Me.LBTELE5.Text = "TEL"
        Me.LBTELE5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBNAME5
        '
        Me.LBNAME5.Location = New System.Drawing.Point(500, 248)
        Me.LBNAME5.Name = "LBNAME5"
        Me.LBNAME5.Size = New System.Drawing.Size(43, 14)
        Me.LBNAME5.TabIndex = 135
        Me.LBNAME5.Text = "Name"
        Me.LBNAME5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBNAME5.Visible = False
        '
        'LBDIV2No5
        '
        Me.LBDIV2No5.Location = New System.Drawing.Point(133, 269)
        Me.LBDIV2No5.Name = "LBDIV2No5"
        Me.LBDIV2No5.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV2No5.TabIndex = 139
        Me.LBDIV2No5.Text = "DIV 2"
        Me.LBDIV2No5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBCODE5
        '
        Me.LBCODE5.Location = New System.Drawing.Point(500, 268)
        Me.LBCODE5.Name = "LBCODE5"
        Me.LBCODE5.Size = New System.Drawing.Size(43, 16)
        Me.LBCODE5.TabIndex = 136
        Me.LBCODE5.Text = "Code"
        Me.LBCODE5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBCODE5.Visible = False
        '
        'LBID5
        '
        Me.LBID5.Location = New System.Drawing.Point(7, 247)
        Me.LBID5.Name = "LBID5"
        Me.LBID5.Size = New System.Drawing.Size(57, 16)
        Me.LBID5.TabIndex = 131
        Me.LBID5.Text = "Button"
        Me.LBID5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBAPT5
        '
        Me.LBAPT5.Location = New System.Drawing.Point(7, 269)
        Me.LBAPT5.Name = "LBAPT5"
        Me.LBAPT5.Size = New System.Drawing.Size(57, 15)
        Me.LBAPT5.TabIndex = 134
        Me.LBAPT5.Text = "APT NO."
        Me.LBAPT5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBAPT5.Visible = False
        '
        'LBTimeBand5
        '
        Me.LBTimeBand5.Location = New System.Drawing.Point(671, 269)
        Me.LBTimeBand5.Name = "LBTimeBand5"
        Me.LBTimeBand5.Size = New System.Drawing.Size(43, 15)
        Me.LBTimeBand5.TabIndex = 138
        Me.LBTimeBand5.Text = "TB"
        Me.LBTimeBand5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LBTimeBand5, "Time Bands")
        Me.LBTimeBand5.Visible = False
        '
        'LBDTO5
        '
        Me.LBDTO5.Location = New System.Drawing.Point(692, 248)
        Me.LBDTO5.Name = "LBDTO5"
        Me.LBDTO5.Size = New System.Drawing.Size(39, 15)
        Me.LBDTO5.TabIndex = 137
        Me.LBDTO5.Text = "DTO"
        Me.LBDTO5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDTO5.Visible = False
        '
        'LBDIV1No5
        '
        Me.LBDIV1No5.Location = New System.Drawing.Point(316, 246)
        Me.LBDIV1No5.Name = "LBDIV1No5"
        Me.LBDIV1No5.Size = New System.Drawing.Size(44, 19)
        Me.LBDIV1No5.TabIndex = 133
        Me.LBDIV1No5.Text = "DIV 1"
        Me.LBDIV1No5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDIV3No4
        '
        Me.LBDIV3No4.Location = New System.Drawing.Point(316, 221)
        Me.LBDIV3No4.Name = "LBDIV3No4"
        Me.LBDIV3No4.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV3No4.TabIndex = 130
        Me.LBDIV3No4.Text = "DIV 3"
        Me.LBDIV3No4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBTELE4
        '
        Me.LBTELE4.Location = New System.Drawing.Point(133, 199)
        Me.LBTELE4.Name = "LBTELE4"
        Me.LBTELE4.Size = New System.Drawing.Size(44, 16)
        Me.LBTELE4.TabIndex = 122
        Me.LBTELE4.Text = "TEL"
        Me.LBTELE4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDIV2No4
        '
        Me.LBDIV2No4.Location = New System.Drawing.Point(133, 221)
        Me.LBDIV2No4.Name = "LBDIV2No4"
        Me.LBDIV2No4.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV2No4.TabIndex = 129
        Me.LBDIV2No4.Text = "DIV 2"
        Me.LBDIV2No4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBID4
        '
        Me.LBID4.Location = New System.Drawing.Point(7, 199)
        Me.LBID4.Name = "LBID4"
        Me.LBID4.Size = New System.Drawing.Size(57, 16)
        Me.LBID4.TabIndex = 121
        Me.LBID4.Text = "Button"
        Me.LBID4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBTimeBand4
        '
        Me.LBTimeBand4.Location = New System.Drawing.Point(671, 221)
        Me.LBTimeBand4.Name = "LBTimeBand4"
        Me.LBTimeBand4.Size = New System.Drawing.Size(43, 15)
        Me.LBTimeBand4.TabIndex = 128
        Me.LBTimeBand4.Text = "TB"
        Me.LBTimeBand4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LBTimeBand4, "Time Bands")
        Me.LBTimeBand4.Visible = False
        '
        'LBDIV1No4
        '
        Me.LBDIV1No4.Location = New System.Drawing.Point(316, 198)
        Me.LBDIV1No4.Name = "LBDIV1No4"
        Me.LBDIV1No4.Size = New System.Drawing.Size(44, 19)
        Me.LBDIV1No4.TabIndex = 123
        Me.LBDIV1No4.Text = "DIV 1"
        Me.LBDIV1No4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDTO4
        '
        Me.LBDTO4.Location = New System.Drawing.Point(692, 200)
        Me.LBDTO4.Name = "LBDTO4"
        Me.LBDTO4.Size = New System.Drawing.Size(39, 15)
        Me.LBDTO4.TabIndex = 127
        Me.LBDTO4.Text = "DTO"
        Me.LBDTO4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDTO4.Visible = False
        '
        'LBAPT4
        '
        Me.LBAPT4.Location = New System.Drawing.Point(7, 221)
        Me.LBAPT4.Name = "LBAPT4"
        Me.LBAPT4.Size = New System.Drawing.Size(57, 15)
        Me.LBAPT4.TabIndex = 124
        Me.LBAPT4.Text = "APT NO."
        Me.LBAPT4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBAPT4.Visible = False
        '
        'LBCODE4
        '
        Me.LBCODE4.Location = New System.Drawing.Point(500, 220)
        Me.LBCODE4.Name = "LBCODE4"
        Me.LBCODE4.Size = New System.Drawing.Size(43, 16)
        Me.LBCODE4.TabIndex = 126
        Me.LBCODE4.Text = "Code"
        Me.LBCODE4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBCODE4.Visible = False
        '
        'LBNAME4
        '
        Me.LBNAME4.Location = New System.Drawing.Point(500, 200)
        Me.LBNAME4.Name = "LBNAME4"
        Me.LBNAME4.Size = New System.Drawing.Size(43, 14)
        Me.LBNAME4.TabIndex = 125
        Me.LBNAME4.Text = "Name"
        Me.LBNAME4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBNAME4.Visible = False
        '
        'LBDIV3No3
        '
        Me.LBDIV3No3.Location = New System.Drawing.Point(316, 173)
        Me.LBDIV3No3.Name = "LBDIV3No3"
        Me.LBDIV3No3.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV3No3.TabIndex = 130
        Me.LBDIV3No3.Text = "DIV 3"
        Me.LBDIV3No3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDIV1No3
        '
        Me.LBDIV1No3.Location = New System.Drawing.Point(316, 149)
        Me.LBDIV1No3.Name = "LBDIV1No3"
        Me.LBDIV1No3.Size = New System.Drawing.Size(44, 19)
        Me.LBDIV1No3.TabIndex = 123
        Me.LBDIV1No3.Text = "DIV 1"
        Me.LBDIV1No3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDIV2No3
        '
        Me.LBDIV2No3.Location = New System.Drawing.Point(133, 173)
        Me.LBDIV2No3.Name = "LBDIV2No3"
        Me.LBDIV2No3.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV2No3.TabIndex = 129
        Me.LBDIV2No3.Text = "DIV 2"
        Me.LBDIV2No3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBID3
        '
        Me.LBID3.Location = New System.Drawing.Point(7, 150)
        Me.LBID3.Name = "LBID3"
        Me.LBID3.Size = New System.Drawing.Size(57, 16)
        Me.LBID3.TabIndex = 121
        Me.LBID3.Text = "Button"
        Me.LBID3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBTimeBand3
        '
        Me.LBTimeBand3.Location = New System.Drawing.Point(671, 173)
        Me.LBTimeBand3.Name = "LBTimeBand3"
        Me.LBTimeBand3.Size = New System.Drawing.Size(43, 15)
        Me.LBTimeBand3.TabIndex = 128
        Me.LBTimeBand3.Text = "TB"
        Me.LBTimeBand3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LBTimeBand3, "Time Bands")
        Me.LBTimeBand3.Visible = False
        '
        'LBTELE3
        '
        Me.LBTELE3.Location = New System.Drawing.Point(133, 150)
        Me.LBTELE3.Name = "LBTELE3"
        Me.LBTELE3.Size = New System.Drawing.Size(44, 16)
        Me.LBTELE3.TabIndex = 122
        Me.LBTELE3.Text = "TEL"
        Me.LBTELE3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDTO3
        '
        Me.LBDTO3.Location = New System.Drawing.Point(692, 151)
        Me.LBDTO3.Name = "LBDTO3"
        Me.LBDTO3.Size = New System.Drawing.Size(39, 15)
        Me.LBDTO3.TabIndex = 127
        Me.LBDTO3.Text = "DTO"
        Me.LBDTO3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDTO3.Visible = False
        '
        'LBAPT3
        '
        Me.LBAPT3.Location = New System.Drawing.Point(7, 173)
        Me.LBAPT3.Name = "LBAPT3"
        Me.LBAPT3.Size = New System.Drawing.Size(57, 15)
        Me.LBAPT3.TabIndex = 124
        Me.LBAPT3.Text = "APT NO."
        Me.LBAPT3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBAPT3.Visible = False
        '
        'LBCODE3
        '
        Me.LBCODE3.Location = New System.Drawing.Point(500, 172)
        Me.LBCODE3.Name = "LBCODE3"
        Me.LBCODE3.Size = New System.Drawing.Size(43, 16)
        Me.LBCODE3.TabIndex = 126
        Me.LBCODE3.Text = "Code"
        Me.LBCODE3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBCODE3.Visible = False
        '
        'LBNAME3
        '
        Me.LBNAME3.Location = New System.Drawing.Point(500, 151)
        Me.LBNAME3.Name = "LBNAME3"
        Me.LBNAME3.Size = New System.Drawing.Size(43, 14)
        Me.LBNAME3.TabIndex = 125
        Me.LBNAME3.Text = "Name"
        Me.LBNAME3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBNAME3.Visible = False
        '
        'LBDIV3No2
        '
        Me.LBDIV3No2.Location = New System.Drawing.Point(316, 125)
        Me.LBDIV3No2.Name = "LBDIV3No2"
        Me.LBDIV3No2.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV3No2.TabIndex = 130
        Me.LBDIV3No2.Text = "DIV 3"
        Me.LBDIV3No2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDIV1No2
        '
        Me.LBDIV1No2.Location = New System.Drawing.Point(316, 101)
        Me.LBDIV1No2.Name = "LBDIV1No2"
        Me.LBDIV1No2.Size = New System.Drawing.Size(44, 19)
        Me.LBDIV1No2.TabIndex = 123
        Me.LBDIV1No2.Text = "DIV 1"
        Me.LBDIV1No2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDIV2No2
        '
        Me.LBDIV2No2.Location = New System.Drawing.Point(133, 125)
        Me.LBDIV2No2.Name = "LBDIV2No2"
        Me.LBDIV2No2.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV2No2.TabIndex = 129
        Me.LBDIV2No2.Text = "DIV 2"
        Me.LBDIV2No2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBID2
        '
        Me.LBID2.Location = New System.Drawing.Point(7, 102)
        Me.LBID2.Name = "LBID2"
        Me.LBID2.Size = New System.Drawing.Size(57, 16)
        Me.LBID2.TabIndex = 121
        Me.LBID2.Text = "Button"
        Me.LBID2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBTimeBand2
        '
        Me.LBTimeBand2.Location = New System.Drawing.Point(671, 123)
        Me.LBTimeBand2.Name = "LBTimeBand2"
        Me.LBTimeBand2.Size = New System.Drawing.Size(43, 17)
        Me.LBTimeBand2.TabIndex = 128
        Me.LBTimeBand2.Text = "TB"
        Me.LBTimeBand2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LBTimeBand2, "Time Bands")
        Me.LBTimeBand2.Visible = False
        '
        'LBTELE2
        '
        Me.LBTELE2.Location = New System.Drawing.Point(133, 102)
        Me.LBTELE2.Name = "LBTELE2"
        Me.LBTELE2.Size = New System.Drawing.Size(44, 16)
        Me.LBTELE2.TabIndex = 122
        Me.LBTELE2.Text = "TEL"
        Me.LBTELE2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDTO2
        '
        Me.LBDTO2.Location = New System.Drawing.Point(692, 103)
        Me.LBDTO2.Name = "LBDTO2"
        Me.LBDTO2.Size = New System.Drawing.Size(39, 15)
        Me.LBDTO2.TabIndex = 127
        Me.LBDTO2.Text = "DTO"
        Me.LBDTO2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDTO2.Visible = False
        '
        'LBAPT2
        '
        Me.LBAPT2.Location = New System.Drawing.Point(7, 125)
        Me.LBAPT2.Name = "LBAPT2"
        Me.LBAPT2.Size = New System.Drawing.Size(57, 15)
        Me.LBAPT2.TabIndex = 124
        Me.LBAPT2.Text = "APT NO."
        Me.LBAPT2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBAPT2.Visible = False
        '
        'LBCODE2
        '
        Me.LBCODE2.Location = New System.Drawing.Point(500, 124)
        Me.LBCODE2.Name = "LBCODE2"
        Me.LBCODE2.Size = New System.Drawing.Size(43, 16)
        Me.LBCODE2.TabIndex = 126
        Me.LBCODE2.Text = "Code"
        Me.LBCODE2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBCODE2.Visible = False
        '
        'LBNAME2
        '
        Me.LBNAME2.Location = New System.Drawing.Point(500, 103)
        Me.LBNAME2.Name = "LBNAME2"
        Me.LBNAME2.Size = New System.Drawing.Size(43, 14)
        Me.LBNAME2.TabIndex = 125
        Me.LBNAME2.Text = "Name"
        Me.LBNAME2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBNAME2.Visible = False
        '
        'LBDIV3No1
        '
        Me.LBDIV3No1.Location = New System.Drawing.Point(316, 77)
        Me.LBDIV3No1.Name = "LBDIV3No1"
        Me.LBDIV3No1.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV3No1.TabIndex = 130
        Me.LBDIV3No1.Text = "DIV 3"
        Me.LBDIV3No1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDIV1No1
        '
        Me.LBDIV1No1.Location = New System.Drawing.Point(316, 54)
        Me.LBDIV1No1.Name = "LBDIV1No1"
        Me.LBDIV1No1.Size = New System.Drawing.Size(44, 19)
        Me.LBDIV1No1.TabIndex = 123
        Me.LBDIV1No1.Text = "DIV 1"
        Me.LBDIV1No1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDIV2No1
        '
        Me.LBDIV2No1.Location = New System.Drawing.Point(133, 77)
        Me.LBDIV2No1.Name = "LBDIV2No1"
        Me.LBDIV2No1.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV2No1.TabIndex = 129
        Me.LBDIV2No1.Text = "DIV 2"
        Me.LBDIV2No1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBID1
        '
        Me.LBID1.Location = New System.Drawing.Point(7, 55)
        Me.LBID1.Name = "LBID1"
        Me.LBID1.Size = New System.Drawing.Size(57, 16)
        Me.LBID1.TabIndex = 121
        Me.LBID1.Text = "Button"
        Me.LBID1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBTimeBand1
        '
        Me.LBTimeBand1.Location = New System.Drawing.Point(671, 77)
        Me.LBTimeBand1.Name = "LBTimeBand1"
        Me.LBTimeBand1.Size = New System.Drawing.Size(43, 15)
        Me.LBTimeBand1.TabIndex = 128
        Me.LBTimeBand1.Text = "TB"
        Me.LBTimeBand1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LBTimeBand1, "Time Bands")
        Me.LBTimeBand1.Visible = False
        '
        'LBTELE1
        '
        Me.LBTELE1.Location = New System.Drawing.Point(133, 55)
        Me.LBTELE1.Name = "LBTELE1"
        Me.LBTELE1.Size = New System.Drawing.Size(44, 16)
        Me.LBTELE1.TabIndex = 122
        Me.LBTELE1.Text = "TEL"
        Me.LBTELE1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDTO1
        '
        Me.LBDTO1.Location = New System.Drawing.Point(692, 56)
        Me.LBDTO1.Name = "LBDTO1"
        Me.LBDTO1.Size = New System.Drawing.Size(39, 15)
        Me.LBDTO1.TabIndex = 127
        Me.LBDTO1.Text = "DTO"
        Me.LBDTO1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDTO1.Visible = False
        '
        'LBAPT1
        '
        Me.LBAPT1.Location = New System.Drawing.Point(7, 77)
        Me.LBAPT1.Name = "LBAPT1"
        Me.LBAPT1.Size = New System.Drawing.Size(57, 15)
        Me.LBAPT1.TabIndex = 124
        Me.LBAPT1.Text = "APT NO."
        Me.LBAPT1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBAPT1.Visible = False
        '
        'LBCODE1
        '
        Me.LBCODE1.Location = New System.Drawing.Point(500, 76)
        Me.LBCODE1.Name = "LBCODE1"
        Me.LBCODE1.Size = New System.Drawing.Size(43, 16)
        Me.LBCODE1.TabIndex = 126
        Me.LBCODE1.Text = "Code"
        Me.LBCODE1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBCODE1.Visible = False
        '
        'LBNAME1
        '
        Me.LBNAME1.Location = New System.Drawing.Point(500, 56)
        Me.LBNAME1.Name = "LBNAME1"
        Me.LBNAME1.Size = New System.Drawing.Size(43, 14)
        Me.LBNAME1.TabIndex = 125
        Me.LBNAME1.Text = "Name"
        Me.LBNAME1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBNAME1.Visible = False
        '
        'LBDIV3No0
        '
        Me.LBDIV3No0.Location = New System.Drawing.Point(316, 29)
        Me.LBDIV3No0.Name = "LBDIV3No0"
        Me.LBDIV3No0.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV3No0.TabIndex = 120
        Me.LBDIV3No0.Text = "DIV 3"
        Me.LBDIV3No0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'divert3NoTextBox9
        '
        Me.divert3NoTextBox9.Location = New System.Drawing.Point(366, 458)
        Me.divert3NoTextBox9.MaxLength = 32
        Me.divert3NoTextBox9.Name = "divert3NoTextBox9"
        Me.divert3NoTextBox9.Size = New System.Drawing.Size(127, 20)
        Me.divert3NoTextBox9.TabIndex = 68
        '
        'divert3NoTextBox8
        '
        Me.divert3NoTextBox8.Location = New System.Drawing.Point(366, 410)
        Me.divert3NoTextBox8.MaxLength = 32
        Me.divert3NoTextBox8.Name = "divert3NoTextBox8"
        Me.divert3NoTextBox8.Size = New System.Drawing.Size(127, 20)
        Me.divert3NoTextBox8.TabIndex = 60
        '
        'divert3NoTextBox7
        '
        Me.divert3NoTextBox7.Location = New System.Drawing.Point(366, 362)
        Me.divert3NoTextBox7.MaxLength = 32
        Me.divert3NoTextBox7.Name = "divert3NoTextBox7"
        Me.divert3NoTextBox7.Size = New System.Drawing.Size(127, 20)
        Me.divert3NoTextBox7.TabIndex = 53
        '
        'divert3NoTextBox6
        '
        Me.divert3NoTextBox6.Location = New System.Drawing.Point(366, 313)
        Me.divert3NoTextBox6.MaxLength = 32
        Me.divert3NoTextBox6.Name = "divert3NoTextBox6"
        Me.divert3NoTextBox6.Size = New System.Drawing.Size(127, 20)
        Me.divert3NoTextBox6.TabIndex = 46
        '
        'divert3NoTextBox5
        '
        Me.divert3NoTextBox5.Location = New System.Drawing.Point(366, 266)
        Me.divert3NoTextBox5.MaxLength = 32
        Me.divert3NoTextBox5.Name = "divert3NoTextBox5"
        Me.divert3NoTextBox5.Size = New System.Drawing.Size(127, 20)
        Me.divert3NoTextBox5.TabIndex = 39
        '
        'divert3NoTextBox4
        '
        Me.divert3NoTextBox4.Location = New System.Drawing.Point(366, 218)
        Me.divert3NoTextBox4.MaxLength = 32
        Me.divert3NoTextBox4.Name = "divert3NoTextBox4"
        Me.divert3NoTextBox4.Size = New System.Drawing.Size(127, 20)
        Me.divert3NoTextBox4.TabIndex = 32
        '
        'divert3NoTextBox3
        '
        Me.divert3NoTextBox3.Location = New System.Drawing.Point(366, 170)
        Me.divert3NoTextBox3.MaxLength = 32
        Me.divert3NoTextBox3.Name = "divert3NoTextBox3"
        Me.divert3NoTextBox3.Size = New System.Drawing.Size(127, 20)
        Me.divert3NoTextBox3.TabIndex = 25
        '
        'divert3NoTextBox2
        '
        Me.divert3NoTextBox2.Location = New System.Drawing.Point(366, 122)
        Me.divert3NoTextBox2.MaxLength = 32
        Me.divert3NoTextBox2.Name = "divert3NoTextBox2"
        Me.divert3NoTextBox2.Size = New System.Drawing.Size(127, 20)
        Me.divert3NoTextBox2.TabIndex = 18
        '
        'divert3NoTextBox1
        '
        Me.divert3NoTextBox1.Location = New System.Drawing.Point(366, 74)
        Me.divert3NoTextBox1.MaxLength = 32
        Me.divert3NoTextBox1.Name = "divert3NoTextBox1"
        Me.divert3NoTextBox1.Size = New System.Drawing.Size(127, 20)
        Me.divert3NoTextBox1.TabIndex = 11
        '
        'divert3NoTextBox0
        '
        Me.divert3NoTextBox0.Location = New System.Drawing.Point(366, 26)
        Me.divert3NoTextBox0.MaxLength = 32
        Me.divert3NoTextBox0.Name = "divert3NoTextBox0"
        Me.divert3NoTextBox0.Size = New System.Drawing.Size(127, 20)
        Me.divert3NoTextBox0.TabIndex = 4
        '
        'LBDIV2No0
        '
        Me.LBDIV2No0.Location = New System.Drawing.Point(133, 29)
        Me.LBDIV2No0.Name = "LBDIV2No0"
        Me.LBDIV2No0.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV2No0.TabIndex = 109
        Me.LBDIV2No0.Text = "DIV 2"
        Me.LBDIV2No0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'divert2NoTextBox9
        '
        Me.divert2NoTextBox9.Location = New System.Drawing.Point(183, 458)
        Me.divert2NoTextBox9.MaxLength = 32
        Me.divert2NoTextBox9.Name = "divert2NoTextBox9"
        Me.divert2NoTextBox9.Size = New System.Drawing.Size(127, 20)
        Me.divert2NoTextBox9.TabIndex = 67
        '
        'divert2NoTextBox8
        '
        Me.divert2NoTextBox8.Location = New System.Drawing.Point(183, 410)
        Me.divert2NoTextBox8.MaxLength = 32
        Me.divert2NoTextBox8.Name = "divert2NoTextBox8"
        Me.divert2NoTextBox8.Size = New System.Drawing.Size(127, 20)
        Me.divert2NoTextBox8.TabIndex = 59
        '
        'divert2NoTextBox7
        '
        Me.divert2NoTextBox7.Location = New System.Drawing.Point(183, 362)
        Me.divert2NoTextBox7.MaxLength = 32
        Me.divert2NoTextBox7.Name = "divert2NoTextBox7"
        Me.divert2NoTextBox7.Size = New System.Drawing.Size(127, 20)
        Me.divert2NoTextBox7.TabIndex = 52
        '
        'divert2NoTextBox6
        '
        Me.divert2NoTextBox6.Location = New System.Drawing.Point(183, 313)
        Me.divert2NoTextBox6.MaxLength = 32
        Me.divert2NoTextBox6.Name = "divert2NoTextBox6"
        Me.divert2NoTextBox6.Size = New System.Drawing.Size(127, 20)
        Me.divert2NoTextBox6.TabIndex = 45
        '
        'divert2NoTextBox5
        '
        Me.divert2NoTextBox5.Location = New System.Drawing.Point(183, 266)
        Me.divert2NoTextBox5.MaxLength = 32
        Me.divert2NoTextBox5.Name = "divert2NoTextBox5"
        Me.divert2NoTextBox5.Size = New System.Drawing.Size(127, 20)
        Me.divert2NoTextBox5.TabIndex = 38
        '
        'divert2NoTextBox4
        '
        Me.divert2NoTextBox4.Location = New System.Drawing.Point(183, 218)
        Me.divert2NoTextBox4.MaxLength = 32
        Me.divert2NoTextBox4.Name = "divert2NoTextBox4"
        Me.divert2NoTextBox4.Size = New System.Drawing.Size(127, 20)
        Me.divert2NoTextBox4.TabIndex = 31
        '
        'divert2NoTextBox3
        '
        Me.divert2NoTextBox3.Location = New System.Drawing.Point(183, 170)
        Me.divert2NoTextBox3.MaxLength = 32
        Me.divert2NoTextBox3.Name = "divert2NoTextBox3"
        Me.divert2NoTextBox3.Size = New System.Drawing.Size(127, 20)
        Me.divert2NoTextBox3.TabIndex = 24
        '
        'divert2NoTextBox2
        '
        Me.divert2NoTextBox2.Location = New System.Drawing.Point(183, 122)
        Me.divert2NoTextBox2.MaxLength = 32
        Me.divert2NoTextBox2.Name = "divert2NoTextBox2"
        Me.divert2NoTextBox2.Size = New System.Drawing.Size(127, 20)
        Me.divert2NoTextBox2.TabIndex = 17
        '
        'divert2NoTextBox1
        '
        Me.divert2NoTextBox1.Location = New System.Drawing.Point(183, 74)
        Me.divert2NoTextBox1.MaxLength = 32
        Me.divert2NoTextBox1.Name = "divert2NoTextBox1"
        Me.divert2NoTextBox1.Size = New System.Drawing.Size(127, 20)
        Me.divert2NoTextBox1.TabIndex = 10
        '
        'divert2NoTextBox0
        '
        Me.divert2NoTextBox0.Location = New System.Drawing.Point(183, 26)
        Me.divert2NoTextBox0.MaxLength = 32
        Me.divert2NoTextBox0.Name = "divert2NoTextBox0"
        Me.divert2NoTextBox0.Size = New System.Drawing.Size(127, 20)
        Me.divert2NoTextBox0.TabIndex = 3
        '
        'TBNumericUpDown9
        '
        Me.TBNumericUpDown9.Location = New System.Drawing.Point(720, 458)
        Me.TBNumericUpDown9.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TBNumericUpDown9.Name = "TBNumericUpDown9"
        Me.TBNumericUpDown9.Size = New System.Drawing.Size(32, 20)
        Me.TBNumericUpDown9.TabIndex = 87
        Me.TBNumericUpDown9.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TBNumericUpDown9, "Time Bands")
        Me.TBNumericUpDown9.Visible = False
        '
        'TBNumericUpDown8
        '
        Me.TBNumericUpDown8.Location = New System.Drawing.Point(720, 410)
        Me.TBNumericUpDown8.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TBNumericUpDown8.Name = "TBNumericUpDown8"
    End Sub

End Class
