Option Compare Text

Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        '
        'CBFA_Latch1
        '
        Me.CBFA_Latch1.Checked = True
        Me.CBFA_Latch1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Latch1.Location = New System.Drawing.Point(501, 50)
        Me.CBFA_Latch1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Latch1.Name = "CBFA_Latch1"
        Me.CBFA_Latch1.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Latch1.TabIndex = 163
        Me.CBFA_Latch1.UseVisualStyleBackColor = True
        '
        'CBFA_Latch0
        '
        Me.CBFA_Latch0.AutoSize = True
        Me.CBFA_Latch0.Checked = True
        Me.CBFA_Latch0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Latch0.Location = New System.Drawing.Point(501, 33)
        Me.CBFA_Latch0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Latch0.Name = "CBFA_Latch0"
        Me.CBFA_Latch0.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Latch0.TabIndex = 162
        Me.CBFA_Latch0.UseVisualStyleBackColor = True
        '
        'CBFAOutput9
        '
        Me.CBFAOutput9.FormattingEnabled = True
        Me.CBFAOutput9.Location = New System.Drawing.Point(371, 206)
        Me.CBFAOutput9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFAOutput9.Name = "CBFAOutput9"
        Me.CBFAOutput9.Size = New System.Drawing.Size(92, 21)
        Me.CBFAOutput9.TabIndex = 158
        '
        'CBFA_Sa9
        '
        Me.CBFA_Sa9.AutoSize = True
        Me.CBFA_Sa9.Checked = True
        Me.CBFA_Sa9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Sa9.Location = New System.Drawing.Point(311, 208)
        Me.CBFA_Sa9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Sa9.Name = "CBFA_Sa9"
        Me.CBFA_Sa9.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Sa9.TabIndex = 157
        Me.CBFA_Sa9.UseVisualStyleBackColor = True
        '
        'CBFA_Fr9
        '
        Me.CBFA_Fr9.AutoSize = True
        Me.CBFA_Fr9.Checked = True
        Me.CBFA_Fr9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Fr9.Location = New System.Drawing.Point(285, 208)
        Me.CBFA_Fr9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Fr9.Name = "CBFA_Fr9"
        Me.CBFA_Fr9.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Fr9.TabIndex = 156
        Me.CBFA_Fr9.UseVisualStyleBackColor = True
        '
        'CBFA_Th9
        '
        Me.CBFA_Th9.AutoSize = True
        Me.CBFA_Th9.Checked = True
        Me.CBFA_Th9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Th9.Location = New System.Drawing.Point(259, 208)
        Me.CBFA_Th9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Th9.Name = "CBFA_Th9"
        Me.CBFA_Th9.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Th9.TabIndex = 155
        Me.CBFA_Th9.UseVisualStyleBackColor = True
        '
        'CBFA_We9
        '
        Me.CBFA_We9.AutoSize = True
        Me.CBFA_We9.Checked = True
        Me.CBFA_We9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_We9.Location = New System.Drawing.Point(234, 208)
        Me.CBFA_We9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_We9.Name = "CBFA_We9"
        Me.CBFA_We9.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_We9.TabIndex = 154
        Me.CBFA_We9.UseVisualStyleBackColor = True
        '
        'CBFA_Tu9
        '
        Me.CBFA_Tu9.AutoSize = True
        Me.CBFA_Tu9.Checked = True
        Me.CBFA_Tu9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Tu9.Location = New System.Drawing.Point(209, 208)
        Me.CBFA_Tu9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Tu9.Name = "CBFA_Tu9"
        Me.CBFA_Tu9.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Tu9.TabIndex = 153
        Me.CBFA_Tu9.UseVisualStyleBackColor = True
        '
        'CBFA_Mo9
        '
        Me.CBFA_Mo9.AutoSize = True
        Me.CBFA_Mo9.Checked = True
        Me.CBFA_Mo9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Mo9.Location = New System.Drawing.Point(183, 208)
        Me.CBFA_Mo9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Mo9.Name = "CBFA_Mo9"
        Me.CBFA_Mo9.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Mo9.TabIndex = 152
        Me.CBFA_Mo9.UseVisualStyleBackColor = True
        '
        'CBFA_Su9
        '
        Me.CBFA_Su9.AutoSize = True
        Me.CBFA_Su9.Checked = True
        Me.CBFA_Su9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Su9.Location = New System.Drawing.Point(157, 208)
        Me.CBFA_Su9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Su9.Name = "CBFA_Su9"
        Me.CBFA_Su9.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Su9.TabIndex = 151
        Me.CBFA_Su9.UseVisualStyleBackColor = True
        '
        'TimeFAON9
        '
        Me.TimeFAON9.CustomFormat = "HH:mm"
        Me.TimeFAON9.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeFAON9.Location = New System.Drawing.Point(26, 204)
        Me.TimeFAON9.Name = "TimeFAON9"
        Me.TimeFAON9.ShowUpDown = True
        Me.TimeFAON9.Size = New System.Drawing.Size(50, 20)
        Me.TimeFAON9.TabIndex = 149
        Me.TimeFAON9.Value = New Date(2011, 3, 24, 0, 0, 0, 0)
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 206)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(13, 13)
        Me.Label18.TabIndex = 148
        Me.Label18.Text = "9"
        '
        'TimeFAOFF9
        '
        Me.TimeFAOFF9.CustomFormat = "HH:mm"
        Me.TimeFAOFF9.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeFAOFF9.Location = New System.Drawing.Point(93, 204)
        Me.TimeFAOFF9.Name = "TimeFAOFF9"
        Me.TimeFAOFF9.ShowUpDown = True
        Me.TimeFAOFF9.Size = New System.Drawing.Size(50, 20)
        Me.TimeFAOFF9.TabIndex = 150
        Me.TimeFAOFF9.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'CBFAOutput8
        '
        Me.CBFAOutput8.FormattingEnabled = True
        Me.CBFAOutput8.Location = New System.Drawing.Point(371, 187)
        Me.CBFAOutput8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFAOutput8.Name = "CBFAOutput8"
        Me.CBFAOutput8.Size = New System.Drawing.Size(92, 21)
        Me.CBFAOutput8.TabIndex = 144
        '
        'CBFA_Sa8
        '
        Me.CBFA_Sa8.AutoSize = True
        Me.CBFA_Sa8.Checked = True
        Me.CBFA_Sa8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Sa8.Location = New System.Drawing.Point(311, 189)
        Me.CBFA_Sa8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Sa8.Name = "CBFA_Sa8"
        Me.CBFA_Sa8.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Sa8.TabIndex = 143
        Me.CBFA_Sa8.UseVisualStyleBackColor = True
        '
        'CBFA_Fr8
        '
        Me.CBFA_Fr8.AutoSize = True
        Me.CBFA_Fr8.Checked = True
        Me.CBFA_Fr8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Fr8.Location = New System.Drawing.Point(285, 189)
        Me.CBFA_Fr8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Fr8.Name = "CBFA_Fr8"
        Me.CBFA_Fr8.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Fr8.TabIndex = 142
        Me.CBFA_Fr8.UseVisualStyleBackColor = True
        '
        'CBFA_Th8
        '
        Me.CBFA_Th8.AutoSize = True
        Me.CBFA_Th8.Checked = True
        Me.CBFA_Th8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Th8.Location = New System.Drawing.Point(259, 189)
        Me.CBFA_Th8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Th8.Name = "CBFA_Th8"
        Me.CBFA_Th8.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Th8.TabIndex = 141
        Me.CBFA_Th8.UseVisualStyleBackColor = True
        '
        'CBFA_We8
        '
        Me.CBFA_We8.AutoSize = True
        Me.CBFA_We8.Checked = True
        Me.CBFA_We8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_We8.Location = New System.Drawing.Point(234, 189)
        Me.CBFA_We8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_We8.Name = "CBFA_We8"
        Me.CBFA_We8.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_We8.TabIndex = 140
        Me.CBFA_We8.UseVisualStyleBackColor = True
        '
        'CBFA_Tu8
        '
        Me.CBFA_Tu8.AutoSize = True
        Me.CBFA_Tu8.Checked = True
        Me.CBFA_Tu8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Tu8.Location = New System.Drawing.Point(209, 189)
        Me.CBFA_Tu8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Tu8.Name = "CBFA_Tu8"
        Me.CBFA_Tu8.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Tu8.TabIndex = 139
        Me.CBFA_Tu8.UseVisualStyleBackColor = True
        '
        'CBFA_Mo8
        '
        Me.CBFA_Mo8.AutoSize = True
        Me.CBFA_Mo8.Checked = True
        Me.CBFA_Mo8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Mo8.Location = New System.Drawing.Point(183, 189)
        Me.CBFA_Mo8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Mo8.Name = "CBFA_Mo8"
        Me.CBFA_Mo8.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Mo8.TabIndex = 138
        Me.CBFA_Mo8.UseVisualStyleBackColor = True
        '
        'CBFA_Su8
        '
        Me.CBFA_Su8.AutoSize = True
        Me.CBFA_Su8.Checked = True
        Me.CBFA_Su8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Su8.Location = New System.Drawing.Point(157, 189)
        Me.CBFA_Su8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Su8.Name = "CBFA_Su8"
        Me.CBFA_Su8.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Su8.TabIndex = 137
        Me.CBFA_Su8.UseVisualStyleBackColor = True
        '
        'TimeFAON8
        '
        Me.TimeFAON8.CustomFormat = "HH:mm"
        Me.TimeFAON8.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeFAON8.Location = New System.Drawing.Point(26, 184)
        Me.TimeFAON8.Name = "TimeFAON8"
        Me.TimeFAON8.ShowUpDown = True
        Me.TimeFAON8.Size = New System.Drawing.Size(50, 20)
        Me.TimeFAON8.TabIndex = 135
        Me.TimeFAON8.Value = New Date(2011, 3, 24, 0, 0, 0, 0)
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 187)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(13, 13)
        Me.Label19.TabIndex = 134
        Me.Label19.Text = "8"
        '
        'TimeFAOFF8
        '
        Me.TimeFAOFF8.CustomFormat = "HH:mm"
        Me.TimeFAOFF8.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeFAOFF8.Location = New System.Drawing.Point(93, 184)
        Me.TimeFAOFF8.Name = "TimeFAOFF8"
        Me.TimeFAOFF8.ShowUpDown = True
        Me.TimeFAOFF8.Size = New System.Drawing.Size(50, 20)
        Me.TimeFAOFF8.TabIndex = 136
        Me.TimeFAOFF8.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'CBFAOutput7
        '
        Me.CBFAOutput7.FormattingEnabled = True
        Me.CBFAOutput7.Location = New System.Drawing.Point(371, 167)
        Me.CBFAOutput7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFAOutput7.Name = "CBFAOutput7"
        Me.CBFAOutput7.Size = New System.Drawing.Size(92, 21)
        Me.CBFAOutput7.TabIndex = 130
        '
        'CBFA_Sa7
        '
        Me.CBFA_Sa7.AutoSize = True
        Me.CBFA_Sa7.Checked = True
        Me.CBFA_Sa7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Sa7.Location = New System.Drawing.Point(311, 169)
        Me.CBFA_Sa7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Sa7.Name = "CBFA_Sa7"
        Me.CBFA_Sa7.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Sa7.TabIndex = 129
        Me.CBFA_Sa7.UseVisualStyleBackColor = True
        '
        'CBFA_Fr7
        '
        Me.CBFA_Fr7.AutoSize = True
        Me.CBFA_Fr7.Checked = True
        Me.CBFA_Fr7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Fr7.Location = New System.Drawing.Point(285, 169)
        Me.CBFA_Fr7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Fr7.Name = "CBFA_Fr7"
        Me.CBFA_Fr7.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Fr7.TabIndex = 128
        Me.CBFA_Fr7.UseVisualStyleBackColor = True
        '
        'CBFA_Th7
        '
        Me.CBFA_Th7.AutoSize = True
        Me.CBFA_Th7.Checked = True
        Me.CBFA_Th7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Th7.Location = New System.Drawing.Point(259, 169)
        Me.CBFA_Th7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Th7.Name = "CBFA_Th7"
        Me.CBFA_Th7.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Th7.TabIndex = 127
        Me.CBFA_Th7.UseVisualStyleBackColor = True
        '
        'CBFA_We7
        '
        Me.CBFA_We7.AutoSize = True
        Me.CBFA_We7.Checked = True
        Me.CBFA_We7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_We7.Location = New System.Drawing.Point(234, 169)
        Me.CBFA_We7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_We7.Name = "CBFA_We7"
        Me.CBFA_We7.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_We7.TabIndex = 126
        Me.CBFA_We7.UseVisualStyleBackColor = True
        '
        'CBFA_Tu7
        '
        Me.CBFA_Tu7.AutoSize = True
        Me.CBFA_Tu7.Checked = True
        Me.CBFA_Tu7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Tu7.Location = New System.Drawing.Point(209, 169)
        Me.CBFA_Tu7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Tu7.Name = "CBFA_Tu7"
        Me.CBFA_Tu7.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Tu7.TabIndex = 125
        Me.CBFA_Tu7.UseVisualStyleBackColor = True
        '
        'CBFA_Mo7
        '
        Me.CBFA_Mo7.AutoSize = True
        Me.CBFA_Mo7.Checked = True
        Me.CBFA_Mo7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Mo7.Location = New System.Drawing.Point(183, 169)
        Me.CBFA_Mo7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Mo7.Name = "CBFA_Mo7"
        Me.CBFA_Mo7.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Mo7.TabIndex = 124
        Me.CBFA_Mo7.UseVisualStyleBackColor = True
        '
        'CBFA_Su7
        '
        Me.CBFA_Su7.AutoSize = True
        Me.CBFA_Su7.Checked = True
        Me.CBFA_Su7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Su7.Location = New System.Drawing.Point(157, 169)
        Me.CBFA_Su7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Su7.Name = "CBFA_Su7"
        Me.CBFA_Su7.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Su7.TabIndex = 123
        Me.CBFA_Su7.UseVisualStyleBackColor = True
        '
        'TimeFAON7
        '
        Me.TimeFAON7.CustomFormat = "HH:mm"
        Me.TimeFAON7.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeFAON7.Location = New System.Drawing.Point(26, 165)
        Me.TimeFAON7.Name = "TimeFAON7"
        Me.TimeFAON7.ShowUpDown = True
        Me.TimeFAON7.Size = New System.Drawing.Size(50, 20)
        Me.TimeFAON7.TabIndex = 121
        Me.TimeFAON7.Value = New Date(2011, 3, 24, 0, 0, 0, 0)
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 167)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(13, 13)
        Me.Label20.TabIndex = 120
        Me.Label20.Text = "7"
        '
        'TimeFAOFF7
        '
        Me.TimeFAOFF7.CustomFormat = "HH:mm"
        Me.TimeFAOFF7.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeFAOFF7.Location = New System.Drawing.Point(93, 165)
        Me.TimeFAOFF7.Name = "TimeFAOFF7"
        Me.TimeFAOFF7.ShowUpDown = True
        Me.TimeFAOFF7.Size = New System.Drawing.Size(50, 20)
        Me.TimeFAOFF7.TabIndex = 122
        Me.TimeFAOFF7.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'CBFAOutput6
        '
        Me.CBFAOutput6.FormattingEnabled = True
        Me.CBFAOutput6.Location = New System.Drawing.Point(371, 148)
        Me.CBFAOutput6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFAOutput6.Name = "CBFAOutput6"
        Me.CBFAOutput6.Size = New System.Drawing.Size(92, 21)
        Me.CBFAOutput6.TabIndex = 116
        '
        'CBFA_Sa6
        '
        Me.CBFA_Sa6.AutoSize = True
        Me.CBFA_Sa6.Checked = True
        Me.CBFA_Sa6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Sa6.Location = New System.Drawing.Point(311, 150)
        Me.CBFA_Sa6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Sa6.Name = "CBFA_Sa6"
        Me.CBFA_Sa6.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Sa6.TabIndex = 115
        Me.CBFA_Sa6.UseVisualStyleBackColor = True
        '
        'CBFA_Fr6
        '
        Me.CBFA_Fr6.AutoSize = True
        Me.CBFA_Fr6.Checked = True
        Me.CBFA_Fr6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Fr6.Location = New System.Drawing.Point(285, 150)
        Me.CBFA_Fr6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Fr6.Name = "CBFA_Fr6"
        Me.CBFA_Fr6.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Fr6.TabIndex = 114
        Me.CBFA_Fr6.UseVisualStyleBackColor = True
        '
        'CBFA_Th6
        '
        Me.CBFA_Th6.AutoSize = True
        Me.CBFA_Th6.Checked = True
        Me.CBFA_Th6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Th6.Location = New System.Drawing.Point(259, 150)
        Me.CBFA_Th6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Th6.Name = "CBFA_Th6"
        Me.CBFA_Th6.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Th6.TabIndex = 113
        Me.CBFA_Th6.UseVisualStyleBackColor = True
        '
        'CBFA_We6
        '
        Me.CBFA_We6.AutoSize = True
        Me.CBFA_We6.Checked = True
        Me.CBFA_We6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_We6.Location = New System.Drawing.Point(234, 150)
        Me.CBFA_We6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_We6.Name = "CBFA_We6"
        Me.CBFA_We6.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_We6.TabIndex = 112
        Me.CBFA_We6.UseVisualStyleBackColor = True
        '
        'CBFA_Tu6
        '
        Me.CBFA_Tu6.AutoSize = True
        Me.CBFA_Tu6.Checked = True
        Me.CBFA_Tu6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Tu6.Location = New System.Drawing.Point(209, 150)
        Me.CBFA_Tu6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Tu6.Name = "CBFA_Tu6"
        Me.CBFA_Tu6.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Tu6.TabIndex = 111
        Me.CBFA_Tu6.UseVisualStyleBackColor = True
        '
        'CBFA_Mo6
        '
        Me.CBFA_Mo6.AutoSize = True
        Me.CBFA_Mo6.Checked = True
        Me.CBFA_Mo6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Mo6.Location = New System.Drawing.Point(183, 150)
        Me.CBFA_Mo6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Mo6.Name = "CBFA_Mo6"
        Me.CBFA_Mo6.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Mo6.TabIndex = 110
        Me.CBFA_Mo6.UseVisualStyleBackColor = True
        '
        'CBFA_Su6
        '
        Me.CBFA_Su6.AutoSize = True
        Me.CBFA_Su6.Checked = True
        Me.CBFA_Su6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Su6.Location = New System.Drawing.Point(157, 150)
        Me.CBFA_Su6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Su6.Name = "CBFA_Su6"
        Me.CBFA_Su6.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Su6.TabIndex = 109
        Me.CBFA_Su6.UseVisualStyleBackColor = True
        '
        'TimeFAON6
        '
        Me.TimeFAON6.CustomFormat = "HH:mm"
        Me.TimeFAON6.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeFAON6.Location = New System.Drawing.Point(26, 145)
        Me.TimeFAON6.Name = "TimeFAON6"
        Me.TimeFAON6.ShowUpDown = True
        Me.TimeFAON6.Size = New System.Drawing.Size(50, 20)
        Me.TimeFAON6.TabIndex = 107
        Me.TimeFAON6.Value = New Date(2011, 3, 24, 0, 0, 0, 0)
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 148)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(13, 13)
        Me.Label21.TabIndex = 106
        Me.Label21.Text = "6"
        '
        'TimeFAOFF6
        '
        Me.TimeFAOFF6.CustomFormat = "HH:mm"
        Me.TimeFAOFF6.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeFAOFF6.Location = New System.Drawing.Point(93, 145)
        Me.TimeFAOFF6.Name = "TimeFAOFF6"
        Me.TimeFAOFF6.ShowUpDown = True
        Me.TimeFAOFF6.Size = New System.Drawing.Size(50, 20)
        Me.TimeFAOFF6.TabIndex = 108
        Me.TimeFAOFF6.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'CBFAOutput5
        '
        Me.CBFAOutput5.FormattingEnabled = True
        Me.CBFAOutput5.Location = New System.Drawing.Point(371, 128)
        Me.CBFAOutput5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFAOutput5.Name = "CBFAOutput5"
        Me.CBFAOutput5.Size = New System.Drawing.Size(92, 21)
        Me.CBFAOutput5.TabIndex = 102
        '
        'CBFA_Sa5
        '
        Me.CBFA_Sa5.AutoSize = True
        Me.CBFA_Sa5.Checked = True
        Me.CBFA_Sa5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Sa5.Location = New System.Drawing.Point(311, 130)
        Me.CBFA_Sa5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Sa5.Name = "CBFA_Sa5"
        Me.CBFA_Sa5.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Sa5.TabIndex = 101
        Me.CBFA_Sa5.UseVisualStyleBackColor = True
        '
        'CBFA_Fr5
        '
        Me.CBFA_Fr5.AutoSize = True
        Me.CBFA_Fr5.Checked = True
        Me.CBFA_Fr5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Fr5.Location = New System.Drawing.Point(285, 130)
        Me.CBFA_Fr5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Fr5.Name = "CBFA_Fr5"
        Me.CBFA_Fr5.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Fr5.TabIndex = 100
        Me.CBFA_Fr5.UseVisualStyleBackColor = True
        '
        'CBFA_Th5
        '
        Me.CBFA_Th5.AutoSize = True
        Me.CBFA_Th5.Checked = True
        Me.CBFA_Th5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Th5.Location = New System.Drawing.Point(259, 130)
        Me.CBFA_Th5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Th5.Name = "CBFA_Th5"
        Me.CBFA_Th5.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Th5.TabIndex = 99
        Me.CBFA_Th5.UseVisualStyleBackColor = True
        '
        'CBFA_We5
        '
        Me.CBFA_We5.AutoSize = True
        Me.CBFA_We5.Checked = True
        Me.CBFA_We5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_We5.Location = New System.Drawing.Point(234, 130)
        Me.CBFA_We5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_We5.Name = "CBFA_We5"
        Me.CBFA_We5.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_We5.TabIndex = 98
        Me.CBFA_We5.UseVisualStyleBackColor = True
        '
        'CBFA_Tu5
        '
        Me.CBFA_Tu5.AutoSize = True
        Me.CBFA_Tu5.Checked = True
        Me.CBFA_Tu5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Tu5.Location = New System.Drawing.Point(209, 130)
        Me.CBFA_Tu5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Tu5.Name = "CBFA_Tu5"
        Me.CBFA_Tu5.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Tu5.TabIndex = 97
        Me.CBFA_Tu5.UseVisualStyleBackColor = True
        '
        'CBFA_Mo5
        '
        Me.CBFA_Mo5.AutoSize = True
        Me.CBFA_Mo5.Checked = True
        Me.CBFA_Mo5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Mo5.Location = New System.Drawing.Point(183, 130)
        Me.CBFA_Mo5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Mo5.Name = "CBFA_Mo5"
        Me.CBFA_Mo5.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Mo5.TabIndex = 96
        Me.CBFA_Mo5.UseVisualStyleBackColor = True
        '
        'CBFA_Su5
        '
        Me.CBFA_Su5.AutoSize = True
        Me.CBFA_Su5.Checked = True
        Me.CBFA_Su5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Su5.Location = New System.Drawing.Point(157, 130)
        Me.CBFA_Su5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Su5.Name = "CBFA_Su5"
        Me.CBFA_Su5.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Su5.TabIndex = 95
        Me.CBFA_Su5.UseVisualStyleBackColor = True
        '
        'TimeFAON5
        '
        Me.TimeFAON5.CustomFormat = "HH:mm"
        Me.TimeFAON5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeFAON5.Location = New System.Drawing.Point(26, 126)
        Me.TimeFAON5.Name = "TimeFAON5"
        Me.TimeFAON5.ShowUpDown = True
        Me.TimeFAON5.Size = New System.Drawing.Size(50, 20)
        Me.TimeFAON5.TabIndex = 93
        Me.TimeFAON5.Value = New Date(2011, 3, 24, 0, 0, 0, 0)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 128)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(13, 13)
        Me.Label15.TabIndex = 92
        Me.Label15.Text = "5"
        '
        'TimeFAOFF5
        '
        Me.TimeFAOFF5.CustomFormat = "HH:mm"
        Me.TimeFAOFF5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeFAOFF5.Location = New System.Drawing.Point(93, 126)
        Me.TimeFAOFF5.Name = "TimeFAOFF5"
        Me.TimeFAOFF5.ShowUpDown = True
        Me.TimeFAOFF5.Size = New System.Drawing.Size(50, 20)
        Me.TimeFAOFF5.TabIndex = 94
        Me.TimeFAOFF5.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'CBFAOutput4
        '
        Me.CBFAOutput4.FormattingEnabled = True
        Me.CBFAOutput4.Location = New System.Drawing.Point(371, 109)
        Me.CBFAOutput4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFAOutput4.Name = "CBFAOutput4"
        Me.CBFAOutput4.Size = New System.Drawing.Size(92, 21)
        Me.CBFAOutput4.TabIndex = 88
        '
        'CBFA_Sa4
        '
        Me.CBFA_Sa4.AutoSize = True
        Me.CBFA_Sa4.Checked = True
        Me.CBFA_Sa4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Sa4.Location = New System.Drawing.Point(311, 111)
        Me.CBFA_Sa4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Sa4.Name = "CBFA_Sa4"
        Me.CBFA_Sa4.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Sa4.TabIndex = 87
        Me.CBFA_Sa4.UseVisualStyleBackColor = True
        '
        'CBFA_Fr4
        '
        Me.CBFA_Fr4.AutoSize = True
        Me.CBFA_Fr4.Checked = True
        Me.CBFA_Fr4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Fr4.Location = New System.Drawing.Point(285, 111)
        Me.CBFA_Fr4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Fr4.Name = "CBFA_Fr4"
        Me.CBFA_Fr4.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Fr4.TabIndex = 86
        Me.CBFA_Fr4.UseVisualStyleBackColor = True
        '
        'CBFA_Th4
        '
        Me.CBFA_Th4.AutoSize = True
        Me.CBFA_Th4.Checked = True
        Me.CBFA_Th4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Th4.Location = New System.Drawing.Point(259, 111)
        Me.CBFA_Th4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Th4.Name = "CBFA_Th4"
        Me.CBFA_Th4.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Th4.TabIndex = 85
        Me.CBFA_Th4.UseVisualStyleBackColor = True
        '
        'CBFA_We4
        '
        Me.CBFA_We4.AutoSize = True
        Me.CBFA_We4.Checked = True
        Me.CBFA_We4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_We4.Location = New System.Drawing.Point(234, 111)
        Me.CBFA_We4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_We4.Name = "CBFA_We4"
        Me.CBFA_We4.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_We4.TabIndex = 84
        Me.CBFA_We4.UseVisualStyleBackColor = True
        '
        'CBFA_Tu4
        '
        Me.CBFA_Tu4.AutoSize = True
        Me.CBFA_Tu4.Checked = True
        Me.CBFA_Tu4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Tu4.Location = New System.Drawing.Point(209, 111)
        Me.CBFA_Tu4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Tu4.Name = "CBFA_Tu4"
        Me.CBFA_Tu4.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Tu4.TabIndex = 83
        Me.CBFA_Tu4.UseVisualStyleBackColor = True
        '
        'CBFA_Mo4
        '
        Me.CBFA_Mo4.AutoSize = True
        Me.CBFA_Mo4.Checked = True
        Me.CBFA_Mo4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Mo4.Location = New System.Drawing.Point(183, 111)
        Me.CBFA_Mo4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Mo4.Name = "CBFA_Mo4"
        Me.CBFA_Mo4.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Mo4.TabIndex = 82
        Me.CBFA_Mo4.UseVisualStyleBackColor = True
        '
        'CBFA_Su4
        '
        Me.CBFA_Su4.AutoSize = True
        Me.CBFA_Su4.Checked = True
        Me.CBFA_Su4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Su4.Location = New System.Drawing.Point(157, 111)
        Me.CBFA_Su4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Su4.Name = "CBFA_Su4"
        Me.CBFA_Su4.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Su4.TabIndex = 81
        Me.CBFA_Su4.UseVisualStyleBackColor = True
        '
        'TimeFAON4
        '
        Me.TimeFAON4.CustomFormat = "HH:mm"
        Me.TimeFAON4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeFAON4.Location = New System.Drawing.Point(26, 106)
        Me.TimeFAON4.Name = "TimeFAON4"
        Me.TimeFAON4.ShowUpDown = True
        Me.TimeFAON4.Size = New System.Drawing.Size(50, 20)
        Me.TimeFAON4.TabIndex = 79
        Me.TimeFAON4.Value = New Date(2011, 3, 24, 0, 0, 0, 0)
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 109)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(13, 13)
        Me.Label16.TabIndex = 78
        Me.Label16.Text = "4"
        '
        'TimeFAOFF4
        '
        Me.TimeFAOFF4.CustomFormat = "HH:mm"
        Me.TimeFAOFF4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeFAOFF4.Location = New System.Drawing.Point(93, 106)
        Me.TimeFAOFF4.Name = "TimeFAOFF4"
        Me.TimeFAOFF4.ShowUpDown = True
        Me.TimeFAOFF4.Size = New System.Drawing.Size(50, 20)
        Me.TimeFAOFF4.TabIndex = 80
        Me.TimeFAOFF4.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'CBFAOutput3
        '
        Me.CBFAOutput3.FormattingEnabled = True
        Me.CBFAOutput3.Location = New System.Drawing.Point(371, 89)
        Me.CBFAOutput3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFAOutput3.Name = "CBFAOutput3"
        Me.CBFAOutput3.Size = New System.Drawing.Size(92, 21)
        Me.CBFAOutput3.TabIndex = 74
        '
        'CBFA_Sa3
        '
        Me.CBFA_Sa3.AutoSize = True
        Me.CBFA_Sa3.Checked = True
        Me.CBFA_Sa3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Sa3.Location = New System.Drawing.Point(311, 91)
        Me.CBFA_Sa3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Sa3.Name = "CBFA_Sa3"
        Me.CBFA_Sa3.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Sa3.TabIndex = 73
        Me.CBFA_Sa3.UseVisualStyleBackColor = True
        '
        'CBFA_Fr3
        '
        Me.CBFA_Fr3.AutoSize = True
        Me.CBFA_Fr3.Checked = True
        Me.CBFA_Fr3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Fr3.Location = New System.Drawing.Point(285, 91)
        Me.CBFA_Fr3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Fr3.Name = "CBFA_Fr3"
        Me.CBFA_Fr3.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Fr3.TabIndex = 72
        Me.CBFA_Fr3.UseVisualStyleBackColor = True
        '
        'CBFA_Th3
        '
        Me.CBFA_Th3.AutoSize = True
        Me.CBFA_Th3.Checked = True
        Me.CBFA_Th3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Th3.Location = New System.Drawing.Point(259, 91)
        Me.CBFA_Th3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Th3.Name = "CBFA_Th3"
        Me.CBFA_Th3.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Th3.TabIndex = 71
        Me.CBFA_Th3.UseVisualStyleBackColor = True
        '
        'CBFA_We3
        '
        Me.CBFA_We3.AutoSize = True
        Me.CBFA_We3.Checked = True
        Me.CBFA_We3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_We3.Location = New System.Drawing.Point(234, 91)
        Me.CBFA_We3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_We3.Name = "CBFA_We3"
        Me.CBFA_We3.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_We3.TabIndex = 70
        Me.CBFA_We3.UseVisualStyleBackColor = True
        '
        'CBFA_Tu3
        '
        Me.CBFA_Tu3.AutoSize = True
        Me.CBFA_Tu3.Checked = True
        Me.CBFA_Tu3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Tu3.Location = New System.Drawing.Point(209, 91)
        Me.CBFA_Tu3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Tu3.Name = "CBFA_Tu3"
        Me.CBFA_Tu3.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Tu3.TabIndex = 69
        Me.CBFA_Tu3.UseVisualStyleBackColor = True
        '
        'CBFA_Mo3
        '
        Me.CBFA_Mo3.AutoSize = True
        Me.CBFA_Mo3.Checked = True
        Me.CBFA_Mo3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Mo3.Location = New System.Drawing.Point(183, 91)
        Me.CBFA_Mo3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Mo3.Name = "CBFA_Mo3"
        Me.CBFA_Mo3.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Mo3.TabIndex = 68
        Me.CBFA_Mo3.UseVisualStyleBackColor = True
        '
        'CBFA_Su3
        '
        Me.CBFA_Su3.AutoSize = True
        Me.CBFA_Su3.Checked = True
        Me.CBFA_Su3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Su3.Location = New System.Drawing.Point(157, 91)
        Me.CBFA_Su3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Su3.Name = "CBFA_Su3"
        Me.CBFA_Su3.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Su3.TabIndex = 67
        Me.CBFA_Su3.UseVisualStyleBackColor = True
        '
        'TimeFAON3
        '
        Me.TimeFAON3.CustomFormat = "HH:mm"
        Me.TimeFAON3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeFAON3.Location = New System.Drawing.Point(26, 87)
        Me.TimeFAON3.Name = "TimeFAON3"
        Me.TimeFAON3.ShowUpDown = True
        Me.TimeFAON3.Size = New System.Drawing.Size(50, 20)
        Me.TimeFAON3.TabIndex = 65
        Me.TimeFAON3.Value = New Date(2011, 3, 24, 0, 0, 0, 0)
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 89)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(13, 13)
        Me.Label17.TabIndex = 64
        Me.Label17.Text = "3"
        '
        'TimeFAOFF3
        '
        Me.TimeFAOFF3.CustomFormat = "HH:mm"
        Me.TimeFAOFF3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeFAOFF3.Location = New System.Drawing.Point(93, 87)
        Me.TimeFAOFF3.Name = "TimeFAOFF3"
        Me.TimeFAOFF3.ShowUpDown = True
        Me.TimeFAOFF3.Size = New System.Drawing.Size(50, 20)
        Me.TimeFAOFF3.TabIndex = 66
        Me.TimeFAOFF3.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'CBFAOutput2
        '
        Me.CBFAOutput2.FormattingEnabled = True
        Me.CBFAOutput2.Location = New System.Drawing.Point(371, 70)
        Me.CBFAOutput2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFAOutput2.Name = "CBFAOutput2"
        Me.CBFAOutput2.Size = New System.Drawing.Size(92, 21)
        Me.CBFAOutput2.TabIndex = 60
        '
        'CBFA_Sa2
        '
        Me.CBFA_Sa2.AutoSize = True
        Me.CBFA_Sa2.Checked = True
        Me.CBFA_Sa2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Sa2.Location = New System.Drawing.Point(311, 72)
        Me.CBFA_Sa2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Sa2.Name = "CBFA_Sa2"
        Me.CBFA_Sa2.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Sa2.TabIndex = 59
        Me.CBFA_Sa2.UseVisualStyleBackColor = True
        '
        'CBFA_Fr2
        '
        Me.CBFA_Fr2.AutoSize = True
        Me.CBFA_Fr2.Checked = True
        Me.CBFA_Fr2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Fr2.Location = New System.Drawing.Point(285, 72)
        Me.CBFA_Fr2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Fr2.Name = "CBFA_Fr2"
        Me.CBFA_Fr2.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Fr2.TabIndex = 58
        Me.CBFA_Fr2.UseVisualStyleBackColor = True
        '
        'CBFA_Th2
        '
        Me.CBFA_Th2.AutoSize = True
        Me.CBFA_Th2.Checked = True
        Me.CBFA_Th2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Th2.Location = New System.Drawing.Point(259, 72)
        Me.CBFA_Th2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Th2.Name = "CBFA_Th2"
        Me.CBFA_Th2.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Th2.TabIndex = 57
        Me.CBFA_Th2.UseVisualStyleBackColor = True
        '
        'CBFA_We2
        '
        Me.CBFA_We2.AutoSize = True
        Me.CBFA_We2.Checked = True
        Me.CBFA_We2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_We2.Location = New System.Drawing.Point(234, 72)
        Me.CBFA_We2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_We2.Name = "CBFA_We2"
        Me.CBFA_We2.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_We2.TabIndex = 56
        Me.CBFA_We2.UseVisualStyleBackColor = True
        '
        'CBFA_Tu2
        '
        Me.CBFA_Tu2.AutoSize = True
        Me.CBFA_Tu2.Checked = True
        Me.CBFA_Tu2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Tu2.Location = New System.Drawing.Point(209, 72)
        Me.CBFA_Tu2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Tu2.Name = "CBFA_Tu2"
        Me.CBFA_Tu2.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Tu2.TabIndex = 55
        Me.CBFA_Tu2.UseVisualStyleBackColor = True
        '
        'CBFA_Mo2
        '
        Me.CBFA_Mo2.AutoSize = True
        Me.CBFA_Mo2.Checked = True
        Me.CBFA_Mo2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Mo2.Location = New System.Drawing.Point(183, 72)
        Me.CBFA_Mo2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Mo2.Name = "CBFA_Mo2"
        Me.CBFA_Mo2.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Mo2.TabIndex = 54
        Me.CBFA_Mo2.UseVisualStyleBackColor = True
        '
        'CBFA_Su2
        '
        Me.CBFA_Su2.AutoSize = True
        Me.CBFA_Su2.Checked = True
        Me.CBFA_Su2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Su2.Location = New System.Drawing.Point(157, 72)
        Me.CBFA_Su2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Su2.Name = "CBFA_Su2"
        Me.CBFA_Su2.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Su2.TabIndex = 53
        Me.CBFA_Su2.UseVisualStyleBackColor = True
        '
        'TimeFAON2
        '
        Me.TimeFAON2.CustomFormat = "HH:mm"
        Me.TimeFAON2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeFAON2.Location = New System.Drawing.Point(26, 67)
        Me.TimeFAON2.Name = "TimeFAON2"
        Me.TimeFAON2.ShowUpDown = True
        Me.TimeFAON2.Size = New System.Drawing.Size(50, 20)
        Me.TimeFAON2.TabIndex = 51
        Me.TimeFAON2.Value = New Date(2011, 3, 24, 0, 0, 0, 0)
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 70)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 13)
        Me.Label14.TabIndex = 50
        Me.Label14.Text = "2"
        '
        'TimeFAOFF2
        '
        Me.TimeFAOFF2.CustomFormat = "HH:mm"
        Me.TimeFAOFF2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeFAOFF2.Location = New System.Drawing.Point(93, 67)
        Me.TimeFAOFF2.Name = "TimeFAOFF2"
        Me.TimeFAOFF2.ShowUpDown = True
        Me.TimeFAOFF2.Size = New System.Drawing.Size(50, 20)
        Me.TimeFAOFF2.TabIndex = 52
        Me.TimeFAOFF2.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'CBFAOutput1
        '
        Me.CBFAOutput1.FormattingEnabled = True
        Me.CBFAOutput1.Location = New System.Drawing.Point(371, 50)
        Me.CBFAOutput1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFAOutput1.Name = "CBFAOutput1"
        Me.CBFAOutput1.Size = New System.Drawing.Size(92, 21)
        Me.CBFAOutput1.TabIndex = 46
        '
        'CBFA_Sa1
        '
        Me.CBFA_Sa1.AutoSize = True
        Me.CBFA_Sa1.Checked = True
        Me.CBFA_Sa1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Sa1.Location = New System.Drawing.Point(311, 52)
        Me.CBFA_Sa1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Sa1.Name = "CBFA_Sa1"
        Me.CBFA_Sa1.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Sa1.TabIndex = 45
        Me.CBFA_Sa1.UseVisualStyleBackColor = True
        '
        'CBFA_Fr1
        '
        Me.CBFA_Fr1.AutoSize = True
        Me.CBFA_Fr1.Checked = True
        Me.CBFA_Fr1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Fr1.Location = New System.Drawing.Point(285, 52)
        Me.CBFA_Fr1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Fr1.Name = "CBFA_Fr1"
        Me.CBFA_Fr1.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Fr1.TabIndex = 44
        Me.CBFA_Fr1.UseVisualStyleBackColor = True
        '
        'CBFA_Th1
        '
        Me.CBFA_Th1.AutoSize = True
        Me.CBFA_Th1.Checked = True
        Me.CBFA_Th1.CheckState = System.Windows.Forms.CheckState.Checked
    End Sub

End Class
