Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        '
        'CBALTRE7_4
        '
        Me.CBALTRE7_4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE7_4.Name = "CBALTRE7_4"
        Me.CBALTRE7_4.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE7_4.TabIndex = 130
        Me.CBALTRE7_4.UseVisualStyleBackColor = True
        '
        'CBALTRE6_4
        '
        Me.CBALTRE6_4.AutoSize = True
        Me.CBALTRE6_4.Checked = True
        Me.CBALTRE6_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE6_4.Location = New System.Drawing.Point(350, 112)
        Me.CBALTRE6_4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE6_4.Name = "CBALTRE6_4"
        Me.CBALTRE6_4.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE6_4.TabIndex = 129
        Me.CBALTRE6_4.UseVisualStyleBackColor = True
        '
        'CBALTRE5_4
        '
        Me.CBALTRE5_4.AutoSize = True
        Me.CBALTRE5_4.Checked = True
        Me.CBALTRE5_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE5_4.Location = New System.Drawing.Point(331, 112)
        Me.CBALTRE5_4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE5_4.Name = "CBALTRE5_4"
        Me.CBALTRE5_4.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE5_4.TabIndex = 128
        Me.CBALTRE5_4.UseVisualStyleBackColor = True
        '
        'CBALTRE4_4
        '
        Me.CBALTRE4_4.AutoSize = True
        Me.CBALTRE4_4.Checked = True
        Me.CBALTRE4_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE4_4.Location = New System.Drawing.Point(312, 112)
        Me.CBALTRE4_4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE4_4.Name = "CBALTRE4_4"
        Me.CBALTRE4_4.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE4_4.TabIndex = 127
        Me.CBALTRE4_4.UseVisualStyleBackColor = True
        '
        'CBALTRE3_4
        '
        Me.CBALTRE3_4.AutoSize = True
        Me.CBALTRE3_4.Checked = True
        Me.CBALTRE3_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE3_4.Location = New System.Drawing.Point(293, 112)
        Me.CBALTRE3_4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE3_4.Name = "CBALTRE3_4"
        Me.CBALTRE3_4.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE3_4.TabIndex = 126
        Me.CBALTRE3_4.UseVisualStyleBackColor = True
        '
        'CBALTRE2_4
        '
        Me.CBALTRE2_4.AutoSize = True
        Me.CBALTRE2_4.Checked = True
        Me.CBALTRE2_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE2_4.Location = New System.Drawing.Point(274, 112)
        Me.CBALTRE2_4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE2_4.Name = "CBALTRE2_4"
        Me.CBALTRE2_4.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE2_4.TabIndex = 125
        Me.CBALTRE2_4.UseVisualStyleBackColor = True
        '
        'CBALTRE1_4
        '
        Me.CBALTRE1_4.AutoSize = True
        Me.CBALTRE1_4.Checked = True
        Me.CBALTRE1_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE1_4.Location = New System.Drawing.Point(256, 112)
        Me.CBALTRE1_4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE1_4.Name = "CBALTRE1_4"
        Me.CBALTRE1_4.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE1_4.TabIndex = 124
        Me.CBALTRE1_4.UseVisualStyleBackColor = True
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(220, 113)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(13, 13)
        Me.Label68.TabIndex = 113
        Me.Label68.Text = "4"
        '
        'CBALTRE8_3
        '
        Me.CBALTRE8_3.AutoSize = True
        Me.CBALTRE8_3.Checked = True
        Me.CBALTRE8_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE8_3.Location = New System.Drawing.Point(387, 93)
        Me.CBALTRE8_3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE8_3.Name = "CBALTRE8_3"
        Me.CBALTRE8_3.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE8_3.TabIndex = 112
        Me.CBALTRE8_3.UseVisualStyleBackColor = True
        '
        'CBALTRE7_3
        '
        Me.CBALTRE7_3.AutoSize = True
        Me.CBALTRE7_3.Checked = True
        Me.CBALTRE7_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE7_3.Location = New System.Drawing.Point(368, 93)
        Me.CBALTRE7_3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE7_3.Name = "CBALTRE7_3"
        Me.CBALTRE7_3.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE7_3.TabIndex = 111
        Me.CBALTRE7_3.UseVisualStyleBackColor = True
        '
        'CBALTRE6_3
        '
        Me.CBALTRE6_3.AutoSize = True
        Me.CBALTRE6_3.Checked = True
        Me.CBALTRE6_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE6_3.Location = New System.Drawing.Point(350, 93)
        Me.CBALTRE6_3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE6_3.Name = "CBALTRE6_3"
        Me.CBALTRE6_3.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE6_3.TabIndex = 110
        Me.CBALTRE6_3.UseVisualStyleBackColor = True
        '
        'CBALTRE5_3
        '
        Me.CBALTRE5_3.AutoSize = True
        Me.CBALTRE5_3.Checked = True
        Me.CBALTRE5_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE5_3.Location = New System.Drawing.Point(331, 93)
        Me.CBALTRE5_3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE5_3.Name = "CBALTRE5_3"
        Me.CBALTRE5_3.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE5_3.TabIndex = 109
        Me.CBALTRE5_3.UseVisualStyleBackColor = True
        '
        'CBALTRE4_3
        '
        Me.CBALTRE4_3.AutoSize = True
        Me.CBALTRE4_3.Checked = True
        Me.CBALTRE4_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE4_3.Location = New System.Drawing.Point(312, 93)
        Me.CBALTRE4_3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE4_3.Name = "CBALTRE4_3"
        Me.CBALTRE4_3.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE4_3.TabIndex = 108
        Me.CBALTRE4_3.UseVisualStyleBackColor = True
        '
        'CBALTRE3_3
        '
        Me.CBALTRE3_3.AutoSize = True
        Me.CBALTRE3_3.Checked = True
        Me.CBALTRE3_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE3_3.Location = New System.Drawing.Point(293, 93)
        Me.CBALTRE3_3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE3_3.Name = "CBALTRE3_3"
        Me.CBALTRE3_3.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE3_3.TabIndex = 107
        Me.CBALTRE3_3.UseVisualStyleBackColor = True
        '
        'CBALTRE2_3
        '
        Me.CBALTRE2_3.AutoSize = True
        Me.CBALTRE2_3.Checked = True
        Me.CBALTRE2_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE2_3.Location = New System.Drawing.Point(274, 93)
        Me.CBALTRE2_3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE2_3.Name = "CBALTRE2_3"
        Me.CBALTRE2_3.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE2_3.TabIndex = 106
        Me.CBALTRE2_3.UseVisualStyleBackColor = True
        '
        'CBALTRE1_3
        '
        Me.CBALTRE1_3.AutoSize = True
        Me.CBALTRE1_3.Checked = True
        Me.CBALTRE1_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE1_3.Location = New System.Drawing.Point(256, 93)
        Me.CBALTRE1_3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE1_3.Name = "CBALTRE1_3"
        Me.CBALTRE1_3.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE1_3.TabIndex = 105
        Me.CBALTRE1_3.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(220, 94)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(13, 13)
        Me.Label67.TabIndex = 94
        Me.Label67.Text = "3"
        '
        'CBALTRE8_2
        '
        Me.CBALTRE8_2.AutoSize = True
        Me.CBALTRE8_2.Checked = True
        Me.CBALTRE8_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE8_2.Location = New System.Drawing.Point(387, 75)
        Me.CBALTRE8_2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE8_2.Name = "CBALTRE8_2"
        Me.CBALTRE8_2.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE8_2.TabIndex = 93
        Me.CBALTRE8_2.UseVisualStyleBackColor = True
        '
        'CBALTRE7_2
        '
        Me.CBALTRE7_2.AutoSize = True
        Me.CBALTRE7_2.Checked = True
        Me.CBALTRE7_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE7_2.Location = New System.Drawing.Point(368, 75)
        Me.CBALTRE7_2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE7_2.Name = "CBALTRE7_2"
        Me.CBALTRE7_2.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE7_2.TabIndex = 92
        Me.CBALTRE7_2.UseVisualStyleBackColor = True
        '
        'CBALTRE6_2
        '
        Me.CBALTRE6_2.AutoSize = True
        Me.CBALTRE6_2.Checked = True
        Me.CBALTRE6_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE6_2.Location = New System.Drawing.Point(350, 75)
        Me.CBALTRE6_2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE6_2.Name = "CBALTRE6_2"
        Me.CBALTRE6_2.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE6_2.TabIndex = 91
        Me.CBALTRE6_2.UseVisualStyleBackColor = True
        '
        'CBALTRE5_2
        '
        Me.CBALTRE5_2.AutoSize = True
        Me.CBALTRE5_2.Checked = True
        Me.CBALTRE5_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE5_2.Location = New System.Drawing.Point(331, 75)
        Me.CBALTRE5_2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE5_2.Name = "CBALTRE5_2"
        Me.CBALTRE5_2.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE5_2.TabIndex = 90
        Me.CBALTRE5_2.UseVisualStyleBackColor = True
        '
        'CBALTRE4_2
        '
        Me.CBALTRE4_2.AutoSize = True
        Me.CBALTRE4_2.Checked = True
        Me.CBALTRE4_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE4_2.Location = New System.Drawing.Point(312, 75)
        Me.CBALTRE4_2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE4_2.Name = "CBALTRE4_2"
        Me.CBALTRE4_2.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE4_2.TabIndex = 89
        Me.CBALTRE4_2.UseVisualStyleBackColor = True
        '
        'CBALTRE3_2
        '
        Me.CBALTRE3_2.AutoSize = True
        Me.CBALTRE3_2.Checked = True
        Me.CBALTRE3_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE3_2.Location = New System.Drawing.Point(293, 75)
        Me.CBALTRE3_2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE3_2.Name = "CBALTRE3_2"
        Me.CBALTRE3_2.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE3_2.TabIndex = 88
        Me.CBALTRE3_2.UseVisualStyleBackColor = True
        '
        'CBALTRE2_2
        '
        Me.CBALTRE2_2.AutoSize = True
        Me.CBALTRE2_2.Checked = True
        Me.CBALTRE2_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE2_2.Location = New System.Drawing.Point(274, 75)
        Me.CBALTRE2_2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE2_2.Name = "CBALTRE2_2"
        Me.CBALTRE2_2.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE2_2.TabIndex = 87
        Me.CBALTRE2_2.UseVisualStyleBackColor = True
        '
        'CBALTRE1_2
        '
        Me.CBALTRE1_2.AutoSize = True
        Me.CBALTRE1_2.Checked = True
        Me.CBALTRE1_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE1_2.Location = New System.Drawing.Point(256, 75)
        Me.CBALTRE1_2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE1_2.Name = "CBALTRE1_2"
        Me.CBALTRE1_2.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE1_2.TabIndex = 86
        Me.CBALTRE1_2.UseVisualStyleBackColor = True
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(220, 76)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(13, 13)
        Me.Label66.TabIndex = 75
        Me.Label66.Text = "2"
        '
        'CBALTRE8_1
        '
        Me.CBALTRE8_1.AutoSize = True
        Me.CBALTRE8_1.Checked = True
        Me.CBALTRE8_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE8_1.Location = New System.Drawing.Point(387, 56)
        Me.CBALTRE8_1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE8_1.Name = "CBALTRE8_1"
        Me.CBALTRE8_1.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE8_1.TabIndex = 74
        Me.CBALTRE8_1.UseVisualStyleBackColor = True
        '
        'CBALTRE7_1
        '
        Me.CBALTRE7_1.AutoSize = True
        Me.CBALTRE7_1.Checked = True
        Me.CBALTRE7_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE7_1.Location = New System.Drawing.Point(368, 56)
        Me.CBALTRE7_1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE7_1.Name = "CBALTRE7_1"
        Me.CBALTRE7_1.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE7_1.TabIndex = 73
        Me.CBALTRE7_1.UseVisualStyleBackColor = True
        '
        'CBALTRE6_1
        '
        Me.CBALTRE6_1.AutoSize = True
        Me.CBALTRE6_1.Checked = True
        Me.CBALTRE6_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE6_1.Location = New System.Drawing.Point(350, 56)
        Me.CBALTRE6_1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE6_1.Name = "CBALTRE6_1"
        Me.CBALTRE6_1.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE6_1.TabIndex = 72
        Me.CBALTRE6_1.UseVisualStyleBackColor = True
        '
        'CBALTRE5_1
        '
        Me.CBALTRE5_1.AutoSize = True
        Me.CBALTRE5_1.Checked = True
        Me.CBALTRE5_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE5_1.Location = New System.Drawing.Point(331, 56)
        Me.CBALTRE5_1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE5_1.Name = "CBALTRE5_1"
        Me.CBALTRE5_1.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE5_1.TabIndex = 71
        Me.CBALTRE5_1.UseVisualStyleBackColor = True
        '
        'CBALTRE4_1
        '
        Me.CBALTRE4_1.AutoSize = True
        Me.CBALTRE4_1.Checked = True
        Me.CBALTRE4_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE4_1.Location = New System.Drawing.Point(312, 56)
        Me.CBALTRE4_1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE4_1.Name = "CBALTRE4_1"
        Me.CBALTRE4_1.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE4_1.TabIndex = 70
        Me.CBALTRE4_1.UseVisualStyleBackColor = True
        '
        'CBALTRE3_1
        '
        Me.CBALTRE3_1.AutoSize = True
        Me.CBALTRE3_1.Checked = True
        Me.CBALTRE3_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE3_1.Location = New System.Drawing.Point(293, 56)
        Me.CBALTRE3_1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE3_1.Name = "CBALTRE3_1"
        Me.CBALTRE3_1.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE3_1.TabIndex = 69
        Me.CBALTRE3_1.UseVisualStyleBackColor = True
        '
        'CBALTRE2_1
        '
        Me.CBALTRE2_1.AutoSize = True
        Me.CBALTRE2_1.Checked = True
        Me.CBALTRE2_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE2_1.Location = New System.Drawing.Point(274, 56)
        Me.CBALTRE2_1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE2_1.Name = "CBALTRE2_1"
        Me.CBALTRE2_1.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE2_1.TabIndex = 68
        Me.CBALTRE2_1.UseVisualStyleBackColor = True
        '
        'CBALTRE1_1
        '
        Me.CBALTRE1_1.AutoSize = True
        Me.CBALTRE1_1.Checked = True
        Me.CBALTRE1_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE1_1.Location = New System.Drawing.Point(256, 56)
        Me.CBALTRE1_1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE1_1.Name = "CBALTRE1_1"
        Me.CBALTRE1_1.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE1_1.TabIndex = 67
        Me.CBALTRE1_1.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(220, 57)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(13, 13)
        Me.Label65.TabIndex = 56
        Me.Label65.Text = "1"
        '
        'LaReaders
        '
        Me.LaReaders.AutoSize = True
        Me.LaReaders.Location = New System.Drawing.Point(292, 7)
        Me.LaReaders.Name = "LaReaders"
        Me.LaReaders.Size = New System.Drawing.Size(75, 13)
        Me.LaReaders.TabIndex = 55
        Me.LaReaders.Text = "READER ID'S"
        '
        'LaRder8
        '
        Me.LaRder8.AutoSize = True
        Me.LaRder8.Location = New System.Drawing.Point(385, 21)
        Me.LaRder8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaRder8.Name = "LaRder8"
        Me.LaRder8.Size = New System.Drawing.Size(13, 13)
        Me.LaRder8.TabIndex = 53
        Me.LaRder8.Text = "8"
        Me.LaRder8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaRder7
        '
        Me.LaRder7.AutoSize = True
        Me.LaRder7.Location = New System.Drawing.Point(366, 21)
        Me.LaRder7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaRder7.Name = "LaRder7"
        Me.LaRder7.Size = New System.Drawing.Size(13, 13)
        Me.LaRder7.TabIndex = 52
        Me.LaRder7.Text = "7"
        Me.LaRder7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBALTRE8_0
        '
        Me.CBALTRE8_0.AutoSize = True
        Me.CBALTRE8_0.Checked = True
        Me.CBALTRE8_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE8_0.Location = New System.Drawing.Point(387, 37)
        Me.CBALTRE8_0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE8_0.Name = "CBALTRE8_0"
        Me.CBALTRE8_0.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE8_0.TabIndex = 51
        Me.CBALTRE8_0.UseVisualStyleBackColor = True
        '
        'CBALTRE7_0
        '
        Me.CBALTRE7_0.AutoSize = True
        Me.CBALTRE7_0.Checked = True
        Me.CBALTRE7_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE7_0.Location = New System.Drawing.Point(368, 37)
        Me.CBALTRE7_0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE7_0.Name = "CBALTRE7_0"
        Me.CBALTRE7_0.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE7_0.TabIndex = 50
        Me.CBALTRE7_0.UseVisualStyleBackColor = True
        '
        'LaRder6
        '
        Me.LaRder6.AutoSize = True
        Me.LaRder6.Location = New System.Drawing.Point(347, 21)
        Me.LaRder6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaRder6.Name = "LaRder6"
        Me.LaRder6.Size = New System.Drawing.Size(13, 13)
        Me.LaRder6.TabIndex = 49
        Me.LaRder6.Text = "6"
        Me.LaRder6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaRder5
        '
        Me.LaRder5.AutoSize = True
        Me.LaRder5.Location = New System.Drawing.Point(328, 21)
        Me.LaRder5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaRder5.Name = "LaRder5"
        Me.LaRder5.Size = New System.Drawing.Size(13, 13)
        Me.LaRder5.TabIndex = 48
        Me.LaRder5.Text = "5"
        Me.LaRder5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaRder4
        '
        Me.LaRder4.AutoSize = True
        Me.LaRder4.Location = New System.Drawing.Point(310, 21)
        Me.LaRder4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaRder4.Name = "LaRder4"
        Me.LaRder4.Size = New System.Drawing.Size(13, 13)
        Me.LaRder4.TabIndex = 47
        Me.LaRder4.Text = "4"
        Me.LaRder4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaRder3
        '
        Me.LaRder3.AutoSize = True
        Me.LaRder3.Location = New System.Drawing.Point(291, 21)
        Me.LaRder3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaRder3.Name = "LaRder3"
        Me.LaRder3.Size = New System.Drawing.Size(13, 13)
        Me.LaRder3.TabIndex = 46
        Me.LaRder3.Text = "3"
        Me.LaRder3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaRder2
        '
        Me.LaRder2.AutoSize = True
        Me.LaRder2.Location = New System.Drawing.Point(272, 21)
        Me.LaRder2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaRder2.Name = "LaRder2"
        Me.LaRder2.Size = New System.Drawing.Size(13, 13)
        Me.LaRder2.TabIndex = 45
        Me.LaRder2.Text = "2"
        Me.LaRder2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaRder1
        '
        Me.LaRder1.AutoSize = True
        Me.LaRder1.Location = New System.Drawing.Point(254, 21)
        Me.LaRder1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaRder1.Name = "LaRder1"
        Me.LaRder1.Size = New System.Drawing.Size(13, 13)
        Me.LaRder1.TabIndex = 44
        Me.LaRder1.Text = "1"
        Me.LaRder1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBALTRE6_0
        '
        Me.CBALTRE6_0.AutoSize = True
        Me.CBALTRE6_0.Checked = True
        Me.CBALTRE6_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE6_0.Location = New System.Drawing.Point(350, 37)
        Me.CBALTRE6_0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE6_0.Name = "CBALTRE6_0"
        Me.CBALTRE6_0.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE6_0.TabIndex = 42
        Me.CBALTRE6_0.UseVisualStyleBackColor = True
        '
        'CBALTRE5_0
        '
        Me.CBALTRE5_0.AutoSize = True
        Me.CBALTRE5_0.Checked = True
        Me.CBALTRE5_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE5_0.Location = New System.Drawing.Point(331, 37)
        Me.CBALTRE5_0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE5_0.Name = "CBALTRE5_0"
        Me.CBALTRE5_0.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE5_0.TabIndex = 41
        Me.CBALTRE5_0.UseVisualStyleBackColor = True
        '
        'CBALTRE4_0
        '
        Me.CBALTRE4_0.AutoSize = True
        Me.CBALTRE4_0.Checked = True
        Me.CBALTRE4_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE4_0.Location = New System.Drawing.Point(312, 37)
        Me.CBALTRE4_0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE4_0.Name = "CBALTRE4_0"
        Me.CBALTRE4_0.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE4_0.TabIndex = 40
        Me.CBALTRE4_0.UseVisualStyleBackColor = True
        '
        'CBALTRE3_0
        '
        Me.CBALTRE3_0.AutoSize = True
        Me.CBALTRE3_0.Checked = True
        Me.CBALTRE3_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE3_0.Location = New System.Drawing.Point(293, 37)
        Me.CBALTRE3_0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE3_0.Name = "CBALTRE3_0"
        Me.CBALTRE3_0.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE3_0.TabIndex = 39
        Me.CBALTRE3_0.UseVisualStyleBackColor = True
        '
        'CBALTRE2_0
        '
        Me.CBALTRE2_0.AutoSize = True
        Me.CBALTRE2_0.Checked = True
        Me.CBALTRE2_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE2_0.Location = New System.Drawing.Point(274, 37)
        Me.CBALTRE2_0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE2_0.Name = "CBALTRE2_0"
        Me.CBALTRE2_0.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE2_0.TabIndex = 38
        Me.CBALTRE2_0.UseVisualStyleBackColor = True
        '
        'CBALTRE1_0
        '
        Me.CBALTRE1_0.AutoSize = True
        Me.CBALTRE1_0.Checked = True
        Me.CBALTRE1_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE1_0.Location = New System.Drawing.Point(256, 37)
        Me.CBALTRE1_0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE1_0.Name = "CBALTRE1_0"
        Me.CBALTRE1_0.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE1_0.TabIndex = 37
        Me.CBALTRE1_0.UseVisualStyleBackColor = True
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(220, 38)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(13, 13)
        Me.Label61.TabIndex = 9
        Me.Label61.Text = "0"
        '
        'GBACCESS
        '
        Me.GBACCESS.Controls.Add(Me.CBAC_Ho9)
        Me.GBACCESS.Controls.Add(Me.CBAC_Ho8)
        Me.GBACCESS.Controls.Add(Me.CBAC_Ho7)
        Me.GBACCESS.Controls.Add(Me.CBAC_Ho6)
        Me.GBACCESS.Controls.Add(Me.CBAC_Ho5)
        Me.GBACCESS.Controls.Add(Me.CBAC_Ho4)
        Me.GBACCESS.Controls.Add(Me.CBAC_Ho3)
        Me.GBACCESS.Controls.Add(Me.CBAC_Ho2)
        Me.GBACCESS.Controls.Add(Me.CBAC_Ho1)
        Me.GBACCESS.Controls.Add(Me.LaACHo)
        Me.GBACCESS.Controls.Add(Me.CBAC_Ho0)
        Me.GBACCESS.Controls.Add(Me.CBAC_Sa9)
        Me.GBACCESS.Controls.Add(Me.CBAC_Fr9)
        Me.GBACCESS.Controls.Add(Me.CBAC_Th9)
        Me.GBACCESS.Controls.Add(Me.CBAC_We9)
        Me.GBACCESS.Controls.Add(Me.CBAC_Tu9)
        Me.GBACCESS.Controls.Add(Me.CBAC_Mo9)
        Me.GBACCESS.Controls.Add(Me.CBAC_Su9)
        Me.GBACCESS.Controls.Add(Me.TimeACON9)
        Me.GBACCESS.Controls.Add(Me.Label22)
        Me.GBACCESS.Controls.Add(Me.TimeACOFF9)
        Me.GBACCESS.Controls.Add(Me.CBAC_Sa8)
        Me.GBACCESS.Controls.Add(Me.CBAC_Fr8)
        Me.GBACCESS.Controls.Add(Me.CBAC_Th8)
        Me.GBACCESS.Controls.Add(Me.CBAC_We8)
        Me.GBACCESS.Controls.Add(Me.CBAC_Tu8)
        Me.GBACCESS.Controls.Add(Me.CBAC_Mo8)
        Me.GBACCESS.Controls.Add(Me.CBAC_Su8)
        Me.GBACCESS.Controls.Add(Me.TimeACON8)
        Me.GBACCESS.Controls.Add(Me.Label23)
        Me.GBACCESS.Controls.Add(Me.TimeACOFF8)
        Me.GBACCESS.Controls.Add(Me.CBAC_Sa7)
        Me.GBACCESS.Controls.Add(Me.CBAC_Fr7)
        Me.GBACCESS.Controls.Add(Me.CBAC_Th7)
        Me.GBACCESS.Controls.Add(Me.CBAC_We7)
        Me.GBACCESS.Controls.Add(Me.CBAC_Tu7)
        Me.GBACCESS.Controls.Add(Me.CBAC_Mo7)
        Me.GBACCESS.Controls.Add(Me.CBAC_Su7)
        Me.GBACCESS.Controls.Add(Me.TimeACON7)
        Me.GBACCESS.Controls.Add(Me.Label24)
        Me.GBACCESS.Controls.Add(Me.TimeACOFF7)
        Me.GBACCESS.Controls.Add(Me.CBAC_Sa6)
        Me.GBACCESS.Controls.Add(Me.CBAC_Fr6)
        Me.GBACCESS.Controls.Add(Me.CBAC_Th6)
        Me.GBACCESS.Controls.Add(Me.CBAC_We6)
        Me.GBACCESS.Controls.Add(Me.CBAC_Tu6)
        Me.GBACCESS.Controls.Add(Me.CBAC_Mo6)
        Me.GBACCESS.Controls.Add(Me.CBAC_Su6)
        Me.GBACCESS.Controls.Add(Me.TimeACON6)
        Me.GBACCESS.Controls.Add(Me.Label25)
        Me.GBACCESS.Controls.Add(Me.TimeACOFF6)
        Me.GBACCESS.Controls.Add(Me.CBAC_Sa5)
        Me.GBACCESS.Controls.Add(Me.CBAC_Fr5)
        Me.GBACCESS.Controls.Add(Me.CBAC_Th5)
        Me.GBACCESS.Controls.Add(Me.CBAC_We5)
        Me.GBACCESS.Controls.Add(Me.CBAC_Tu5)
        Me.GBACCESS.Controls.Add(Me.CBAC_Mo5)
        Me.GBACCESS.Controls.Add(Me.CBAC_Su5)
        Me.GBACCESS.Controls.Add(Me.TimeACON5)
        Me.GBACCESS.Controls.Add(Me.Label26)
        Me.GBACCESS.Controls.Add(Me.TimeACOFF5)
        Me.GBACCESS.Controls.Add(Me.CBAC_Sa4)
        Me.GBACCESS.Controls.Add(Me.CBAC_Fr4)
        Me.GBACCESS.Controls.Add(Me.CBAC_Th4)
        Me.GBACCESS.Controls.Add(Me.CBAC_We4)
        Me.GBACCESS.Controls.Add(Me.CBAC_Tu4)
        Me.GBACCESS.Controls.Add(Me.CBAC_Mo4)
        Me.GBACCESS.Controls.Add(Me.CBAC_Su4)
        Me.GBACCESS.Controls.Add(Me.TimeACON4)
        Me.GBACCESS.Controls.Add(Me.Label27)
        Me.GBACCESS.Controls.Add(Me.TimeACOFF4)
        Me.GBACCESS.Controls.Add(Me.CBAC_Sa3)
        Me.GBACCESS.Controls.Add(Me.CBAC_Fr3)
        Me.GBACCESS.Controls.Add(Me.CBAC_Th3)
        Me.GBACCESS.Controls.Add(Me.CBAC_We3)
        Me.GBACCESS.Controls.Add(Me.CBAC_Tu3)
        Me.GBACCESS.Controls.Add(Me.CBAC_Mo3)
        Me.GBACCESS.Controls.Add(Me.CBAC_Su3)
        Me.GBACCESS.Controls.Add(Me.TimeACON3)
        Me.GBACCESS.Controls.Add(Me.Label28)
        Me.GBACCESS.Controls.Add(Me.TimeACOFF3)
        Me.GBACCESS.Controls.Add(Me.CBAC_Sa2)
        Me.GBACCESS.Controls.Add(Me.CBAC_Fr2)
        Me.GBACCESS.Controls.Add(Me.CBAC_Th2)
        Me.GBACCESS.Controls.Add(Me.CBAC_We2)
        Me.GBACCESS.Controls.Add(Me.CBAC_Tu2)
        Me.GBACCESS.Controls.Add(Me.CBAC_Mo2)
        Me.GBACCESS.Controls.Add(Me.CBAC_Su2)
        Me.GBACCESS.Controls.Add(Me.TimeACON2)
        Me.GBACCESS.Controls.Add(Me.Label29)
        Me.GBACCESS.Controls.Add(Me.TimeACOFF2)
        Me.GBACCESS.Controls.Add(Me.CBAC_Sa1)
        Me.GBACCESS.Controls.Add(Me.CBAC_Fr1)
        Me.GBACCESS.Controls.Add(Me.CBAC_Th1)
        Me.GBACCESS.Controls.Add(Me.CBAC_We1)
        Me.GBACCESS.Controls.Add(Me.CBAC_Tu1)
        Me.GBACCESS.Controls.Add(Me.CBAC_Mo1)
        Me.GBACCESS.Controls.Add(Me.CBAC_Su1)
        Me.GBACCESS.Controls.Add(Me.TimeACON1)
        Me.GBACCESS.Controls.Add(Me.Label30)
        Me.GBACCESS.Controls.Add(Me.TimeACOFF1)
        Me.GBACCESS.Controls.Add(Me.LaACSa)
        Me.GBACCESS.Controls.Add(Me.LaACFr)
        Me.GBACCESS.Controls.Add(Me.LaACTh)
        Me.GBACCESS.Controls.Add(Me.LaACWe)
        Me.GBACCESS.Controls.Add(Me.LaACTu)
        Me.GBACCESS.Controls.Add(Me.LaACMo)
        Me.GBACCESS.Controls.Add(Me.LaACSu)
        Me.GBACCESS.Controls.Add(Me.CBAC_Sa0)
        Me.GBACCESS.Controls.Add(Me.CBAC_Fr0)
        Me.GBACCESS.Controls.Add(Me.CBAC_Th0)
        Me.GBACCESS.Controls.Add(Me.CBAC_We0)
        Me.GBACCESS.Controls.Add(Me.CBAC_Tu0)
        Me.GBACCESS.Controls.Add(Me.CBAC_Mo0)
        Me.GBACCESS.Controls.Add(Me.CBAC_Su0)
        Me.GBACCESS.Controls.Add(Me.TimeACON0)
        Me.GBACCESS.Controls.Add(Me.LaACOFF)
        Me.GBACCESS.Controls.Add(Me.Label46)
        Me.GBACCESS.Controls.Add(Me.LaACON)
        Me.GBACCESS.Controls.Add(Me.TimeACOFF0)
        Me.GBACCESS.Location = New System.Drawing.Point(6, 250)
        Me.GBACCESS.Margin = New System.Windows.Forms.Padding(2)
        Me.GBACCESS.Name = "GBACCESS"
        Me.GBACCESS.Padding = New System.Windows.Forms.Padding(2)
        Me.GBACCESS.Size = New System.Drawing.Size(358, 251)
        Me.GBACCESS.TabIndex = 15
        Me.GBACCESS.TabStop = False
        Me.GBACCESS.Text = "ACCESS CONTROL TIME BANDS"
        '
        'CBAC_Ho9
        '
        Me.CBAC_Ho9.AutoSize = True
        Me.CBAC_Ho9.Checked = True
        Me.CBAC_Ho9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBAC_Ho9.Location = New System.Drawing.Point(338, 207)
        Me.CBAC_Ho9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBAC_Ho9.Name = "CBAC_Ho9"
        Me.CBAC_Ho9.Size = New System.Drawing.Size(15, 14)
        Me.CBAC_Ho9.TabIndex = 168
        Me.CBAC_Ho9.UseVisualStyleBackColor = True
        '
        'CBAC_Ho8
        '
        Me.CBAC_Ho8.AutoSize = True
        Me.CBAC_Ho8.Checked = True
        Me.CBAC_Ho8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBAC_Ho8.Location = New System.Drawing.Point(338, 188)
        Me.CBAC_Ho8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBAC_Ho8.Name = "CBAC_Ho8"
        Me.CBAC_Ho8.Size = New System.Drawing.Size(15, 14)
        Me.CBAC_Ho8.TabIndex = 167
        Me.CBAC_Ho8.UseVisualStyleBackColor = True
        '
        'CBAC_Ho7
        '
        Me.CBAC_Ho7.AutoSize = True
        Me.CBAC_Ho7.Checked = True
        Me.CBAC_Ho7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBAC_Ho7.Location = New System.Drawing.Point(338, 168)
        Me.CBAC_Ho7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBAC_Ho7.Name = "CBAC_Ho7"
        Me.CBAC_Ho7.Size = New System.Drawing.Size(15, 14)
        Me.CBAC_Ho7.TabIndex = 166
        Me.CBAC_Ho7.UseVisualStyleBackColor = True
        '
        'CBAC_Ho6
        '
        Me.CBAC_Ho6.AutoSize = True
        Me.CBAC_Ho6.Checked = True
        Me.CBAC_Ho6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBAC_Ho6.Location = New System.Drawing.Point(338, 149)
        Me.CBAC_Ho6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBAC_Ho6.Name = "CBAC_Ho6"
        Me.CBAC_Ho6.Size = New System.Drawing.Size(15, 14)
        Me.CBAC_Ho6.TabIndex = 165
        Me.CBAC_Ho6.UseVisualStyleBackColor = True
        '
        'CBAC_Ho5
        '
        Me.CBAC_Ho5.AutoSize = True
        Me.CBAC_Ho5.Checked = True
        Me.CBAC_Ho5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBAC_Ho5.Location = New System.Drawing.Point(338, 129)
        Me.CBAC_Ho5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBAC_Ho5.Name = "CBAC_Ho5"
        Me.CBAC_Ho5.Size = New System.Drawing.Size(15, 14)
        Me.CBAC_Ho5.TabIndex = 164
        Me.CBAC_Ho5.UseVisualStyleBackColor = True
        '
        'CBAC_Ho4
        '
        Me.CBAC_Ho4.AutoSize = True
        Me.CBAC_Ho4.Checked = True
        Me.CBAC_Ho4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBAC_Ho4.Location = New System.Drawing.Point(338, 110)
        Me.CBAC_Ho4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBAC_Ho4.Name = "CBAC_Ho4"
        Me.CBAC_Ho4.Size = New System.Drawing.Size(15, 14)
        Me.CBAC_Ho4.TabIndex = 163
        Me.CBAC_Ho4.UseVisualStyleBackColor = True
        '
        'CBAC_Ho3
        '
        Me.CBAC_Ho3.AutoSize = True
        Me.CBAC_Ho3.Checked = True
        Me.CBAC_Ho3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBAC_Ho3.Location = New System.Drawing.Point(338, 90)
        Me.CBAC_Ho3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBAC_Ho3.Name = "CBAC_Ho3"
        Me.CBAC_Ho3.Size = New System.Drawing.Size(15, 14)
        Me.CBAC_Ho3.TabIndex = 162
        Me.CBAC_Ho3.UseVisualStyleBackColor = True
        '
        'CBAC_Ho2
        '
        Me.CBAC_Ho2.AutoSize = True
        Me.CBAC_Ho2.Checked = True
        Me.CBAC_Ho2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBAC_Ho2.Location = New System.Drawing.Point(338, 71)
        Me.CBAC_Ho2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBAC_Ho2.Name = "CBAC_Ho2"
        Me.CBAC_Ho2.Size = New System.Drawing.Size(15, 14)
        Me.CBAC_Ho2.TabIndex = 161
        Me.CBAC_Ho2.UseVisualStyleBackColor = True
        '
        'CBAC_Ho1
        '
        Me.CBAC_Ho1.AutoSize = True
        Me.CBAC_Ho1.Checked = True
        Me.CBAC_Ho1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBAC_Ho1.Location = New System.Drawing.Point(338, 51)
        Me.CBAC_Ho1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBAC_Ho1.Name = "CBAC_Ho1"
        Me.CBAC_Ho1.Size = New System.Drawing.Size(15, 14)
        Me.CBAC_Ho1.TabIndex = 160
        Me.CBAC_Ho1.UseVisualStyleBackColor = True
        '
        'LaACHo
        '
        Me.LaACHo.AutoSize = True
        Me.LaACHo.Location = New System.Drawing.Point(335, 16)
        Me.LaACHo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaACHo.Name = "LaACHo"
        Me.LaACHo.Size = New System.Drawing.Size(21, 13)
        Me.LaACHo.TabIndex = 159
        Me.LaACHo.Text = "Ho"
        Me.LaACHo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBAC_Ho0
        '
        Me.CBAC_Ho0.AutoSize = True
        Me.CBAC_Ho0.Checked = True
        Me.CBAC_Ho0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBAC_Ho0.Location = New System.Drawing.Point(338, 32)
        Me.CBAC_Ho0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBAC_Ho0.Name = "CBAC_Ho0"
        Me.CBAC_Ho0.Size = New System.Drawing.Size(15, 14)
        Me.CBAC_Ho0.TabIndex = 158
        Me.CBAC_Ho0.UseVisualStyleBackColor = True
        '
        'CBAC_Sa9
        '
        Me.CBAC_Sa9.AutoSize = True
        Me.CBAC_Sa9.Checked = True
        Me.CBAC_Sa9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBAC_Sa9.Location = New System.Drawing.Point(311, 207)
        Me.CBAC_Sa9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBAC_Sa9.Name = "CBAC_Sa9"
        Me.CBAC_Sa9.Size = New System.Drawing.Size(15, 14)
        Me.CBAC_Sa9.TabIndex = 157
        Me.CBAC_Sa9.UseVisualStyleBackColor = True
        '
        'CBAC_Fr9
        '
        Me.CBAC_Fr9.AutoSize = True
        Me.CBAC_Fr9.Checked = True
        Me.CBAC_Fr9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBAC_Fr9.Location = New System.Drawing.Point(285, 207)
        Me.CBAC_Fr9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBAC_Fr9.Name = "CBAC_Fr9"
        Me.CBAC_Fr9.Size = New System.Drawing.Size(15, 14)
        Me.CBAC_Fr9.TabIndex = 156
        Me.CBAC_Fr9.UseVisualStyleBackColor = True
        '
        'CBAC_Th9
        '
        Me.CBAC_Th9.AutoSize = True
        Me.CBAC_Th9.Checked = True
        Me.CBAC_Th9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBAC_Th9.Location = New System.Drawing.Point(259, 207)
        Me.CBAC_Th9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBAC_Th9.Name = "CBAC_Th9"
        Me.CBAC_Th9.Size = New System.Drawing.Size(15, 14)
        Me.CBAC_Th9.TabIndex = 155
        Me.CBAC_Th9.UseVisualStyleBackColor = True
        '
        'CBAC_We9
        '
        Me.CBAC_We9.AutoSize = True
        Me.CBAC_We9.Checked = True
        Me.CBAC_We9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBAC_We9.Location = New System.Drawing.Point(234, 207)
        Me.CBAC_We9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBAC_We9.Name = "CBAC_We9"
        Me.CBAC_We9.Size = New System.Drawing.Size(15, 14)
        Me.CBAC_We9.TabIndex = 154
        Me.CBAC_We9.UseVisualStyleBackColor = True
        '
        'CBAC_Tu9
        '
        Me.CBAC_Tu9.AutoSize = True
        Me.CBAC_Tu9.Checked = True
        Me.CBAC_Tu9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBAC_Tu9.Location = New System.Drawing.Point(209, 207)
        Me.CBAC_Tu9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBAC_Tu9.Name = "CBAC_Tu9"
        Me.CBAC_Tu9.Size = New System.Drawing.Size(15, 14)
        Me.CBAC_Tu9.TabIndex = 153
        Me.CBAC_Tu9.UseVisualStyleBackColor = True
        '
        'CBAC_Mo9
        '
        Me.CBAC_Mo9.AutoSize = True
        Me.CBAC_Mo9.Checked = True
        Me.CBAC_Mo9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBAC_Mo9.Location = New System.Drawing.Point(183, 207)
        Me.CBAC_Mo9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBAC_Mo9.Name = "CBAC_Mo9"
        Me.CBAC_Mo9.Size = New System.Drawing.Size(15, 14)
        Me.CBAC_Mo9.TabIndex = 152
        Me.CBAC_Mo9.UseVisualStyleBackColor = True
        '
        'CBAC_Su9
        '
        Me.CBAC_Su9.AutoSize = True
        Me.CBAC_Su9.Checked = True
        Me.CBAC_Su9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBAC_Su9.Location = New System.Drawing.Point(157, 207)
        Me.CBAC_Su9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBAC_Su9.Name = "CBAC_Su9"
        Me.CBAC_Su9.Size = New System.Drawing.Size(15, 14)
        Me.CBAC_Su9.TabIndex = 151
        Me.CBAC_Su9.UseVisualStyleBackColor = True
        '
        'TimeACON9
        '
        Me.TimeACON9.CustomFormat = "HH:mm"
        Me.TimeACON9.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeACON9.Location = New System.Drawing.Point(26, 205)
        Me.TimeACON9.Name = "TimeACON9"
        Me.TimeACON9.ShowUpDown = True
        Me.TimeACON9.Size = New System.Drawing.Size(50, 20)
        Me.TimeACON9.TabIndex = 149
        Me.TimeACON9.Value = New Date(2011, 3, 24, 0, 0, 0, 0)
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 207)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(13, 13)
        Me.Label22.TabIndex = 148
        Me.Label22.Text = "9"
        '
        'TimeACOFF9
        '
        Me.TimeACOFF9.CustomFormat = "HH:mm"
        Me.TimeACOFF9.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeACOFF9.Location = New System.Drawing.Point(93, 205)
        Me.TimeACOFF9.Name = "TimeACOFF9"
        Me.TimeACOFF9.ShowUpDown = True
        Me.TimeACOFF9.Size = New System.Drawing.Size(50, 20)
        Me.TimeACOFF9.TabIndex = 150
        Me.TimeACOFF9.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'CBAC_Sa8
        '
        Me.CBAC_Sa8.AutoSize = True
        Me.CBAC_Sa8.Checked = True
        Me.CBAC_Sa8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBAC_Sa8.Location = New System.Drawing.Point(311, 188)
        Me.CBAC_Sa8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBAC_Sa8.Name = "CBAC_Sa8"
        Me.CBAC_Sa8.Size = New System.Drawing.Size(15, 14)
        Me.CBAC_Sa8.TabIndex = 143
        Me.CBAC_Sa8.UseVisualStyleBackColor = True
        '
        'CBAC_Fr8
        '
        Me.CBAC_Fr8.AutoSize = True
        Me.CBAC_Fr8.Checked = True
        Me.CBAC_Fr8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBAC_Fr8.Location = New System.Drawing.Point(285, 188)
        Me.CBAC_Fr8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBAC_Fr8.Name = "CBAC_Fr8"
        Me.CBAC_Fr8.Size = New System.Drawing.Size(15, 14)
        Me.CBAC_Fr8.TabIndex = 142
        Me.CBAC_Fr8.UseVisualStyleBackColor = True
        '
        'CBAC_Th8
        '
        Me.CBAC_Th8.AutoSize = True
        Me.CBAC_Th8.Checked = True
        Me.CBAC_Th8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBAC_Th8.Location = New System.Drawing.Point(259, 188)
        Me.CBAC_Th8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBAC_Th8.Name = "CBAC_Th8"
        Me.CBAC_Th8.Size = New System.Drawing.Size(15, 14)
        Me.CBAC_Th8.TabIndex = 141
        Me.CBAC_Th8.UseVisualStyleBackColor = True
        '
        'CBAC_We8
        '
        Me.CBAC_We8.AutoSize = True
        Me.CBAC_We8.Checked = True
        Me.CBAC_We8.CheckState = System.Windows.Forms.CheckState.Checked
    End Sub

End Class
