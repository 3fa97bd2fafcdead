Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE3_9)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE2_9)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE1_9)
        Me.GBAccessLevels.Controls.Add(Me.Label73)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE8_8)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE7_8)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE6_8)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE5_8)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE4_8)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE3_8)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE2_8)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE1_8)
        Me.GBAccessLevels.Controls.Add(Me.Label72)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE8_7)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE7_7)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE6_7)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE5_7)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE4_7)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE3_7)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE2_7)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE1_7)
        Me.GBAccessLevels.Controls.Add(Me.Label71)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE8_6)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE7_6)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE6_6)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE5_6)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE4_6)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE3_6)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE2_6)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE1_6)
        Me.GBAccessLevels.Controls.Add(Me.Label70)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE8_5)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE7_5)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE6_5)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE5_5)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE4_5)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE3_5)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE2_5)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE1_5)
        Me.GBAccessLevels.Controls.Add(Me.Label69)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE8_4)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE7_4)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE6_4)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE5_4)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE4_4)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE3_4)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE2_4)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE1_4)
        Me.GBAccessLevels.Controls.Add(Me.Label68)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE8_3)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE7_3)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE6_3)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE5_3)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE4_3)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE3_3)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE2_3)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE1_3)
        Me.GBAccessLevels.Controls.Add(Me.Label67)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE8_2)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE7_2)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE6_2)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE5_2)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE4_2)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE3_2)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE2_2)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE1_2)
        Me.GBAccessLevels.Controls.Add(Me.Label66)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE8_1)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE7_1)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE6_1)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE5_1)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE4_1)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE3_1)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE2_1)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE1_1)
        Me.GBAccessLevels.Controls.Add(Me.Label65)
        Me.GBAccessLevels.Controls.Add(Me.LaReaders)
        Me.GBAccessLevels.Controls.Add(Me.LaRder8)
        Me.GBAccessLevels.Controls.Add(Me.LaRder7)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE8_0)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE7_0)
        Me.GBAccessLevels.Controls.Add(Me.LaRder6)
        Me.GBAccessLevels.Controls.Add(Me.LaRder5)
        Me.GBAccessLevels.Controls.Add(Me.LaRder4)
        Me.GBAccessLevels.Controls.Add(Me.LaRder3)
        Me.GBAccessLevels.Controls.Add(Me.LaRder2)
        Me.GBAccessLevels.Controls.Add(Me.LaRder1)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE6_0)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE5_0)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE4_0)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE3_0)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE2_0)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE1_0)
        Me.GBAccessLevels.Controls.Add(Me.Label61)
        Me.GBAccessLevels.Location = New System.Drawing.Point(376, 250)
        Me.GBAccessLevels.Margin = New System.Windows.Forms.Padding(2)
        Me.GBAccessLevels.Name = "GBAccessLevels"
        Me.GBAccessLevels.Padding = New System.Windows.Forms.Padding(2)
        Me.GBAccessLevels.Size = New System.Drawing.Size(406, 251)
        Me.GBAccessLevels.TabIndex = 16
        Me.GBAccessLevels.TabStop = False
        Me.GBAccessLevels.Text = "ACCESS CONTROL ACCESS LEVELS"
        '
        'BuUnchkAll
        '
        Me.BuUnchkAll.Location = New System.Drawing.Point(311, 228)
        Me.BuUnchkAll.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUnchkAll.Name = "BuUnchkAll"
        Me.BuUnchkAll.Size = New System.Drawing.Size(90, 19)
        Me.BuUnchkAll.TabIndex = 230
        Me.BuUnchkAll.Text = "UNCHECK ALL"
        Me.BuUnchkAll.UseVisualStyleBackColor = True
        '
        'BuAccAll
        '
        Me.BuAccAll.Location = New System.Drawing.Point(210, 228)
        Me.BuAccAll.Margin = New System.Windows.Forms.Padding(2)
        Me.BuAccAll.Name = "BuAccAll"
        Me.BuAccAll.Size = New System.Drawing.Size(90, 19)
        Me.BuAccAll.TabIndex = 229
        Me.BuAccAll.Text = "CHECK ALL"
        Me.BuAccAll.UseVisualStyleBackColor = True
        '
        'GBACcessLevelNames
        '
        Me.GBACcessLevelNames.Controls.Add(Me.RBACCLEV9)
        Me.GBACcessLevelNames.Controls.Add(Me.RBACCLEV8)
        Me.GBACcessLevelNames.Controls.Add(Me.RBACCLEV7)
        Me.GBACcessLevelNames.Controls.Add(Me.RBACCLEV6)
        Me.GBACcessLevelNames.Controls.Add(Me.RBACCLEV5)
        Me.GBACcessLevelNames.Controls.Add(Me.RBACCLEV4)
        Me.GBACcessLevelNames.Controls.Add(Me.RBACCLEV3)
        Me.GBACcessLevelNames.Controls.Add(Me.RBACCLEV2)
        Me.GBACcessLevelNames.Controls.Add(Me.RBACCLEV1)
        Me.GBACcessLevelNames.Controls.Add(Me.RBACCLEV0)
        Me.GBACcessLevelNames.Controls.Add(Me.TBACCLEV9)
        Me.GBACcessLevelNames.Controls.Add(Me.TBACCLEV8)
        Me.GBACcessLevelNames.Controls.Add(Me.TBACCLEV7)
        Me.GBACcessLevelNames.Controls.Add(Me.TBACCLEV6)
        Me.GBACcessLevelNames.Controls.Add(Me.TBACCLEV5)
        Me.GBACcessLevelNames.Controls.Add(Me.TBACCLEV4)
        Me.GBACcessLevelNames.Controls.Add(Me.TBACCLEV3)
        Me.GBACcessLevelNames.Controls.Add(Me.TBACCLEV2)
        Me.GBACcessLevelNames.Controls.Add(Me.TBACCLEV1)
        Me.GBACcessLevelNames.Controls.Add(Me.Label4)
        Me.GBACcessLevelNames.Controls.Add(Me.Label5)
        Me.GBACcessLevelNames.Controls.Add(Me.Label6)
        Me.GBACcessLevelNames.Controls.Add(Me.Label7)
        Me.GBACcessLevelNames.Controls.Add(Me.Label8)
        Me.GBACcessLevelNames.Controls.Add(Me.Label9)
        Me.GBACcessLevelNames.Controls.Add(Me.Label10)
        Me.GBACcessLevelNames.Controls.Add(Me.Label11)
        Me.GBACcessLevelNames.Controls.Add(Me.Label32)
        Me.GBACcessLevelNames.Controls.Add(Me.Label33)
        Me.GBACcessLevelNames.Controls.Add(Me.TBACCLEV0)
        Me.GBACcessLevelNames.Location = New System.Drawing.Point(5, 18)
        Me.GBACcessLevelNames.Margin = New System.Windows.Forms.Padding(2)
        Me.GBACcessLevelNames.Name = "GBACcessLevelNames"
        Me.GBACcessLevelNames.Padding = New System.Windows.Forms.Padding(2)
        Me.GBACcessLevelNames.Size = New System.Drawing.Size(191, 228)
        Me.GBACcessLevelNames.TabIndex = 228
        Me.GBACcessLevelNames.TabStop = False
        Me.GBACcessLevelNames.Text = "ACCESS LEVEL"
        '
        'RBACCLEV9
        '
        Me.RBACCLEV9.AutoCheck = False
        Me.RBACCLEV9.AutoSize = True
        Me.RBACCLEV9.Location = New System.Drawing.Point(20, 197)
        Me.RBACCLEV9.Margin = New System.Windows.Forms.Padding(2)
        Me.RBACCLEV9.Name = "RBACCLEV9"
        Me.RBACCLEV9.Size = New System.Drawing.Size(14, 13)
        Me.RBACCLEV9.TabIndex = 237
        Me.RBACCLEV9.UseVisualStyleBackColor = True
        '
        'RBACCLEV8
        '
        Me.RBACCLEV8.AutoCheck = False
        Me.RBACCLEV8.AutoSize = True
        Me.RBACCLEV8.Location = New System.Drawing.Point(20, 177)
        Me.RBACCLEV8.Margin = New System.Windows.Forms.Padding(2)
        Me.RBACCLEV8.Name = "RBACCLEV8"
        Me.RBACCLEV8.Size = New System.Drawing.Size(14, 13)
        Me.RBACCLEV8.TabIndex = 236
        Me.RBACCLEV8.UseVisualStyleBackColor = True
        '
        'RBACCLEV7
        '
        Me.RBACCLEV7.AutoCheck = False
        Me.RBACCLEV7.AutoSize = True
        Me.RBACCLEV7.Location = New System.Drawing.Point(20, 158)
        Me.RBACCLEV7.Margin = New System.Windows.Forms.Padding(2)
        Me.RBACCLEV7.Name = "RBACCLEV7"
        Me.RBACCLEV7.Size = New System.Drawing.Size(14, 13)
        Me.RBACCLEV7.TabIndex = 235
        Me.RBACCLEV7.UseVisualStyleBackColor = True
        '
        'RBACCLEV6
        '
        Me.RBACCLEV6.AutoCheck = False
        Me.RBACCLEV6.AutoSize = True
        Me.RBACCLEV6.Location = New System.Drawing.Point(20, 138)
        Me.RBACCLEV6.Margin = New System.Windows.Forms.Padding(2)
        Me.RBACCLEV6.Name = "RBACCLEV6"
        Me.RBACCLEV6.Size = New System.Drawing.Size(14, 13)
        Me.RBACCLEV6.TabIndex = 234
        Me.RBACCLEV6.UseVisualStyleBackColor = True
        '
        'RBACCLEV5
        '
        Me.RBACCLEV5.AutoCheck = False
        Me.RBACCLEV5.AutoSize = True
        Me.RBACCLEV5.Location = New System.Drawing.Point(20, 119)
        Me.RBACCLEV5.Margin = New System.Windows.Forms.Padding(2)
        Me.RBACCLEV5.Name = "RBACCLEV5"
        Me.RBACCLEV5.Size = New System.Drawing.Size(14, 13)
        Me.RBACCLEV5.TabIndex = 233
        Me.RBACCLEV5.UseVisualStyleBackColor = True
        '
        'RBACCLEV4
        '
        Me.RBACCLEV4.AutoCheck = False
        Me.RBACCLEV4.AutoSize = True
        Me.RBACCLEV4.Location = New System.Drawing.Point(20, 99)
        Me.RBACCLEV4.Margin = New System.Windows.Forms.Padding(2)
        Me.RBACCLEV4.Name = "RBACCLEV4"
        Me.RBACCLEV4.Size = New System.Drawing.Size(14, 13)
        Me.RBACCLEV4.TabIndex = 232
        Me.RBACCLEV4.UseVisualStyleBackColor = True
        '
        'RBACCLEV3
        '
        Me.RBACCLEV3.AutoCheck = False
        Me.RBACCLEV3.AutoSize = True
        Me.RBACCLEV3.Location = New System.Drawing.Point(20, 80)
        Me.RBACCLEV3.Margin = New System.Windows.Forms.Padding(2)
        Me.RBACCLEV3.Name = "RBACCLEV3"
        Me.RBACCLEV3.Size = New System.Drawing.Size(14, 13)
        Me.RBACCLEV3.TabIndex = 231
        Me.RBACCLEV3.UseVisualStyleBackColor = True
        '
        'RBACCLEV2
        '
        Me.RBACCLEV2.AutoCheck = False
        Me.RBACCLEV2.AutoSize = True
        Me.RBACCLEV2.Location = New System.Drawing.Point(20, 60)
        Me.RBACCLEV2.Margin = New System.Windows.Forms.Padding(2)
        Me.RBACCLEV2.Name = "RBACCLEV2"
        Me.RBACCLEV2.Size = New System.Drawing.Size(14, 13)
        Me.RBACCLEV2.TabIndex = 230
        Me.RBACCLEV2.UseVisualStyleBackColor = True
        '
        'RBACCLEV1
        '
        Me.RBACCLEV1.AutoCheck = False
        Me.RBACCLEV1.AutoSize = True
        Me.RBACCLEV1.Location = New System.Drawing.Point(20, 41)
        Me.RBACCLEV1.Margin = New System.Windows.Forms.Padding(2)
        Me.RBACCLEV1.Name = "RBACCLEV1"
        Me.RBACCLEV1.Size = New System.Drawing.Size(14, 13)
        Me.RBACCLEV1.TabIndex = 229
        Me.RBACCLEV1.UseVisualStyleBackColor = True
        '
        'RBACCLEV0
        '
        Me.RBACCLEV0.AutoCheck = False
        Me.RBACCLEV0.AutoSize = True
        Me.RBACCLEV0.Checked = True
        Me.RBACCLEV0.Location = New System.Drawing.Point(20, 21)
        Me.RBACCLEV0.Margin = New System.Windows.Forms.Padding(2)
        Me.RBACCLEV0.Name = "RBACCLEV0"
        Me.RBACCLEV0.Size = New System.Drawing.Size(14, 13)
        Me.RBACCLEV0.TabIndex = 228
        Me.RBACCLEV0.TabStop = True
        Me.RBACCLEV0.UseVisualStyleBackColor = True
        '
        'TBACCLEV9
        '
        Me.TBACCLEV9.Location = New System.Drawing.Point(37, 193)
        Me.TBACCLEV9.Margin = New System.Windows.Forms.Padding(2)
        Me.TBACCLEV9.MaxLength = 16
        Me.TBACCLEV9.Name = "TBACCLEV9"
        Me.TBACCLEV9.Size = New System.Drawing.Size(150, 20)
        Me.TBACCLEV9.TabIndex = 227
        '
        'TBACCLEV8
        '
        Me.TBACCLEV8.Location = New System.Drawing.Point(37, 174)
        Me.TBACCLEV8.Margin = New System.Windows.Forms.Padding(2)
        Me.TBACCLEV8.MaxLength = 16
        Me.TBACCLEV8.Name = "TBACCLEV8"
        Me.TBACCLEV8.Size = New System.Drawing.Size(150, 20)
        Me.TBACCLEV8.TabIndex = 226
        '
        'TBACCLEV7
        '
        Me.TBACCLEV7.Location = New System.Drawing.Point(37, 154)
        Me.TBACCLEV7.Margin = New System.Windows.Forms.Padding(2)
        Me.TBACCLEV7.MaxLength = 16
        Me.TBACCLEV7.Name = "TBACCLEV7"
        Me.TBACCLEV7.Size = New System.Drawing.Size(150, 20)
        Me.TBACCLEV7.TabIndex = 225
        '
        'TBACCLEV6
        '
        Me.TBACCLEV6.Location = New System.Drawing.Point(37, 135)
        Me.TBACCLEV6.Margin = New System.Windows.Forms.Padding(2)
        Me.TBACCLEV6.MaxLength = 16
        Me.TBACCLEV6.Name = "TBACCLEV6"
        Me.TBACCLEV6.Size = New System.Drawing.Size(150, 20)
        Me.TBACCLEV6.TabIndex = 224
        '
        'TBACCLEV5
        '
        Me.TBACCLEV5.Location = New System.Drawing.Point(37, 115)
        Me.TBACCLEV5.Margin = New System.Windows.Forms.Padding(2)
        Me.TBACCLEV5.MaxLength = 16
        Me.TBACCLEV5.Name = "TBACCLEV5"
        Me.TBACCLEV5.Size = New System.Drawing.Size(150, 20)
        Me.TBACCLEV5.TabIndex = 223
        '
        'TBACCLEV4
        '
        Me.TBACCLEV4.Location = New System.Drawing.Point(37, 96)
        Me.TBACCLEV4.Margin = New System.Windows.Forms.Padding(2)
        Me.TBACCLEV4.MaxLength = 16
        Me.TBACCLEV4.Name = "TBACCLEV4"
        Me.TBACCLEV4.Size = New System.Drawing.Size(150, 20)
        Me.TBACCLEV4.TabIndex = 222
        '
        'TBACCLEV3
        '
        Me.TBACCLEV3.Location = New System.Drawing.Point(37, 76)
        Me.TBACCLEV3.Margin = New System.Windows.Forms.Padding(2)
        Me.TBACCLEV3.MaxLength = 16
        Me.TBACCLEV3.Name = "TBACCLEV3"
        Me.TBACCLEV3.Size = New System.Drawing.Size(150, 20)
        Me.TBACCLEV3.TabIndex = 221
        '
        'TBACCLEV2
        '
        Me.TBACCLEV2.Location = New System.Drawing.Point(37, 57)
        Me.TBACCLEV2.Margin = New System.Windows.Forms.Padding(2)
        Me.TBACCLEV2.MaxLength = 16
        Me.TBACCLEV2.Name = "TBACCLEV2"
        Me.TBACCLEV2.Size = New System.Drawing.Size(150, 20)
        Me.TBACCLEV2.TabIndex = 220
        '
        'TBACCLEV1
        '
        Me.TBACCLEV1.Location = New System.Drawing.Point(37, 37)
        Me.TBACCLEV1.Margin = New System.Windows.Forms.Padding(2)
        Me.TBACCLEV1.MaxLength = 16
        Me.TBACCLEV1.Name = "TBACCLEV1"
        Me.TBACCLEV1.Size = New System.Drawing.Size(150, 20)
        Me.TBACCLEV1.TabIndex = 219
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 197)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 218
        Me.Label4.Text = "9"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 177)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 217
        Me.Label5.Text = "8"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 158)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 216
        Me.Label6.Text = "7"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(5, 138)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 13)
        Me.Label7.TabIndex = 215
        Me.Label7.Text = "6"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(5, 119)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 214
        Me.Label8.Text = "5"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(5, 99)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 213
        Me.Label9.Text = "4"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(5, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 13)
        Me.Label10.TabIndex = 212
        Me.Label10.Text = "3"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(5, 60)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(13, 13)
        Me.Label11.TabIndex = 211
        Me.Label11.Text = "2"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(5, 41)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(13, 13)
        Me.Label32.TabIndex = 210
        Me.Label32.Text = "1"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(5, 21)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(13, 13)
        Me.Label33.TabIndex = 209
        Me.Label33.Text = "0"
        '
        'TBACCLEV0
        '
        Me.TBACCLEV0.Location = New System.Drawing.Point(37, 18)
        Me.TBACCLEV0.Margin = New System.Windows.Forms.Padding(2)
        Me.TBACCLEV0.MaxLength = 16
        Me.TBACCLEV0.Name = "TBACCLEV0"
        Me.TBACCLEV0.Size = New System.Drawing.Size(150, 20)
        Me.TBACCLEV0.TabIndex = 0
        '
        'LaTimeband
        '
        Me.LaTimeband.Location = New System.Drawing.Point(170, 10)
        Me.LaTimeband.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTimeband.Name = "LaTimeband"
        Me.LaTimeband.Size = New System.Drawing.Size(114, 13)
        Me.LaTimeband.TabIndex = 227
        Me.LaTimeband.Text = "TIME BAND"
        Me.LaTimeband.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBALTRE8_9
        '
        Me.CBALTRE8_9.AutoSize = True
        Me.CBALTRE8_9.Checked = True
        Me.CBALTRE8_9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE8_9.Location = New System.Drawing.Point(386, 206)
        Me.CBALTRE8_9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE8_9.Name = "CBALTRE8_9"
        Me.CBALTRE8_9.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE8_9.TabIndex = 226
        Me.CBALTRE8_9.UseVisualStyleBackColor = True
        '
        'CBALTRE7_9
        '
        Me.CBALTRE7_9.AutoSize = True
        Me.CBALTRE7_9.Checked = True
        Me.CBALTRE7_9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE7_9.Location = New System.Drawing.Point(368, 206)
        Me.CBALTRE7_9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE7_9.Name = "CBALTRE7_9"
        Me.CBALTRE7_9.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE7_9.TabIndex = 225
        Me.CBALTRE7_9.UseVisualStyleBackColor = True
        '
        'CBALTRE6_9
        '
        Me.CBALTRE6_9.AutoSize = True
        Me.CBALTRE6_9.Checked = True
        Me.CBALTRE6_9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE6_9.Location = New System.Drawing.Point(349, 206)
        Me.CBALTRE6_9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE6_9.Name = "CBALTRE6_9"
        Me.CBALTRE6_9.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE6_9.TabIndex = 224
        Me.CBALTRE6_9.UseVisualStyleBackColor = True
        '
        'CBALTRE5_9
        '
        Me.CBALTRE5_9.AutoSize = True
        Me.CBALTRE5_9.Checked = True
        Me.CBALTRE5_9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE5_9.Location = New System.Drawing.Point(330, 206)
        Me.CBALTRE5_9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE5_9.Name = "CBALTRE5_9"
        Me.CBALTRE5_9.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE5_9.TabIndex = 223
        Me.CBALTRE5_9.UseVisualStyleBackColor = True
        '
        'CBALTRE4_9
        '
        Me.CBALTRE4_9.AutoSize = True
        Me.CBALTRE4_9.Checked = True
        Me.CBALTRE4_9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE4_9.Location = New System.Drawing.Point(311, 206)
        Me.CBALTRE4_9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE4_9.Name = "CBALTRE4_9"
        Me.CBALTRE4_9.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE4_9.TabIndex = 222
        Me.CBALTRE4_9.UseVisualStyleBackColor = True
        '
        'CBALTRE3_9
        '
        Me.CBALTRE3_9.AutoSize = True
        Me.CBALTRE3_9.Checked = True
        Me.CBALTRE3_9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE3_9.Location = New System.Drawing.Point(292, 206)
        Me.CBALTRE3_9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE3_9.Name = "CBALTRE3_9"
        Me.CBALTRE3_9.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE3_9.TabIndex = 221
        Me.CBALTRE3_9.UseVisualStyleBackColor = True
        '
        'CBALTRE2_9
        '
        Me.CBALTRE2_9.AutoSize = True
        Me.CBALTRE2_9.Checked = True
        Me.CBALTRE2_9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE2_9.Location = New System.Drawing.Point(274, 206)
        Me.CBALTRE2_9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE2_9.Name = "CBALTRE2_9"
        Me.CBALTRE2_9.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE2_9.TabIndex = 220
        Me.CBALTRE2_9.UseVisualStyleBackColor = True
        '
        'CBALTRE1_9
        '
        Me.CBALTRE1_9.AutoSize = True
        Me.CBALTRE1_9.Checked = True
        Me.CBALTRE1_9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE1_9.Location = New System.Drawing.Point(255, 206)
        Me.CBALTRE1_9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE1_9.Name = "CBALTRE1_9"
        Me.CBALTRE1_9.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE1_9.TabIndex = 219
        Me.CBALTRE1_9.UseVisualStyleBackColor = True
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(219, 206)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(13, 13)
        Me.Label73.TabIndex = 208
        Me.Label73.Text = "9"
        '
        'CBALTRE8_8
        '
        Me.CBALTRE8_8.AutoSize = True
        Me.CBALTRE8_8.Checked = True
        Me.CBALTRE8_8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE8_8.Location = New System.Drawing.Point(386, 187)
        Me.CBALTRE8_8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE8_8.Name = "CBALTRE8_8"
        Me.CBALTRE8_8.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE8_8.TabIndex = 207
        Me.CBALTRE8_8.UseVisualStyleBackColor = True
        '
        'CBALTRE7_8
        '
        Me.CBALTRE7_8.AutoSize = True
        Me.CBALTRE7_8.Checked = True
        Me.CBALTRE7_8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE7_8.Location = New System.Drawing.Point(368, 187)
        Me.CBALTRE7_8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE7_8.Name = "CBALTRE7_8"
        Me.CBALTRE7_8.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE7_8.TabIndex = 206
        Me.CBALTRE7_8.UseVisualStyleBackColor = True
        '
        'CBALTRE6_8
        '
        Me.CBALTRE6_8.AutoSize = True
        Me.CBALTRE6_8.Checked = True
        Me.CBALTRE6_8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE6_8.Location = New System.Drawing.Point(349, 187)
        Me.CBALTRE6_8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE6_8.Name = "CBALTRE6_8"
        Me.CBALTRE6_8.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE6_8.TabIndex = 205
        Me.CBALTRE6_8.UseVisualStyleBackColor = True
        '
        'CBALTRE5_8
        '
        Me.CBALTRE5_8.AutoSize = True
        Me.CBALTRE5_8.Checked = True
        Me.CBALTRE5_8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE5_8.Location = New System.Drawing.Point(330, 187)
        Me.CBALTRE5_8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE5_8.Name = "CBALTRE5_8"
        Me.CBALTRE5_8.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE5_8.TabIndex = 204
        Me.CBALTRE5_8.UseVisualStyleBackColor = True
        '
        'CBALTRE4_8
        '
        Me.CBALTRE4_8.AutoSize = True
        Me.CBALTRE4_8.Checked = True
        Me.CBALTRE4_8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE4_8.Location = New System.Drawing.Point(311, 187)
        Me.CBALTRE4_8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE4_8.Name = "CBALTRE4_8"
        Me.CBALTRE4_8.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE4_8.TabIndex = 203
        Me.CBALTRE4_8.UseVisualStyleBackColor = True
        '
        'CBALTRE3_8
        '
        Me.CBALTRE3_8.AutoSize = True
        Me.CBALTRE3_8.Checked = True
        Me.CBALTRE3_8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE3_8.Location = New System.Drawing.Point(292, 187)
        Me.CBALTRE3_8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE3_8.Name = "CBALTRE3_8"
        Me.CBALTRE3_8.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE3_8.TabIndex = 202
        Me.CBALTRE3_8.UseVisualStyleBackColor = True
        '
        'CBALTRE2_8
        '
        Me.CBALTRE2_8.AutoSize = True
        Me.CBALTRE2_8.Checked = True
        Me.CBALTRE2_8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE2_8.Location = New System.Drawing.Point(274, 187)
        Me.CBALTRE2_8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE2_8.Name = "CBALTRE2_8"
        Me.CBALTRE2_8.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE2_8.TabIndex = 201
        Me.CBALTRE2_8.UseVisualStyleBackColor = True
        '
        'CBALTRE1_8
        '
        Me.CBALTRE1_8.AutoSize = True
        Me.CBALTRE1_8.Checked = True
        Me.CBALTRE1_8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE1_8.Location = New System.Drawing.Point(255, 187)
        Me.CBALTRE1_8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE1_8.Name = "CBALTRE1_8"
        Me.CBALTRE1_8.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE1_8.TabIndex = 200
        Me.CBALTRE1_8.UseVisualStyleBackColor = True
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(219, 188)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(13, 13)
        Me.Label72.TabIndex = 189
        Me.Label72.Text = "8"
        '
        'CBALTRE8_7
        '
        Me.CBALTRE8_7.AutoSize = True
        Me.CBALTRE8_7.Checked = True
        Me.CBALTRE8_7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE8_7.Location = New System.Drawing.Point(386, 168)
        Me.CBALTRE8_7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE8_7.Name = "CBALTRE8_7"
        Me.CBALTRE8_7.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE8_7.TabIndex = 188
        Me.CBALTRE8_7.UseVisualStyleBackColor = True
        '
        'CBALTRE7_7
        '
        Me.CBALTRE7_7.AutoSize = True
        Me.CBALTRE7_7.Checked = True
        Me.CBALTRE7_7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE7_7.Location = New System.Drawing.Point(368, 168)
        Me.CBALTRE7_7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE7_7.Name = "CBALTRE7_7"
        Me.CBALTRE7_7.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE7_7.TabIndex = 187
        Me.CBALTRE7_7.UseVisualStyleBackColor = True
        '
        'CBALTRE6_7
        '
        Me.CBALTRE6_7.AutoSize = True
        Me.CBALTRE6_7.Checked = True
        Me.CBALTRE6_7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE6_7.Location = New System.Drawing.Point(349, 168)
        Me.CBALTRE6_7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE6_7.Name = "CBALTRE6_7"
        Me.CBALTRE6_7.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE6_7.TabIndex = 186
        Me.CBALTRE6_7.UseVisualStyleBackColor = True
        '
        'CBALTRE5_7
        '
        Me.CBALTRE5_7.AutoSize = True
        Me.CBALTRE5_7.Checked = True
        Me.CBALTRE5_7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE5_7.Location = New System.Drawing.Point(330, 168)
        Me.CBALTRE5_7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE5_7.Name = "CBALTRE5_7"
        Me.CBALTRE5_7.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE5_7.TabIndex = 185
        Me.CBALTRE5_7.UseVisualStyleBackColor = True
        '
        'CBALTRE4_7
        '
        Me.CBALTRE4_7.AutoSize = True
        Me.CBALTRE4_7.Checked = True
        Me.CBALTRE4_7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE4_7.Location = New System.Drawing.Point(311, 168)
        Me.CBALTRE4_7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE4_7.Name = "CBALTRE4_7"
        Me.CBALTRE4_7.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE4_7.TabIndex = 184
        Me.CBALTRE4_7.UseVisualStyleBackColor = True
        '
        'CBALTRE3_7
        '
        Me.CBALTRE3_7.AutoSize = True
        Me.CBALTRE3_7.Checked = True
        Me.CBALTRE3_7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE3_7.Location = New System.Drawing.Point(292, 168)
        Me.CBALTRE3_7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE3_7.Name = "CBALTRE3_7"
        Me.CBALTRE3_7.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE3_7.TabIndex = 183
        Me.CBALTRE3_7.UseVisualStyleBackColor = True
        '
        'CBALTRE2_7
        '
        Me.CBALTRE2_7.AutoSize = True
        Me.CBALTRE2_7.Checked = True
        Me.CBALTRE2_7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE2_7.Location = New System.Drawing.Point(274, 168)
        Me.CBALTRE2_7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE2_7.Name = "CBALTRE2_7"
        Me.CBALTRE2_7.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE2_7.TabIndex = 182
        Me.CBALTRE2_7.UseVisualStyleBackColor = True
        '
        'CBALTRE1_7
        '
        Me.CBALTRE1_7.AutoSize = True
        Me.CBALTRE1_7.Checked = True
        Me.CBALTRE1_7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE1_7.Location = New System.Drawing.Point(255, 168)
        Me.CBALTRE1_7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE1_7.Name = "CBALTRE1_7"
        Me.CBALTRE1_7.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE1_7.TabIndex = 181
        Me.CBALTRE1_7.UseVisualStyleBackColor = True
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(219, 169)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(13, 13)
        Me.Label71.TabIndex = 170
        Me.Label71.Text = "7"
        '
        'CBALTRE8_6
        '
        Me.CBALTRE8_6.AutoSize = True
        Me.CBALTRE8_6.Checked = True
        Me.CBALTRE8_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE8_6.Location = New System.Drawing.Point(387, 150)
        Me.CBALTRE8_6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE8_6.Name = "CBALTRE8_6"
        Me.CBALTRE8_6.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE8_6.TabIndex = 169
        Me.CBALTRE8_6.UseVisualStyleBackColor = True
        '
        'CBALTRE7_6
        '
        Me.CBALTRE7_6.AutoSize = True
        Me.CBALTRE7_6.Checked = True
        Me.CBALTRE7_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE7_6.Location = New System.Drawing.Point(368, 150)
        Me.CBALTRE7_6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE7_6.Name = "CBALTRE7_6"
        Me.CBALTRE7_6.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE7_6.TabIndex = 168
        Me.CBALTRE7_6.UseVisualStyleBackColor = True
        '
        'CBALTRE6_6
        '
        Me.CBALTRE6_6.AutoSize = True
        Me.CBALTRE6_6.Checked = True
        Me.CBALTRE6_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE6_6.Location = New System.Drawing.Point(350, 150)
        Me.CBALTRE6_6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE6_6.Name = "CBALTRE6_6"
        Me.CBALTRE6_6.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE6_6.TabIndex = 167
        Me.CBALTRE6_6.UseVisualStyleBackColor = True
        '
        'CBALTRE5_6
        '
        Me.CBALTRE5_6.AutoSize = True
        Me.CBALTRE5_6.Checked = True
        Me.CBALTRE5_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE5_6.Location = New System.Drawing.Point(331, 150)
        Me.CBALTRE5_6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE5_6.Name = "CBALTRE5_6"
        Me.CBALTRE5_6.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE5_6.TabIndex = 166
        Me.CBALTRE5_6.UseVisualStyleBackColor = True
        '
        'CBALTRE4_6
        '
        Me.CBALTRE4_6.AutoSize = True
        Me.CBALTRE4_6.Checked = True
        Me.CBALTRE4_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE4_6.Location = New System.Drawing.Point(312, 150)
        Me.CBALTRE4_6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE4_6.Name = "CBALTRE4_6"
        Me.CBALTRE4_6.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE4_6.TabIndex = 165
        Me.CBALTRE4_6.UseVisualStyleBackColor = True
        '
        'CBALTRE3_6
        '
        Me.CBALTRE3_6.AutoSize = True
        Me.CBALTRE3_6.Checked = True
        Me.CBALTRE3_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE3_6.Location = New System.Drawing.Point(293, 150)
        Me.CBALTRE3_6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE3_6.Name = "CBALTRE3_6"
        Me.CBALTRE3_6.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE3_6.TabIndex = 164
        Me.CBALTRE3_6.UseVisualStyleBackColor = True
        '
        'CBALTRE2_6
        '
        Me.CBALTRE2_6.AutoSize = True
        Me.CBALTRE2_6.Checked = True
        Me.CBALTRE2_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE2_6.Location = New System.Drawing.Point(274, 150)
        Me.CBALTRE2_6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE2_6.Name = "CBALTRE2_6"
        Me.CBALTRE2_6.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE2_6.TabIndex = 163
        Me.CBALTRE2_6.UseVisualStyleBackColor = True
        '
        'CBALTRE1_6
        '
        Me.CBALTRE1_6.AutoSize = True
        Me.CBALTRE1_6.Checked = True
        Me.CBALTRE1_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE1_6.Location = New System.Drawing.Point(256, 150)
        Me.CBALTRE1_6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE1_6.Name = "CBALTRE1_6"
        Me.CBALTRE1_6.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE1_6.TabIndex = 162
        Me.CBALTRE1_6.UseVisualStyleBackColor = True
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(220, 150)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(13, 13)
        Me.Label70.TabIndex = 151
        Me.Label70.Text = "6"
        '
        'CBALTRE8_5
        '
        Me.CBALTRE8_5.AutoSize = True
        Me.CBALTRE8_5.Checked = True
        Me.CBALTRE8_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE8_5.Location = New System.Drawing.Point(387, 131)
        Me.CBALTRE8_5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE8_5.Name = "CBALTRE8_5"
        Me.CBALTRE8_5.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE8_5.TabIndex = 150
        Me.CBALTRE8_5.UseVisualStyleBackColor = True
        '
        'CBALTRE7_5
        '
        Me.CBALTRE7_5.AutoSize = True
        Me.CBALTRE7_5.Checked = True
        Me.CBALTRE7_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE7_5.Location = New System.Drawing.Point(368, 131)
        Me.CBALTRE7_5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE7_5.Name = "CBALTRE7_5"
        Me.CBALTRE7_5.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE7_5.TabIndex = 149
        Me.CBALTRE7_5.UseVisualStyleBackColor = True
        '
        'CBALTRE6_5
        '
        Me.CBALTRE6_5.AutoSize = True
        Me.CBALTRE6_5.Checked = True
        Me.CBALTRE6_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE6_5.Location = New System.Drawing.Point(350, 131)
        Me.CBALTRE6_5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE6_5.Name = "CBALTRE6_5"
        Me.CBALTRE6_5.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE6_5.TabIndex = 148
        Me.CBALTRE6_5.UseVisualStyleBackColor = True
        '
        'CBALTRE5_5
        '
        Me.CBALTRE5_5.AutoSize = True
        Me.CBALTRE5_5.Checked = True
        Me.CBALTRE5_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE5_5.Location = New System.Drawing.Point(331, 131)
        Me.CBALTRE5_5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE5_5.Name = "CBALTRE5_5"
        Me.CBALTRE5_5.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE5_5.TabIndex = 147
        Me.CBALTRE5_5.UseVisualStyleBackColor = True
        '
        'CBALTRE4_5
        '
        Me.CBALTRE4_5.AutoSize = True
        Me.CBALTRE4_5.Checked = True
        Me.CBALTRE4_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE4_5.Location = New System.Drawing.Point(312, 131)
        Me.CBALTRE4_5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE4_5.Name = "CBALTRE4_5"
        Me.CBALTRE4_5.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE4_5.TabIndex = 146
        Me.CBALTRE4_5.UseVisualStyleBackColor = True
        '
        'CBALTRE3_5
        '
        Me.CBALTRE3_5.AutoSize = True
        Me.CBALTRE3_5.Checked = True
        Me.CBALTRE3_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE3_5.Location = New System.Drawing.Point(293, 131)
        Me.CBALTRE3_5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE3_5.Name = "CBALTRE3_5"
        Me.CBALTRE3_5.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE3_5.TabIndex = 145
        Me.CBALTRE3_5.UseVisualStyleBackColor = True
        '
        'CBALTRE2_5
        '
        Me.CBALTRE2_5.AutoSize = True
        Me.CBALTRE2_5.Checked = True
        Me.CBALTRE2_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE2_5.Location = New System.Drawing.Point(274, 131)
        Me.CBALTRE2_5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE2_5.Name = "CBALTRE2_5"
        Me.CBALTRE2_5.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE2_5.TabIndex = 144
        Me.CBALTRE2_5.UseVisualStyleBackColor = True
        '
        'CBALTRE1_5
        '
        Me.CBALTRE1_5.AutoSize = True
        Me.CBALTRE1_5.Checked = True
        Me.CBALTRE1_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE1_5.Location = New System.Drawing.Point(256, 131)
        Me.CBALTRE1_5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE1_5.Name = "CBALTRE1_5"
        Me.CBALTRE1_5.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE1_5.TabIndex = 143
        Me.CBALTRE1_5.UseVisualStyleBackColor = True
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(220, 132)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(13, 13)
        Me.Label69.TabIndex = 132
        Me.Label69.Text = "5"
        '
        'CBALTRE8_4
        '
        Me.CBALTRE8_4.AutoSize = True
        Me.CBALTRE8_4.Checked = True
        Me.CBALTRE8_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE8_4.Location = New System.Drawing.Point(387, 112)
        Me.CBALTRE8_4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBALTRE8_4.Name = "CBALTRE8_4"
        Me.CBALTRE8_4.Size = New System.Drawing.Size(15, 14)
        Me.CBALTRE8_4.TabIndex = 131
        Me.CBALTRE8_4.UseVisualStyleBackColor = True
        '
        'CBALTRE7_4
        '
        Me.CBALTRE7_4.AutoSize = True
        Me.CBALTRE7_4.Checked = True
        Me.CBALTRE7_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTRE7_4.Location = New System.Drawing.Point(368, 112)
    End Sub
End Class
