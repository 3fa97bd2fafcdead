Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart20()
        '
        'TBTempDTONo2
        '
        Me.TBTempDTONo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBTempDTONo2.Location = New System.Drawing.Point(61, 109)
        Me.TBTempDTONo2.MaxLength = 32
        Me.TBTempDTONo2.Name = "TBTempDTONo2"
        Me.TBTempDTONo2.Size = New System.Drawing.Size(177, 26)
        Me.TBTempDTONo2.TabIndex = 2
        '
        'TBTempDTONo1
        '
        Me.TBTempDTONo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBTempDTONo1.Location = New System.Drawing.Point(61, 83)
        Me.TBTempDTONo1.MaxLength = 32
        Me.TBTempDTONo1.Name = "TBTempDTONo1"
        Me.TBTempDTONo1.Size = New System.Drawing.Size(177, 26)
        Me.TBTempDTONo1.TabIndex = 1
        '
        'TBTempDTONo0
        '
        Me.TBTempDTONo0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBTempDTONo0.Location = New System.Drawing.Point(61, 57)
        Me.TBTempDTONo0.MaxLength = 32
        Me.TBTempDTONo0.Name = "TBTempDTONo0"
        Me.TBTempDTONo0.Size = New System.Drawing.Size(177, 26)
        Me.TBTempDTONo0.TabIndex = 0
        '
        'LaTempDTO
        '
        Me.LaTempDTO.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTempDTO.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaTempDTO.Location = New System.Drawing.Point(5, 8)
        Me.LaTempDTO.Name = "LaTempDTO"
        Me.LaTempDTO.Size = New System.Drawing.Size(354, 30)
        Me.LaTempDTO.TabIndex = 520
        Me.LaTempDTO.Text = "TEMP DIAL TO OPENS"
        Me.LaTempDTO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'openALLabel
        '
        Me.openALLabel.Location = New System.Drawing.Point(201, 26)
        Me.openALLabel.Name = "openALLabel"
        Me.openALLabel.Size = New System.Drawing.Size(68, 16)
        Me.openALLabel.TabIndex = 111
        Me.openALLabel.Text = "Access Level"
        Me.openALLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NUDDTOAL9
        '
        Me.NUDDTOAL9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTOAL9.Location = New System.Drawing.Point(201, 279)
        Me.NUDDTOAL9.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTOAL9.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTOAL9.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTOAL9.Name = "NUDDTOAL9"
        Me.NUDDTOAL9.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTOAL9.TabIndex = 110
        Me.NUDDTOAL9.TabStop = False
        Me.NUDDTOAL9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTOAL9.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTOAL8
        '
        Me.NUDDTOAL8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTOAL8.Location = New System.Drawing.Point(201, 253)
        Me.NUDDTOAL8.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTOAL8.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTOAL8.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTOAL8.Name = "NUDDTOAL8"
        Me.NUDDTOAL8.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTOAL8.TabIndex = 109
        Me.NUDDTOAL8.TabStop = False
        Me.NUDDTOAL8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTOAL8.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTOAL7
        '
        Me.NUDDTOAL7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTOAL7.Location = New System.Drawing.Point(201, 227)
        Me.NUDDTOAL7.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTOAL7.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTOAL7.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTOAL7.Name = "NUDDTOAL7"
        Me.NUDDTOAL7.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTOAL7.TabIndex = 108
        Me.NUDDTOAL7.TabStop = False
        Me.NUDDTOAL7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTOAL7.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTOAL6
        '
        Me.NUDDTOAL6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTOAL6.Location = New System.Drawing.Point(201, 201)
        Me.NUDDTOAL6.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTOAL6.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTOAL6.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTOAL6.Name = "NUDDTOAL6"
        Me.NUDDTOAL6.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTOAL6.TabIndex = 107
        Me.NUDDTOAL6.TabStop = False
        Me.NUDDTOAL6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTOAL6.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTOAL5
        '
        Me.NUDDTOAL5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTOAL5.Location = New System.Drawing.Point(201, 175)
        Me.NUDDTOAL5.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTOAL5.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTOAL5.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTOAL5.Name = "NUDDTOAL5"
        Me.NUDDTOAL5.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTOAL5.TabIndex = 106
        Me.NUDDTOAL5.TabStop = False
        Me.NUDDTOAL5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTOAL5.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTOAL4
        '
        Me.NUDDTOAL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTOAL4.Location = New System.Drawing.Point(201, 149)
        Me.NUDDTOAL4.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTOAL4.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTOAL4.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTOAL4.Name = "NUDDTOAL4"
        Me.NUDDTOAL4.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTOAL4.TabIndex = 105
        Me.NUDDTOAL4.TabStop = False
        Me.NUDDTOAL4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTOAL4.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTOAL3
        '
        Me.NUDDTOAL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTOAL3.Location = New System.Drawing.Point(201, 123)
        Me.NUDDTOAL3.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTOAL3.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTOAL3.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTOAL3.Name = "NUDDTOAL3"
        Me.NUDDTOAL3.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTOAL3.TabIndex = 104
        Me.NUDDTOAL3.TabStop = False
        Me.NUDDTOAL3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTOAL3.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTOAL2
        '
        Me.NUDDTOAL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTOAL2.Location = New System.Drawing.Point(201, 97)
        Me.NUDDTOAL2.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTOAL2.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTOAL2.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTOAL2.Name = "NUDDTOAL2"
        Me.NUDDTOAL2.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTOAL2.TabIndex = 103
        Me.NUDDTOAL2.TabStop = False
        Me.NUDDTOAL2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTOAL2.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTOAL1
        '
        Me.NUDDTOAL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTOAL1.Location = New System.Drawing.Point(201, 71)
        Me.NUDDTOAL1.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTOAL1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTOAL1.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTOAL1.Name = "NUDDTOAL1"
        Me.NUDDTOAL1.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTOAL1.TabIndex = 102
        Me.NUDDTOAL1.TabStop = False
        Me.NUDDTOAL1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTOAL1.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTOAL0
        '
        Me.NUDDTOAL0.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTOAL0.Location = New System.Drawing.Point(201, 45)
        Me.NUDDTOAL0.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTOAL0.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTOAL0.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTOAL0.Name = "NUDDTOAL0"
        Me.NUDDTOAL0.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTOAL0.TabIndex = 101
        Me.NUDDTOAL0.TabStop = False
        Me.NUDDTOAL0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTOAL0.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'LaNameNote
        '
        Me.LaNameNote.AutoSize = True
        Me.LaNameNote.Location = New System.Drawing.Point(206, 302)
        Me.LaNameNote.Name = "LaNameNote"
        Me.LaNameNote.Size = New System.Drawing.Size(212, 13)
        Me.LaNameNote.TabIndex = 100
        Me.LaNameNote.Text = "Note: Name is not uploaded to the intercom"
        '
        'dialToOpenVScrollBar
        '
        Me.dialToOpenVScrollBar.Location = New System.Drawing.Point(583, 45)
        Me.dialToOpenVScrollBar.Maximum = 999
        Me.dialToOpenVScrollBar.Name = "dialToOpenVScrollBar"
        Me.dialToOpenVScrollBar.Size = New System.Drawing.Size(33, 254)
        Me.dialToOpenVScrollBar.TabIndex = 99
        '
        'openNameLabel
        '
        Me.openNameLabel.Location = New System.Drawing.Point(275, 27)
        Me.openNameLabel.Name = "openNameLabel"
        Me.openNameLabel.Size = New System.Drawing.Size(143, 15)
        Me.openNameLabel.TabIndex = 98
        Me.openNameLabel.Text = "Name"
        Me.openNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'openTeleNoLabel
        '
        Me.openTeleNoLabel.Location = New System.Drawing.Point(71, 26)
        Me.openTeleNoLabel.Name = "openTeleNoLabel"
        Me.openTeleNoLabel.Size = New System.Drawing.Size(124, 16)
        Me.openTeleNoLabel.TabIndex = 97
        Me.openTeleNoLabel.Text = "Telephone No."
        Me.openTeleNoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'openIDLabel
        '
        Me.openIDLabel.Location = New System.Drawing.Point(8, 26)
        Me.openIDLabel.Name = "openIDLabel"
        Me.openIDLabel.Size = New System.Drawing.Size(57, 16)
        Me.openIDLabel.TabIndex = 96
        Me.openIDLabel.Text = "Location"
        Me.openIDLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'openNameTextBox9
        '
        Me.openNameTextBox9.Location = New System.Drawing.Point(276, 279)
        Me.openNameTextBox9.MaxLength = 16
        Me.openNameTextBox9.Name = "openNameTextBox9"
        Me.openNameTextBox9.Size = New System.Drawing.Size(142, 20)
        Me.openNameTextBox9.TabIndex = 20
        '
        'openTeleNoTextBox9
        '
        Me.openTeleNoTextBox9.Location = New System.Drawing.Point(71, 279)
        Me.openTeleNoTextBox9.MaxLength = 32
        Me.openTeleNoTextBox9.Name = "openTeleNoTextBox9"
        Me.openTeleNoTextBox9.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNoTextBox9.TabIndex = 19
        '
        'openIDTextBox9
        '
        Me.openIDTextBox9.Location = New System.Drawing.Point(8, 279)
        Me.openIDTextBox9.Name = "openIDTextBox9"
        Me.openIDTextBox9.ReadOnly = True
        Me.openIDTextBox9.Size = New System.Drawing.Size(57, 20)
        Me.openIDTextBox9.TabIndex = 93
        Me.openIDTextBox9.TabStop = False
        '
        'openNameTextBox8
        '
        Me.openNameTextBox8.Location = New System.Drawing.Point(276, 253)
        Me.openNameTextBox8.MaxLength = 16
        Me.openNameTextBox8.Name = "openNameTextBox8"
        Me.openNameTextBox8.Size = New System.Drawing.Size(142, 20)
        Me.openNameTextBox8.TabIndex = 18
        '
        'openTeleNoTextBox8
        '
        Me.openTeleNoTextBox8.Location = New System.Drawing.Point(71, 253)
        Me.openTeleNoTextBox8.MaxLength = 32
        Me.openTeleNoTextBox8.Name = "openTeleNoTextBox8"
        Me.openTeleNoTextBox8.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNoTextBox8.TabIndex = 17
        '
        'openIDTextBox8
        '
        Me.openIDTextBox8.Location = New System.Drawing.Point(8, 253)
        Me.openIDTextBox8.Name = "openIDTextBox8"
        Me.openIDTextBox8.ReadOnly = True
        Me.openIDTextBox8.Size = New System.Drawing.Size(57, 20)
        Me.openIDTextBox8.TabIndex = 90
        Me.openIDTextBox8.TabStop = False
        '
        'openNameTextBox7
        '
        Me.openNameTextBox7.Location = New System.Drawing.Point(276, 227)
        Me.openNameTextBox7.MaxLength = 16
        Me.openNameTextBox7.Name = "openNameTextBox7"
        Me.openNameTextBox7.Size = New System.Drawing.Size(142, 20)
        Me.openNameTextBox7.TabIndex = 16
        '
        'openTeleNoTextBox7
        '
        Me.openTeleNoTextBox7.Location = New System.Drawing.Point(71, 227)
        Me.openTeleNoTextBox7.MaxLength = 32
        Me.openTeleNoTextBox7.Name = "openTeleNoTextBox7"
        Me.openTeleNoTextBox7.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNoTextBox7.TabIndex = 15
        '
        'openIDTextBox7
        '
        Me.openIDTextBox7.Location = New System.Drawing.Point(8, 227)
        Me.openIDTextBox7.Name = "openIDTextBox7"
        Me.openIDTextBox7.ReadOnly = True
        Me.openIDTextBox7.Size = New System.Drawing.Size(57, 20)
        Me.openIDTextBox7.TabIndex = 87
        Me.openIDTextBox7.TabStop = False
        '
        'openNameTextBox6
        '
        Me.openNameTextBox6.Location = New System.Drawing.Point(276, 201)
        Me.openNameTextBox6.MaxLength = 16
        Me.openNameTextBox6.Name = "openNameTextBox6"
        Me.openNameTextBox6.Size = New System.Drawing.Size(142, 20)
        Me.openNameTextBox6.TabIndex = 14
        '
        'openTeleNoTextBox6
        '
        Me.openTeleNoTextBox6.Location = New System.Drawing.Point(71, 201)
        Me.openTeleNoTextBox6.MaxLength = 32
        Me.openTeleNoTextBox6.Name = "openTeleNoTextBox6"
        Me.openTeleNoTextBox6.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNoTextBox6.TabIndex = 13
        '
        'openIDTextBox6
        '
        Me.openIDTextBox6.Location = New System.Drawing.Point(8, 201)
        Me.openIDTextBox6.Name = "openIDTextBox6"
        Me.openIDTextBox6.ReadOnly = True
        Me.openIDTextBox6.Size = New System.Drawing.Size(57, 20)
        Me.openIDTextBox6.TabIndex = 84
        Me.openIDTextBox6.TabStop = False
        '
        'openNameTextBox5
        '
        Me.openNameTextBox5.Location = New System.Drawing.Point(276, 175)
        Me.openNameTextBox5.MaxLength = 16
        Me.openNameTextBox5.Name = "openNameTextBox5"
        Me.openNameTextBox5.Size = New System.Drawing.Size(142, 20)
        Me.openNameTextBox5.TabIndex = 12
        '
        'openTeleNoTextBox5
        '
        Me.openTeleNoTextBox5.Location = New System.Drawing.Point(71, 175)
        Me.openTeleNoTextBox5.MaxLength = 32
        Me.openTeleNoTextBox5.Name = "openTeleNoTextBox5"
        Me.openTeleNoTextBox5.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNoTextBox5.TabIndex = 11
        '
        'openIDTextBox5
        '
        Me.openIDTextBox5.Location = New System.Drawing.Point(8, 175)
        Me.openIDTextBox5.Name = "openIDTextBox5"
        Me.openIDTextBox5.ReadOnly = True
        Me.openIDTextBox5.Size = New System.Drawing.Size(57, 20)
        Me.openIDTextBox5.TabIndex = 81
        Me.openIDTextBox5.TabStop = False
        '
        'openNameTextBox4
        '
        Me.openNameTextBox4.Location = New System.Drawing.Point(276, 149)
        Me.openNameTextBox4.MaxLength = 16
        Me.openNameTextBox4.Name = "openNameTextBox4"
        Me.openNameTextBox4.Size = New System.Drawing.Size(142, 20)
        Me.openNameTextBox4.TabIndex = 10
        '
        'openTeleNoTextBox4
        '
        Me.openTeleNoTextBox4.Location = New System.Drawing.Point(71, 149)
        Me.openTeleNoTextBox4.MaxLength = 32
        Me.openTeleNoTextBox4.Name = "openTeleNoTextBox4"
        Me.openTeleNoTextBox4.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNoTextBox4.TabIndex = 9
        '
        'openIDTextBox4
        '
        Me.openIDTextBox4.Location = New System.Drawing.Point(8, 149)
        Me.openIDTextBox4.Name = "openIDTextBox4"
        Me.openIDTextBox4.ReadOnly = True
        Me.openIDTextBox4.Size = New System.Drawing.Size(57, 20)
        Me.openIDTextBox4.TabIndex = 78
        Me.openIDTextBox4.TabStop = False
        '
        'openNameTextBox3
        '
        Me.openNameTextBox3.Location = New System.Drawing.Point(276, 123)
        Me.openNameTextBox3.MaxLength = 16
        Me.openNameTextBox3.Name = "openNameTextBox3"
        Me.openNameTextBox3.Size = New System.Drawing.Size(142, 20)
        Me.openNameTextBox3.TabIndex = 8
        '
        'openTeleNoTextBox3
        '
        Me.openTeleNoTextBox3.Location = New System.Drawing.Point(71, 123)
        Me.openTeleNoTextBox3.MaxLength = 32
        Me.openTeleNoTextBox3.Name = "openTeleNoTextBox3"
        Me.openTeleNoTextBox3.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNoTextBox3.TabIndex = 7
        '
        'openIDTextBox3
        '
        Me.openIDTextBox3.Location = New System.Drawing.Point(8, 123)
        Me.openIDTextBox3.Name = "openIDTextBox3"
        Me.openIDTextBox3.ReadOnly = True
        Me.openIDTextBox3.Size = New System.Drawing.Size(57, 20)
        Me.openIDTextBox3.TabIndex = 75
        Me.openIDTextBox3.TabStop = False
        '
        'openNameTextBox2
        '
        Me.openNameTextBox2.Location = New System.Drawing.Point(276, 97)
        Me.openNameTextBox2.MaxLength = 16
        Me.openNameTextBox2.Name = "openNameTextBox2"
        Me.openNameTextBox2.Size = New System.Drawing.Size(142, 20)
        Me.openNameTextBox2.TabIndex = 5
        '
        'openTeleNoTextBox2
        '
        Me.openTeleNoTextBox2.Location = New System.Drawing.Point(71, 97)
        Me.openTeleNoTextBox2.MaxLength = 32
        Me.openTeleNoTextBox2.Name = "openTeleNoTextBox2"
        Me.openTeleNoTextBox2.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNoTextBox2.TabIndex = 4
        '
        'openIDTextBox2
        '
        Me.openIDTextBox2.Location = New System.Drawing.Point(8, 97)
        Me.openIDTextBox2.Name = "openIDTextBox2"
        Me.openIDTextBox2.ReadOnly = True
        Me.openIDTextBox2.Size = New System.Drawing.Size(57, 20)
        Me.openIDTextBox2.TabIndex = 72
        Me.openIDTextBox2.TabStop = False
        '
        'openNameTextBox1
        '
        Me.openNameTextBox1.Location = New System.Drawing.Point(276, 71)
        Me.openNameTextBox1.MaxLength = 16
        Me.openNameTextBox1.Name = "openNameTextBox1"
        Me.openNameTextBox1.Size = New System.Drawing.Size(142, 20)
        Me.openNameTextBox1.TabIndex = 3
        '
        'openTeleNoTextBox1
        '
        Me.openTeleNoTextBox1.Location = New System.Drawing.Point(71, 71)
        Me.openTeleNoTextBox1.MaxLength = 32
        Me.openTeleNoTextBox1.Name = "openTeleNoTextBox1"
        Me.openTeleNoTextBox1.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNoTextBox1.TabIndex = 2
        '
        'openIDTextBox1
        '
        Me.openIDTextBox1.Location = New System.Drawing.Point(8, 71)
        Me.openIDTextBox1.Name = "openIDTextBox1"
        Me.openIDTextBox1.ReadOnly = True
        Me.openIDTextBox1.Size = New System.Drawing.Size(57, 20)
        Me.openIDTextBox1.TabIndex = 69
        Me.openIDTextBox1.TabStop = False
        '
        'openNameTextBox0
        '
        Me.openNameTextBox0.Location = New System.Drawing.Point(276, 45)
        Me.openNameTextBox0.MaxLength = 16
        Me.openNameTextBox0.Name = "openNameTextBox0"
        Me.openNameTextBox0.Size = New System.Drawing.Size(142, 20)
        Me.openNameTextBox0.TabIndex = 1
        '
        'openTeleNoTextBox0
        '
        Me.openTeleNoTextBox0.Location = New System.Drawing.Point(71, 45)
        Me.openTeleNoTextBox0.MaxLength = 32
        Me.openTeleNoTextBox0.Name = "openTeleNoTextBox0"
        Me.openTeleNoTextBox0.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNoTextBox0.TabIndex = 0
        '
        'openIDTextBox0
        '
        Me.openIDTextBox0.Location = New System.Drawing.Point(8, 45)
        Me.openIDTextBox0.Name = "openIDTextBox0"
        Me.openIDTextBox0.ReadOnly = True
        Me.openIDTextBox0.Size = New System.Drawing.Size(57, 20)
        Me.openIDTextBox0.TabIndex = 66
        Me.openIDTextBox0.TabStop = False
        '
        'dialToOpen2TabPage
        '
        Me.dialToOpen2TabPage.Controls.Add(Me.BuUpdateDTO29)
        Me.dialToOpen2TabPage.Controls.Add(Me.BuUpdateDTO28)
        Me.dialToOpen2TabPage.Controls.Add(Me.BuUpdateDTO27)
        Me.dialToOpen2TabPage.Controls.Add(Me.BuUpdateDTO26)
        Me.dialToOpen2TabPage.Controls.Add(Me.BuUpdateDTO25)
        Me.dialToOpen2TabPage.Controls.Add(Me.BuUpdateDTO24)
        Me.dialToOpen2TabPage.Controls.Add(Me.BuUpdateDTO23)
        Me.dialToOpen2TabPage.Controls.Add(Me.BuUpdateDTO22)
        Me.dialToOpen2TabPage.Controls.Add(Me.BuUpdateDTO21)
        Me.dialToOpen2TabPage.Controls.Add(Me.BuUpdateDTO20)
        Me.dialToOpen2TabPage.Controls.Add(Me.BuUploadDTO2)
        Me.dialToOpen2TabPage.Controls.Add(Me.GroupBox9)
        Me.dialToOpen2TabPage.Controls.Add(Me.open2ALLabel)
        Me.dialToOpen2TabPage.Controls.Add(Me.NUDDTO2AL9)
        Me.dialToOpen2TabPage.Controls.Add(Me.NUDDTO2AL8)
        Me.dialToOpen2TabPage.Controls.Add(Me.NUDDTO2AL7)
        Me.dialToOpen2TabPage.Controls.Add(Me.NUDDTO2AL6)
        Me.dialToOpen2TabPage.Controls.Add(Me.NUDDTO2AL5)
        Me.dialToOpen2TabPage.Controls.Add(Me.NUDDTO2AL4)
        Me.dialToOpen2TabPage.Controls.Add(Me.NUDDTO2AL3)
        Me.dialToOpen2TabPage.Controls.Add(Me.NUDDTO2AL2)
        Me.dialToOpen2TabPage.Controls.Add(Me.NUDDTO2AL1)
        Me.dialToOpen2TabPage.Controls.Add(Me.NUDDTO2AL0)
        Me.dialToOpen2TabPage.Controls.Add(Me.dialToOpen2VScrollBar)
        Me.dialToOpen2TabPage.Controls.Add(Me.LaNameNote2)
        Me.dialToOpen2TabPage.Controls.Add(Me.openID2Label)
        Me.dialToOpen2TabPage.Controls.Add(Me.openID2TextBox0)
        Me.dialToOpen2TabPage.Controls.Add(Me.openName2Label)
        Me.dialToOpen2TabPage.Controls.Add(Me.openTeleNo2TextBox0)
        Me.dialToOpen2TabPage.Controls.Add(Me.openTeleNo2Label)
        Me.dialToOpen2TabPage.Controls.Add(Me.openName2TextBox0)
        Me.dialToOpen2TabPage.Controls.Add(Me.openID2TextBox1)
        Me.dialToOpen2TabPage.Controls.Add(Me.openName2TextBox9)
        Me.dialToOpen2TabPage.Controls.Add(Me.openTeleNo2TextBox1)
        Me.dialToOpen2TabPage.Controls.Add(Me.openTeleNo2TextBox9)
        Me.dialToOpen2TabPage.Controls.Add(Me.openName2TextBox1)
        Me.dialToOpen2TabPage.Controls.Add(Me.openID2TextBox9)
        Me.dialToOpen2TabPage.Controls.Add(Me.openID2TextBox2)
        Me.dialToOpen2TabPage.Controls.Add(Me.openName2TextBox8)
        Me.dialToOpen2TabPage.Controls.Add(Me.openTeleNo2TextBox2)
        Me.dialToOpen2TabPage.Controls.Add(Me.openTeleNo2TextBox8)
        Me.dialToOpen2TabPage.Controls.Add(Me.openName2TextBox2)
        Me.dialToOpen2TabPage.Controls.Add(Me.openID2TextBox8)
        Me.dialToOpen2TabPage.Controls.Add(Me.openID2TextBox3)
        Me.dialToOpen2TabPage.Controls.Add(Me.openName2TextBox7)
        Me.dialToOpen2TabPage.Controls.Add(Me.openTeleNo2TextBox3)
        Me.dialToOpen2TabPage.Controls.Add(Me.openTeleNo2TextBox7)
        Me.dialToOpen2TabPage.Controls.Add(Me.openName2TextBox3)
        Me.dialToOpen2TabPage.Controls.Add(Me.openID2TextBox7)
        Me.dialToOpen2TabPage.Controls.Add(Me.openID2TextBox4)
        Me.dialToOpen2TabPage.Controls.Add(Me.openName2TextBox6)
        Me.dialToOpen2TabPage.Controls.Add(Me.openTeleNo2TextBox4)
        Me.dialToOpen2TabPage.Controls.Add(Me.openTeleNo2TextBox6)
        Me.dialToOpen2TabPage.Controls.Add(Me.openName2TextBox4)
        Me.dialToOpen2TabPage.Controls.Add(Me.openID2TextBox6)
        Me.dialToOpen2TabPage.Controls.Add(Me.openID2TextBox5)
        Me.dialToOpen2TabPage.Controls.Add(Me.openName2TextBox5)
        Me.dialToOpen2TabPage.Controls.Add(Me.openTeleNo2TextBox5)
        Me.dialToOpen2TabPage.Location = New System.Drawing.Point(4, 22)
        Me.dialToOpen2TabPage.Name = "dialToOpen2TabPage"
        Me.dialToOpen2TabPage.Size = New System.Drawing.Size(812, 601)
        Me.dialToOpen2TabPage.TabIndex = 7
        Me.dialToOpen2TabPage.Text = "DIAL TO OPEN 2"
        Me.dialToOpen2TabPage.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO29
        '
        Me.BuUpdateDTO29.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO29.Location = New System.Drawing.Point(422, 261)
        Me.BuUpdateDTO29.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO29.Name = "BuUpdateDTO29"
        Me.BuUpdateDTO29.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO29.TabIndex = 601
        Me.BuUpdateDTO29.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO29, "Upload to device")
        Me.BuUpdateDTO29.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO28
        '
        Me.BuUpdateDTO28.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO28.Location = New System.Drawing.Point(422, 235)
        Me.BuUpdateDTO28.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO28.Name = "BuUpdateDTO28"
        Me.BuUpdateDTO28.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO28.TabIndex = 600
        Me.BuUpdateDTO28.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO28, "Upload to device")
        Me.BuUpdateDTO28.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO27
        '
        Me.BuUpdateDTO27.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO27.Location = New System.Drawing.Point(422, 209)
        Me.BuUpdateDTO27.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO27.Name = "BuUpdateDTO27"
        Me.BuUpdateDTO27.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO27.TabIndex = 599
        Me.BuUpdateDTO27.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO27, "Upload to device")
        Me.BuUpdateDTO27.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO26
        '
        Me.BuUpdateDTO26.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO26.Location = New System.Drawing.Point(422, 183)
        Me.BuUpdateDTO26.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO26.Name = "BuUpdateDTO26"
        Me.BuUpdateDTO26.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO26.TabIndex = 598
        Me.BuUpdateDTO26.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO26, "Upload to device")
        Me.BuUpdateDTO26.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO25
        '
        Me.BuUpdateDTO25.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO25.Location = New System.Drawing.Point(422, 157)
        Me.BuUpdateDTO25.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO25.Name = "BuUpdateDTO25"
        Me.BuUpdateDTO25.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO25.TabIndex = 597
        Me.BuUpdateDTO25.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO25, "Upload to device")
        Me.BuUpdateDTO25.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO24
        '
        Me.BuUpdateDTO24.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO24.Location = New System.Drawing.Point(422, 131)
        Me.BuUpdateDTO24.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO24.Name = "BuUpdateDTO24"
        Me.BuUpdateDTO24.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO24.TabIndex = 596
        Me.BuUpdateDTO24.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO24, "Upload to device")
        Me.BuUpdateDTO24.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO23
        '
        Me.BuUpdateDTO23.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO23.Location = New System.Drawing.Point(422, 105)
        Me.BuUpdateDTO23.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO23.Name = "BuUpdateDTO23"
        Me.BuUpdateDTO23.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO23.TabIndex = 595
        Me.BuUpdateDTO23.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO23, "Upload to device")
        Me.BuUpdateDTO23.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO22
        '
        Me.BuUpdateDTO22.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO22.Location = New System.Drawing.Point(422, 79)
        Me.BuUpdateDTO22.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO22.Name = "BuUpdateDTO22"
        Me.BuUpdateDTO22.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO22.TabIndex = 594
        Me.BuUpdateDTO22.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO22, "Upload to device")
        Me.BuUpdateDTO22.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO21
        '
        Me.BuUpdateDTO21.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO21.Location = New System.Drawing.Point(422, 53)
        Me.BuUpdateDTO21.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO21.Name = "BuUpdateDTO21"
        Me.BuUpdateDTO21.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO21.TabIndex = 593
        Me.BuUpdateDTO21.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO21, "Upload to device")
        Me.BuUpdateDTO21.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO20
        '
        Me.BuUpdateDTO20.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO20.Location = New System.Drawing.Point(422, 27)
        Me.BuUpdateDTO20.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO20.Name = "BuUpdateDTO20"
        Me.BuUpdateDTO20.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO20.TabIndex = 592
        Me.BuUpdateDTO20.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO20, "Upload to device")
        Me.BuUpdateDTO20.UseVisualStyleBackColor = True
        '
        'BuUploadDTO2
        '
        Me.BuUploadDTO2.Image = My.Resources.Resources.uploadSmall
        Me.BuUploadDTO2.Location = New System.Drawing.Point(486, 22)
        Me.BuUploadDTO2.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUploadDTO2.Name = "BuUploadDTO2"
        Me.BuUploadDTO2.Size = New System.Drawing.Size(48, 49)
        Me.BuUploadDTO2.TabIndex = 401
        Me.BuUploadDTO2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUploadDTO2, "Upload DTO's to device")
        Me.BuUploadDTO2.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.DarkGray
        Me.GroupBox9.Controls.Add(Me.LaFindDTO2Name)
        Me.GroupBox9.Controls.Add(Me.BuFindDTO2Name)
        Me.GroupBox9.Controls.Add(Me.TBFindDTO2Name)
        Me.GroupBox9.Controls.Add(Me.LaFindDTO2Info)
        Me.GroupBox9.Controls.Add(Me.BuFindDTO2)
        Me.GroupBox9.Controls.Add(Me.LaFindDTO2Tele)
        Me.GroupBox9.Controls.Add(Me.TBFindDTO2)
        Me.GroupBox9.Controls.Add(Me.LaFindDTO2)
        Me.GroupBox9.Location = New System.Drawing.Point(1, 433)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(808, 129)
        Me.GroupBox9.TabIndex = 400
        Me.GroupBox9.TabStop = False
        '
        'LaFindDTO2Name
        '
        Me.LaFindDTO2Name.Location = New System.Drawing.Point(400, 15)
        Me.LaFindDTO2Name.Name = "LaFindDTO2Name"
        Me.LaFindDTO2Name.Size = New System.Drawing.Size(178, 15)
        Me.LaFindDTO2Name.TabIndex = 408
        Me.LaFindDTO2Name.Text = "Name"
        Me.LaFindDTO2Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BuFindDTO2Name
        '
        Me.BuFindDTO2Name.Image = My.Resources.Resources.Find16
        Me.BuFindDTO2Name.Location = New System.Drawing.Point(584, 33)
        Me.BuFindDTO2Name.Name = "BuFindDTO2Name"
        Me.BuFindDTO2Name.Size = New System.Drawing.Size(24, 26)
        Me.BuFindDTO2Name.TabIndex = 407
        Me.BuFindDTO2Name.TabStop = False
        Me.BuFindDTO2Name.UseVisualStyleBackColor = True
        '
        'TBFindDTO2Name
        '
        Me.TBFindDTO2Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBFindDTO2Name.Location = New System.Drawing.Point(403, 35)
        Me.TBFindDTO2Name.MaxLength = 16
        Me.TBFindDTO2Name.Name = "TBFindDTO2Name"
        Me.TBFindDTO2Name.Size = New System.Drawing.Size(176, 23)
        Me.TBFindDTO2Name.TabIndex = 406
        Me.TBFindDTO2Name.TabStop = False
        '
        'LaFindDTO2Info
        '
        Me.LaFindDTO2Info.BackColor = System.Drawing.Color.Transparent
        Me.LaFindDTO2Info.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaFindDTO2Info.ForeColor = System.Drawing.Color.Black
        Me.LaFindDTO2Info.Location = New System.Drawing.Point(18, 64)
        Me.LaFindDTO2Info.Name = "LaFindDTO2Info"
        Me.LaFindDTO2Info.Size = New System.Drawing.Size(774, 26)
        Me.LaFindDTO2Info.TabIndex = 402
        Me.LaFindDTO2Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BuFindDTO2
        '
        Me.BuFindDTO2.Image = My.Resources.Resources.Find16
        Me.BuFindDTO2.Location = New System.Drawing.Point(244, 32)
        Me.BuFindDTO2.Name = "BuFindDTO2"
        Me.BuFindDTO2.Size = New System.Drawing.Size(26, 28)
        Me.BuFindDTO2.TabIndex = 401
        Me.BuFindDTO2.TabStop = False
        Me.BuFindDTO2.UseVisualStyleBackColor = True
        '
        'LaFindDTO2Tele
        '
        Me.LaFindDTO2Tele.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaFindDTO2Tele.Location = New System.Drawing.Point(65, 15)
        Me.LaFindDTO2Tele.Name = "LaFindDTO2Tele"
        Me.LaFindDTO2Tele.Size = New System.Drawing.Size(173, 17)
        Me.LaFindDTO2Tele.TabIndex = 400
        Me.LaFindDTO2Tele.Text = "Telephone No."
        Me.LaFindDTO2Tele.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TBFindDTO2
        '
        Me.TBFindDTO2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBFindDTO2.Location = New System.Drawing.Point(63, 36)
        Me.TBFindDTO2.MaxLength = 32
        Me.TBFindDTO2.Name = "TBFindDTO2"
        Me.TBFindDTO2.Size = New System.Drawing.Size(176, 26)
        Me.TBFindDTO2.TabIndex = 398
        Me.TBFindDTO2.TabStop = False
        '
        'LaFindDTO2
        '
        Me.LaFindDTO2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaFindDTO2.Location = New System.Drawing.Point(6, 35)
        Me.LaFindDTO2.Name = "LaFindDTO2"
        Me.LaFindDTO2.Size = New System.Drawing.Size(54, 29)
        Me.LaFindDTO2.TabIndex = 355
        Me.LaFindDTO2.Text = "FIND"
        Me.LaFindDTO2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'open2ALLabel
        '
        Me.open2ALLabel.Enabled = False
        Me.open2ALLabel.Location = New System.Drawing.Point(201, 8)
        Me.open2ALLabel.Name = "open2ALLabel"
        Me.open2ALLabel.Size = New System.Drawing.Size(68, 16)
        Me.open2ALLabel.TabIndex = 181
        Me.open2ALLabel.Text = "Access Level"
        Me.open2ALLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NUDDTO2AL9
        '
        Me.NUDDTO2AL9.Enabled = False
        Me.NUDDTO2AL9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTO2AL9.Location = New System.Drawing.Point(201, 261)
        Me.NUDDTO2AL9.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTO2AL9.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTO2AL9.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTO2AL9.Name = "NUDDTO2AL9"
        Me.NUDDTO2AL9.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTO2AL9.TabIndex = 180
        Me.NUDDTO2AL9.TabStop = False
        Me.NUDDTO2AL9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTO2AL9.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTO2AL8
        '
        Me.NUDDTO2AL8.Enabled = False
        Me.NUDDTO2AL8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTO2AL8.Location = New System.Drawing.Point(201, 235)
        Me.NUDDTO2AL8.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTO2AL8.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTO2AL8.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTO2AL8.Name = "NUDDTO2AL8"
        Me.NUDDTO2AL8.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTO2AL8.TabIndex = 179
        Me.NUDDTO2AL8.TabStop = False
        Me.NUDDTO2AL8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTO2AL8.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTO2AL7
        '
        Me.NUDDTO2AL7.Enabled = False
        Me.NUDDTO2AL7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTO2AL7.Location = New System.Drawing.Point(201, 209)
        Me.NUDDTO2AL7.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTO2AL7.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTO2AL7.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTO2AL7.Name = "NUDDTO2AL7"
        Me.NUDDTO2AL7.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTO2AL7.TabIndex = 178
        Me.NUDDTO2AL7.TabStop = False
        Me.NUDDTO2AL7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTO2AL7.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTO2AL6
        '
        Me.NUDDTO2AL6.Enabled = False
        Me.NUDDTO2AL6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTO2AL6.Location = New System.Drawing.Point(201, 182)
        Me.NUDDTO2AL6.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTO2AL6.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTO2AL6.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTO2AL6.Name = "NUDDTO2AL6"
        Me.NUDDTO2AL6.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTO2AL6.TabIndex = 177
        Me.NUDDTO2AL6.TabStop = False
    End Sub

End Class
