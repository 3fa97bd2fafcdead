Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart15()
        '
        'TBNumericUpDown8
        '
        Me.TBNumericUpDown8.Size = New System.Drawing.Size(32, 20)
        Me.TBNumericUpDown8.TabIndex = 78
        Me.TBNumericUpDown8.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TBNumericUpDown8, "Time Bands")
        Me.TBNumericUpDown8.Visible = False
        '
        'TBNumericUpDown7
        '
        Me.TBNumericUpDown7.Location = New System.Drawing.Point(720, 362)
        Me.TBNumericUpDown7.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TBNumericUpDown7.Name = "TBNumericUpDown7"
        Me.TBNumericUpDown7.Size = New System.Drawing.Size(32, 20)
        Me.TBNumericUpDown7.TabIndex = 69
        Me.TBNumericUpDown7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TBNumericUpDown7, "Time Bands")
        Me.TBNumericUpDown7.Visible = False
        '
        'TBNumericUpDown6
        '
        Me.TBNumericUpDown6.Location = New System.Drawing.Point(720, 313)
        Me.TBNumericUpDown6.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TBNumericUpDown6.Name = "TBNumericUpDown6"
        Me.TBNumericUpDown6.Size = New System.Drawing.Size(32, 20)
        Me.TBNumericUpDown6.TabIndex = 60
        Me.TBNumericUpDown6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TBNumericUpDown6, "Time Bands")
        Me.TBNumericUpDown6.Visible = False
        '
        'TBNumericUpDown5
        '
        Me.TBNumericUpDown5.Location = New System.Drawing.Point(720, 266)
        Me.TBNumericUpDown5.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TBNumericUpDown5.Name = "TBNumericUpDown5"
        Me.TBNumericUpDown5.Size = New System.Drawing.Size(32, 20)
        Me.TBNumericUpDown5.TabIndex = 51
        Me.TBNumericUpDown5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TBNumericUpDown5, "Time Bands")
        Me.TBNumericUpDown5.Visible = False
        '
        'TBNumericUpDown4
        '
        Me.TBNumericUpDown4.Location = New System.Drawing.Point(720, 218)
        Me.TBNumericUpDown4.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TBNumericUpDown4.Name = "TBNumericUpDown4"
        Me.TBNumericUpDown4.Size = New System.Drawing.Size(32, 20)
        Me.TBNumericUpDown4.TabIndex = 42
        Me.TBNumericUpDown4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TBNumericUpDown4, "Time Bands")
        Me.TBNumericUpDown4.Visible = False
        '
        'TBNumericUpDown3
        '
        Me.TBNumericUpDown3.Location = New System.Drawing.Point(720, 170)
        Me.TBNumericUpDown3.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TBNumericUpDown3.Name = "TBNumericUpDown3"
        Me.TBNumericUpDown3.Size = New System.Drawing.Size(32, 20)
        Me.TBNumericUpDown3.TabIndex = 33
        Me.TBNumericUpDown3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TBNumericUpDown3, "Time Bands")
        Me.TBNumericUpDown3.Visible = False
        '
        'TBNumericUpDown2
        '
        Me.TBNumericUpDown2.Location = New System.Drawing.Point(720, 122)
        Me.TBNumericUpDown2.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TBNumericUpDown2.Name = "TBNumericUpDown2"
        Me.TBNumericUpDown2.Size = New System.Drawing.Size(32, 20)
        Me.TBNumericUpDown2.TabIndex = 24
        Me.TBNumericUpDown2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TBNumericUpDown2, "Time Bands")
        Me.TBNumericUpDown2.Visible = False
        '
        'TBNumericUpDown1
        '
        Me.TBNumericUpDown1.Location = New System.Drawing.Point(720, 74)
        Me.TBNumericUpDown1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TBNumericUpDown1.Name = "TBNumericUpDown1"
        Me.TBNumericUpDown1.Size = New System.Drawing.Size(32, 20)
        Me.TBNumericUpDown1.TabIndex = 15
        Me.TBNumericUpDown1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TBNumericUpDown1, "Time Bands")
        Me.TBNumericUpDown1.Visible = False
        '
        'TBNumericUpDown0
        '
        Me.TBNumericUpDown0.Location = New System.Drawing.Point(720, 26)
        Me.TBNumericUpDown0.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TBNumericUpDown0.Name = "TBNumericUpDown0"
        Me.TBNumericUpDown0.Size = New System.Drawing.Size(32, 20)
        Me.TBNumericUpDown0.TabIndex = 6
        Me.TBNumericUpDown0.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TBNumericUpDown0, "Time Bands")
        Me.TBNumericUpDown0.Visible = False
        '
        'LBTimeBand0
        '
        Me.LBTimeBand0.Location = New System.Drawing.Point(671, 29)
        Me.LBTimeBand0.Name = "LBTimeBand0"
        Me.LBTimeBand0.Size = New System.Drawing.Size(43, 15)
        Me.LBTimeBand0.TabIndex = 88
        Me.LBTimeBand0.Text = "TB"
        Me.LBTimeBand0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LBTimeBand0, "Time Bands")
        Me.LBTimeBand0.Visible = False
        '
        'LBDTO0
        '
        Me.LBDTO0.Location = New System.Drawing.Point(692, 8)
        Me.LBDTO0.Name = "LBDTO0"
        Me.LBDTO0.Size = New System.Drawing.Size(39, 15)
        Me.LBDTO0.TabIndex = 77
        Me.LBDTO0.Text = "DTO"
        Me.LBDTO0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDTO0.Visible = False
        '
        'OpenIDCheck9
        '
        Me.OpenIDCheck9.AutoSize = True
        Me.OpenIDCheck9.Location = New System.Drawing.Point(737, 440)
        Me.OpenIDCheck9.Name = "OpenIDCheck9"
        Me.OpenIDCheck9.Size = New System.Drawing.Size(15, 14)
        Me.OpenIDCheck9.TabIndex = 86
        Me.OpenIDCheck9.TabStop = False
        Me.OpenIDCheck9.UseVisualStyleBackColor = True
        Me.OpenIDCheck9.Visible = False
        '
        'OpenIDCheck8
        '
        Me.OpenIDCheck8.AutoSize = True
        Me.OpenIDCheck8.Location = New System.Drawing.Point(737, 391)
        Me.OpenIDCheck8.Name = "OpenIDCheck8"
        Me.OpenIDCheck8.Size = New System.Drawing.Size(15, 14)
        Me.OpenIDCheck8.TabIndex = 77
        Me.OpenIDCheck8.TabStop = False
        Me.OpenIDCheck8.UseVisualStyleBackColor = True
        Me.OpenIDCheck8.Visible = False
        '
        'OpenIDCheck7
        '
        Me.OpenIDCheck7.AutoSize = True
        Me.OpenIDCheck7.Location = New System.Drawing.Point(737, 343)
        Me.OpenIDCheck7.Name = "OpenIDCheck7"
        Me.OpenIDCheck7.Size = New System.Drawing.Size(15, 14)
        Me.OpenIDCheck7.TabIndex = 68
        Me.OpenIDCheck7.TabStop = False
        Me.OpenIDCheck7.UseVisualStyleBackColor = True
        Me.OpenIDCheck7.Visible = False
        '
        'OpenIDCheck6
        '
        Me.OpenIDCheck6.AutoSize = True
        Me.OpenIDCheck6.Location = New System.Drawing.Point(737, 295)
        Me.OpenIDCheck6.Name = "OpenIDCheck6"
        Me.OpenIDCheck6.Size = New System.Drawing.Size(15, 14)
        Me.OpenIDCheck6.TabIndex = 59
        Me.OpenIDCheck6.TabStop = False
        Me.OpenIDCheck6.UseVisualStyleBackColor = True
        Me.OpenIDCheck6.Visible = False
        '
        'OpenIDCheck5
        '
        Me.OpenIDCheck5.AutoSize = True
        Me.OpenIDCheck5.Location = New System.Drawing.Point(737, 248)
        Me.OpenIDCheck5.Name = "OpenIDCheck5"
        Me.OpenIDCheck5.Size = New System.Drawing.Size(15, 14)
        Me.OpenIDCheck5.TabIndex = 50
        Me.OpenIDCheck5.TabStop = False
        Me.OpenIDCheck5.UseVisualStyleBackColor = True
        Me.OpenIDCheck5.Visible = False
        '
        'OpenIDCheck4
        '
        Me.OpenIDCheck4.AutoSize = True
        Me.OpenIDCheck4.Location = New System.Drawing.Point(737, 200)
        Me.OpenIDCheck4.Name = "OpenIDCheck4"
        Me.OpenIDCheck4.Size = New System.Drawing.Size(15, 14)
        Me.OpenIDCheck4.TabIndex = 41
        Me.OpenIDCheck4.TabStop = False
        Me.OpenIDCheck4.UseVisualStyleBackColor = True
        Me.OpenIDCheck4.Visible = False
        '
        'OpenIDCheck3
        '
        Me.OpenIDCheck3.AutoSize = True
        Me.OpenIDCheck3.Location = New System.Drawing.Point(737, 151)
        Me.OpenIDCheck3.Name = "OpenIDCheck3"
        Me.OpenIDCheck3.Size = New System.Drawing.Size(15, 14)
        Me.OpenIDCheck3.TabIndex = 32
        Me.OpenIDCheck3.TabStop = False
        Me.OpenIDCheck3.UseVisualStyleBackColor = True
        Me.OpenIDCheck3.Visible = False
        '
        'OpenIDCheck2
        '
        Me.OpenIDCheck2.AutoSize = True
        Me.OpenIDCheck2.Location = New System.Drawing.Point(737, 103)
        Me.OpenIDCheck2.Name = "OpenIDCheck2"
        Me.OpenIDCheck2.Size = New System.Drawing.Size(15, 14)
        Me.OpenIDCheck2.TabIndex = 23
        Me.OpenIDCheck2.TabStop = False
        Me.OpenIDCheck2.UseVisualStyleBackColor = True
        Me.OpenIDCheck2.Visible = False
        '
        'OpenIDCheck1
        '
        Me.OpenIDCheck1.AutoSize = True
        Me.OpenIDCheck1.Location = New System.Drawing.Point(737, 56)
        Me.OpenIDCheck1.Name = "OpenIDCheck1"
        Me.OpenIDCheck1.Size = New System.Drawing.Size(15, 14)
        Me.OpenIDCheck1.TabIndex = 14
        Me.OpenIDCheck1.TabStop = False
        Me.OpenIDCheck1.UseVisualStyleBackColor = True
        Me.OpenIDCheck1.Visible = False
        '
        'OpenIDCheck0
        '
        Me.OpenIDCheck0.AutoSize = True
        Me.OpenIDCheck0.Location = New System.Drawing.Point(737, 8)
        Me.OpenIDCheck0.Name = "OpenIDCheck0"
        Me.OpenIDCheck0.Size = New System.Drawing.Size(15, 14)
        Me.OpenIDCheck0.TabIndex = 5
        Me.OpenIDCheck0.TabStop = False
        Me.OpenIDCheck0.UseVisualStyleBackColor = True
        Me.OpenIDCheck0.Visible = False
        '
        'LBCODE0
        '
        Me.LBCODE0.Location = New System.Drawing.Point(500, 28)
        Me.LBCODE0.Name = "LBCODE0"
        Me.LBCODE0.Size = New System.Drawing.Size(43, 16)
        Me.LBCODE0.TabIndex = 66
        Me.LBCODE0.Text = "Code"
        Me.LBCODE0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBCODE0.Visible = False
        '
        'LBNAME0
        '
        Me.LBNAME0.Location = New System.Drawing.Point(500, 8)
        Me.LBNAME0.Name = "LBNAME0"
        Me.LBNAME0.Size = New System.Drawing.Size(43, 14)
        Me.LBNAME0.TabIndex = 65
        Me.LBNAME0.Text = "Name"
        Me.LBNAME0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBNAME0.Visible = False
        '
        'LBAPT0
        '
        Me.LBAPT0.Location = New System.Drawing.Point(7, 29)
        Me.LBAPT0.Name = "LBAPT0"
        Me.LBAPT0.Size = New System.Drawing.Size(57, 15)
        Me.LBAPT0.TabIndex = 2
        Me.LBAPT0.Text = "APT NO."
        Me.LBAPT0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBAPT0.Visible = False
        '
        'LBDIV1No0
        '
        Me.LBDIV1No0.Location = New System.Drawing.Point(316, 6)
        Me.LBDIV1No0.Name = "LBDIV1No0"
        Me.LBDIV1No0.Size = New System.Drawing.Size(44, 19)
        Me.LBDIV1No0.TabIndex = 63
        Me.LBDIV1No0.Text = "DIV 1"
        Me.LBDIV1No0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBTELE0
        '
        Me.LBTELE0.Location = New System.Drawing.Point(133, 7)
        Me.LBTELE0.Name = "LBTELE0"
        Me.LBTELE0.Size = New System.Drawing.Size(44, 16)
        Me.LBTELE0.TabIndex = 62
        Me.LBTELE0.Text = "TEL"
        Me.LBTELE0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBID0
        '
        Me.LBID0.Location = New System.Drawing.Point(7, 7)
        Me.LBID0.Name = "LBID0"
        Me.LBID0.Size = New System.Drawing.Size(57, 16)
        Me.LBID0.TabIndex = 61
        Me.LBID0.Text = "Button"
        Me.LBID0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'callSetupVScrollBar
        '
        Me.callSetupVScrollBar.Location = New System.Drawing.Point(795, 0)
        Me.callSetupVScrollBar.Maximum = 50
        Me.callSetupVScrollBar.Minimum = 1
        Me.callSetupVScrollBar.Name = "callSetupVScrollBar"
        Me.callSetupVScrollBar.Size = New System.Drawing.Size(21, 500)
        Me.callSetupVScrollBar.TabIndex = 60
        Me.callSetupVScrollBar.Value = 1
        '
        'accessCodeTextBox9
        '
        Me.accessCodeTextBox9.Location = New System.Drawing.Point(546, 458)
        Me.accessCodeTextBox9.MaxLength = 6
        Me.accessCodeTextBox9.Name = "accessCodeTextBox9"
        Me.accessCodeTextBox9.Size = New System.Drawing.Size(77, 20)
        Me.accessCodeTextBox9.TabIndex = 70
        Me.accessCodeTextBox9.Visible = False
        '
        'nameTextBox9
        '
        Me.nameTextBox9.Location = New System.Drawing.Point(546, 437)
        Me.nameTextBox9.MaxLength = 16
        Me.nameTextBox9.Name = "nameTextBox9"
        Me.nameTextBox9.Size = New System.Drawing.Size(142, 20)
        Me.nameTextBox9.TabIndex = 69
        Me.nameTextBox9.Visible = False
        '
        'aptNoTextBox9
        '
        Me.aptNoTextBox9.Location = New System.Drawing.Point(70, 458)
        Me.aptNoTextBox9.MaxLength = 6
        Me.aptNoTextBox9.Name = "aptNoTextBox9"
        Me.aptNoTextBox9.Size = New System.Drawing.Size(57, 20)
        Me.aptNoTextBox9.TabIndex = 63
        Me.aptNoTextBox9.Visible = False
        '
        'divertNoTextBox9
        '
        Me.divertNoTextBox9.Location = New System.Drawing.Point(366, 437)
        Me.divertNoTextBox9.MaxLength = 32
        Me.divertNoTextBox9.Name = "divertNoTextBox9"
        Me.divertNoTextBox9.Size = New System.Drawing.Size(127, 20)
        Me.divertNoTextBox9.TabIndex = 66
        '
        'teleNoTextBox9
        '
        Me.teleNoTextBox9.Location = New System.Drawing.Point(183, 437)
        Me.teleNoTextBox9.MaxLength = 32
        Me.teleNoTextBox9.Name = "teleNoTextBox9"
        Me.teleNoTextBox9.Size = New System.Drawing.Size(127, 20)
        Me.teleNoTextBox9.TabIndex = 64
        '
        'IDTextBox9
        '
        Me.IDTextBox9.Location = New System.Drawing.Point(70, 437)
        Me.IDTextBox9.Name = "IDTextBox9"
        Me.IDTextBox9.ReadOnly = True
        Me.IDTextBox9.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox9.TabIndex = 54
        Me.IDTextBox9.TabStop = False
        '
        'accessCodeTextBox8
        '
        Me.accessCodeTextBox8.Location = New System.Drawing.Point(546, 410)
        Me.accessCodeTextBox8.MaxLength = 6
        Me.accessCodeTextBox8.Name = "accessCodeTextBox8"
        Me.accessCodeTextBox8.Size = New System.Drawing.Size(77, 20)
        Me.accessCodeTextBox8.TabIndex = 62
        Me.accessCodeTextBox8.Visible = False
        '
        'nameTextBox8
        '
        Me.nameTextBox8.Location = New System.Drawing.Point(546, 388)
        Me.nameTextBox8.MaxLength = 16
        Me.nameTextBox8.Name = "nameTextBox8"
        Me.nameTextBox8.Size = New System.Drawing.Size(142, 20)
        Me.nameTextBox8.TabIndex = 61
        Me.nameTextBox8.Visible = False
        '
        'aptNoTextBox8
        '
        Me.aptNoTextBox8.Location = New System.Drawing.Point(70, 410)
        Me.aptNoTextBox8.MaxLength = 6
        Me.aptNoTextBox8.Name = "aptNoTextBox8"
        Me.aptNoTextBox8.Size = New System.Drawing.Size(57, 20)
        Me.aptNoTextBox8.TabIndex = 56
        Me.aptNoTextBox8.Visible = False
        '
        'divertNoTextBox8
        '
        Me.divertNoTextBox8.Location = New System.Drawing.Point(366, 388)
        Me.divertNoTextBox8.MaxLength = 32
        Me.divertNoTextBox8.Name = "divertNoTextBox8"
        Me.divertNoTextBox8.Size = New System.Drawing.Size(127, 20)
        Me.divertNoTextBox8.TabIndex = 58
        '
        'teleNoTextBox8
        '
        Me.teleNoTextBox8.Location = New System.Drawing.Point(183, 388)
        Me.teleNoTextBox8.MaxLength = 32
        Me.teleNoTextBox8.Name = "teleNoTextBox8"
        Me.teleNoTextBox8.Size = New System.Drawing.Size(127, 20)
        Me.teleNoTextBox8.TabIndex = 57
        '
        'IDTextBox8
        '
        Me.IDTextBox8.Location = New System.Drawing.Point(70, 388)
        Me.IDTextBox8.Name = "IDTextBox8"
        Me.IDTextBox8.ReadOnly = True
        Me.IDTextBox8.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox8.TabIndex = 48
        Me.IDTextBox8.TabStop = False
        '
        'accessCodeTextBox7
        '
        Me.accessCodeTextBox7.Location = New System.Drawing.Point(547, 362)
        Me.accessCodeTextBox7.MaxLength = 6
        Me.accessCodeTextBox7.Name = "accessCodeTextBox7"
        Me.accessCodeTextBox7.Size = New System.Drawing.Size(77, 20)
        Me.accessCodeTextBox7.TabIndex = 55
        Me.accessCodeTextBox7.Visible = False
        '
        'nameTextBox7
        '
        Me.nameTextBox7.Location = New System.Drawing.Point(547, 340)
        Me.nameTextBox7.MaxLength = 16
        Me.nameTextBox7.Name = "nameTextBox7"
        Me.nameTextBox7.Size = New System.Drawing.Size(142, 20)
        Me.nameTextBox7.TabIndex = 54
        Me.nameTextBox7.Visible = False
        '
        'aptNoTextBox7
        '
        Me.aptNoTextBox7.Location = New System.Drawing.Point(70, 362)
        Me.aptNoTextBox7.MaxLength = 6
        Me.aptNoTextBox7.Name = "aptNoTextBox7"
        Me.aptNoTextBox7.Size = New System.Drawing.Size(57, 20)
        Me.aptNoTextBox7.TabIndex = 49
        Me.aptNoTextBox7.Visible = False
        '
        'divertNoTextBox7
        '
        Me.divertNoTextBox7.Location = New System.Drawing.Point(366, 340)
        Me.divertNoTextBox7.MaxLength = 32
        Me.divertNoTextBox7.Name = "divertNoTextBox7"
        Me.divertNoTextBox7.Size = New System.Drawing.Size(127, 20)
        Me.divertNoTextBox7.TabIndex = 51
        '
        'teleNoTextBox7
        '
        Me.teleNoTextBox7.Location = New System.Drawing.Point(183, 340)
        Me.teleNoTextBox7.MaxLength = 32
        Me.teleNoTextBox7.Name = "teleNoTextBox7"
        Me.teleNoTextBox7.Size = New System.Drawing.Size(127, 20)
        Me.teleNoTextBox7.TabIndex = 50
        '
        'IDTextBox7
        '
        Me.IDTextBox7.Location = New System.Drawing.Point(70, 340)
        Me.IDTextBox7.Name = "IDTextBox7"
        Me.IDTextBox7.ReadOnly = True
        Me.IDTextBox7.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox7.TabIndex = 42
        Me.IDTextBox7.TabStop = False
        '
        'accessCodeTextBox6
        '
        Me.accessCodeTextBox6.Location = New System.Drawing.Point(547, 313)
        Me.accessCodeTextBox6.MaxLength = 6
        Me.accessCodeTextBox6.Name = "accessCodeTextBox6"
        Me.accessCodeTextBox6.Size = New System.Drawing.Size(77, 20)
        Me.accessCodeTextBox6.TabIndex = 48
        Me.accessCodeTextBox6.Visible = False
        '
        'nameTextBox6
        '
        Me.nameTextBox6.Location = New System.Drawing.Point(547, 292)
        Me.nameTextBox6.MaxLength = 16
        Me.nameTextBox6.Name = "nameTextBox6"
        Me.nameTextBox6.Size = New System.Drawing.Size(142, 20)
        Me.nameTextBox6.TabIndex = 47
        Me.nameTextBox6.Visible = False
        '
        'aptNoTextBox6
        '
        Me.aptNoTextBox6.Location = New System.Drawing.Point(70, 313)
        Me.aptNoTextBox6.MaxLength = 6
        Me.aptNoTextBox6.Name = "aptNoTextBox6"
        Me.aptNoTextBox6.Size = New System.Drawing.Size(57, 20)
        Me.aptNoTextBox6.TabIndex = 42
        Me.aptNoTextBox6.Visible = False
        '
        'divertNoTextBox6
        '
        Me.divertNoTextBox6.Location = New System.Drawing.Point(366, 292)
        Me.divertNoTextBox6.MaxLength = 32
        Me.divertNoTextBox6.Name = "divertNoTextBox6"
        Me.divertNoTextBox6.Size = New System.Drawing.Size(127, 20)
        Me.divertNoTextBox6.TabIndex = 44
        '
        'teleNoTextBox6
        '
        Me.teleNoTextBox6.Location = New System.Drawing.Point(183, 292)
        Me.teleNoTextBox6.MaxLength = 32
        Me.teleNoTextBox6.Name = "teleNoTextBox6"
        Me.teleNoTextBox6.Size = New System.Drawing.Size(127, 20)
        Me.teleNoTextBox6.TabIndex = 43
        '
        'IDTextBox6
        '
        Me.IDTextBox6.Location = New System.Drawing.Point(70, 292)
        Me.IDTextBox6.Name = "IDTextBox6"
        Me.IDTextBox6.ReadOnly = True
        Me.IDTextBox6.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox6.TabIndex = 36
        Me.IDTextBox6.TabStop = False
        '
        'accessCodeTextBox5
        '
        Me.accessCodeTextBox5.Location = New System.Drawing.Point(549, 266)
        Me.accessCodeTextBox5.MaxLength = 6
        Me.accessCodeTextBox5.Name = "accessCodeTextBox5"
        Me.accessCodeTextBox5.Size = New System.Drawing.Size(77, 20)
        Me.accessCodeTextBox5.TabIndex = 41
        Me.accessCodeTextBox5.Visible = False
        '
        'nameTextBox5
        '
        Me.nameTextBox5.Location = New System.Drawing.Point(549, 245)
        Me.nameTextBox5.MaxLength = 16
        Me.nameTextBox5.Name = "nameTextBox5"
        Me.nameTextBox5.Size = New System.Drawing.Size(142, 20)
        Me.nameTextBox5.TabIndex = 40
        Me.nameTextBox5.Visible = False
        '
        'aptNoTextBox5
        '
        Me.aptNoTextBox5.Location = New System.Drawing.Point(70, 266)
        Me.aptNoTextBox5.MaxLength = 6
        Me.aptNoTextBox5.Name = "aptNoTextBox5"
        Me.aptNoTextBox5.Size = New System.Drawing.Size(57, 20)
        Me.aptNoTextBox5.TabIndex = 35
        Me.aptNoTextBox5.Visible = False
        '
        'divertNoTextBox5
        '
        Me.divertNoTextBox5.Location = New System.Drawing.Point(366, 245)
        Me.divertNoTextBox5.MaxLength = 32
        Me.divertNoTextBox5.Name = "divertNoTextBox5"
        Me.divertNoTextBox5.Size = New System.Drawing.Size(127, 20)
        Me.divertNoTextBox5.TabIndex = 37
        '
        'teleNoTextBox5
        '
        Me.teleNoTextBox5.Location = New System.Drawing.Point(183, 245)
        Me.teleNoTextBox5.MaxLength = 32
        Me.teleNoTextBox5.Name = "teleNoTextBox5"
        Me.teleNoTextBox5.Size = New System.Drawing.Size(127, 20)
        Me.teleNoTextBox5.TabIndex = 36
        '
        'IDTextBox5
        '
        Me.IDTextBox5.Location = New System.Drawing.Point(70, 245)
        Me.IDTextBox5.Name = "IDTextBox5"
        Me.IDTextBox5.ReadOnly = True
        Me.IDTextBox5.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox5.TabIndex = 30
        Me.IDTextBox5.TabStop = False
        '
        'accessCodeTextBox4
        '
        Me.accessCodeTextBox4.Location = New System.Drawing.Point(549, 218)
        Me.accessCodeTextBox4.MaxLength = 6
        Me.accessCodeTextBox4.Name = "accessCodeTextBox4"
        Me.accessCodeTextBox4.Size = New System.Drawing.Size(77, 20)
        Me.accessCodeTextBox4.TabIndex = 34
        Me.accessCodeTextBox4.Visible = False
        '
        'nameTextBox4
        '
        Me.nameTextBox4.Location = New System.Drawing.Point(549, 197)
        Me.nameTextBox4.MaxLength = 16
        Me.nameTextBox4.Name = "nameTextBox4"
        Me.nameTextBox4.Size = New System.Drawing.Size(142, 20)
        Me.nameTextBox4.TabIndex = 33
        Me.nameTextBox4.Visible = False
        '
        'aptNoTextBox4
        '
        Me.aptNoTextBox4.Location = New System.Drawing.Point(70, 218)
        Me.aptNoTextBox4.MaxLength = 6
        Me.aptNoTextBox4.Name = "aptNoTextBox4"
        Me.aptNoTextBox4.Size = New System.Drawing.Size(57, 20)
        Me.aptNoTextBox4.TabIndex = 28
        Me.aptNoTextBox4.Visible = False
        '
        'divertNoTextBox4
        '
        Me.divertNoTextBox4.Location = New System.Drawing.Point(366, 197)
        Me.divertNoTextBox4.MaxLength = 32
        Me.divertNoTextBox4.Name = "divertNoTextBox4"
        Me.divertNoTextBox4.Size = New System.Drawing.Size(127, 20)
        Me.divertNoTextBox4.TabIndex = 30
        '
        'teleNoTextBox4
        '
        Me.teleNoTextBox4.Location = New System.Drawing.Point(183, 197)
        Me.teleNoTextBox4.MaxLength = 32
        Me.teleNoTextBox4.Name = "teleNoTextBox4"
        Me.teleNoTextBox4.Size = New System.Drawing.Size(127, 20)
        Me.teleNoTextBox4.TabIndex = 29
        '
        'IDTextBox4
        '
        Me.IDTextBox4.Location = New System.Drawing.Point(70, 197)
        Me.IDTextBox4.Name = "IDTextBox4"
        Me.IDTextBox4.ReadOnly = True
        Me.IDTextBox4.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox4.TabIndex = 24
        Me.IDTextBox4.TabStop = False
        '
        'accessCodeTextBox3
        '
        Me.accessCodeTextBox3.Location = New System.Drawing.Point(549, 170)
        Me.accessCodeTextBox3.MaxLength = 6
        Me.accessCodeTextBox3.Name = "accessCodeTextBox3"
        Me.accessCodeTextBox3.Size = New System.Drawing.Size(77, 20)
        Me.accessCodeTextBox3.TabIndex = 27
        Me.accessCodeTextBox3.Visible = False
        '
        'nameTextBox3
        '
        Me.nameTextBox3.Location = New System.Drawing.Point(549, 148)
        Me.nameTextBox3.MaxLength = 16
        Me.nameTextBox3.Name = "nameTextBox3"
        Me.nameTextBox3.Size = New System.Drawing.Size(142, 20)
        Me.nameTextBox3.TabIndex = 26
        Me.nameTextBox3.Visible = False
        '
        'aptNoTextBox3
        '
        Me.aptNoTextBox3.Location = New System.Drawing.Point(70, 170)
        Me.aptNoTextBox3.MaxLength = 6
        Me.aptNoTextBox3.Name = "aptNoTextBox3"
        Me.aptNoTextBox3.Size = New System.Drawing.Size(57, 20)
        Me.aptNoTextBox3.TabIndex = 21
        Me.aptNoTextBox3.Visible = False
        '
        'divertNoTextBox3
        '
        Me.divertNoTextBox3.Location = New System.Drawing.Point(366, 148)
        Me.divertNoTextBox3.MaxLength = 32
        Me.divertNoTextBox3.Name = "divertNoTextBox3"
        Me.divertNoTextBox3.Size = New System.Drawing.Size(127, 20)
        Me.divertNoTextBox3.TabIndex = 23
        '
        'teleNoTextBox3
        '
        Me.teleNoTextBox3.Location = New System.Drawing.Point(183, 148)
        Me.teleNoTextBox3.MaxLength = 32
        Me.teleNoTextBox3.Name = "teleNoTextBox3"
        Me.teleNoTextBox3.Size = New System.Drawing.Size(127, 20)
        Me.teleNoTextBox3.TabIndex = 22
        '
        'IDTextBox3
        '
        Me.IDTextBox3.Location = New System.Drawing.Point(70, 148)
        Me.IDTextBox3.Name = "IDTextBox3"
        Me.IDTextBox3.ReadOnly = True
        Me.IDTextBox3.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox3.TabIndex = 18
        Me.IDTextBox3.TabStop = False
        '
        'accessCodeTextBox2
        '
        Me.accessCodeTextBox2.Location = New System.Drawing.Point(549, 122)
        Me.accessCodeTextBox2.MaxLength = 6
        Me.accessCodeTextBox2.Name = "accessCodeTextBox2"
        Me.accessCodeTextBox2.Size = New System.Drawing.Size(77, 20)
        Me.accessCodeTextBox2.TabIndex = 20
        Me.accessCodeTextBox2.Visible = False
        '
        'nameTextBox2
        '
        Me.nameTextBox2.Location = New System.Drawing.Point(549, 100)
        Me.nameTextBox2.MaxLength = 16
        Me.nameTextBox2.Name = "nameTextBox2"
        Me.nameTextBox2.Size = New System.Drawing.Size(142, 20)
        Me.nameTextBox2.TabIndex = 19
        Me.nameTextBox2.Visible = False
        '
        'aptNoTextBox2
        '
        Me.aptNoTextBox2.Location = New System.Drawing.Point(70, 122)
        Me.aptNoTextBox2.MaxLength = 6
        Me.aptNoTextBox2.Name = "aptNoTextBox2"
        Me.aptNoTextBox2.Size = New System.Drawing.Size(57, 20)
        Me.aptNoTextBox2.TabIndex = 14
        Me.aptNoTextBox2.Visible = False
        '
        'divertNoTextBox2
        '
        Me.divertNoTextBox2.Location = New System.Drawing.Point(366, 100)
        Me.divertNoTextBox2.MaxLength = 32
        Me.divertNoTextBox2.Name = "divertNoTextBox2"
        Me.divertNoTextBox2.Size = New System.Drawing.Size(127, 20)
        Me.divertNoTextBox2.TabIndex = 16
        '
        'teleNoTextBox2
        '
        Me.teleNoTextBox2.Location = New System.Drawing.Point(183, 100)
        Me.teleNoTextBox2.MaxLength = 32
        Me.teleNoTextBox2.Name = "teleNoTextBox2"
        Me.teleNoTextBox2.Size = New System.Drawing.Size(127, 20)
        Me.teleNoTextBox2.TabIndex = 15
        '
        'IDTextBox2
        '
        Me.IDTextBox2.Location = New System.Drawing.Point(70, 100)
        Me.IDTextBox2.Name = "IDTextBox2"
        Me.IDTextBox2.ReadOnly = True
        Me.IDTextBox2.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox2.TabIndex = 12
        Me.IDTextBox2.TabStop = False
        '
        'accessCodeTextBox1
        '
        Me.accessCodeTextBox1.Location = New System.Drawing.Point(549, 74)
        Me.accessCodeTextBox1.MaxLength = 6
        Me.accessCodeTextBox1.Name = "accessCodeTextBox1"
        Me.accessCodeTextBox1.Size = New System.Drawing.Size(77, 20)
        Me.accessCodeTextBox1.TabIndex = 13
        Me.accessCodeTextBox1.Visible = False
        '
        'nameTextBox1
        '
        Me.nameTextBox1.Location = New System.Drawing.Point(549, 53)
        Me.nameTextBox1.MaxLength = 16
        Me.nameTextBox1.Name = "nameTextBox1"
        Me.nameTextBox1.Size = New System.Drawing.Size(142, 20)
        Me.nameTextBox1.TabIndex = 12
        Me.nameTextBox1.Visible = False
        '
        'aptNoTextBox1
        '
        Me.aptNoTextBox1.Location = New System.Drawing.Point(70, 74)
        Me.aptNoTextBox1.MaxLength = 6
        Me.aptNoTextBox1.Name = "aptNoTextBox1"
        Me.aptNoTextBox1.Size = New System.Drawing.Size(57, 20)
        Me.aptNoTextBox1.TabIndex = 7
        Me.aptNoTextBox1.Visible = False
        '
        'divertNoTextBox1
        '
        Me.divertNoTextBox1.Location = New System.Drawing.Point(366, 53)
        Me.divertNoTextBox1.MaxLength = 32
        Me.divertNoTextBox1.Name = "divertNoTextBox1"
        Me.divertNoTextBox1.Size = New System.Drawing.Size(127, 20)
        Me.divertNoTextBox1.TabIndex = 9
        '
        'teleNoTextBox1
        '
        Me.teleNoTextBox1.Location = New System.Drawing.Point(183, 53)
        Me.teleNoTextBox1.MaxLength = 32
        Me.teleNoTextBox1.Name = "teleNoTextBox1"
        Me.teleNoTextBox1.Size = New System.Drawing.Size(127, 20)
        Me.teleNoTextBox1.TabIndex = 8
        '
        'IDTextBox1
        '
        Me.IDTextBox1.Location = New System.Drawing.Point(70, 53)
        Me.IDTextBox1.Name = "IDTextBox1"
        Me.IDTextBox1.ReadOnly = True
        Me.IDTextBox1.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox1.TabIndex = 6
        Me.IDTextBox1.TabStop = False
        '
        'accessCodeTextBox0
        '
        Me.accessCodeTextBox0.Location = New System.Drawing.Point(549, 26)
        Me.accessCodeTextBox0.MaxLength = 6
        Me.accessCodeTextBox0.Name = "accessCodeTextBox0"
        Me.accessCodeTextBox0.Size = New System.Drawing.Size(77, 20)
        Me.accessCodeTextBox0.TabIndex = 6
        Me.accessCodeTextBox0.Visible = False
        '
        'nameTextBox0
        '
        Me.nameTextBox0.Location = New System.Drawing.Point(549, 5)
        Me.nameTextBox0.MaxLength = 16
        Me.nameTextBox0.Name = "nameTextBox0"
        Me.nameTextBox0.Size = New System.Drawing.Size(142, 20)
        Me.nameTextBox0.TabIndex = 5
        Me.nameTextBox0.Visible = False
        '
        'aptNoTextBox0
        '
        Me.aptNoTextBox0.Location = New System.Drawing.Point(70, 26)
        Me.aptNoTextBox0.MaxLength = 6
        Me.aptNoTextBox0.Name = "aptNoTextBox0"
        Me.aptNoTextBox0.Size = New System.Drawing.Size(57, 20)
        Me.aptNoTextBox0.TabIndex = 0
        Me.aptNoTextBox0.Visible = False
        '
        'divertNoTextBox0
        '
        Me.divertNoTextBox0.Location = New System.Drawing.Point(366, 5)
        Me.divertNoTextBox0.MaxLength = 32
        Me.divertNoTextBox0.Name = "divertNoTextBox0"
        Me.divertNoTextBox0.Size = New System.Drawing.Size(127, 20)
        Me.divertNoTextBox0.TabIndex = 2
        '
        'teleNoTextBox0
        '
        Me.teleNoTextBox0.Location = New System.Drawing.Point(183, 5)
        Me.teleNoTextBox0.MaxLength = 32
        Me.teleNoTextBox0.Name = "teleNoTextBox0"
        Me.teleNoTextBox0.Size = New System.Drawing.Size(127, 20)
        Me.teleNoTextBox0.TabIndex = 1
        '
        'IDTextBox0
        '
        Me.IDTextBox0.Location = New System.Drawing.Point(70, 5)
        Me.IDTextBox0.Name = "IDTextBox0"
        Me.IDTextBox0.ReadOnly = True
        Me.IDTextBox0.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox0.TabIndex = 0
        Me.IDTextBox0.TabStop = False
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape10, Me.RectangleShape9, Me.RectangleShape8, Me.RectangleShape7, Me.RectangleShape6, Me.RectangleShape5, Me.RectangleShape4, Me.RectangleShape3, Me.RectangleShape2, Me.RectangleShape1})
        Me.ShapeContainer3.Size = New System.Drawing.Size(812, 601)
        Me.ShapeContainer3.TabIndex = 121
        Me.ShapeContainer3.TabStop = False
        '
        'RectangleShape10
        '
        Me.RectangleShape10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RectangleShape10.BorderWidth = 2
        Me.RectangleShape10.Location = New System.Drawing.Point(4, 241)
        Me.RectangleShape10.Name = "RectangleShape10"
        Me.RectangleShape10.Size = New System.Drawing.Size(787, 48)
        '
        'RectangleShape9
        '
        Me.RectangleShape9.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RectangleShape9.BorderWidth = 2
        Me.RectangleShape9.Location = New System.Drawing.Point(4, 289)
        Me.RectangleShape9.Name = "RectangleShape9"
        Me.RectangleShape9.Size = New System.Drawing.Size(787, 48)
        '
        'RectangleShape8
        '
        Me.RectangleShape8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RectangleShape8.BorderWidth = 2
        Me.RectangleShape8.Location = New System.Drawing.Point(4, 337)
        Me.RectangleShape8.Name = "RectangleShape8"
        Me.RectangleShape8.Size = New System.Drawing.Size(787, 48)
        '
        'RectangleShape7
        '
        Me.RectangleShape7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RectangleShape7.BorderWidth = 2
        Me.RectangleShape7.Location = New System.Drawing.Point(4, 385)
        Me.RectangleShape7.Name = "RectangleShape7"
        Me.RectangleShape7.Size = New System.Drawing.Size(787, 48)
        '
        'RectangleShape6
        '
        Me.RectangleShape6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RectangleShape6.BorderWidth = 2
        Me.RectangleShape6.Location = New System.Drawing.Point(4, 433)
        Me.RectangleShape6.Name = "RectangleShape6"
        Me.RectangleShape6.Size = New System.Drawing.Size(787, 48)
        '
        'RectangleShape5
        '
        Me.RectangleShape5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RectangleShape5.BorderWidth = 2
        Me.RectangleShape5.Location = New System.Drawing.Point(4, 193)
        Me.RectangleShape5.Name = "RectangleShape5"
        Me.RectangleShape5.Size = New System.Drawing.Size(788, 48)
        '
        'RectangleShape4
        '
        Me.RectangleShape4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RectangleShape4.BorderWidth = 2
        Me.RectangleShape4.Location = New System.Drawing.Point(4, 145)
        Me.RectangleShape4.Name = "RectangleShape4"
        Me.RectangleShape4.Size = New System.Drawing.Size(788, 48)
        '
        'RectangleShape3
        '
        Me.RectangleShape3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RectangleShape3.BorderWidth = 2
        Me.RectangleShape3.Location = New System.Drawing.Point(4, 97)
        Me.RectangleShape3.Name = "RectangleShape3"
        Me.RectangleShape3.Size = New System.Drawing.Size(788, 48)
        '
        'RectangleShape2
        '
        Me.RectangleShape2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RectangleShape2.BorderWidth = 2
        Me.RectangleShape2.Location = New System.Drawing.Point(4, 49)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(788, 48)
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RectangleShape1.BorderWidth = 2
        Me.RectangleShape1.Location = New System.Drawing.Point(4, 1)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(788, 48)
        '
        'callSetupTabPage2
        '
        Me.callSetupTabPage2.Controls.Add(Me.BuUpdateApt_R4)
        Me.callSetupTabPage2.Controls.Add(Me.BuUpdateApt_R3)
        Me.callSetupTabPage2.Controls.Add(Me.BuUpdateApt_R2)
        Me.callSetupTabPage2.Controls.Add(Me.BuUpdateApt_R1)
        Me.callSetupTabPage2.Controls.Add(Me.BuUpdateApt_R0)
        Me.callSetupTabPage2.Controls.Add(Me.NUDDivertTo1)
        Me.callSetupTabPage2.Controls.Add(Me.LaDND4)
        Me.callSetupTabPage2.Controls.Add(Me.LaDND3)
        Me.callSetupTabPage2.Controls.Add(Me.LaDND2)
        Me.callSetupTabPage2.Controls.Add(Me.LaDND1)
        Me.callSetupTabPage2.Controls.Add(Me.LaDND0)
        Me.callSetupTabPage2.Controls.Add(Me.NUD_DND4)
        Me.callSetupTabPage2.Controls.Add(Me.NUD_DND3)
        Me.callSetupTabPage2.Controls.Add(Me.NUD_DND2)
        Me.callSetupTabPage2.Controls.Add(Me.NUD_DND1)
        Me.callSetupTabPage2.Controls.Add(Me.NUD_DND0)
        Me.callSetupTabPage2.Controls.Add(Me.LaDivertTo4)
        Me.callSetupTabPage2.Controls.Add(Me.LaDivertTo3)
        Me.callSetupTabPage2.Controls.Add(Me.LaDivertTo2)
        Me.callSetupTabPage2.Controls.Add(Me.LaDivertTo1)
        Me.callSetupTabPage2.Controls.Add(Me.LaDivertTo0)
        Me.callSetupTabPage2.Controls.Add(Me.NUDDivertTo4)
        Me.callSetupTabPage2.Controls.Add(Me.NUDDivertTo3)
        Me.callSetupTabPage2.Controls.Add(Me.NUDDivertTo2)
        Me.callSetupTabPage2.Controls.Add(Me.NUDDivertTo0)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB_R4)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB9_R4)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB9_R4)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB8_R4)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB8_R4)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB7_R4)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB7_R4)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB6_R4)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB5_R4)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB4_R4)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB3_R4)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB2_R4)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB1_R4)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB0_R4)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB6_R4)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB5_R4)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB4_R4)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB3_R4)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB2_R4)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB1_R4)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB0_R4)
        Me.callSetupTabPage2.Controls.Add(Me.LBID_R4)
        Me.callSetupTabPage2.Controls.Add(Me.IDTextBox_R4)
        Me.callSetupTabPage2.Controls.Add(Me.LBTele_R4)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV9No_R4)
        Me.callSetupTabPage2.Controls.Add(Me.divert9NoTextBox_R4)
        Me.callSetupTabPage2.Controls.Add(Me.TeleNoTextBox_R4)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV2No_R4)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV3No_R4)
        Me.callSetupTabPage2.Controls.Add(Me.divert3NoTextBox_R4)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV5No_R4)
        Me.callSetupTabPage2.Controls.Add(Me.divert5NoTextBox_R4)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV8No_R4)
        Me.callSetupTabPage2.Controls.Add(Me.divert8NoTextBox_R4)
        Me.callSetupTabPage2.Controls.Add(Me.divert2NoTextBox_R4)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV6No_R4)
        Me.callSetupTabPage2.Controls.Add(Me.divert6NoTextBox_R4)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV4No_R4)
        Me.callSetupTabPage2.Controls.Add(Me.divert4NoTextBox_R4)
        Me.callSetupTabPage2.Controls.Add(Me.LBName_R4)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV7No_R4)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV1No_R4)
        Me.callSetupTabPage2.Controls.Add(Me.NameTextBox_R4)
        Me.callSetupTabPage2.Controls.Add(Me.divert7NoTextBox_R4)
        Me.callSetupTabPage2.Controls.Add(Me.divertNoTextBox_R4)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB_R3)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB9_R3)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB9_R3)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB8_R3)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB8_R3)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB7_R3)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB7_R3)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB6_R3)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB5_R3)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB4_R3)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB3_R3)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB2_R3)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB1_R3)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB0_R3)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB6_R3)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB5_R3)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB4_R3)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB3_R3)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB2_R3)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB1_R3)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB0_R3)
        Me.callSetupTabPage2.Controls.Add(Me.LBID_R3)
        Me.callSetupTabPage2.Controls.Add(Me.IDTextBox_R3)
        Me.callSetupTabPage2.Controls.Add(Me.LBTele_R3)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV9No_R3)
        Me.callSetupTabPage2.Controls.Add(Me.divert9NoTextBox_R3)
        Me.callSetupTabPage2.Controls.Add(Me.TeleNoTextBox_R3)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV2No_R3)
    End Sub

End Class
