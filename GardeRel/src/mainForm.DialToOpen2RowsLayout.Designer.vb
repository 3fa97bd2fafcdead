Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart21()
        '
        'NUDDTO2AL6
        '
        Me.NUDDTO2AL6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTO2AL6.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTO2AL5
        '
        Me.NUDDTO2AL5.Enabled = False
        Me.NUDDTO2AL5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTO2AL5.Location = New System.Drawing.Point(201, 157)
        Me.NUDDTO2AL5.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTO2AL5.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTO2AL5.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTO2AL5.Name = "NUDDTO2AL5"
        Me.NUDDTO2AL5.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTO2AL5.TabIndex = 176
        Me.NUDDTO2AL5.TabStop = False
        Me.NUDDTO2AL5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTO2AL5.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTO2AL4
        '
        Me.NUDDTO2AL4.Enabled = False
        Me.NUDDTO2AL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTO2AL4.Location = New System.Drawing.Point(201, 131)
        Me.NUDDTO2AL4.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTO2AL4.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTO2AL4.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTO2AL4.Name = "NUDDTO2AL4"
        Me.NUDDTO2AL4.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTO2AL4.TabIndex = 175
        Me.NUDDTO2AL4.TabStop = False
        Me.NUDDTO2AL4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTO2AL4.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTO2AL3
        '
        Me.NUDDTO2AL3.Enabled = False
        Me.NUDDTO2AL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTO2AL3.Location = New System.Drawing.Point(201, 105)
        Me.NUDDTO2AL3.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTO2AL3.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTO2AL3.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTO2AL3.Name = "NUDDTO2AL3"
        Me.NUDDTO2AL3.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTO2AL3.TabIndex = 174
        Me.NUDDTO2AL3.TabStop = False
        Me.NUDDTO2AL3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTO2AL3.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTO2AL2
        '
        Me.NUDDTO2AL2.Enabled = False
        Me.NUDDTO2AL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTO2AL2.Location = New System.Drawing.Point(201, 79)
        Me.NUDDTO2AL2.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTO2AL2.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTO2AL2.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTO2AL2.Name = "NUDDTO2AL2"
        Me.NUDDTO2AL2.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTO2AL2.TabIndex = 173
        Me.NUDDTO2AL2.TabStop = False
        Me.NUDDTO2AL2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTO2AL2.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTO2AL1
        '
        Me.NUDDTO2AL1.Enabled = False
        Me.NUDDTO2AL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTO2AL1.Location = New System.Drawing.Point(201, 53)
        Me.NUDDTO2AL1.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTO2AL1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTO2AL1.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTO2AL1.Name = "NUDDTO2AL1"
        Me.NUDDTO2AL1.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTO2AL1.TabIndex = 172
        Me.NUDDTO2AL1.TabStop = False
        Me.NUDDTO2AL1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTO2AL1.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTO2AL0
        '
        Me.NUDDTO2AL0.Enabled = False
        Me.NUDDTO2AL0.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTO2AL0.Location = New System.Drawing.Point(201, 27)
        Me.NUDDTO2AL0.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTO2AL0.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTO2AL0.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTO2AL0.Name = "NUDDTO2AL0"
        Me.NUDDTO2AL0.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTO2AL0.TabIndex = 171
        Me.NUDDTO2AL0.TabStop = False
        Me.NUDDTO2AL0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTO2AL0.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'dialToOpen2VScrollBar
        '
        Me.dialToOpen2VScrollBar.Location = New System.Drawing.Point(451, 27)
        Me.dialToOpen2VScrollBar.Maximum = 999
        Me.dialToOpen2VScrollBar.Name = "dialToOpen2VScrollBar"
        Me.dialToOpen2VScrollBar.Size = New System.Drawing.Size(33, 254)
        Me.dialToOpen2VScrollBar.TabIndex = 170
        '
        'LaNameNote2
        '
        Me.LaNameNote2.AutoSize = True
        Me.LaNameNote2.Location = New System.Drawing.Point(206, 284)
        Me.LaNameNote2.Name = "LaNameNote2"
        Me.LaNameNote2.Size = New System.Drawing.Size(212, 13)
        Me.LaNameNote2.TabIndex = 169
        Me.LaNameNote2.Text = "Note: Name is not uploaded to the intercom"
        '
        'openID2Label
        '
        Me.openID2Label.Location = New System.Drawing.Point(8, 8)
        Me.openID2Label.Name = "openID2Label"
        Me.openID2Label.Size = New System.Drawing.Size(57, 16)
        Me.openID2Label.TabIndex = 166
        Me.openID2Label.Text = "Location"
        Me.openID2Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'openID2TextBox0
        '
        Me.openID2TextBox0.Location = New System.Drawing.Point(8, 27)
        Me.openID2TextBox0.Name = "openID2TextBox0"
        Me.openID2TextBox0.ReadOnly = True
        Me.openID2TextBox0.Size = New System.Drawing.Size(57, 20)
        Me.openID2TextBox0.TabIndex = 136
        Me.openID2TextBox0.TabStop = False
        '
        'openName2Label
        '
        Me.openName2Label.Location = New System.Drawing.Point(275, 9)
        Me.openName2Label.Name = "openName2Label"
        Me.openName2Label.Size = New System.Drawing.Size(143, 15)
        Me.openName2Label.TabIndex = 168
        Me.openName2Label.Text = "Name"
        Me.openName2Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'openTeleNo2TextBox0
        '
        Me.openTeleNo2TextBox0.Location = New System.Drawing.Point(71, 27)
        Me.openTeleNo2TextBox0.MaxLength = 32
        Me.openTeleNo2TextBox0.Name = "openTeleNo2TextBox0"
        Me.openTeleNo2TextBox0.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNo2TextBox0.TabIndex = 0
        '
        'openTeleNo2Label
        '
        Me.openTeleNo2Label.Location = New System.Drawing.Point(71, 8)
        Me.openTeleNo2Label.Name = "openTeleNo2Label"
        Me.openTeleNo2Label.Size = New System.Drawing.Size(124, 16)
        Me.openTeleNo2Label.TabIndex = 167
        Me.openTeleNo2Label.Text = "Telephone No."
        Me.openTeleNo2Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'openName2TextBox0
        '
        Me.openName2TextBox0.Location = New System.Drawing.Point(276, 27)
        Me.openName2TextBox0.MaxLength = 16
        Me.openName2TextBox0.Name = "openName2TextBox0"
        Me.openName2TextBox0.Size = New System.Drawing.Size(142, 20)
        Me.openName2TextBox0.TabIndex = 1
        '
        'openID2TextBox1
        '
        Me.openID2TextBox1.Location = New System.Drawing.Point(8, 53)
        Me.openID2TextBox1.Name = "openID2TextBox1"
        Me.openID2TextBox1.ReadOnly = True
        Me.openID2TextBox1.Size = New System.Drawing.Size(57, 20)
        Me.openID2TextBox1.TabIndex = 139
        Me.openID2TextBox1.TabStop = False
        '
        'openName2TextBox9
        '
        Me.openName2TextBox9.Location = New System.Drawing.Point(276, 261)
        Me.openName2TextBox9.MaxLength = 16
        Me.openName2TextBox9.Name = "openName2TextBox9"
        Me.openName2TextBox9.Size = New System.Drawing.Size(142, 20)
        Me.openName2TextBox9.TabIndex = 20
        '
        'openTeleNo2TextBox1
        '
        Me.openTeleNo2TextBox1.Location = New System.Drawing.Point(71, 53)
        Me.openTeleNo2TextBox1.MaxLength = 32
        Me.openTeleNo2TextBox1.Name = "openTeleNo2TextBox1"
        Me.openTeleNo2TextBox1.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNo2TextBox1.TabIndex = 3
        '
        'openTeleNo2TextBox9
        '
        Me.openTeleNo2TextBox9.Location = New System.Drawing.Point(71, 261)
        Me.openTeleNo2TextBox9.MaxLength = 32
        Me.openTeleNo2TextBox9.Name = "openTeleNo2TextBox9"
        Me.openTeleNo2TextBox9.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNo2TextBox9.TabIndex = 19
        '
        'openName2TextBox1
        '
        Me.openName2TextBox1.Location = New System.Drawing.Point(276, 53)
        Me.openName2TextBox1.MaxLength = 16
        Me.openName2TextBox1.Name = "openName2TextBox1"
        Me.openName2TextBox1.Size = New System.Drawing.Size(142, 20)
        Me.openName2TextBox1.TabIndex = 4
        '
        'openID2TextBox9
        '
        Me.openID2TextBox9.Location = New System.Drawing.Point(8, 261)
        Me.openID2TextBox9.Name = "openID2TextBox9"
        Me.openID2TextBox9.ReadOnly = True
        Me.openID2TextBox9.Size = New System.Drawing.Size(57, 20)
        Me.openID2TextBox9.TabIndex = 163
        Me.openID2TextBox9.TabStop = False
        '
        'openID2TextBox2
        '
        Me.openID2TextBox2.Location = New System.Drawing.Point(8, 79)
        Me.openID2TextBox2.Name = "openID2TextBox2"
        Me.openID2TextBox2.ReadOnly = True
        Me.openID2TextBox2.Size = New System.Drawing.Size(57, 20)
        Me.openID2TextBox2.TabIndex = 142
        Me.openID2TextBox2.TabStop = False
        '
        'openName2TextBox8
        '
        Me.openName2TextBox8.Location = New System.Drawing.Point(276, 235)
        Me.openName2TextBox8.MaxLength = 16
        Me.openName2TextBox8.Name = "openName2TextBox8"
        Me.openName2TextBox8.Size = New System.Drawing.Size(142, 20)
        Me.openName2TextBox8.TabIndex = 18
        '
        'openTeleNo2TextBox2
        '
        Me.openTeleNo2TextBox2.Location = New System.Drawing.Point(71, 79)
        Me.openTeleNo2TextBox2.MaxLength = 32
        Me.openTeleNo2TextBox2.Name = "openTeleNo2TextBox2"
        Me.openTeleNo2TextBox2.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNo2TextBox2.TabIndex = 5
        '
        'openTeleNo2TextBox8
        '
        Me.openTeleNo2TextBox8.Location = New System.Drawing.Point(71, 235)
        Me.openTeleNo2TextBox8.MaxLength = 32
        Me.openTeleNo2TextBox8.Name = "openTeleNo2TextBox8"
        Me.openTeleNo2TextBox8.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNo2TextBox8.TabIndex = 17
        '
        'openName2TextBox2
        '
        Me.openName2TextBox2.Location = New System.Drawing.Point(276, 79)
        Me.openName2TextBox2.MaxLength = 16
        Me.openName2TextBox2.Name = "openName2TextBox2"
        Me.openName2TextBox2.Size = New System.Drawing.Size(142, 20)
        Me.openName2TextBox2.TabIndex = 6
        '
        'openID2TextBox8
        '
        Me.openID2TextBox8.Location = New System.Drawing.Point(8, 235)
        Me.openID2TextBox8.Name = "openID2TextBox8"
        Me.openID2TextBox8.ReadOnly = True
        Me.openID2TextBox8.Size = New System.Drawing.Size(57, 20)
        Me.openID2TextBox8.TabIndex = 160
        Me.openID2TextBox8.TabStop = False
        '
        'openID2TextBox3
        '
        Me.openID2TextBox3.Location = New System.Drawing.Point(8, 105)
        Me.openID2TextBox3.Name = "openID2TextBox3"
        Me.openID2TextBox3.ReadOnly = True
        Me.openID2TextBox3.Size = New System.Drawing.Size(57, 20)
        Me.openID2TextBox3.TabIndex = 145
        Me.openID2TextBox3.TabStop = False
        '
        'openName2TextBox7
        '
        Me.openName2TextBox7.Location = New System.Drawing.Point(276, 209)
        Me.openName2TextBox7.MaxLength = 16
        Me.openName2TextBox7.Name = "openName2TextBox7"
        Me.openName2TextBox7.Size = New System.Drawing.Size(142, 20)
        Me.openName2TextBox7.TabIndex = 16
        '
        'openTeleNo2TextBox3
        '
        Me.openTeleNo2TextBox3.Location = New System.Drawing.Point(71, 105)
        Me.openTeleNo2TextBox3.MaxLength = 32
        Me.openTeleNo2TextBox3.Name = "openTeleNo2TextBox3"
        Me.openTeleNo2TextBox3.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNo2TextBox3.TabIndex = 7
        '
        'openTeleNo2TextBox7
        '
        Me.openTeleNo2TextBox7.Location = New System.Drawing.Point(71, 209)
        Me.openTeleNo2TextBox7.MaxLength = 32
        Me.openTeleNo2TextBox7.Name = "openTeleNo2TextBox7"
        Me.openTeleNo2TextBox7.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNo2TextBox7.TabIndex = 15
        '
        'openName2TextBox3
        '
        Me.openName2TextBox3.Location = New System.Drawing.Point(276, 105)
        Me.openName2TextBox3.MaxLength = 16
        Me.openName2TextBox3.Name = "openName2TextBox3"
        Me.openName2TextBox3.Size = New System.Drawing.Size(142, 20)
        Me.openName2TextBox3.TabIndex = 8
        '
        'openID2TextBox7
        '
        Me.openID2TextBox7.Location = New System.Drawing.Point(8, 209)
        Me.openID2TextBox7.Name = "openID2TextBox7"
        Me.openID2TextBox7.ReadOnly = True
        Me.openID2TextBox7.Size = New System.Drawing.Size(57, 20)
        Me.openID2TextBox7.TabIndex = 157
        Me.openID2TextBox7.TabStop = False
        '
        'openID2TextBox4
        '
        Me.openID2TextBox4.Location = New System.Drawing.Point(8, 131)
        Me.openID2TextBox4.Name = "openID2TextBox4"
        Me.openID2TextBox4.ReadOnly = True
        Me.openID2TextBox4.Size = New System.Drawing.Size(57, 20)
        Me.openID2TextBox4.TabIndex = 148
        Me.openID2TextBox4.TabStop = False
        '
        'openName2TextBox6
        '
        Me.openName2TextBox6.Location = New System.Drawing.Point(276, 183)
        Me.openName2TextBox6.MaxLength = 16
        Me.openName2TextBox6.Name = "openName2TextBox6"
        Me.openName2TextBox6.Size = New System.Drawing.Size(142, 20)
        Me.openName2TextBox6.TabIndex = 14
        '
        'openTeleNo2TextBox4
        '
        Me.openTeleNo2TextBox4.Location = New System.Drawing.Point(71, 131)
        Me.openTeleNo2TextBox4.MaxLength = 32
        Me.openTeleNo2TextBox4.Name = "openTeleNo2TextBox4"
        Me.openTeleNo2TextBox4.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNo2TextBox4.TabIndex = 9
        '
        'openTeleNo2TextBox6
        '
        Me.openTeleNo2TextBox6.Location = New System.Drawing.Point(71, 183)
        Me.openTeleNo2TextBox6.MaxLength = 32
        Me.openTeleNo2TextBox6.Name = "openTeleNo2TextBox6"
        Me.openTeleNo2TextBox6.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNo2TextBox6.TabIndex = 13
        '
        'openName2TextBox4
        '
        Me.openName2TextBox4.Location = New System.Drawing.Point(276, 131)
        Me.openName2TextBox4.MaxLength = 16
        Me.openName2TextBox4.Name = "openName2TextBox4"
        Me.openName2TextBox4.Size = New System.Drawing.Size(142, 20)
        Me.openName2TextBox4.TabIndex = 10
        '
        'openID2TextBox6
        '
        Me.openID2TextBox6.Location = New System.Drawing.Point(8, 183)
        Me.openID2TextBox6.Name = "openID2TextBox6"
        Me.openID2TextBox6.ReadOnly = True
        Me.openID2TextBox6.Size = New System.Drawing.Size(57, 20)
        Me.openID2TextBox6.TabIndex = 154
        Me.openID2TextBox6.TabStop = False
        '
        'openID2TextBox5
        '
        Me.openID2TextBox5.Location = New System.Drawing.Point(8, 157)
        Me.openID2TextBox5.Name = "openID2TextBox5"
        Me.openID2TextBox5.ReadOnly = True
        Me.openID2TextBox5.Size = New System.Drawing.Size(57, 20)
        Me.openID2TextBox5.TabIndex = 151
        Me.openID2TextBox5.TabStop = False
        '
        'openName2TextBox5
        '
        Me.openName2TextBox5.Location = New System.Drawing.Point(276, 157)
        Me.openName2TextBox5.MaxLength = 16
        Me.openName2TextBox5.Name = "openName2TextBox5"
        Me.openName2TextBox5.Size = New System.Drawing.Size(142, 20)
        Me.openName2TextBox5.TabIndex = 12
        '
        'openTeleNo2TextBox5
        '
        Me.openTeleNo2TextBox5.Location = New System.Drawing.Point(71, 157)
        Me.openTeleNo2TextBox5.MaxLength = 32
        Me.openTeleNo2TextBox5.Name = "openTeleNo2TextBox5"
        Me.openTeleNo2TextBox5.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNo2TextBox5.TabIndex = 11
        '
        'dialToOpen3TabPage
        '
        Me.dialToOpen3TabPage.Controls.Add(Me.BuUpdateDTO39)
        Me.dialToOpen3TabPage.Controls.Add(Me.BuUpdateDTO38)
        Me.dialToOpen3TabPage.Controls.Add(Me.BuUpdateDTO37)
        Me.dialToOpen3TabPage.Controls.Add(Me.BuUpdateDTO36)
        Me.dialToOpen3TabPage.Controls.Add(Me.BuUpdateDTO35)
        Me.dialToOpen3TabPage.Controls.Add(Me.BuUpdateDTO34)
        Me.dialToOpen3TabPage.Controls.Add(Me.BuUpdateDTO33)
        Me.dialToOpen3TabPage.Controls.Add(Me.BuUpdateDTO32)
        Me.dialToOpen3TabPage.Controls.Add(Me.BuUpdateDTO31)
        Me.dialToOpen3TabPage.Controls.Add(Me.BuUpdateDTO30)
        Me.dialToOpen3TabPage.Controls.Add(Me.BuUploadDTO3)
        Me.dialToOpen3TabPage.Controls.Add(Me.GroupBox10)
        Me.dialToOpen3TabPage.Controls.Add(Me.open3ALLabel)
        Me.dialToOpen3TabPage.Controls.Add(Me.NUDDTO3AL9)
        Me.dialToOpen3TabPage.Controls.Add(Me.NUDDTO3AL8)
        Me.dialToOpen3TabPage.Controls.Add(Me.NUDDTO3AL7)
        Me.dialToOpen3TabPage.Controls.Add(Me.NUDDTO3AL6)
        Me.dialToOpen3TabPage.Controls.Add(Me.NUDDTO3AL5)
        Me.dialToOpen3TabPage.Controls.Add(Me.NUDDTO3AL4)
        Me.dialToOpen3TabPage.Controls.Add(Me.NUDDTO3AL3)
        Me.dialToOpen3TabPage.Controls.Add(Me.NUDDTO3AL2)
        Me.dialToOpen3TabPage.Controls.Add(Me.NUDDTO3AL1)
        Me.dialToOpen3TabPage.Controls.Add(Me.NUDDTO3AL0)
        Me.dialToOpen3TabPage.Controls.Add(Me.dialToOpen3VScrollBar)
        Me.dialToOpen3TabPage.Controls.Add(Me.LaNameNote3)
        Me.dialToOpen3TabPage.Controls.Add(Me.openID3Label)
        Me.dialToOpen3TabPage.Controls.Add(Me.openID3TextBox0)
        Me.dialToOpen3TabPage.Controls.Add(Me.openName3Label)
        Me.dialToOpen3TabPage.Controls.Add(Me.openTeleNo3TextBox0)
        Me.dialToOpen3TabPage.Controls.Add(Me.openTeleNo3Label)
        Me.dialToOpen3TabPage.Controls.Add(Me.openName3TextBox0)
        Me.dialToOpen3TabPage.Controls.Add(Me.openID3TextBox1)
        Me.dialToOpen3TabPage.Controls.Add(Me.openName3TextBox9)
        Me.dialToOpen3TabPage.Controls.Add(Me.openTeleNo3TextBox1)
        Me.dialToOpen3TabPage.Controls.Add(Me.openTeleNo3TextBox9)
        Me.dialToOpen3TabPage.Controls.Add(Me.openName3TextBox1)
        Me.dialToOpen3TabPage.Controls.Add(Me.openID3TextBox9)
        Me.dialToOpen3TabPage.Controls.Add(Me.openID3TextBox2)
        Me.dialToOpen3TabPage.Controls.Add(Me.openName3TextBox8)
        Me.dialToOpen3TabPage.Controls.Add(Me.openTeleNo3TextBox2)
        Me.dialToOpen3TabPage.Controls.Add(Me.openTeleNo3TextBox8)
        Me.dialToOpen3TabPage.Controls.Add(Me.openName3TextBox2)
        Me.dialToOpen3TabPage.Controls.Add(Me.openID3TextBox8)
        Me.dialToOpen3TabPage.Controls.Add(Me.openID3TextBox3)
        Me.dialToOpen3TabPage.Controls.Add(Me.openName3TextBox7)
        Me.dialToOpen3TabPage.Controls.Add(Me.openTeleNo3TextBox3)
        Me.dialToOpen3TabPage.Controls.Add(Me.openTeleNo3TextBox7)
        Me.dialToOpen3TabPage.Controls.Add(Me.openName3TextBox3)
        Me.dialToOpen3TabPage.Controls.Add(Me.openID3TextBox7)
        Me.dialToOpen3TabPage.Controls.Add(Me.openID3TextBox4)
        Me.dialToOpen3TabPage.Controls.Add(Me.openName3TextBox6)
        Me.dialToOpen3TabPage.Controls.Add(Me.openTeleNo3TextBox4)
        Me.dialToOpen3TabPage.Controls.Add(Me.openTeleNo3TextBox6)
        Me.dialToOpen3TabPage.Controls.Add(Me.openName3TextBox4)
        Me.dialToOpen3TabPage.Controls.Add(Me.openID3TextBox6)
        Me.dialToOpen3TabPage.Controls.Add(Me.openID3TextBox5)
        Me.dialToOpen3TabPage.Controls.Add(Me.openName3TextBox5)
        Me.dialToOpen3TabPage.Controls.Add(Me.openTeleNo3TextBox5)
        Me.dialToOpen3TabPage.Location = New System.Drawing.Point(4, 22)
        Me.dialToOpen3TabPage.Name = "dialToOpen3TabPage"
        Me.dialToOpen3TabPage.Size = New System.Drawing.Size(812, 601)
        Me.dialToOpen3TabPage.TabIndex = 8
        Me.dialToOpen3TabPage.Text = "DIAL TO OPEN 3"
        Me.dialToOpen3TabPage.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO39
        '
        Me.BuUpdateDTO39.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO39.Location = New System.Drawing.Point(422, 261)
        Me.BuUpdateDTO39.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO39.Name = "BuUpdateDTO39"
        Me.BuUpdateDTO39.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO39.TabIndex = 601
        Me.BuUpdateDTO39.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO39, "Upload to device")
        Me.BuUpdateDTO39.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO38
        '
        Me.BuUpdateDTO38.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO38.Location = New System.Drawing.Point(422, 235)
        Me.BuUpdateDTO38.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO38.Name = "BuUpdateDTO38"
        Me.BuUpdateDTO38.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO38.TabIndex = 600
        Me.BuUpdateDTO38.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO38, "Upload to device")
        Me.BuUpdateDTO38.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO37
        '
        Me.BuUpdateDTO37.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO37.Location = New System.Drawing.Point(422, 209)
        Me.BuUpdateDTO37.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO37.Name = "BuUpdateDTO37"
        Me.BuUpdateDTO37.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO37.TabIndex = 599
        Me.BuUpdateDTO37.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO37, "Upload to device")
        Me.BuUpdateDTO37.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO36
        '
        Me.BuUpdateDTO36.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO36.Location = New System.Drawing.Point(422, 183)
        Me.BuUpdateDTO36.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO36.Name = "BuUpdateDTO36"
        Me.BuUpdateDTO36.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO36.TabIndex = 598
        Me.BuUpdateDTO36.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO36, "Upload to device")
        Me.BuUpdateDTO36.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO35
        '
        Me.BuUpdateDTO35.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO35.Location = New System.Drawing.Point(422, 157)
        Me.BuUpdateDTO35.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO35.Name = "BuUpdateDTO35"
        Me.BuUpdateDTO35.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO35.TabIndex = 597
        Me.BuUpdateDTO35.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO35, "Upload to device")
        Me.BuUpdateDTO35.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO34
        '
        Me.BuUpdateDTO34.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO34.Location = New System.Drawing.Point(422, 131)
        Me.BuUpdateDTO34.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO34.Name = "BuUpdateDTO34"
        Me.BuUpdateDTO34.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO34.TabIndex = 596
        Me.BuUpdateDTO34.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO34, "Upload to device")
        Me.BuUpdateDTO34.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO33
        '
        Me.BuUpdateDTO33.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO33.Location = New System.Drawing.Point(422, 105)
        Me.BuUpdateDTO33.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO33.Name = "BuUpdateDTO33"
        Me.BuUpdateDTO33.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO33.TabIndex = 595
        Me.BuUpdateDTO33.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO33, "Upload to device")
        Me.BuUpdateDTO33.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO32
        '
        Me.BuUpdateDTO32.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO32.Location = New System.Drawing.Point(422, 79)
        Me.BuUpdateDTO32.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO32.Name = "BuUpdateDTO32"
        Me.BuUpdateDTO32.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO32.TabIndex = 594
        Me.BuUpdateDTO32.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO32, "Upload to device")
        Me.BuUpdateDTO32.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO31
        '
        Me.BuUpdateDTO31.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO31.Location = New System.Drawing.Point(422, 53)
        Me.BuUpdateDTO31.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO31.Name = "BuUpdateDTO31"
        Me.BuUpdateDTO31.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO31.TabIndex = 593
        Me.BuUpdateDTO31.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO31, "Upload to device")
        Me.BuUpdateDTO31.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO30
        '
        Me.BuUpdateDTO30.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO30.Location = New System.Drawing.Point(422, 27)
        Me.BuUpdateDTO30.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO30.Name = "BuUpdateDTO30"
        Me.BuUpdateDTO30.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO30.TabIndex = 592
        Me.BuUpdateDTO30.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO30, "Upload to device")
        Me.BuUpdateDTO30.UseVisualStyleBackColor = True
        '
        'BuUploadDTO3
        '
        Me.BuUploadDTO3.Image = My.Resources.Resources.uploadSmall
        Me.BuUploadDTO3.Location = New System.Drawing.Point(484, 27)
        Me.BuUploadDTO3.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUploadDTO3.Name = "BuUploadDTO3"
        Me.BuUploadDTO3.Size = New System.Drawing.Size(45, 49)
        Me.BuUploadDTO3.TabIndex = 402
        Me.BuUploadDTO3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUploadDTO3, "Upload DTO's to device")
        Me.BuUploadDTO3.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.DarkGray
        Me.GroupBox10.Controls.Add(Me.LaFindDTO3Name)
        Me.GroupBox10.Controls.Add(Me.BuFindDTO3Name)
        Me.GroupBox10.Controls.Add(Me.TBFindDTO3Name)
        Me.GroupBox10.Controls.Add(Me.LaFindDTO3Info)
        Me.GroupBox10.Controls.Add(Me.BuFindDTO3)
        Me.GroupBox10.Controls.Add(Me.LaFindDTO3Tele)
        Me.GroupBox10.Controls.Add(Me.TBFindDTO3)
        Me.GroupBox10.Controls.Add(Me.LaFindDTO3)
        Me.GroupBox10.Location = New System.Drawing.Point(3, 449)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(801, 113)
        Me.GroupBox10.TabIndex = 401
        Me.GroupBox10.TabStop = False
        '
        'LaFindDTO3Name
        '
        Me.LaFindDTO3Name.Location = New System.Drawing.Point(355, 19)
        Me.LaFindDTO3Name.Name = "LaFindDTO3Name"
        Me.LaFindDTO3Name.Size = New System.Drawing.Size(178, 15)
        Me.LaFindDTO3Name.TabIndex = 411
        Me.LaFindDTO3Name.Text = "Name"
        Me.LaFindDTO3Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BuFindDTO3Name
        '
        Me.BuFindDTO3Name.Image = My.Resources.Resources.Find16
        Me.BuFindDTO3Name.Location = New System.Drawing.Point(538, 37)
        Me.BuFindDTO3Name.Name = "BuFindDTO3Name"
        Me.BuFindDTO3Name.Size = New System.Drawing.Size(24, 26)
        Me.BuFindDTO3Name.TabIndex = 410
        Me.BuFindDTO3Name.TabStop = False
        Me.BuFindDTO3Name.UseVisualStyleBackColor = True
        '
        'TBFindDTO3Name
        '
        Me.TBFindDTO3Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBFindDTO3Name.Location = New System.Drawing.Point(357, 38)
        Me.TBFindDTO3Name.MaxLength = 16
        Me.TBFindDTO3Name.Name = "TBFindDTO3Name"
        Me.TBFindDTO3Name.Size = New System.Drawing.Size(176, 23)
        Me.TBFindDTO3Name.TabIndex = 409
        Me.TBFindDTO3Name.TabStop = False
        '
        'LaFindDTO3Info
        '
        Me.LaFindDTO3Info.BackColor = System.Drawing.Color.Transparent
        Me.LaFindDTO3Info.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaFindDTO3Info.ForeColor = System.Drawing.Color.Black
        Me.LaFindDTO3Info.Location = New System.Drawing.Point(6, 76)
        Me.LaFindDTO3Info.Name = "LaFindDTO3Info"
        Me.LaFindDTO3Info.Size = New System.Drawing.Size(789, 26)
        Me.LaFindDTO3Info.TabIndex = 402
        Me.LaFindDTO3Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BuFindDTO3
        '
        Me.BuFindDTO3.Image = My.Resources.Resources.Find16
        Me.BuFindDTO3.Location = New System.Drawing.Point(244, 32)
        Me.BuFindDTO3.Name = "BuFindDTO3"
        Me.BuFindDTO3.Size = New System.Drawing.Size(26, 28)
        Me.BuFindDTO3.TabIndex = 401
        Me.BuFindDTO3.TabStop = False
        Me.BuFindDTO3.UseVisualStyleBackColor = True
        '
        'LaFindDTO3Tele
        '
        Me.LaFindDTO3Tele.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaFindDTO3Tele.Location = New System.Drawing.Point(65, 15)
        Me.LaFindDTO3Tele.Name = "LaFindDTO3Tele"
        Me.LaFindDTO3Tele.Size = New System.Drawing.Size(173, 17)
        Me.LaFindDTO3Tele.TabIndex = 400
        Me.LaFindDTO3Tele.Text = "Telephone No."
        Me.LaFindDTO3Tele.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TBFindDTO3
        '
        Me.TBFindDTO3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBFindDTO3.Location = New System.Drawing.Point(63, 36)
        Me.TBFindDTO3.MaxLength = 32
        Me.TBFindDTO3.Name = "TBFindDTO3"
        Me.TBFindDTO3.Size = New System.Drawing.Size(176, 26)
        Me.TBFindDTO3.TabIndex = 398
        Me.TBFindDTO3.TabStop = False
        '
        'LaFindDTO3
        '
        Me.LaFindDTO3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaFindDTO3.Location = New System.Drawing.Point(6, 35)
        Me.LaFindDTO3.Name = "LaFindDTO3"
        Me.LaFindDTO3.Size = New System.Drawing.Size(54, 29)
        Me.LaFindDTO3.TabIndex = 355
        Me.LaFindDTO3.Text = "FIND"
        Me.LaFindDTO3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'open3ALLabel
        '
        Me.open3ALLabel.Enabled = False
        Me.open3ALLabel.Location = New System.Drawing.Point(201, 8)
        Me.open3ALLabel.Name = "open3ALLabel"
        Me.open3ALLabel.Size = New System.Drawing.Size(68, 16)
        Me.open3ALLabel.TabIndex = 215
        Me.open3ALLabel.Text = "Access Level"
        Me.open3ALLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NUDDTO3AL9
        '
        Me.NUDDTO3AL9.Enabled = False
        Me.NUDDTO3AL9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTO3AL9.Location = New System.Drawing.Point(201, 261)
        Me.NUDDTO3AL9.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTO3AL9.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTO3AL9.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTO3AL9.Name = "NUDDTO3AL9"
        Me.NUDDTO3AL9.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTO3AL9.TabIndex = 214
        Me.NUDDTO3AL9.TabStop = False
        Me.NUDDTO3AL9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTO3AL9.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTO3AL8
        '
        Me.NUDDTO3AL8.Enabled = False
        Me.NUDDTO3AL8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTO3AL8.Location = New System.Drawing.Point(201, 235)
        Me.NUDDTO3AL8.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTO3AL8.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTO3AL8.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTO3AL8.Name = "NUDDTO3AL8"
        Me.NUDDTO3AL8.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTO3AL8.TabIndex = 213
        Me.NUDDTO3AL8.TabStop = False
        Me.NUDDTO3AL8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTO3AL8.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTO3AL7
        '
        Me.NUDDTO3AL7.Enabled = False
        Me.NUDDTO3AL7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTO3AL7.Location = New System.Drawing.Point(201, 209)
        Me.NUDDTO3AL7.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTO3AL7.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTO3AL7.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTO3AL7.Name = "NUDDTO3AL7"
        Me.NUDDTO3AL7.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTO3AL7.TabIndex = 212
        Me.NUDDTO3AL7.TabStop = False
        Me.NUDDTO3AL7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTO3AL7.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTO3AL6
        '
        Me.NUDDTO3AL6.Enabled = False
        Me.NUDDTO3AL6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTO3AL6.Location = New System.Drawing.Point(201, 183)
        Me.NUDDTO3AL6.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTO3AL6.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTO3AL6.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTO3AL6.Name = "NUDDTO3AL6"
        Me.NUDDTO3AL6.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTO3AL6.TabIndex = 211
        Me.NUDDTO3AL6.TabStop = False
        Me.NUDDTO3AL6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTO3AL6.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTO3AL5
        '
        Me.NUDDTO3AL5.Enabled = False
        Me.NUDDTO3AL5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTO3AL5.Location = New System.Drawing.Point(201, 157)
        Me.NUDDTO3AL5.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTO3AL5.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTO3AL5.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTO3AL5.Name = "NUDDTO3AL5"
        Me.NUDDTO3AL5.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTO3AL5.TabIndex = 210
        Me.NUDDTO3AL5.TabStop = False
        Me.NUDDTO3AL5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTO3AL5.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTO3AL4
        '
        Me.NUDDTO3AL4.Enabled = False
        Me.NUDDTO3AL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTO3AL4.Location = New System.Drawing.Point(201, 131)
        Me.NUDDTO3AL4.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTO3AL4.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTO3AL4.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTO3AL4.Name = "NUDDTO3AL4"
        Me.NUDDTO3AL4.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTO3AL4.TabIndex = 209
        Me.NUDDTO3AL4.TabStop = False
        Me.NUDDTO3AL4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTO3AL4.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTO3AL3
        '
        Me.NUDDTO3AL3.Enabled = False
        Me.NUDDTO3AL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTO3AL3.Location = New System.Drawing.Point(201, 105)
        Me.NUDDTO3AL3.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTO3AL3.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTO3AL3.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTO3AL3.Name = "NUDDTO3AL3"
        Me.NUDDTO3AL3.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTO3AL3.TabIndex = 208
        Me.NUDDTO3AL3.TabStop = False
        Me.NUDDTO3AL3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTO3AL3.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTO3AL2
        '
        Me.NUDDTO3AL2.Enabled = False
        Me.NUDDTO3AL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTO3AL2.Location = New System.Drawing.Point(201, 79)
        Me.NUDDTO3AL2.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTO3AL2.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTO3AL2.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTO3AL2.Name = "NUDDTO3AL2"
        Me.NUDDTO3AL2.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTO3AL2.TabIndex = 207
        Me.NUDDTO3AL2.TabStop = False
        Me.NUDDTO3AL2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTO3AL2.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTO3AL1
        '
        Me.NUDDTO3AL1.Enabled = False
        Me.NUDDTO3AL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTO3AL1.Location = New System.Drawing.Point(201, 53)
        Me.NUDDTO3AL1.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTO3AL1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTO3AL1.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTO3AL1.Name = "NUDDTO3AL1"
        Me.NUDDTO3AL1.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTO3AL1.TabIndex = 206
        Me.NUDDTO3AL1.TabStop = False
    End Sub

End Class
