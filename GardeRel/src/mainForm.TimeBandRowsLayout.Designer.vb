Option Compare Text

Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'LaTBMo2
        '
        Me.LaTBMo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTBMo2.Location = New System.Drawing.Point(670, 9)
        Me.LaTBMo2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTBMo2.Name = "LaTBMo2"
        Me.LaTBMo2.Size = New System.Drawing.Size(16, 9)
        Me.LaTBMo2.TabIndex = 93
        Me.LaTBMo2.Text = "Mo"
        Me.LaTBMo2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTBSu2
        '
        Me.LaTBSu2.AutoSize = True
        Me.LaTBSu2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTBSu2.Location = New System.Drawing.Point(651, 9)
        Me.LaTBSu2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTBSu2.Name = "LaTBSu2"
        Me.LaTBSu2.Size = New System.Drawing.Size(14, 9)
        Me.LaTBSu2.TabIndex = 92
        Me.LaTBSu2.Text = "Su"
        Me.LaTBSu2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBTB_Sa7
        '
        Me.CBTB_Sa7.AutoSize = True
        Me.CBTB_Sa7.Checked = True
        Me.CBTB_Sa7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Sa7.Location = New System.Drawing.Point(762, 25)
        Me.CBTB_Sa7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Sa7.Name = "CBTB_Sa7"
        Me.CBTB_Sa7.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Sa7.TabIndex = 91
        Me.CBTB_Sa7.UseVisualStyleBackColor = True
        '
        'CBTB_Fr7
        '
        Me.CBTB_Fr7.AutoSize = True
        Me.CBTB_Fr7.Checked = True
        Me.CBTB_Fr7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Fr7.Location = New System.Drawing.Point(744, 25)
        Me.CBTB_Fr7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Fr7.Name = "CBTB_Fr7"
        Me.CBTB_Fr7.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Fr7.TabIndex = 90
        Me.CBTB_Fr7.UseVisualStyleBackColor = True
        '
        'CBTB_Th7
        '
        Me.CBTB_Th7.AutoSize = True
        Me.CBTB_Th7.Checked = True
        Me.CBTB_Th7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Th7.Location = New System.Drawing.Point(726, 25)
        Me.CBTB_Th7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Th7.Name = "CBTB_Th7"
        Me.CBTB_Th7.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Th7.TabIndex = 89
        Me.CBTB_Th7.UseVisualStyleBackColor = True
        '
        'CBTB_We7
        '
        Me.CBTB_We7.AutoSize = True
        Me.CBTB_We7.Checked = True
        Me.CBTB_We7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_We7.Location = New System.Drawing.Point(708, 25)
        Me.CBTB_We7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_We7.Name = "CBTB_We7"
        Me.CBTB_We7.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_We7.TabIndex = 88
        Me.CBTB_We7.UseVisualStyleBackColor = True
        '
        'CBTB_Tu7
        '
        Me.CBTB_Tu7.AutoSize = True
        Me.CBTB_Tu7.Checked = True
        Me.CBTB_Tu7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Tu7.Location = New System.Drawing.Point(690, 25)
        Me.CBTB_Tu7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Tu7.Name = "CBTB_Tu7"
        Me.CBTB_Tu7.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Tu7.TabIndex = 87
        Me.CBTB_Tu7.UseVisualStyleBackColor = True
        '
        'CBTB_Mo7
        '
        Me.CBTB_Mo7.AutoSize = True
        Me.CBTB_Mo7.Checked = True
        Me.CBTB_Mo7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Mo7.Location = New System.Drawing.Point(672, 25)
        Me.CBTB_Mo7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Mo7.Name = "CBTB_Mo7"
        Me.CBTB_Mo7.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Mo7.TabIndex = 86
        Me.CBTB_Mo7.UseVisualStyleBackColor = True
        '
        'CBTB_Su7
        '
        Me.CBTB_Su7.AutoSize = True
        Me.CBTB_Su7.Checked = True
        Me.CBTB_Su7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Su7.Location = New System.Drawing.Point(654, 25)
        Me.CBTB_Su7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Su7.Name = "CBTB_Su7"
        Me.CBTB_Su7.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Su7.TabIndex = 85
        Me.CBTB_Su7.UseVisualStyleBackColor = True
        '
        'CBTB_Sa2
        '
        Me.CBTB_Sa2.AutoSize = True
        Me.CBTB_Sa2.Checked = True
        Me.CBTB_Sa2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Sa2.Location = New System.Drawing.Point(234, 83)
        Me.CBTB_Sa2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Sa2.Name = "CBTB_Sa2"
        Me.CBTB_Sa2.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Sa2.TabIndex = 84
        Me.CBTB_Sa2.UseVisualStyleBackColor = True
        '
        'CBTB_Fr2
        '
        Me.CBTB_Fr2.AutoSize = True
        Me.CBTB_Fr2.Checked = True
        Me.CBTB_Fr2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Fr2.Location = New System.Drawing.Point(216, 83)
        Me.CBTB_Fr2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Fr2.Name = "CBTB_Fr2"
        Me.CBTB_Fr2.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Fr2.TabIndex = 83
        Me.CBTB_Fr2.UseVisualStyleBackColor = True
        '
        'CBTB_Th2
        '
        Me.CBTB_Th2.AutoSize = True
        Me.CBTB_Th2.Checked = True
        Me.CBTB_Th2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Th2.Location = New System.Drawing.Point(198, 83)
        Me.CBTB_Th2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Th2.Name = "CBTB_Th2"
        Me.CBTB_Th2.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Th2.TabIndex = 82
        Me.CBTB_Th2.UseVisualStyleBackColor = True
        '
        'CBTB_We2
        '
        Me.CBTB_We2.AutoSize = True
        Me.CBTB_We2.Checked = True
        Me.CBTB_We2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_We2.Location = New System.Drawing.Point(180, 83)
        Me.CBTB_We2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_We2.Name = "CBTB_We2"
        Me.CBTB_We2.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_We2.TabIndex = 81
        Me.CBTB_We2.UseVisualStyleBackColor = True
        '
        'CBTB_Tu2
        '
        Me.CBTB_Tu2.AutoSize = True
        Me.CBTB_Tu2.Checked = True
        Me.CBTB_Tu2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Tu2.Location = New System.Drawing.Point(162, 83)
        Me.CBTB_Tu2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Tu2.Name = "CBTB_Tu2"
        Me.CBTB_Tu2.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Tu2.TabIndex = 80
        Me.CBTB_Tu2.UseVisualStyleBackColor = True
        '
        'CBTB_Mo2
        '
        Me.CBTB_Mo2.AutoSize = True
        Me.CBTB_Mo2.Checked = True
        Me.CBTB_Mo2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Mo2.Location = New System.Drawing.Point(144, 83)
        Me.CBTB_Mo2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Mo2.Name = "CBTB_Mo2"
        Me.CBTB_Mo2.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Mo2.TabIndex = 79
        Me.CBTB_Mo2.UseVisualStyleBackColor = True
        '
        'CBTB_Su2
        '
        Me.CBTB_Su2.AutoSize = True
        Me.CBTB_Su2.Checked = True
        Me.CBTB_Su2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Su2.Location = New System.Drawing.Point(126, 83)
        Me.CBTB_Su2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Su2.Name = "CBTB_Su2"
        Me.CBTB_Su2.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Su2.TabIndex = 78
        Me.CBTB_Su2.UseVisualStyleBackColor = True
        '
        'CBTB_Sa1
        '
        Me.CBTB_Sa1.AutoSize = True
        Me.CBTB_Sa1.Checked = True
        Me.CBTB_Sa1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Sa1.Location = New System.Drawing.Point(234, 65)
        Me.CBTB_Sa1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Sa1.Name = "CBTB_Sa1"
        Me.CBTB_Sa1.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Sa1.TabIndex = 77
        Me.CBTB_Sa1.UseVisualStyleBackColor = True
        '
        'CBTB_Fr1
        '
        Me.CBTB_Fr1.AutoSize = True
        Me.CBTB_Fr1.Checked = True
        Me.CBTB_Fr1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Fr1.Location = New System.Drawing.Point(216, 65)
        Me.CBTB_Fr1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Fr1.Name = "CBTB_Fr1"
        Me.CBTB_Fr1.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Fr1.TabIndex = 76
        Me.CBTB_Fr1.UseVisualStyleBackColor = True
        '
        'CBTB_Th1
        '
        Me.CBTB_Th1.AutoSize = True
        Me.CBTB_Th1.Checked = True
        Me.CBTB_Th1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Th1.Location = New System.Drawing.Point(198, 65)
        Me.CBTB_Th1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Th1.Name = "CBTB_Th1"
        Me.CBTB_Th1.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Th1.TabIndex = 75
        Me.CBTB_Th1.UseVisualStyleBackColor = True
        '
        'CBTB_We1
        '
        Me.CBTB_We1.AutoSize = True
        Me.CBTB_We1.Checked = True
        Me.CBTB_We1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_We1.Location = New System.Drawing.Point(180, 65)
        Me.CBTB_We1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_We1.Name = "CBTB_We1"
        Me.CBTB_We1.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_We1.TabIndex = 74
        Me.CBTB_We1.UseVisualStyleBackColor = True
        '
        'CBTB_Tu1
        '
        Me.CBTB_Tu1.AutoSize = True
        Me.CBTB_Tu1.Checked = True
        Me.CBTB_Tu1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Tu1.Location = New System.Drawing.Point(162, 65)
        Me.CBTB_Tu1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Tu1.Name = "CBTB_Tu1"
        Me.CBTB_Tu1.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Tu1.TabIndex = 73
        Me.CBTB_Tu1.UseVisualStyleBackColor = True
        '
        'CBTB_Mo1
        '
        Me.CBTB_Mo1.AutoSize = True
        Me.CBTB_Mo1.Checked = True
        Me.CBTB_Mo1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Mo1.Location = New System.Drawing.Point(144, 65)
        Me.CBTB_Mo1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Mo1.Name = "CBTB_Mo1"
        Me.CBTB_Mo1.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Mo1.TabIndex = 72
        Me.CBTB_Mo1.UseVisualStyleBackColor = True
        '
        'CBTB_Su1
        '
        Me.CBTB_Su1.AutoSize = True
        Me.CBTB_Su1.Checked = True
        Me.CBTB_Su1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Su1.Location = New System.Drawing.Point(126, 65)
        Me.CBTB_Su1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Su1.Name = "CBTB_Su1"
        Me.CBTB_Su1.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Su1.TabIndex = 71
        Me.CBTB_Su1.UseVisualStyleBackColor = True
        '
        'LaTBSa1
        '
        Me.LaTBSa1.AutoSize = True
        Me.LaTBSa1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTBSa1.Location = New System.Drawing.Point(496, 9)
        Me.LaTBSa1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTBSa1.Name = "LaTBSa1"
        Me.LaTBSa1.Size = New System.Drawing.Size(14, 9)
        Me.LaTBSa1.TabIndex = 63
        Me.LaTBSa1.Text = "Sa"
        Me.LaTBSa1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTBFr1
        '
        Me.LaTBFr1.AutoSize = True
        Me.LaTBFr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTBFr1.Location = New System.Drawing.Point(480, 9)
        Me.LaTBFr1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTBFr1.Name = "LaTBFr1"
        Me.LaTBFr1.Size = New System.Drawing.Size(13, 9)
        Me.LaTBFr1.TabIndex = 62
        Me.LaTBFr1.Text = "Fr"
        Me.LaTBFr1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTBTh1
        '
        Me.LaTBTh1.AutoSize = True
        Me.LaTBTh1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTBTh1.Location = New System.Drawing.Point(463, 9)
        Me.LaTBTh1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTBTh1.Name = "LaTBTh1"
        Me.LaTBTh1.Size = New System.Drawing.Size(14, 9)
        Me.LaTBTh1.TabIndex = 61
        Me.LaTBTh1.Text = "Th"
        Me.LaTBTh1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTBWe1
        '
        Me.LaTBWe1.AutoSize = True
        Me.LaTBWe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTBWe1.Location = New System.Drawing.Point(443, 9)
        Me.LaTBWe1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTBWe1.Name = "LaTBWe1"
        Me.LaTBWe1.Size = New System.Drawing.Size(17, 9)
        Me.LaTBWe1.TabIndex = 60
        Me.LaTBWe1.Text = "We"
        Me.LaTBWe1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTBTu1
        '
        Me.LaTBTu1.AutoSize = True
        Me.LaTBTu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTBTu1.Location = New System.Drawing.Point(425, 9)
        Me.LaTBTu1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTBTu1.Name = "LaTBTu1"
        Me.LaTBTu1.Size = New System.Drawing.Size(14, 9)
        Me.LaTBTu1.TabIndex = 59
        Me.LaTBTu1.Text = "Tu"
        Me.LaTBTu1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTBMo1
        '
        Me.LaTBMo1.AutoSize = True
        Me.LaTBMo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTBMo1.Location = New System.Drawing.Point(405, 9)
        Me.LaTBMo1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTBMo1.Name = "LaTBMo1"
        Me.LaTBMo1.Size = New System.Drawing.Size(16, 9)
        Me.LaTBMo1.TabIndex = 58
        Me.LaTBMo1.Text = "Mo"
        Me.LaTBMo1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTBSu1
        '
        Me.LaTBSu1.AutoSize = True
        Me.LaTBSu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTBSu1.Location = New System.Drawing.Point(387, 9)
        Me.LaTBSu1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTBSu1.Name = "LaTBSu1"
        Me.LaTBSu1.Size = New System.Drawing.Size(14, 9)
        Me.LaTBSu1.TabIndex = 57
        Me.LaTBSu1.Text = "Su"
        Me.LaTBSu1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBTB_Sa3
        '
        Me.CBTB_Sa3.AutoSize = True
        Me.CBTB_Sa3.Checked = True
        Me.CBTB_Sa3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Sa3.Location = New System.Drawing.Point(497, 25)
        Me.CBTB_Sa3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Sa3.Name = "CBTB_Sa3"
        Me.CBTB_Sa3.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Sa3.TabIndex = 56
        Me.CBTB_Sa3.UseVisualStyleBackColor = True
        '
        'CBTB_Fr3
        '
        Me.CBTB_Fr3.AutoSize = True
        Me.CBTB_Fr3.Checked = True
        Me.CBTB_Fr3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Fr3.Location = New System.Drawing.Point(479, 25)
        Me.CBTB_Fr3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Fr3.Name = "CBTB_Fr3"
        Me.CBTB_Fr3.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Fr3.TabIndex = 55
        Me.CBTB_Fr3.UseVisualStyleBackColor = True
        '
        'CBTB_Th3
        '
        Me.CBTB_Th3.AutoSize = True
        Me.CBTB_Th3.Checked = True
        Me.CBTB_Th3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Th3.Location = New System.Drawing.Point(461, 25)
        Me.CBTB_Th3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Th3.Name = "CBTB_Th3"
        Me.CBTB_Th3.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Th3.TabIndex = 54
        Me.CBTB_Th3.UseVisualStyleBackColor = True
        '
        'CBTB_We3
        '
        Me.CBTB_We3.AutoSize = True
        Me.CBTB_We3.Checked = True
        Me.CBTB_We3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_We3.Location = New System.Drawing.Point(443, 25)
        Me.CBTB_We3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_We3.Name = "CBTB_We3"
        Me.CBTB_We3.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_We3.TabIndex = 53
        Me.CBTB_We3.UseVisualStyleBackColor = True
        '
        'CBTB_Tu3
        '
        Me.CBTB_Tu3.AutoSize = True
        Me.CBTB_Tu3.Checked = True
        Me.CBTB_Tu3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Tu3.Location = New System.Drawing.Point(425, 25)
        Me.CBTB_Tu3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Tu3.Name = "CBTB_Tu3"
        Me.CBTB_Tu3.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Tu3.TabIndex = 52
        Me.CBTB_Tu3.UseVisualStyleBackColor = True
        '
        'CBTB_Mo3
        '
        Me.CBTB_Mo3.AutoSize = True
        Me.CBTB_Mo3.Checked = True
        Me.CBTB_Mo3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Mo3.Location = New System.Drawing.Point(407, 25)
        Me.CBTB_Mo3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Mo3.Name = "CBTB_Mo3"
        Me.CBTB_Mo3.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Mo3.TabIndex = 51
        Me.CBTB_Mo3.UseVisualStyleBackColor = True
        '
        'CBTB_Su3
        '
        Me.CBTB_Su3.AutoSize = True
        Me.CBTB_Su3.Checked = True
        Me.CBTB_Su3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Su3.Location = New System.Drawing.Point(389, 25)
        Me.CBTB_Su3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Su3.Name = "CBTB_Su3"
        Me.CBTB_Su3.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Su3.TabIndex = 50
        Me.CBTB_Su3.UseVisualStyleBackColor = True
        '
        'LaTBSa
        '
        Me.LaTBSa.AutoSize = True
        Me.LaTBSa.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTBSa.Location = New System.Drawing.Point(233, 29)
        Me.LaTBSa.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTBSa.Name = "LaTBSa"
        Me.LaTBSa.Size = New System.Drawing.Size(14, 9)
        Me.LaTBSa.TabIndex = 49
        Me.LaTBSa.Text = "Sa"
        Me.LaTBSa.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTBFr
        '
        Me.LaTBFr.AutoSize = True
        Me.LaTBFr.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTBFr.Location = New System.Drawing.Point(218, 29)
        Me.LaTBFr.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTBFr.Name = "LaTBFr"
        Me.LaTBFr.Size = New System.Drawing.Size(13, 9)
        Me.LaTBFr.TabIndex = 48
        Me.LaTBFr.Text = "Fr"
        Me.LaTBFr.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTBTh
        '
        Me.LaTBTh.AutoSize = True
        Me.LaTBTh.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTBTh.Location = New System.Drawing.Point(200, 29)
        Me.LaTBTh.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTBTh.Name = "LaTBTh"
        Me.LaTBTh.Size = New System.Drawing.Size(14, 9)
        Me.LaTBTh.TabIndex = 47
        Me.LaTBTh.Text = "Th"
        Me.LaTBTh.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTBWe
        '
        Me.LaTBWe.AutoSize = True
        Me.LaTBWe.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTBWe.Location = New System.Drawing.Point(180, 29)
        Me.LaTBWe.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTBWe.Name = "LaTBWe"
        Me.LaTBWe.Size = New System.Drawing.Size(17, 9)
        Me.LaTBWe.TabIndex = 46
        Me.LaTBWe.Text = "We"
        Me.LaTBWe.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTBTu
        '
        Me.LaTBTu.AutoSize = True
        Me.LaTBTu.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTBTu.Location = New System.Drawing.Point(163, 29)
        Me.LaTBTu.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTBTu.Name = "LaTBTu"
        Me.LaTBTu.Size = New System.Drawing.Size(14, 9)
        Me.LaTBTu.TabIndex = 45
        Me.LaTBTu.Text = "Tu"
        Me.LaTBTu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTBMo
        '
        Me.LaTBMo.AutoSize = True
        Me.LaTBMo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTBMo.Location = New System.Drawing.Point(142, 29)
        Me.LaTBMo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTBMo.Name = "LaTBMo"
        Me.LaTBMo.Size = New System.Drawing.Size(16, 9)
        Me.LaTBMo.TabIndex = 44
        Me.LaTBMo.Text = "Mo"
        Me.LaTBMo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTBSu
        '
        Me.LaTBSu.AutoSize = True
        Me.LaTBSu.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTBSu.Location = New System.Drawing.Point(124, 29)
        Me.LaTBSu.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTBSu.Name = "LaTBSu"
        Me.LaTBSu.Size = New System.Drawing.Size(14, 9)
        Me.LaTBSu.TabIndex = 43
        Me.LaTBSu.Text = "Su"
        Me.LaTBSu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBTB_Sa0
        '
        Me.CBTB_Sa0.AutoSize = True
        Me.CBTB_Sa0.Checked = True
        Me.CBTB_Sa0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Sa0.Location = New System.Drawing.Point(234, 45)
        Me.CBTB_Sa0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Sa0.Name = "CBTB_Sa0"
        Me.CBTB_Sa0.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Sa0.TabIndex = 42
        Me.CBTB_Sa0.UseVisualStyleBackColor = True
        '
        'CBTB_Fr0
        '
        Me.CBTB_Fr0.AutoSize = True
        Me.CBTB_Fr0.Checked = True
        Me.CBTB_Fr0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Fr0.Location = New System.Drawing.Point(216, 45)
        Me.CBTB_Fr0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Fr0.Name = "CBTB_Fr0"
        Me.CBTB_Fr0.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Fr0.TabIndex = 41
        Me.CBTB_Fr0.UseVisualStyleBackColor = True
        '
        'CBTB_Th0
        '
        Me.CBTB_Th0.AutoSize = True
        Me.CBTB_Th0.Checked = True
        Me.CBTB_Th0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Th0.Location = New System.Drawing.Point(198, 45)
        Me.CBTB_Th0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Th0.Name = "CBTB_Th0"
        Me.CBTB_Th0.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Th0.TabIndex = 40
        Me.CBTB_Th0.UseVisualStyleBackColor = True
        '
        'CBTB_We0
        '
        Me.CBTB_We0.AutoSize = True
        Me.CBTB_We0.Checked = True
        Me.CBTB_We0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_We0.Location = New System.Drawing.Point(180, 45)
        Me.CBTB_We0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_We0.Name = "CBTB_We0"
        Me.CBTB_We0.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_We0.TabIndex = 39
        Me.CBTB_We0.UseVisualStyleBackColor = True
        '
        'CBTB_Tu0
        '
        Me.CBTB_Tu0.AutoSize = True
        Me.CBTB_Tu0.Checked = True
        Me.CBTB_Tu0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Tu0.Location = New System.Drawing.Point(162, 45)
        Me.CBTB_Tu0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Tu0.Name = "CBTB_Tu0"
        Me.CBTB_Tu0.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Tu0.TabIndex = 38
        Me.CBTB_Tu0.UseVisualStyleBackColor = True
        '
        'CBTB_Mo0
        '
        Me.CBTB_Mo0.AutoSize = True
        Me.CBTB_Mo0.Checked = True
        Me.CBTB_Mo0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Mo0.Location = New System.Drawing.Point(144, 45)
        Me.CBTB_Mo0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Mo0.Name = "CBTB_Mo0"
        Me.CBTB_Mo0.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Mo0.TabIndex = 37
        Me.CBTB_Mo0.UseVisualStyleBackColor = True
        '
        'CBTB_Su0
        '
        Me.CBTB_Su0.AutoSize = True
        Me.CBTB_Su0.Checked = True
        Me.CBTB_Su0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Su0.Location = New System.Drawing.Point(126, 45)
        Me.CBTB_Su0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Su0.Name = "CBTB_Su0"
        Me.CBTB_Su0.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Su0.TabIndex = 36
        Me.CBTB_Su0.UseVisualStyleBackColor = True
        '
        'TBTimeOFF2
        '
        Me.TBTimeOFF2.CustomFormat = "HH:mm"
        Me.TBTimeOFF2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeOFF2.Location = New System.Drawing.Point(74, 81)
        Me.TBTimeOFF2.Name = "TBTimeOFF2"
        Me.TBTimeOFF2.ShowUpDown = True
        Me.TBTimeOFF2.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeOFF2.TabIndex = 12
        Me.TBTimeOFF2.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'TBTimeON2
        '
        Me.TBTimeON2.CustomFormat = "HH:mm"
        Me.TBTimeON2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeON2.Location = New System.Drawing.Point(20, 81)
        Me.TBTimeON2.Name = "TBTimeON2"
        Me.TBTimeON2.ShowUpDown = True
        Me.TBTimeON2.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeON2.TabIndex = 11
        Me.TBTimeON2.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'TBOFFLabel2
        '
        Me.TBOFFLabel2.AutoSize = True
        Me.TBOFFLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBOFFLabel2.Location = New System.Drawing.Point(351, 8)
        Me.TBOFFLabel2.Name = "TBOFFLabel2"
        Me.TBOFFLabel2.Size = New System.Drawing.Size(21, 9)
        Me.TBOFFLabel2.TabIndex = 35
        Me.TBOFFLabel2.Text = "OFF"
        '
        'TBONLabel2
        '
        Me.TBONLabel2.AutoSize = True
        Me.TBONLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBONLabel2.Location = New System.Drawing.Point(293, 8)
        Me.TBONLabel2.Name = "TBONLabel2"
        Me.TBONLabel2.Size = New System.Drawing.Size(17, 9)
        Me.TBONLabel2.TabIndex = 34
        Me.TBONLabel2.Text = "ON"
        '
        'TBTimeOFF9
        '
        Me.TBTimeOFF9.CustomFormat = "HH:mm"
        Me.TBTimeOFF9.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeOFF9.Location = New System.Drawing.Point(603, 62)
        Me.TBTimeOFF9.Name = "TBTimeOFF9"
        Me.TBTimeOFF9.ShowUpDown = True
        Me.TBTimeOFF9.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeOFF9.TabIndex = 33
        Me.TBTimeOFF9.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'TBTimeON9
        '
        Me.TBTimeON9.CustomFormat = "HH:mm"
        Me.TBTimeON9.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeON9.Location = New System.Drawing.Point(548, 62)
        Me.TBTimeON9.Name = "TBTimeON9"
        Me.TBTimeON9.ShowUpDown = True
        Me.TBTimeON9.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeON9.TabIndex = 32
        Me.TBTimeON9.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'TBTimeOFF8
        '
        Me.TBTimeOFF8.CustomFormat = "HH:mm"
        Me.TBTimeOFF8.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeOFF8.Location = New System.Drawing.Point(603, 42)
        Me.TBTimeOFF8.Name = "TBTimeOFF8"
        Me.TBTimeOFF8.ShowUpDown = True
        Me.TBTimeOFF8.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeOFF8.TabIndex = 31
        Me.TBTimeOFF8.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'TBTimeON8
        '
        Me.TBTimeON8.CustomFormat = "HH:mm"
        Me.TBTimeON8.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeON8.Location = New System.Drawing.Point(548, 42)
        Me.TBTimeON8.Name = "TBTimeON8"
        Me.TBTimeON8.ShowUpDown = True
        Me.TBTimeON8.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeON8.TabIndex = 30
        Me.TBTimeON8.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'TBTimeOFF7
        '
        Me.TBTimeOFF7.CustomFormat = "HH:mm"
        Me.TBTimeOFF7.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeOFF7.Location = New System.Drawing.Point(603, 23)
        Me.TBTimeOFF7.Name = "TBTimeOFF7"
        Me.TBTimeOFF7.ShowUpDown = True
        Me.TBTimeOFF7.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeOFF7.TabIndex = 29
        Me.TBTimeOFF7.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'TBTimeON7
        '
        Me.TBTimeON7.CustomFormat = "HH:mm"
        Me.TBTimeON7.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeON7.Location = New System.Drawing.Point(548, 23)
        Me.TBTimeON7.Name = "TBTimeON7"
        Me.TBTimeON7.ShowUpDown = True
        Me.TBTimeON7.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeON7.TabIndex = 28
        Me.TBTimeON7.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'TBTimeOFF6
        '
        Me.TBTimeOFF6.CustomFormat = "HH:mm"
        Me.TBTimeOFF6.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeOFF6.Location = New System.Drawing.Point(337, 80)
        Me.TBTimeOFF6.Name = "TBTimeOFF6"
        Me.TBTimeOFF6.ShowUpDown = True
        Me.TBTimeOFF6.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeOFF6.TabIndex = 27
        Me.TBTimeOFF6.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'TBTimeON6
        '
        Me.TBTimeON6.CustomFormat = "HH:mm"
        Me.TBTimeON6.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeON6.Location = New System.Drawing.Point(282, 80)
        Me.TBTimeON6.Name = "TBTimeON6"
        Me.TBTimeON6.ShowUpDown = True
        Me.TBTimeON6.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeON6.TabIndex = 26
        Me.TBTimeON6.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'TBOFFLabel1
        '
        Me.TBOFFLabel1.AutoSize = True
        Me.TBOFFLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBOFFLabel1.Location = New System.Drawing.Point(611, 9)
        Me.TBOFFLabel1.Name = "TBOFFLabel1"
        Me.TBOFFLabel1.Size = New System.Drawing.Size(21, 9)
        Me.TBOFFLabel1.TabIndex = 25
        Me.TBOFFLabel1.Text = "OFF"
        '
        'TBONLabel1
        '
        Me.TBONLabel1.AutoSize = True
        Me.TBONLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBONLabel1.Location = New System.Drawing.Point(555, 9)
        Me.TBONLabel1.Name = "TBONLabel1"
        Me.TBONLabel1.Size = New System.Drawing.Size(17, 9)
        Me.TBONLabel1.TabIndex = 24
        Me.TBONLabel1.Text = "ON"
        '
        'TBTimeOFF5
        '
        Me.TBTimeOFF5.CustomFormat = "HH:mm"
        Me.TBTimeOFF5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeOFF5.Location = New System.Drawing.Point(337, 61)
        Me.TBTimeOFF5.Name = "TBTimeOFF5"
        Me.TBTimeOFF5.ShowUpDown = True
        Me.TBTimeOFF5.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeOFF5.TabIndex = 23
        Me.TBTimeOFF5.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'TBTimeON5
        '
        Me.TBTimeON5.CustomFormat = "HH:mm"
        Me.TBTimeON5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeON5.Location = New System.Drawing.Point(282, 61)
        Me.TBTimeON5.Name = "TBTimeON5"
        Me.TBTimeON5.ShowUpDown = True
        Me.TBTimeON5.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeON5.TabIndex = 22
        Me.TBTimeON5.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'TBLabel9
        '
        Me.TBLabel9.AutoSize = True
        Me.TBLabel9.Location = New System.Drawing.Point(532, 65)
        Me.TBLabel9.Name = "TBLabel9"
        Me.TBLabel9.Size = New System.Drawing.Size(13, 13)
        Me.TBLabel9.TabIndex = 21
        Me.TBLabel9.Text = "9"
        '
        'TBLabel8
        '
        Me.TBLabel8.AutoSize = True
        Me.TBLabel8.Location = New System.Drawing.Point(532, 45)
        Me.TBLabel8.Name = "TBLabel8"
        Me.TBLabel8.Size = New System.Drawing.Size(13, 13)
        Me.TBLabel8.TabIndex = 20
        Me.TBLabel8.Text = "8"
        '
        'TBLabel7
        '
        Me.TBLabel7.AutoSize = True
        Me.TBLabel7.Location = New System.Drawing.Point(532, 24)
        Me.TBLabel7.Name = "TBLabel7"
        Me.TBLabel7.Size = New System.Drawing.Size(13, 13)
        Me.TBLabel7.TabIndex = 19
        Me.TBLabel7.Text = "7"
        '
        'TBLabel6
        '
        Me.TBLabel6.AutoSize = True
        Me.TBLabel6.Location = New System.Drawing.Point(266, 84)
        Me.TBLabel6.Name = "TBLabel6"
        Me.TBLabel6.Size = New System.Drawing.Size(13, 13)
        Me.TBLabel6.TabIndex = 18
        Me.TBLabel6.Text = "6"
        '
        'TBLabel5
        '
        Me.TBLabel5.AutoSize = True
        Me.TBLabel5.Location = New System.Drawing.Point(266, 64)
        Me.TBLabel5.Name = "TBLabel5"
        Me.TBLabel5.Size = New System.Drawing.Size(13, 13)
        Me.TBLabel5.TabIndex = 17
        Me.TBLabel5.Text = "5"
        '
        'TBTimeOFF4
        '
        Me.TBTimeOFF4.CustomFormat = "HH:mm"
        Me.TBTimeOFF4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeOFF4.Location = New System.Drawing.Point(337, 41)
        Me.TBTimeOFF4.Name = "TBTimeOFF4"
        Me.TBTimeOFF4.ShowUpDown = True
        Me.TBTimeOFF4.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeOFF4.TabIndex = 16
        Me.TBTimeOFF4.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'TBTimeON4
        '
        Me.TBTimeON4.CustomFormat = "HH:mm"
        Me.TBTimeON4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeON4.Location = New System.Drawing.Point(282, 41)
        Me.TBTimeON4.Name = "TBTimeON4"
        Me.TBTimeON4.ShowUpDown = True
        Me.TBTimeON4.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeON4.TabIndex = 15
        Me.TBTimeON4.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'TBTimeOFF3
        '
        Me.TBTimeOFF3.CustomFormat = "HH:mm"
        Me.TBTimeOFF3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeOFF3.Location = New System.Drawing.Point(337, 21)
        Me.TBTimeOFF3.Name = "TBTimeOFF3"
        Me.TBTimeOFF3.ShowUpDown = True
        Me.TBTimeOFF3.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeOFF3.TabIndex = 14
        Me.TBTimeOFF3.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'TBTimeON3
        '
        Me.TBTimeON3.CustomFormat = "HH:mm"
        Me.TBTimeON3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeON3.Location = New System.Drawing.Point(282, 21)
        Me.TBTimeON3.Name = "TBTimeON3"
        Me.TBTimeON3.ShowUpDown = True
        Me.TBTimeON3.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeON3.TabIndex = 13
        Me.TBTimeON3.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'TBTimeOFF1
        '
        Me.TBTimeOFF1.CustomFormat = "HH:mm"
        Me.TBTimeOFF1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeOFF1.Location = New System.Drawing.Point(74, 62)
        Me.TBTimeOFF1.Name = "TBTimeOFF1"
        Me.TBTimeOFF1.ShowUpDown = True
        Me.TBTimeOFF1.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeOFF1.TabIndex = 10
        Me.TBTimeOFF1.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'TBTimeON1
        '
        Me.TBTimeON1.CustomFormat = "HH:mm"
        Me.TBTimeON1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeON1.Location = New System.Drawing.Point(20, 62)
        Me.TBTimeON1.Name = "TBTimeON1"
        Me.TBTimeON1.ShowUpDown = True
        Me.TBTimeON1.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeON1.TabIndex = 9
        Me.TBTimeON1.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'TBOFFLabel0
        '
        Me.TBOFFLabel0.AutoSize = True
        Me.TBOFFLabel0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBOFFLabel0.Location = New System.Drawing.Point(86, 30)
        Me.TBOFFLabel0.Name = "TBOFFLabel0"
        Me.TBOFFLabel0.Size = New System.Drawing.Size(21, 9)
        Me.TBOFFLabel0.TabIndex = 8
        Me.TBOFFLabel0.Text = "OFF"
        '
        'TBONLabel0
        '
        Me.TBONLabel0.AutoSize = True
        Me.TBONLabel0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBONLabel0.Location = New System.Drawing.Point(31, 30)
        Me.TBONLabel0.Name = "TBONLabel0"
        Me.TBONLabel0.Size = New System.Drawing.Size(17, 9)
        Me.TBONLabel0.TabIndex = 7
        Me.TBONLabel0.Text = "ON"
        '
        'TBTimeOFF0
        '
        Me.TBTimeOFF0.CustomFormat = "HH:mm"
        Me.TBTimeOFF0.Enabled = False
        Me.TBTimeOFF0.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeOFF0.Location = New System.Drawing.Point(74, 42)
        Me.TBTimeOFF0.Name = "TBTimeOFF0"
        Me.TBTimeOFF0.ShowUpDown = True
        Me.TBTimeOFF0.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeOFF0.TabIndex = 6
        Me.TBTimeOFF0.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'TBTimeON0
        '
        Me.TBTimeON0.CustomFormat = "HH:mm"
        Me.TBTimeON0.Enabled = False
        Me.TBTimeON0.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeON0.Location = New System.Drawing.Point(20, 42)
        Me.TBTimeON0.Name = "TBTimeON0"
        Me.TBTimeON0.ShowUpDown = True
        Me.TBTimeON0.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeON0.TabIndex = 5
        Me.TBTimeON0.Value = New Date(2011, 3, 24, 0, 0, 0, 0)
        '
        'TBLabel4
        '
        Me.TBLabel4.AutoSize = True
        Me.TBLabel4.Location = New System.Drawing.Point(266, 43)
        Me.TBLabel4.Name = "TBLabel4"
        Me.TBLabel4.Size = New System.Drawing.Size(13, 13)
        Me.TBLabel4.TabIndex = 4
        Me.TBLabel4.Text = "4"
        '
        'TBLabel3
        '
        Me.TBLabel3.AutoSize = True
        Me.TBLabel3.Location = New System.Drawing.Point(266, 23)
        Me.TBLabel3.Name = "TBLabel3"
        Me.TBLabel3.Size = New System.Drawing.Size(13, 13)
        Me.TBLabel3.TabIndex = 3
        Me.TBLabel3.Text = "3"
        '
        'TBLabel2
        '
        Me.TBLabel2.AutoSize = True
        Me.TBLabel2.Location = New System.Drawing.Point(3, 83)
        Me.TBLabel2.Name = "TBLabel2"
        Me.TBLabel2.Size = New System.Drawing.Size(13, 13)
        Me.TBLabel2.TabIndex = 2
        Me.TBLabel2.Text = "2"
        '
        'TBLabel1
        '
        Me.TBLabel1.AutoSize = True
        Me.TBLabel1.Location = New System.Drawing.Point(3, 65)
        Me.TBLabel1.Name = "TBLabel1"
        Me.TBLabel1.Size = New System.Drawing.Size(13, 13)
        Me.TBLabel1.TabIndex = 1
        Me.TBLabel1.Text = "1"
        '
        'TBLabel0
        '
        Me.TBLabel0.AutoSize = True
        Me.TBLabel0.Location = New System.Drawing.Point(3, 45)
        Me.TBLabel0.Name = "TBLabel0"
        Me.TBLabel0.Size = New System.Drawing.Size(13, 13)
        Me.TBLabel0.TabIndex = 0
        Me.TBLabel0.Text = "0"
        '
        'generalSettingsGroupBox
        '
        Me.generalSettingsGroupBox.Controls.Add(Me.CBSPKDoorGateBarrier)
        Me.generalSettingsGroupBox.Controls.Add(Me.LaSpkDoorGateBarrier)
        Me.generalSettingsGroupBox.Controls.Add(Me.CBBackLight)
        Me.generalSettingsGroupBox.Controls.Add(Me.LaBackLight)
        Me.generalSettingsGroupBox.Controls.Add(Me.CBFWDSMS)
        Me.generalSettingsGroupBox.Controls.Add(Me.CBLockSpeechVol)
        Me.generalSettingsGroupBox.Controls.Add(Me.NUDDoorID)
        Me.generalSettingsGroupBox.Controls.Add(Me.LaDoorID)
        Me.generalSettingsGroupBox.Controls.Add(Me.NUDEID)
        Me.generalSettingsGroupBox.Controls.Add(Me.LaEID)
        Me.generalSettingsGroupBox.Controls.Add(Me.NUDSID)
        Me.generalSettingsGroupBox.Controls.Add(Me.LaSID)
        Me.generalSettingsGroupBox.Controls.Add(Me.aux3MessageTextBox)
        Me.generalSettingsGroupBox.Controls.Add(Me.aux3MessageLabel)
        Me.generalSettingsGroupBox.Controls.Add(Me.aux1MessageTextBox)
        Me.generalSettingsGroupBox.Controls.Add(Me.aux1MessageLabel)
        Me.generalSettingsGroupBox.Controls.Add(Me.tradeCodeTextBox)
        Me.generalSettingsGroupBox.Controls.Add(Me.tradeCodeLabel)
        Me.generalSettingsGroupBox.Controls.Add(Me.adminCodeTextBox)
        Me.generalSettingsGroupBox.Controls.Add(Me.adminCodeLabel)
        Me.generalSettingsGroupBox.Controls.Add(Me.LaDisplaySwitch)
        Me.generalSettingsGroupBox.Controls.Add(Me.NUDDisplaySwitch)
        Me.generalSettingsGroupBox.Controls.Add(Me.LaProxBytes)
        Me.generalSettingsGroupBox.Controls.Add(Me.CBProxBytes)
        Me.generalSettingsGroupBox.Controls.Add(Me.CBEnableProx)
        Me.generalSettingsGroupBox.Controls.Add(Me.TBSwitchedDisplay)
        Me.generalSettingsGroupBox.Controls.Add(Me.LaSwitchedDisplay)
        Me.generalSettingsGroupBox.Controls.Add(Me.TBDisplay)
        Me.generalSettingsGroupBox.Controls.Add(Me.LaDisplay)
        Me.generalSettingsGroupBox.Controls.Add(Me.CBLanguage)
        Me.generalSettingsGroupBox.Controls.Add(Me.LaLanguage)
        Me.generalSettingsGroupBox.Controls.Add(Me.NUDDTMFTime)
        Me.generalSettingsGroupBox.Controls.Add(Me.LaDTMFTime)
    End Sub

End Class
