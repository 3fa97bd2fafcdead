Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        CBAC_We8.Location = New System.Drawing.Point(234, 188)
        CBAC_We8.Margin = New System.Windows.Forms.Padding(2)
        CBAC_We8.Name = "CBAC_We8"
        CBAC_We8.Size = New System.Drawing.Size(15, 14)
        CBAC_We8.TabIndex = 140
        CBAC_We8.UseVisualStyleBackColor = True
        '
        'CBAC_Tu8
        '
        CBAC_Tu8.AutoSize = True
        CBAC_Tu8.Checked = True
        CBAC_Tu8.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Tu8.Location = New System.Drawing.Point(209, 188)
        CBAC_Tu8.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Tu8.Name = "CBAC_Tu8"
        CBAC_Tu8.Size = New System.Drawing.Size(15, 14)
        CBAC_Tu8.TabIndex = 139
        CBAC_Tu8.UseVisualStyleBackColor = True
        '
        'CBAC_Mo8
        '
        CBAC_Mo8.AutoSize = True
        CBAC_Mo8.Checked = True
        CBAC_Mo8.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Mo8.Location = New System.Drawing.Point(183, 188)
        CBAC_Mo8.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Mo8.Name = "CBAC_Mo8"
        CBAC_Mo8.Size = New System.Drawing.Size(15, 14)
        CBAC_Mo8.TabIndex = 138
        CBAC_Mo8.UseVisualStyleBackColor = True
        '
        'CBAC_Su8
        '
        CBAC_Su8.AutoSize = True
        CBAC_Su8.Checked = True
        CBAC_Su8.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Su8.Location = New System.Drawing.Point(157, 188)
        CBAC_Su8.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Su8.Name = "CBAC_Su8"
        CBAC_Su8.Size = New System.Drawing.Size(15, 14)
        CBAC_Su8.TabIndex = 137
        CBAC_Su8.UseVisualStyleBackColor = True
        '
        'TimeACON8
        '
        TimeACON8.CustomFormat = "HH:mm"
        TimeACON8.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        TimeACON8.Location = New System.Drawing.Point(26, 185)
        TimeACON8.Name = "TimeACON8"
        TimeACON8.ShowUpDown = True
        TimeACON8.Size = New System.Drawing.Size(50, 20)
        TimeACON8.TabIndex = 135
        TimeACON8.Value = New Date(2011, 3, 24, 0, 0, 0, 0)
        '
        'Label23
        '
        Label23.AutoSize = True
        Label23.Location = New System.Drawing.Point(6, 188)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(13, 13)
        Label23.TabIndex = 134
        Label23.Text = "8"
        '
        'TimeACOFF8
        '
        TimeACOFF8.CustomFormat = "HH:mm"
        TimeACOFF8.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        TimeACOFF8.Location = New System.Drawing.Point(93, 185)
        TimeACOFF8.Name = "TimeACOFF8"
        TimeACOFF8.ShowUpDown = True
        TimeACOFF8.Size = New System.Drawing.Size(50, 20)
        TimeACOFF8.TabIndex = 136
        TimeACOFF8.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'CBAC_Sa7
        '
        CBAC_Sa7.AutoSize = True
        CBAC_Sa7.Checked = True
        CBAC_Sa7.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Sa7.Location = New System.Drawing.Point(311, 168)
        CBAC_Sa7.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Sa7.Name = "CBAC_Sa7"
        CBAC_Sa7.Size = New System.Drawing.Size(15, 14)
        CBAC_Sa7.TabIndex = 129
        CBAC_Sa7.UseVisualStyleBackColor = True
        '
        'CBAC_Fr7
        '
        CBAC_Fr7.AutoSize = True
        CBAC_Fr7.Checked = True
        CBAC_Fr7.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Fr7.Location = New System.Drawing.Point(285, 168)
        CBAC_Fr7.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Fr7.Name = "CBAC_Fr7"
        CBAC_Fr7.Size = New System.Drawing.Size(15, 14)
        CBAC_Fr7.TabIndex = 128
        CBAC_Fr7.UseVisualStyleBackColor = True
        '
        'CBAC_Th7
        '
        CBAC_Th7.AutoSize = True
        CBAC_Th7.Checked = True
        CBAC_Th7.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Th7.Location = New System.Drawing.Point(259, 168)
        CBAC_Th7.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Th7.Name = "CBAC_Th7"
        CBAC_Th7.Size = New System.Drawing.Size(15, 14)
        CBAC_Th7.TabIndex = 127
        CBAC_Th7.UseVisualStyleBackColor = True
        '
        'CBAC_We7
        '
        CBAC_We7.AutoSize = True
        CBAC_We7.Checked = True
        CBAC_We7.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_We7.Location = New System.Drawing.Point(234, 168)
        CBAC_We7.Margin = New System.Windows.Forms.Padding(2)
        CBAC_We7.Name = "CBAC_We7"
        CBAC_We7.Size = New System.Drawing.Size(15, 14)
        CBAC_We7.TabIndex = 126
        CBAC_We7.UseVisualStyleBackColor = True
        '
        'CBAC_Tu7
        '
        CBAC_Tu7.AutoSize = True
        CBAC_Tu7.Checked = True
        CBAC_Tu7.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Tu7.Location = New System.Drawing.Point(209, 168)
        CBAC_Tu7.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Tu7.Name = "CBAC_Tu7"
        CBAC_Tu7.Size = New System.Drawing.Size(15, 14)
        CBAC_Tu7.TabIndex = 125
        CBAC_Tu7.UseVisualStyleBackColor = True
        '
        'CBAC_Mo7
        '
        CBAC_Mo7.AutoSize = True
        CBAC_Mo7.Checked = True
        CBAC_Mo7.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Mo7.Location = New System.Drawing.Point(183, 168)
        CBAC_Mo7.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Mo7.Name = "CBAC_Mo7"
        CBAC_Mo7.Size = New System.Drawing.Size(15, 14)
        CBAC_Mo7.TabIndex = 124
        CBAC_Mo7.UseVisualStyleBackColor = True
        '
        'CBAC_Su7
        '
        CBAC_Su7.AutoSize = True
        CBAC_Su7.Checked = True
        CBAC_Su7.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Su7.Location = New System.Drawing.Point(157, 168)
        CBAC_Su7.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Su7.Name = "CBAC_Su7"
        CBAC_Su7.Size = New System.Drawing.Size(15, 14)
        CBAC_Su7.TabIndex = 123
        CBAC_Su7.UseVisualStyleBackColor = True
        '
        'TimeACON7
        '
        TimeACON7.CustomFormat = "HH:mm"
        TimeACON7.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        TimeACON7.Location = New System.Drawing.Point(26, 166)
        TimeACON7.Name = "TimeACON7"
        TimeACON7.ShowUpDown = True
        TimeACON7.Size = New System.Drawing.Size(50, 20)
        TimeACON7.TabIndex = 121
        TimeACON7.Value = New Date(2011, 3, 24, 0, 0, 0, 0)
        '
        'Label24
        '
        Label24.AutoSize = True
        Label24.Location = New System.Drawing.Point(6, 168)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(13, 13)
        Label24.TabIndex = 120
        Label24.Text = "7"
        '
        'TimeACOFF7
        '
        TimeACOFF7.CustomFormat = "HH:mm"
        TimeACOFF7.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        TimeACOFF7.Location = New System.Drawing.Point(93, 166)
        TimeACOFF7.Name = "TimeACOFF7"
        TimeACOFF7.ShowUpDown = True
        TimeACOFF7.Size = New System.Drawing.Size(50, 20)
        TimeACOFF7.TabIndex = 122
        TimeACOFF7.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'CBAC_Sa6
        '
        CBAC_Sa6.AutoSize = True
        CBAC_Sa6.Checked = True
        CBAC_Sa6.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Sa6.Location = New System.Drawing.Point(311, 149)
        CBAC_Sa6.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Sa6.Name = "CBAC_Sa6"
        CBAC_Sa6.Size = New System.Drawing.Size(15, 14)
        CBAC_Sa6.TabIndex = 115
        CBAC_Sa6.UseVisualStyleBackColor = True
        '
        'CBAC_Fr6
        '
        CBAC_Fr6.AutoSize = True
        CBAC_Fr6.Checked = True
        CBAC_Fr6.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Fr6.Location = New System.Drawing.Point(285, 149)
        CBAC_Fr6.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Fr6.Name = "CBAC_Fr6"
        CBAC_Fr6.Size = New System.Drawing.Size(15, 14)
        CBAC_Fr6.TabIndex = 114
        CBAC_Fr6.UseVisualStyleBackColor = True
        '
        'CBAC_Th6
        '
        CBAC_Th6.AutoSize = True
        CBAC_Th6.Checked = True
        CBAC_Th6.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Th6.Location = New System.Drawing.Point(259, 149)
        CBAC_Th6.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Th6.Name = "CBAC_Th6"
        CBAC_Th6.Size = New System.Drawing.Size(15, 14)
        CBAC_Th6.TabIndex = 113
        CBAC_Th6.UseVisualStyleBackColor = True
        '
        'CBAC_We6
        '
        CBAC_We6.AutoSize = True
        CBAC_We6.Checked = True
        CBAC_We6.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_We6.Location = New System.Drawing.Point(234, 149)
        CBAC_We6.Margin = New System.Windows.Forms.Padding(2)
        CBAC_We6.Name = "CBAC_We6"
        CBAC_We6.Size = New System.Drawing.Size(15, 14)
        CBAC_We6.TabIndex = 112
        CBAC_We6.UseVisualStyleBackColor = True
        '
        'CBAC_Tu6
        '
        CBAC_Tu6.AutoSize = True
        CBAC_Tu6.Checked = True
        CBAC_Tu6.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Tu6.Location = New System.Drawing.Point(209, 149)
        CBAC_Tu6.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Tu6.Name = "CBAC_Tu6"
        CBAC_Tu6.Size = New System.Drawing.Size(15, 14)
        CBAC_Tu6.TabIndex = 111
        CBAC_Tu6.UseVisualStyleBackColor = True
        '
        'CBAC_Mo6
        '
        CBAC_Mo6.AutoSize = True
        CBAC_Mo6.Checked = True
        CBAC_Mo6.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Mo6.Location = New System.Drawing.Point(183, 149)
        CBAC_Mo6.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Mo6.Name = "CBAC_Mo6"
        CBAC_Mo6.Size = New System.Drawing.Size(15, 14)
        CBAC_Mo6.TabIndex = 110
        CBAC_Mo6.UseVisualStyleBackColor = True
        '
        'CBAC_Su6
        '
        CBAC_Su6.AutoSize = True
        CBAC_Su6.Checked = True
        CBAC_Su6.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Su6.Location = New System.Drawing.Point(157, 149)
        CBAC_Su6.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Su6.Name = "CBAC_Su6"
        CBAC_Su6.Size = New System.Drawing.Size(15, 14)
        CBAC_Su6.TabIndex = 109
        CBAC_Su6.UseVisualStyleBackColor = True
        '
        'TimeACON6
        '
        TimeACON6.CustomFormat = "HH:mm"
        TimeACON6.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        TimeACON6.Location = New System.Drawing.Point(26, 146)
        TimeACON6.Name = "TimeACON6"
        TimeACON6.ShowUpDown = True
        TimeACON6.Size = New System.Drawing.Size(50, 20)
        TimeACON6.TabIndex = 107
        TimeACON6.Value = New Date(2011, 3, 24, 0, 0, 0, 0)
        '
        'Label25
        '
        Label25.AutoSize = True
        Label25.Location = New System.Drawing.Point(6, 149)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(13, 13)
        Label25.TabIndex = 106
        Label25.Text = "6"
        '
        'TimeACOFF6
        '
        TimeACOFF6.CustomFormat = "HH:mm"
        TimeACOFF6.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        TimeACOFF6.Location = New System.Drawing.Point(93, 146)
        TimeACOFF6.Name = "TimeACOFF6"
        TimeACOFF6.ShowUpDown = True
        TimeACOFF6.Size = New System.Drawing.Size(50, 20)
        TimeACOFF6.TabIndex = 108
        TimeACOFF6.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'CBAC_Sa5
        '
        CBAC_Sa5.AutoSize = True
        CBAC_Sa5.Checked = True
        CBAC_Sa5.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Sa5.Location = New System.Drawing.Point(311, 129)
        CBAC_Sa5.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Sa5.Name = "CBAC_Sa5"
        CBAC_Sa5.Size = New System.Drawing.Size(15, 14)
        CBAC_Sa5.TabIndex = 101
        CBAC_Sa5.UseVisualStyleBackColor = True
        '
        'CBAC_Fr5
        '
        CBAC_Fr5.AutoSize = True
        CBAC_Fr5.Checked = True
        CBAC_Fr5.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Fr5.Location = New System.Drawing.Point(285, 129)
        CBAC_Fr5.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Fr5.Name = "CBAC_Fr5"
        CBAC_Fr5.Size = New System.Drawing.Size(15, 14)
        CBAC_Fr5.TabIndex = 100
        CBAC_Fr5.UseVisualStyleBackColor = True
        '
        'CBAC_Th5
        '
        CBAC_Th5.AutoSize = True
        CBAC_Th5.Checked = True
        CBAC_Th5.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Th5.Location = New System.Drawing.Point(259, 129)
        CBAC_Th5.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Th5.Name = "CBAC_Th5"
        CBAC_Th5.Size = New System.Drawing.Size(15, 14)
        CBAC_Th5.TabIndex = 99
        CBAC_Th5.UseVisualStyleBackColor = True
        '
        'CBAC_We5
        '
        CBAC_We5.AutoSize = True
        CBAC_We5.Checked = True
        CBAC_We5.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_We5.Location = New System.Drawing.Point(234, 129)
        CBAC_We5.Margin = New System.Windows.Forms.Padding(2)
        CBAC_We5.Name = "CBAC_We5"
        CBAC_We5.Size = New System.Drawing.Size(15, 14)
        CBAC_We5.TabIndex = 98
        CBAC_We5.UseVisualStyleBackColor = True
        '
        'CBAC_Tu5
        '
        CBAC_Tu5.AutoSize = True
        CBAC_Tu5.Checked = True
        CBAC_Tu5.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Tu5.Location = New System.Drawing.Point(209, 129)
        CBAC_Tu5.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Tu5.Name = "CBAC_Tu5"
        CBAC_Tu5.Size = New System.Drawing.Size(15, 14)
        CBAC_Tu5.TabIndex = 97
        CBAC_Tu5.UseVisualStyleBackColor = True
        '
        'CBAC_Mo5
        '
        CBAC_Mo5.AutoSize = True
        CBAC_Mo5.Checked = True
        CBAC_Mo5.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Mo5.Location = New System.Drawing.Point(183, 129)
        CBAC_Mo5.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Mo5.Name = "CBAC_Mo5"
        CBAC_Mo5.Size = New System.Drawing.Size(15, 14)
        CBAC_Mo5.TabIndex = 96
        CBAC_Mo5.UseVisualStyleBackColor = True
        '
        'CBAC_Su5
        '
        CBAC_Su5.AutoSize = True
        CBAC_Su5.Checked = True
        CBAC_Su5.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Su5.Location = New System.Drawing.Point(157, 129)
        CBAC_Su5.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Su5.Name = "CBAC_Su5"
        CBAC_Su5.Size = New System.Drawing.Size(15, 14)
        CBAC_Su5.TabIndex = 95
        CBAC_Su5.UseVisualStyleBackColor = True
        '
        'TimeACON5
        '
        TimeACON5.CustomFormat = "HH:mm"
        TimeACON5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        TimeACON5.Location = New System.Drawing.Point(26, 127)
        TimeACON5.Name = "TimeACON5"
        TimeACON5.ShowUpDown = True
        TimeACON5.Size = New System.Drawing.Size(50, 20)
        TimeACON5.TabIndex = 93
        TimeACON5.Value = New Date(2011, 3, 24, 0, 0, 0, 0)
        '
        'Label26
        '
        Label26.AutoSize = True
        Label26.Location = New System.Drawing.Point(6, 129)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(13, 13)
        Label26.TabIndex = 92
        Label26.Text = "5"
        '
        'TimeACOFF5
        '
        TimeACOFF5.CustomFormat = "HH:mm"
        TimeACOFF5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        TimeACOFF5.Location = New System.Drawing.Point(93, 127)
        TimeACOFF5.Name = "TimeACOFF5"
        TimeACOFF5.ShowUpDown = True
        TimeACOFF5.Size = New System.Drawing.Size(50, 20)
        TimeACOFF5.TabIndex = 94
        TimeACOFF5.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'CBAC_Sa4
        '
        CBAC_Sa4.AutoSize = True
        CBAC_Sa4.Checked = True
        CBAC_Sa4.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Sa4.Location = New System.Drawing.Point(311, 110)
        CBAC_Sa4.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Sa4.Name = "CBAC_Sa4"
        CBAC_Sa4.Size = New System.Drawing.Size(15, 14)
        CBAC_Sa4.TabIndex = 87
        CBAC_Sa4.UseVisualStyleBackColor = True
        '
        'CBAC_Fr4
        '
        CBAC_Fr4.AutoSize = True
        CBAC_Fr4.Checked = True
        CBAC_Fr4.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Fr4.Location = New System.Drawing.Point(285, 110)
        CBAC_Fr4.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Fr4.Name = "CBAC_Fr4"
        CBAC_Fr4.Size = New System.Drawing.Size(15, 14)
        CBAC_Fr4.TabIndex = 86
        CBAC_Fr4.UseVisualStyleBackColor = True
        '
        'CBAC_Th4
        '
        CBAC_Th4.AutoSize = True
        CBAC_Th4.Checked = True
        CBAC_Th4.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Th4.Location = New System.Drawing.Point(259, 110)
        CBAC_Th4.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Th4.Name = "CBAC_Th4"
        CBAC_Th4.Size = New System.Drawing.Size(15, 14)
        CBAC_Th4.TabIndex = 85
        CBAC_Th4.UseVisualStyleBackColor = True
        '
        'CBAC_We4
        '
        CBAC_We4.AutoSize = True
        CBAC_We4.Checked = True
        CBAC_We4.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_We4.Location = New System.Drawing.Point(234, 110)
        CBAC_We4.Margin = New System.Windows.Forms.Padding(2)
        CBAC_We4.Name = "CBAC_We4"
        CBAC_We4.Size = New System.Drawing.Size(15, 14)
        CBAC_We4.TabIndex = 84
        CBAC_We4.UseVisualStyleBackColor = True
        '
        'CBAC_Tu4
        '
        CBAC_Tu4.AutoSize = True
        CBAC_Tu4.Checked = True
        CBAC_Tu4.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Tu4.Location = New System.Drawing.Point(209, 110)
        CBAC_Tu4.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Tu4.Name = "CBAC_Tu4"
        CBAC_Tu4.Size = New System.Drawing.Size(15, 14)
        CBAC_Tu4.TabIndex = 83
        CBAC_Tu4.UseVisualStyleBackColor = True
        '
        'CBAC_Mo4
        '
        CBAC_Mo4.AutoSize = True
        CBAC_Mo4.Checked = True
        CBAC_Mo4.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Mo4.Location = New System.Drawing.Point(183, 110)
        CBAC_Mo4.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Mo4.Name = "CBAC_Mo4"
        CBAC_Mo4.Size = New System.Drawing.Size(15, 14)
        CBAC_Mo4.TabIndex = 82
        CBAC_Mo4.UseVisualStyleBackColor = True
        '
        'CBAC_Su4
        '
        CBAC_Su4.AutoSize = True
        CBAC_Su4.Checked = True
        CBAC_Su4.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Su4.Location = New System.Drawing.Point(157, 110)
        CBAC_Su4.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Su4.Name = "CBAC_Su4"
        CBAC_Su4.Size = New System.Drawing.Size(15, 14)
        CBAC_Su4.TabIndex = 81
        CBAC_Su4.UseVisualStyleBackColor = True
        '
        'TimeACON4
        '
        TimeACON4.CustomFormat = "HH:mm"
        TimeACON4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        TimeACON4.Location = New System.Drawing.Point(26, 107)
        TimeACON4.Name = "TimeACON4"
        TimeACON4.ShowUpDown = True
        TimeACON4.Size = New System.Drawing.Size(50, 20)
        TimeACON4.TabIndex = 79
        TimeACON4.Value = New Date(2011, 3, 24, 0, 0, 0, 0)
        '
        'Label27
        '
        Label27.AutoSize = True
        Label27.Location = New System.Drawing.Point(6, 110)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(13, 13)
        Label27.TabIndex = 78
        Label27.Text = "4"
        '
        'TimeACOFF4
        '
        TimeACOFF4.CustomFormat = "HH:mm"
        TimeACOFF4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        TimeACOFF4.Location = New System.Drawing.Point(93, 107)
        TimeACOFF4.Name = "TimeACOFF4"
        TimeACOFF4.ShowUpDown = True
        TimeACOFF4.Size = New System.Drawing.Size(50, 20)
        TimeACOFF4.TabIndex = 80
        TimeACOFF4.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'CBAC_Sa3
        '
        CBAC_Sa3.AutoSize = True
        CBAC_Sa3.Checked = True
        CBAC_Sa3.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Sa3.Location = New System.Drawing.Point(311, 90)
        CBAC_Sa3.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Sa3.Name = "CBAC_Sa3"
        CBAC_Sa3.Size = New System.Drawing.Size(15, 14)
        CBAC_Sa3.TabIndex = 73
        CBAC_Sa3.UseVisualStyleBackColor = True
        '
        'CBAC_Fr3
        '
        CBAC_Fr3.AutoSize = True
        CBAC_Fr3.Checked = True
        CBAC_Fr3.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Fr3.Location = New System.Drawing.Point(285, 90)
        CBAC_Fr3.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Fr3.Name = "CBAC_Fr3"
        CBAC_Fr3.Size = New System.Drawing.Size(15, 14)
        CBAC_Fr3.TabIndex = 72
        CBAC_Fr3.UseVisualStyleBackColor = True
        '
        'CBAC_Th3
        '
        CBAC_Th3.AutoSize = True
        CBAC_Th3.Checked = True
        CBAC_Th3.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Th3.Location = New System.Drawing.Point(259, 90)
        CBAC_Th3.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Th3.Name = "CBAC_Th3"
        CBAC_Th3.Size = New System.Drawing.Size(15, 14)
        CBAC_Th3.TabIndex = 71
        CBAC_Th3.UseVisualStyleBackColor = True
        '
        'CBAC_We3
        '
        CBAC_We3.AutoSize = True
        CBAC_We3.Checked = True
        CBAC_We3.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_We3.Location = New System.Drawing.Point(234, 90)
        CBAC_We3.Margin = New System.Windows.Forms.Padding(2)
        CBAC_We3.Name = "CBAC_We3"
        CBAC_We3.Size = New System.Drawing.Size(15, 14)
        CBAC_We3.TabIndex = 70
        CBAC_We3.UseVisualStyleBackColor = True
        '
        'CBAC_Tu3
        '
        CBAC_Tu3.AutoSize = True
        CBAC_Tu3.Checked = True
        CBAC_Tu3.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Tu3.Location = New System.Drawing.Point(209, 90)
        CBAC_Tu3.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Tu3.Name = "CBAC_Tu3"
        CBAC_Tu3.Size = New System.Drawing.Size(15, 14)
        CBAC_Tu3.TabIndex = 69
        CBAC_Tu3.UseVisualStyleBackColor = True
        '
        'CBAC_Mo3
        '
        CBAC_Mo3.AutoSize = True
        CBAC_Mo3.Checked = True
        CBAC_Mo3.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Mo3.Location = New System.Drawing.Point(183, 90)
        CBAC_Mo3.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Mo3.Name = "CBAC_Mo3"
        CBAC_Mo3.Size = New System.Drawing.Size(15, 14)
        CBAC_Mo3.TabIndex = 68
        CBAC_Mo3.UseVisualStyleBackColor = True
        '
        'CBAC_Su3
        '
        CBAC_Su3.AutoSize = True
        CBAC_Su3.Checked = True
        CBAC_Su3.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Su3.Location = New System.Drawing.Point(157, 90)
        CBAC_Su3.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Su3.Name = "CBAC_Su3"
        CBAC_Su3.Size = New System.Drawing.Size(15, 14)
        CBAC_Su3.TabIndex = 67
        CBAC_Su3.UseVisualStyleBackColor = True
        '
        'TimeACON3
        '
        TimeACON3.CustomFormat = "HH:mm"
        TimeACON3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        TimeACON3.Location = New System.Drawing.Point(26, 88)
        TimeACON3.Name = "TimeACON3"
        TimeACON3.ShowUpDown = True
        TimeACON3.Size = New System.Drawing.Size(50, 20)
        TimeACON3.TabIndex = 65
        TimeACON3.Value = New Date(2011, 3, 24, 0, 0, 0, 0)
        '
        'Label28
        '
        Label28.AutoSize = True
        Label28.Location = New System.Drawing.Point(6, 90)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(13, 13)
        Label28.TabIndex = 64
        Label28.Text = "3"
        '
        'TimeACOFF3
        '
        TimeACOFF3.CustomFormat = "HH:mm"
        TimeACOFF3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        TimeACOFF3.Location = New System.Drawing.Point(93, 88)
        TimeACOFF3.Name = "TimeACOFF3"
        TimeACOFF3.ShowUpDown = True
        TimeACOFF3.Size = New System.Drawing.Size(50, 20)
        TimeACOFF3.TabIndex = 66
        TimeACOFF3.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'CBAC_Sa2
        '
        CBAC_Sa2.AutoSize = True
        CBAC_Sa2.Checked = True
        CBAC_Sa2.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Sa2.Location = New System.Drawing.Point(311, 71)
        CBAC_Sa2.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Sa2.Name = "CBAC_Sa2"
        CBAC_Sa2.Size = New System.Drawing.Size(15, 14)
        CBAC_Sa2.TabIndex = 59
        CBAC_Sa2.UseVisualStyleBackColor = True
        '
        'CBAC_Fr2
        '
        CBAC_Fr2.AutoSize = True
        CBAC_Fr2.Checked = True
        CBAC_Fr2.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Fr2.Location = New System.Drawing.Point(285, 71)
        CBAC_Fr2.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Fr2.Name = "CBAC_Fr2"
        CBAC_Fr2.Size = New System.Drawing.Size(15, 14)
        CBAC_Fr2.TabIndex = 58
        CBAC_Fr2.UseVisualStyleBackColor = True
        '
        'CBAC_Th2
        '
        CBAC_Th2.AutoSize = True
        CBAC_Th2.Checked = True
        CBAC_Th2.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Th2.Location = New System.Drawing.Point(259, 71)
        CBAC_Th2.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Th2.Name = "CBAC_Th2"
        CBAC_Th2.Size = New System.Drawing.Size(15, 14)
        CBAC_Th2.TabIndex = 57
        CBAC_Th2.UseVisualStyleBackColor = True
        '
        'CBAC_We2
        '
        CBAC_We2.AutoSize = True
        CBAC_We2.Checked = True
        CBAC_We2.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_We2.Location = New System.Drawing.Point(234, 71)
        CBAC_We2.Margin = New System.Windows.Forms.Padding(2)
        CBAC_We2.Name = "CBAC_We2"
        CBAC_We2.Size = New System.Drawing.Size(15, 14)
        CBAC_We2.TabIndex = 56
        CBAC_We2.UseVisualStyleBackColor = True
        '
        'CBAC_Tu2
        '
        CBAC_Tu2.AutoSize = True
        CBAC_Tu2.Checked = True
        CBAC_Tu2.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Tu2.Location = New System.Drawing.Point(209, 71)
        CBAC_Tu2.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Tu2.Name = "CBAC_Tu2"
        CBAC_Tu2.Size = New System.Drawing.Size(15, 14)
        CBAC_Tu2.TabIndex = 55
        CBAC_Tu2.UseVisualStyleBackColor = True
        '
        'CBAC_Mo2
        '
        CBAC_Mo2.AutoSize = True
        CBAC_Mo2.Checked = True
        CBAC_Mo2.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Mo2.Location = New System.Drawing.Point(183, 71)
        CBAC_Mo2.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Mo2.Name = "CBAC_Mo2"
        CBAC_Mo2.Size = New System.Drawing.Size(15, 14)
        CBAC_Mo2.TabIndex = 54
        CBAC_Mo2.UseVisualStyleBackColor = True
        '
        'CBAC_Su2
        '
        CBAC_Su2.AutoSize = True
        CBAC_Su2.Checked = True
        CBAC_Su2.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Su2.Location = New System.Drawing.Point(157, 71)
        CBAC_Su2.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Su2.Name = "CBAC_Su2"
        CBAC_Su2.Size = New System.Drawing.Size(15, 14)
        CBAC_Su2.TabIndex = 53
        CBAC_Su2.UseVisualStyleBackColor = True
        '
        'TimeACON2
        '
        TimeACON2.CustomFormat = "HH:mm"
        TimeACON2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        TimeACON2.Location = New System.Drawing.Point(26, 68)
        TimeACON2.Name = "TimeACON2"
        TimeACON2.ShowUpDown = True
        TimeACON2.Size = New System.Drawing.Size(50, 20)
        TimeACON2.TabIndex = 51
        TimeACON2.Value = New Date(2011, 3, 24, 0, 0, 0, 0)
        '
        'Label29
        '
        Label29.AutoSize = True
        Label29.Location = New System.Drawing.Point(6, 71)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(13, 13)
        Label29.TabIndex = 50
        Label29.Text = "2"
        '
        'TimeACOFF2
        '
        TimeACOFF2.CustomFormat = "HH:mm"
        TimeACOFF2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        TimeACOFF2.Location = New System.Drawing.Point(93, 68)
        TimeACOFF2.Name = "TimeACOFF2"
        TimeACOFF2.ShowUpDown = True
        TimeACOFF2.Size = New System.Drawing.Size(50, 20)
        TimeACOFF2.TabIndex = 52
        TimeACOFF2.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'CBAC_Sa1
        '
        CBAC_Sa1.AutoSize = True
        CBAC_Sa1.Checked = True
        CBAC_Sa1.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Sa1.Location = New System.Drawing.Point(311, 51)
        CBAC_Sa1.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Sa1.Name = "CBAC_Sa1"
        CBAC_Sa1.Size = New System.Drawing.Size(15, 14)
        CBAC_Sa1.TabIndex = 45
        CBAC_Sa1.UseVisualStyleBackColor = True
        '
        'CBAC_Fr1
        '
        CBAC_Fr1.AutoSize = True
        CBAC_Fr1.Checked = True
        CBAC_Fr1.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Fr1.Location = New System.Drawing.Point(285, 51)
        CBAC_Fr1.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Fr1.Name = "CBAC_Fr1"
        CBAC_Fr1.Size = New System.Drawing.Size(15, 14)
        CBAC_Fr1.TabIndex = 44
        CBAC_Fr1.UseVisualStyleBackColor = True
        '
        'CBAC_Th1
        '
        CBAC_Th1.AutoSize = True
        CBAC_Th1.Checked = True
        CBAC_Th1.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Th1.Location = New System.Drawing.Point(259, 51)
        CBAC_Th1.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Th1.Name = "CBAC_Th1"
        CBAC_Th1.Size = New System.Drawing.Size(15, 14)
        CBAC_Th1.TabIndex = 43
        CBAC_Th1.UseVisualStyleBackColor = True
        '
        'CBAC_We1
        '
        CBAC_We1.AutoSize = True
        CBAC_We1.Checked = True
        CBAC_We1.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_We1.Location = New System.Drawing.Point(234, 51)
        CBAC_We1.Margin = New System.Windows.Forms.Padding(2)
        CBAC_We1.Name = "CBAC_We1"
        CBAC_We1.Size = New System.Drawing.Size(15, 14)
        CBAC_We1.TabIndex = 42
        CBAC_We1.UseVisualStyleBackColor = True
        '
        'CBAC_Tu1
        '
        CBAC_Tu1.AutoSize = True
        CBAC_Tu1.Checked = True
        CBAC_Tu1.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Tu1.Location = New System.Drawing.Point(209, 51)
        CBAC_Tu1.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Tu1.Name = "CBAC_Tu1"
        CBAC_Tu1.Size = New System.Drawing.Size(15, 14)
        CBAC_Tu1.TabIndex = 41
        CBAC_Tu1.UseVisualStyleBackColor = True
        '
        'CBAC_Mo1
        '
        CBAC_Mo1.AutoSize = True
        CBAC_Mo1.Checked = True
        CBAC_Mo1.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Mo1.Location = New System.Drawing.Point(183, 51)
        CBAC_Mo1.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Mo1.Name = "CBAC_Mo1"
        CBAC_Mo1.Size = New System.Drawing.Size(15, 14)
        CBAC_Mo1.TabIndex = 40
        CBAC_Mo1.UseVisualStyleBackColor = True
        '
        'CBAC_Su1
        '
        CBAC_Su1.AutoSize = True
        CBAC_Su1.Checked = True
        CBAC_Su1.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Su1.Location = New System.Drawing.Point(157, 51)
        CBAC_Su1.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Su1.Name = "CBAC_Su1"
        CBAC_Su1.Size = New System.Drawing.Size(15, 14)
        CBAC_Su1.TabIndex = 39
        CBAC_Su1.UseVisualStyleBackColor = True
        '
        'TimeACON1
        '
        TimeACON1.CustomFormat = "HH:mm"
        TimeACON1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        TimeACON1.Location = New System.Drawing.Point(26, 49)
        TimeACON1.Name = "TimeACON1"
        TimeACON1.ShowUpDown = True
        TimeACON1.Size = New System.Drawing.Size(50, 20)
        TimeACON1.TabIndex = 37
        TimeACON1.Value = New Date(2011, 3, 24, 0, 0, 0, 0)
        '
        'Label30
        '
        Label30.AutoSize = True
        Label30.Location = New System.Drawing.Point(6, 51)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(13, 13)
        Label30.TabIndex = 36
        Label30.Text = "1"
        '
        'TimeACOFF1
        '
        TimeACOFF1.CustomFormat = "HH:mm"
        TimeACOFF1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        TimeACOFF1.Location = New System.Drawing.Point(93, 49)
        TimeACOFF1.Name = "TimeACOFF1"
        TimeACOFF1.ShowUpDown = True
        TimeACOFF1.Size = New System.Drawing.Size(50, 20)
        TimeACOFF1.TabIndex = 38
        TimeACOFF1.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'LaACSa
        '
        LaACSa.AutoSize = True
        LaACSa.Location = New System.Drawing.Point(308, 16)
        LaACSa.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        LaACSa.Name = "LaACSa"
        LaACSa.Size = New System.Drawing.Size(20, 13)
        LaACSa.TabIndex = 27
        LaACSa.Text = "Sa"
        LaACSa.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaACFr
        '
        LaACFr.AutoSize = True
        LaACFr.Location = New System.Drawing.Point(283, 16)
        LaACFr.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        LaACFr.Name = "LaACFr"
        LaACFr.Size = New System.Drawing.Size(16, 13)
        LaACFr.TabIndex = 26
        LaACFr.Text = "Fr"
        LaACFr.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaACTh
        '
        LaACTh.AutoSize = True
        LaACTh.Location = New System.Drawing.Point(257, 16)
        LaACTh.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        LaACTh.Name = "LaACTh"
        LaACTh.Size = New System.Drawing.Size(20, 13)
        LaACTh.TabIndex = 25
        LaACTh.Text = "Th"
        LaACTh.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaACWe
        '
        LaACWe.AutoSize = True
        LaACWe.Location = New System.Drawing.Point(232, 16)
        LaACWe.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        LaACWe.Name = "LaACWe"
        LaACWe.Size = New System.Drawing.Size(24, 13)
        LaACWe.TabIndex = 24
        LaACWe.Text = "We"
        LaACWe.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaACTu
        '
        LaACTu.AutoSize = True
        LaACTu.Location = New System.Drawing.Point(206, 16)
        LaACTu.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        LaACTu.Name = "LaACTu"
        LaACTu.Size = New System.Drawing.Size(20, 13)
        LaACTu.TabIndex = 23
        LaACTu.Text = "Tu"
        LaACTu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaACMo
        '
        LaACMo.AutoSize = True
        LaACMo.Location = New System.Drawing.Point(179, 16)
        LaACMo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        LaACMo.Name = "LaACMo"
        LaACMo.Size = New System.Drawing.Size(22, 13)
        LaACMo.TabIndex = 22
        LaACMo.Text = "Mo"
        LaACMo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaACSu
        '
        LaACSu.AutoSize = True
        LaACSu.Location = New System.Drawing.Point(155, 16)
        LaACSu.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        LaACSu.Name = "LaACSu"
        LaACSu.Size = New System.Drawing.Size(20, 13)
        LaACSu.TabIndex = 21
        LaACSu.Text = "Su"
        LaACSu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBAC_Sa0
        '
        CBAC_Sa0.AutoSize = True
        CBAC_Sa0.Checked = True
        CBAC_Sa0.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Sa0.Location = New System.Drawing.Point(311, 32)
        CBAC_Sa0.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Sa0.Name = "CBAC_Sa0"
        CBAC_Sa0.Size = New System.Drawing.Size(15, 14)
        CBAC_Sa0.TabIndex = 20
        CBAC_Sa0.UseVisualStyleBackColor = True
        '
        'CBAC_Fr0
        '
        CBAC_Fr0.AutoSize = True
        CBAC_Fr0.Checked = True
        CBAC_Fr0.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Fr0.Location = New System.Drawing.Point(285, 32)
        CBAC_Fr0.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Fr0.Name = "CBAC_Fr0"
        CBAC_Fr0.Size = New System.Drawing.Size(15, 14)
        CBAC_Fr0.TabIndex = 19
        CBAC_Fr0.UseVisualStyleBackColor = True
        '
        'CBAC_Th0
        '
        CBAC_Th0.AutoSize = True
        CBAC_Th0.Checked = True
        CBAC_Th0.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Th0.Location = New System.Drawing.Point(259, 32)
        CBAC_Th0.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Th0.Name = "CBAC_Th0"
        CBAC_Th0.Size = New System.Drawing.Size(15, 14)
        CBAC_Th0.TabIndex = 18
        CBAC_Th0.UseVisualStyleBackColor = True
        '
        'CBAC_We0
        '
        CBAC_We0.AutoSize = True
        CBAC_We0.Checked = True
        CBAC_We0.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_We0.Location = New System.Drawing.Point(234, 32)
        CBAC_We0.Margin = New System.Windows.Forms.Padding(2)
        CBAC_We0.Name = "CBAC_We0"
        CBAC_We0.Size = New System.Drawing.Size(15, 14)
        CBAC_We0.TabIndex = 17
        CBAC_We0.UseVisualStyleBackColor = True
        '
        'CBAC_Tu0
        '
        CBAC_Tu0.AutoSize = True
        CBAC_Tu0.Checked = True
        CBAC_Tu0.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Tu0.Location = New System.Drawing.Point(209, 32)
        CBAC_Tu0.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Tu0.Name = "CBAC_Tu0"
        CBAC_Tu0.Size = New System.Drawing.Size(15, 14)
        CBAC_Tu0.TabIndex = 16
        CBAC_Tu0.UseVisualStyleBackColor = True
        '
        'CBAC_Mo0
        '
        CBAC_Mo0.AutoSize = True
        CBAC_Mo0.Checked = True
        CBAC_Mo0.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Mo0.Location = New System.Drawing.Point(183, 32)
        CBAC_Mo0.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Mo0.Name = "CBAC_Mo0"
        CBAC_Mo0.Size = New System.Drawing.Size(15, 14)
        CBAC_Mo0.TabIndex = 15
        CBAC_Mo0.UseVisualStyleBackColor = True
        '
        'CBAC_Su0
        '
        CBAC_Su0.AutoSize = True
        CBAC_Su0.Checked = True
        CBAC_Su0.CheckState = System.Windows.Forms.CheckState.Checked
        CBAC_Su0.Location = New System.Drawing.Point(157, 32)
        CBAC_Su0.Margin = New System.Windows.Forms.Padding(2)
        CBAC_Su0.Name = "CBAC_Su0"
        CBAC_Su0.Size = New System.Drawing.Size(15, 14)
        CBAC_Su0.TabIndex = 14
        CBAC_Su0.UseVisualStyleBackColor = True
        '
        'TimeACON0
        '
        TimeACON0.CustomFormat = "HH:mm"
        TimeACON0.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        TimeACON0.Location = New System.Drawing.Point(26, 29)
        TimeACON0.Name = "TimeACON0"
        TimeACON0.ShowUpDown = True
        TimeACON0.Size = New System.Drawing.Size(50, 20)
        TimeACON0.TabIndex = 10
        TimeACON0.Value = New Date(2011, 3, 24, 0, 0, 0, 0)
        '
        'LaACOFF
        '
        LaACOFF.AutoSize = True
        LaACOFF.Location = New System.Drawing.Point(101, 16)
        LaACOFF.Name = "LaACOFF"
        LaACOFF.Size = New System.Drawing.Size(27, 13)
        LaACOFF.TabIndex = 13
    End Sub

End Class
