Partial Class mainForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart17()
        '
        'LaTB9_R3
        '
        Me.LaTB9_R3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBTB9_R3
        '
        Me.CBTB9_R3.AutoSize = True
        Me.CBTB9_R3.Checked = True
        Me.CBTB9_R3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB9_R3.Location = New System.Drawing.Point(243, 402)
        Me.CBTB9_R3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB9_R3.Name = "CBTB9_R3"
        Me.CBTB9_R3.Size = New System.Drawing.Size(15, 14)
        Me.CBTB9_R3.TabIndex = 328
        Me.CBTB9_R3.UseVisualStyleBackColor = True
        '
        'LaTB8_R3
        '
        Me.LaTB8_R3.AutoSize = True
        Me.LaTB8_R3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB8_R3.Location = New System.Drawing.Point(227, 391)
        Me.LaTB8_R3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB8_R3.Name = "LaTB8_R3"
        Me.LaTB8_R3.Size = New System.Drawing.Size(9, 9)
        Me.LaTB8_R3.TabIndex = 327
        Me.LaTB8_R3.Text = "8"
        Me.LaTB8_R3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBTB8_R3
        '
        Me.CBTB8_R3.AutoSize = True
        Me.CBTB8_R3.Checked = True
        Me.CBTB8_R3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB8_R3.Location = New System.Drawing.Point(225, 402)
        Me.CBTB8_R3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB8_R3.Name = "CBTB8_R3"
        Me.CBTB8_R3.Size = New System.Drawing.Size(15, 14)
        Me.CBTB8_R3.TabIndex = 326
        Me.CBTB8_R3.UseVisualStyleBackColor = True
        '
        'LaTB7_R3
        '
        Me.LaTB7_R3.AutoSize = True
        Me.LaTB7_R3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB7_R3.Location = New System.Drawing.Point(209, 391)
        Me.LaTB7_R3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB7_R3.Name = "LaTB7_R3"
        Me.LaTB7_R3.Size = New System.Drawing.Size(9, 9)
        Me.LaTB7_R3.TabIndex = 325
        Me.LaTB7_R3.Text = "7"
        Me.LaTB7_R3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBTB7_R3
        '
        Me.CBTB7_R3.AutoSize = True
        Me.CBTB7_R3.Checked = True
        Me.CBTB7_R3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB7_R3.Location = New System.Drawing.Point(207, 402)
        Me.CBTB7_R3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB7_R3.Name = "CBTB7_R3"
        Me.CBTB7_R3.Size = New System.Drawing.Size(15, 14)
        Me.CBTB7_R3.TabIndex = 324
        Me.CBTB7_R3.UseVisualStyleBackColor = True
        '
        'LaTB6_R3
        '
        Me.LaTB6_R3.AutoSize = True
        Me.LaTB6_R3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB6_R3.Location = New System.Drawing.Point(191, 391)
        Me.LaTB6_R3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB6_R3.Name = "LaTB6_R3"
        Me.LaTB6_R3.Size = New System.Drawing.Size(9, 9)
        Me.LaTB6_R3.TabIndex = 323
        Me.LaTB6_R3.Text = "6"
        Me.LaTB6_R3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTB5_R3
        '
        Me.LaTB5_R3.AutoSize = True
        Me.LaTB5_R3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB5_R3.Location = New System.Drawing.Point(173, 391)
        Me.LaTB5_R3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB5_R3.Name = "LaTB5_R3"
        Me.LaTB5_R3.Size = New System.Drawing.Size(9, 9)
        Me.LaTB5_R3.TabIndex = 322
        Me.LaTB5_R3.Text = "5"
        Me.LaTB5_R3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTB4_R3
        '
        Me.LaTB4_R3.AutoSize = True
        Me.LaTB4_R3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB4_R3.Location = New System.Drawing.Point(155, 391)
        Me.LaTB4_R3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB4_R3.Name = "LaTB4_R3"
        Me.LaTB4_R3.Size = New System.Drawing.Size(9, 9)
        Me.LaTB4_R3.TabIndex = 321
        Me.LaTB4_R3.Text = "4"
        Me.LaTB4_R3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTB3_R3
        '
        Me.LaTB3_R3.AutoSize = True
        Me.LaTB3_R3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB3_R3.Location = New System.Drawing.Point(137, 391)
        Me.LaTB3_R3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB3_R3.Name = "LaTB3_R3"
        Me.LaTB3_R3.Size = New System.Drawing.Size(9, 9)
        Me.LaTB3_R3.TabIndex = 320
        Me.LaTB3_R3.Text = "3"
        Me.LaTB3_R3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTB2_R3
        '
        Me.LaTB2_R3.AutoSize = True
        Me.LaTB2_R3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB2_R3.Location = New System.Drawing.Point(119, 391)
        Me.LaTB2_R3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB2_R3.Name = "LaTB2_R3"
        Me.LaTB2_R3.Size = New System.Drawing.Size(9, 9)
        Me.LaTB2_R3.TabIndex = 319
        Me.LaTB2_R3.Text = "2"
        Me.LaTB2_R3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTB1_R3
        '
        Me.LaTB1_R3.AutoSize = True
        Me.LaTB1_R3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB1_R3.Location = New System.Drawing.Point(101, 391)
        Me.LaTB1_R3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB1_R3.Name = "LaTB1_R3"
        Me.LaTB1_R3.Size = New System.Drawing.Size(9, 9)
        Me.LaTB1_R3.TabIndex = 318
        Me.LaTB1_R3.Text = "1"
        Me.LaTB1_R3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTB0_R3
        '
        Me.LaTB0_R3.AutoSize = True
        Me.LaTB0_R3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB0_R3.Location = New System.Drawing.Point(83, 391)
        Me.LaTB0_R3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB0_R3.Name = "LaTB0_R3"
        Me.LaTB0_R3.Size = New System.Drawing.Size(9, 9)
        Me.LaTB0_R3.TabIndex = 317
        Me.LaTB0_R3.Text = "0"
        Me.LaTB0_R3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBTB6_R3
        '
        Me.CBTB6_R3.AutoSize = True
        Me.CBTB6_R3.Checked = True
        Me.CBTB6_R3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB6_R3.Location = New System.Drawing.Point(189, 402)
        Me.CBTB6_R3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB6_R3.Name = "CBTB6_R3"
        Me.CBTB6_R3.Size = New System.Drawing.Size(15, 14)
        Me.CBTB6_R3.TabIndex = 316
        Me.CBTB6_R3.UseVisualStyleBackColor = True
        '
        'CBTB5_R3
        '
        Me.CBTB5_R3.AutoSize = True
        Me.CBTB5_R3.Checked = True
        Me.CBTB5_R3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB5_R3.Location = New System.Drawing.Point(171, 402)
        Me.CBTB5_R3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB5_R3.Name = "CBTB5_R3"
        Me.CBTB5_R3.Size = New System.Drawing.Size(15, 14)
        Me.CBTB5_R3.TabIndex = 315
        Me.CBTB5_R3.UseVisualStyleBackColor = True
        '
        'CBTB4_R3
        '
        Me.CBTB4_R3.AutoSize = True
        Me.CBTB4_R3.Checked = True
        Me.CBTB4_R3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB4_R3.Location = New System.Drawing.Point(153, 402)
        Me.CBTB4_R3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB4_R3.Name = "CBTB4_R3"
        Me.CBTB4_R3.Size = New System.Drawing.Size(15, 14)
        Me.CBTB4_R3.TabIndex = 314
        Me.CBTB4_R3.UseVisualStyleBackColor = True
        '
        'CBTB3_R3
        '
        Me.CBTB3_R3.AutoSize = True
        Me.CBTB3_R3.Checked = True
        Me.CBTB3_R3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB3_R3.Location = New System.Drawing.Point(135, 402)
        Me.CBTB3_R3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB3_R3.Name = "CBTB3_R3"
        Me.CBTB3_R3.Size = New System.Drawing.Size(15, 14)
        Me.CBTB3_R3.TabIndex = 313
        Me.CBTB3_R3.UseVisualStyleBackColor = True
        '
        'CBTB2_R3
        '
        Me.CBTB2_R3.AutoSize = True
        Me.CBTB2_R3.Checked = True
        Me.CBTB2_R3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB2_R3.Location = New System.Drawing.Point(117, 402)
        Me.CBTB2_R3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB2_R3.Name = "CBTB2_R3"
        Me.CBTB2_R3.Size = New System.Drawing.Size(15, 14)
        Me.CBTB2_R3.TabIndex = 312
        Me.CBTB2_R3.UseVisualStyleBackColor = True
        '
        'CBTB1_R3
        '
        Me.CBTB1_R3.AutoSize = True
        Me.CBTB1_R3.Checked = True
        Me.CBTB1_R3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB1_R3.Location = New System.Drawing.Point(99, 402)
        Me.CBTB1_R3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB1_R3.Name = "CBTB1_R3"
        Me.CBTB1_R3.Size = New System.Drawing.Size(15, 14)
        Me.CBTB1_R3.TabIndex = 311
        Me.CBTB1_R3.UseVisualStyleBackColor = True
        '
        'CBTB0_R3
        '
        Me.CBTB0_R3.AutoSize = True
        Me.CBTB0_R3.Checked = True
        Me.CBTB0_R3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB0_R3.Location = New System.Drawing.Point(81, 402)
        Me.CBTB0_R3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB0_R3.Name = "CBTB0_R3"
        Me.CBTB0_R3.Size = New System.Drawing.Size(15, 14)
        Me.CBTB0_R3.TabIndex = 310
        Me.CBTB0_R3.UseVisualStyleBackColor = True
        '
        'LBID_R3
        '
        Me.LBID_R3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBID_R3.Location = New System.Drawing.Point(565, 367)
        Me.LBID_R3.Name = "LBID_R3"
        Me.LBID_R3.Size = New System.Drawing.Size(57, 16)
        Me.LBID_R3.TabIndex = 309
        Me.LBID_R3.Text = "Button"
        Me.LBID_R3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IDTextBox_R3
        '
        Me.IDTextBox_R3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IDTextBox_R3.Location = New System.Drawing.Point(684, 366)
        Me.IDTextBox_R3.Name = "IDTextBox_R3"
        Me.IDTextBox_R3.ReadOnly = True
        Me.IDTextBox_R3.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox_R3.TabIndex = 308
        Me.IDTextBox_R3.TabStop = False
        '
        'LBTele_R3
        '
        Me.LBTele_R3.Location = New System.Drawing.Point(18, 327)
        Me.LBTele_R3.Name = "LBTele_R3"
        Me.LBTele_R3.Size = New System.Drawing.Size(44, 16)
        Me.LBTele_R3.TabIndex = 306
        Me.LBTele_R3.Text = "TEL"
        Me.LBTele_R3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDIV9No_R3
        '
        Me.LBDIV9No_R3.Location = New System.Drawing.Point(565, 327)
        Me.LBDIV9No_R3.Name = "LBDIV9No_R3"
        Me.LBDIV9No_R3.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV9No_R3.TabIndex = 307
        Me.LBDIV9No_R3.Text = "DIV 9"
        Me.LBDIV9No_R3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'divert9NoTextBox_R3
        '
        Me.divert9NoTextBox_R3.Location = New System.Drawing.Point(614, 326)
        Me.divert9NoTextBox_R3.MaxLength = 32
        Me.divert9NoTextBox_R3.Name = "divert9NoTextBox_R3"
        Me.divert9NoTextBox_R3.Size = New System.Drawing.Size(127, 20)
        Me.divert9NoTextBox_R3.TabIndex = 42
        '
        'TeleNoTextBox_R3
        '
        Me.TeleNoTextBox_R3.Location = New System.Drawing.Point(81, 326)
        Me.TeleNoTextBox_R3.MaxLength = 32
        Me.TeleNoTextBox_R3.Name = "TeleNoTextBox_R3"
        Me.TeleNoTextBox_R3.Size = New System.Drawing.Size(127, 20)
        Me.TeleNoTextBox_R3.TabIndex = 33
        '
        'LBDIV2No_R3
        '
        Me.LBDIV2No_R3.Location = New System.Drawing.Point(18, 367)
        Me.LBDIV2No_R3.Name = "LBDIV2No_R3"
        Me.LBDIV2No_R3.Size = New System.Drawing.Size(44, 16)
        Me.LBDIV2No_R3.TabIndex = 300
        Me.LBDIV2No_R3.Text = "DIV 2"
        Me.LBDIV2No_R3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDIV3No_R3
        '
        Me.LBDIV3No_R3.Location = New System.Drawing.Point(209, 327)
        Me.LBDIV3No_R3.Name = "LBDIV3No_R3"
        Me.LBDIV3No_R3.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV3No_R3.TabIndex = 303
        Me.LBDIV3No_R3.Text = "DIV 3"
        Me.LBDIV3No_R3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'divert3NoTextBox_R3
        '
        Me.divert3NoTextBox_R3.Location = New System.Drawing.Point(258, 326)
        Me.divert3NoTextBox_R3.MaxLength = 32
        Me.divert3NoTextBox_R3.Name = "divert3NoTextBox_R3"
        Me.divert3NoTextBox_R3.Size = New System.Drawing.Size(127, 20)
        Me.divert3NoTextBox_R3.TabIndex = 36
        '
        'LBDIV5No_R3
        '
        Me.LBDIV5No_R3.Location = New System.Drawing.Point(209, 368)
        Me.LBDIV5No_R3.Name = "LBDIV5No_R3"
        Me.LBDIV5No_R3.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV5No_R3.TabIndex = 302
        Me.LBDIV5No_R3.Text = "DIV 5"
        Me.LBDIV5No_R3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'divert5NoTextBox_R3
        '
        Me.divert5NoTextBox_R3.Location = New System.Drawing.Point(258, 366)
        Me.divert5NoTextBox_R3.MaxLength = 32
        Me.divert5NoTextBox_R3.Name = "divert5NoTextBox_R3"
        Me.divert5NoTextBox_R3.Size = New System.Drawing.Size(127, 20)
        Me.divert5NoTextBox_R3.TabIndex = 38
        '
        'LBDIV8No_R3
        '
        Me.LBDIV8No_R3.Location = New System.Drawing.Point(386, 366)
        Me.LBDIV8No_R3.Name = "LBDIV8No_R3"
        Me.LBDIV8No_R3.Size = New System.Drawing.Size(44, 19)
        Me.LBDIV8No_R3.TabIndex = 301
        Me.LBDIV8No_R3.Text = "DIV 8"
        Me.LBDIV8No_R3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'divert8NoTextBox_R3
        '
        Me.divert8NoTextBox_R3.Location = New System.Drawing.Point(436, 366)
        Me.divert8NoTextBox_R3.MaxLength = 32
        Me.divert8NoTextBox_R3.Name = "divert8NoTextBox_R3"
        Me.divert8NoTextBox_R3.Size = New System.Drawing.Size(127, 20)
        Me.divert8NoTextBox_R3.TabIndex = 41
        '
        'divert2NoTextBox_R3
        '
        Me.divert2NoTextBox_R3.Location = New System.Drawing.Point(81, 366)
        Me.divert2NoTextBox_R3.MaxLength = 32
        Me.divert2NoTextBox_R3.Name = "divert2NoTextBox_R3"
        Me.divert2NoTextBox_R3.Size = New System.Drawing.Size(127, 20)
        Me.divert2NoTextBox_R3.TabIndex = 35
        '
        'LBDIV6No_R3
        '
        Me.LBDIV6No_R3.Location = New System.Drawing.Point(386, 327)
        Me.LBDIV6No_R3.Name = "LBDIV6No_R3"
        Me.LBDIV6No_R3.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV6No_R3.TabIndex = 294
        Me.LBDIV6No_R3.Text = "DIV 6"
        Me.LBDIV6No_R3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'divert6NoTextBox_R3
        '
        Me.divert6NoTextBox_R3.Location = New System.Drawing.Point(436, 326)
        Me.divert6NoTextBox_R3.MaxLength = 32
        Me.divert6NoTextBox_R3.Name = "divert6NoTextBox_R3"
        Me.divert6NoTextBox_R3.Size = New System.Drawing.Size(127, 20)
        Me.divert6NoTextBox_R3.TabIndex = 39
        '
        'LBDIV4No_R3
        '
        Me.LBDIV4No_R3.Location = New System.Drawing.Point(209, 348)
        Me.LBDIV4No_R3.Name = "LBDIV4No_R3"
        Me.LBDIV4No_R3.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV4No_R3.TabIndex = 293
        Me.LBDIV4No_R3.Text = "DIV 4"
        Me.LBDIV4No_R3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'divert4NoTextBox_R3
        '
        Me.divert4NoTextBox_R3.Location = New System.Drawing.Point(258, 346)
        Me.divert4NoTextBox_R3.MaxLength = 32
        Me.divert4NoTextBox_R3.Name = "divert4NoTextBox_R3"
        Me.divert4NoTextBox_R3.Size = New System.Drawing.Size(127, 20)
        Me.divert4NoTextBox_R3.TabIndex = 37
        '
        'LBName_R3
        '
        Me.LBName_R3.Location = New System.Drawing.Point(565, 349)
        Me.LBName_R3.Name = "LBName_R3"
        Me.LBName_R3.Size = New System.Drawing.Size(43, 14)
        Me.LBName_R3.TabIndex = 292
        Me.LBName_R3.Text = "Name"
        Me.LBName_R3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDIV7No_R3
        '
        Me.LBDIV7No_R3.Location = New System.Drawing.Point(386, 346)
        Me.LBDIV7No_R3.Name = "LBDIV7No_R3"
        Me.LBDIV7No_R3.Size = New System.Drawing.Size(44, 19)
        Me.LBDIV7No_R3.TabIndex = 291
        Me.LBDIV7No_R3.Text = "DIV 7"
        Me.LBDIV7No_R3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDIV1No_R3
        '
        Me.LBDIV1No_R3.Location = New System.Drawing.Point(18, 347)
        Me.LBDIV1No_R3.Name = "LBDIV1No_R3"
        Me.LBDIV1No_R3.Size = New System.Drawing.Size(44, 16)
        Me.LBDIV1No_R3.TabIndex = 290
        Me.LBDIV1No_R3.Text = "DIV 1"
        Me.LBDIV1No_R3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NameTextBox_R3
        '
        Me.NameTextBox_R3.Location = New System.Drawing.Point(614, 346)
        Me.NameTextBox_R3.MaxLength = 16
        Me.NameTextBox_R3.Name = "NameTextBox_R3"
        Me.NameTextBox_R3.Size = New System.Drawing.Size(127, 20)
        Me.NameTextBox_R3.TabIndex = 43
        '
        'divert7NoTextBox_R3
        '
        Me.divert7NoTextBox_R3.Location = New System.Drawing.Point(436, 346)
        Me.divert7NoTextBox_R3.MaxLength = 32
        Me.divert7NoTextBox_R3.Name = "divert7NoTextBox_R3"
        Me.divert7NoTextBox_R3.Size = New System.Drawing.Size(127, 20)
        Me.divert7NoTextBox_R3.TabIndex = 40
        '
        'divertNoTextBox_R3
        '
        Me.divertNoTextBox_R3.Location = New System.Drawing.Point(81, 346)
        Me.divertNoTextBox_R3.MaxLength = 32
        Me.divertNoTextBox_R3.Name = "divertNoTextBox_R3"
        Me.divertNoTextBox_R3.Size = New System.Drawing.Size(127, 20)
        Me.divertNoTextBox_R3.TabIndex = 34
        '
        'LaTB_R2
        '
        Me.LaTB_R2.Location = New System.Drawing.Point(18, 286)
        Me.LaTB_R2.Name = "LaTB_R2"
        Me.LaTB_R2.Size = New System.Drawing.Size(62, 26)
        Me.LaTB_R2.TabIndex = 284
        Me.LaTB_R2.Text = "Call TB's"
        Me.LaTB_R2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LaTB9_R2
        '
        Me.LaTB9_R2.AutoSize = True
        Me.LaTB9_R2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB9_R2.Location = New System.Drawing.Point(246, 287)
        Me.LaTB9_R2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB9_R2.Name = "LaTB9_R2"
        Me.LaTB9_R2.Size = New System.Drawing.Size(9, 9)
        Me.LaTB9_R2.TabIndex = 283
        Me.LaTB9_R2.Text = "9"
        Me.LaTB9_R2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBTB9_R2
        '
        Me.CBTB9_R2.AutoSize = True
        Me.CBTB9_R2.Checked = True
        Me.CBTB9_R2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB9_R2.Location = New System.Drawing.Point(244, 298)
        Me.CBTB9_R2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB9_R2.Name = "CBTB9_R2"
        Me.CBTB9_R2.Size = New System.Drawing.Size(15, 14)
        Me.CBTB9_R2.TabIndex = 282
        Me.CBTB9_R2.UseVisualStyleBackColor = True
        '
        'LaTB8_R2
        '
        Me.LaTB8_R2.AutoSize = True
        Me.LaTB8_R2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB8_R2.Location = New System.Drawing.Point(228, 287)
        Me.LaTB8_R2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB8_R2.Name = "LaTB8_R2"
        Me.LaTB8_R2.Size = New System.Drawing.Size(9, 9)
        Me.LaTB8_R2.TabIndex = 281
        Me.LaTB8_R2.Text = "8"
        Me.LaTB8_R2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBTB8_R2
        '
        Me.CBTB8_R2.AutoSize = True
        Me.CBTB8_R2.Checked = True
        Me.CBTB8_R2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB8_R2.Location = New System.Drawing.Point(226, 298)
        Me.CBTB8_R2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB8_R2.Name = "CBTB8_R2"
        Me.CBTB8_R2.Size = New System.Drawing.Size(15, 14)
        Me.CBTB8_R2.TabIndex = 280
        Me.CBTB8_R2.UseVisualStyleBackColor = True
        '
        'LaTB7_R2
        '
        Me.LaTB7_R2.AutoSize = True
        Me.LaTB7_R2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB7_R2.Location = New System.Drawing.Point(210, 287)
        Me.LaTB7_R2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB7_R2.Name = "LaTB7_R2"
        Me.LaTB7_R2.Size = New System.Drawing.Size(9, 9)
        Me.LaTB7_R2.TabIndex = 279
        Me.LaTB7_R2.Text = "7"
        Me.LaTB7_R2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBTB7_R2
        '
        Me.CBTB7_R2.AutoSize = True
        Me.CBTB7_R2.Checked = True
        Me.CBTB7_R2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB7_R2.Location = New System.Drawing.Point(208, 298)
        Me.CBTB7_R2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB7_R2.Name = "CBTB7_R2"
        Me.CBTB7_R2.Size = New System.Drawing.Size(15, 14)
        Me.CBTB7_R2.TabIndex = 278
        Me.CBTB7_R2.UseVisualStyleBackColor = True
        '
        'LaTB6_R2
        '
        Me.LaTB6_R2.AutoSize = True
        Me.LaTB6_R2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB6_R2.Location = New System.Drawing.Point(192, 287)
        Me.LaTB6_R2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB6_R2.Name = "LaTB6_R2"
        Me.LaTB6_R2.Size = New System.Drawing.Size(9, 9)
        Me.LaTB6_R2.TabIndex = 277
        Me.LaTB6_R2.Text = "6"
        Me.LaTB6_R2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTB5_R2
        '
        Me.LaTB5_R2.AutoSize = True
        Me.LaTB5_R2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB5_R2.Location = New System.Drawing.Point(174, 287)
        Me.LaTB5_R2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB5_R2.Name = "LaTB5_R2"
        Me.LaTB5_R2.Size = New System.Drawing.Size(9, 9)
        Me.LaTB5_R2.TabIndex = 276
        Me.LaTB5_R2.Text = "5"
        Me.LaTB5_R2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTB4_R2
        '
        Me.LaTB4_R2.AutoSize = True
        Me.LaTB4_R2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB4_R2.Location = New System.Drawing.Point(156, 287)
        Me.LaTB4_R2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB4_R2.Name = "LaTB4_R2"
        Me.LaTB4_R2.Size = New System.Drawing.Size(9, 9)
        Me.LaTB4_R2.TabIndex = 275
        Me.LaTB4_R2.Text = "4"
        Me.LaTB4_R2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTB3_R2
        '
        Me.LaTB3_R2.AutoSize = True
        Me.LaTB3_R2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB3_R2.Location = New System.Drawing.Point(138, 287)
        Me.LaTB3_R2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB3_R2.Name = "LaTB3_R2"
        Me.LaTB3_R2.Size = New System.Drawing.Size(9, 9)
        Me.LaTB3_R2.TabIndex = 274
        Me.LaTB3_R2.Text = "3"
        Me.LaTB3_R2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTB2_R2
        '
        Me.LaTB2_R2.AutoSize = True
        Me.LaTB2_R2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB2_R2.Location = New System.Drawing.Point(120, 287)
        Me.LaTB2_R2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB2_R2.Name = "LaTB2_R2"
        Me.LaTB2_R2.Size = New System.Drawing.Size(9, 9)
        Me.LaTB2_R2.TabIndex = 273
        Me.LaTB2_R2.Text = "2"
        Me.LaTB2_R2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTB1_R2
        '
        Me.LaTB1_R2.AutoSize = True
        Me.LaTB1_R2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB1_R2.Location = New System.Drawing.Point(102, 287)
        Me.LaTB1_R2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB1_R2.Name = "LaTB1_R2"
        Me.LaTB1_R2.Size = New System.Drawing.Size(9, 9)
        Me.LaTB1_R2.TabIndex = 272
        Me.LaTB1_R2.Text = "1"
        Me.LaTB1_R2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTB0_R2
        '
        Me.LaTB0_R2.AutoSize = True
        Me.LaTB0_R2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB0_R2.Location = New System.Drawing.Point(84, 287)
        Me.LaTB0_R2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB0_R2.Name = "LaTB0_R2"
        Me.LaTB0_R2.Size = New System.Drawing.Size(9, 9)
        Me.LaTB0_R2.TabIndex = 271
        Me.LaTB0_R2.Text = "0"
        Me.LaTB0_R2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBTB6_R2
        '
        Me.CBTB6_R2.AutoSize = True
        Me.CBTB6_R2.Checked = True
        Me.CBTB6_R2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB6_R2.Location = New System.Drawing.Point(190, 298)
        Me.CBTB6_R2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB6_R2.Name = "CBTB6_R2"
        Me.CBTB6_R2.Size = New System.Drawing.Size(15, 14)
        Me.CBTB6_R2.TabIndex = 270
        Me.CBTB6_R2.UseVisualStyleBackColor = True
        '
        'CBTB5_R2
        '
        Me.CBTB5_R2.AutoSize = True
        Me.CBTB5_R2.Checked = True
        Me.CBTB5_R2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB5_R2.Location = New System.Drawing.Point(172, 298)
        Me.CBTB5_R2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB5_R2.Name = "CBTB5_R2"
        Me.CBTB5_R2.Size = New System.Drawing.Size(15, 14)
        Me.CBTB5_R2.TabIndex = 269
        Me.CBTB5_R2.UseVisualStyleBackColor = True
        '
        'CBTB4_R2
        '
        Me.CBTB4_R2.AutoSize = True
        Me.CBTB4_R2.Checked = True
        Me.CBTB4_R2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB4_R2.Location = New System.Drawing.Point(154, 298)
        Me.CBTB4_R2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB4_R2.Name = "CBTB4_R2"
        Me.CBTB4_R2.Size = New System.Drawing.Size(15, 14)
        Me.CBTB4_R2.TabIndex = 268
        Me.CBTB4_R2.UseVisualStyleBackColor = True
        '
        'CBTB3_R2
        '
        Me.CBTB3_R2.AutoSize = True
        Me.CBTB3_R2.Checked = True
        Me.CBTB3_R2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB3_R2.Location = New System.Drawing.Point(136, 298)
        Me.CBTB3_R2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB3_R2.Name = "CBTB3_R2"
        Me.CBTB3_R2.Size = New System.Drawing.Size(15, 14)
        Me.CBTB3_R2.TabIndex = 267
        Me.CBTB3_R2.UseVisualStyleBackColor = True
        '
        'CBTB2_R2
        '
        Me.CBTB2_R2.AutoSize = True
        Me.CBTB2_R2.Checked = True
        Me.CBTB2_R2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB2_R2.Location = New System.Drawing.Point(118, 298)
        Me.CBTB2_R2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB2_R2.Name = "CBTB2_R2"
        Me.CBTB2_R2.Size = New System.Drawing.Size(15, 14)
        Me.CBTB2_R2.TabIndex = 266
        Me.CBTB2_R2.UseVisualStyleBackColor = True
        '
        'CBTB1_R2
        '
        Me.CBTB1_R2.AutoSize = True
        Me.CBTB1_R2.Checked = True
        Me.CBTB1_R2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB1_R2.Location = New System.Drawing.Point(100, 298)
        Me.CBTB1_R2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB1_R2.Name = "CBTB1_R2"
        Me.CBTB1_R2.Size = New System.Drawing.Size(15, 14)
        Me.CBTB1_R2.TabIndex = 265
        Me.CBTB1_R2.UseVisualStyleBackColor = True
        '
        'CBTB0_R2
        '
        Me.CBTB0_R2.AutoSize = True
        Me.CBTB0_R2.Checked = True
        Me.CBTB0_R2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB0_R2.Location = New System.Drawing.Point(82, 298)
        Me.CBTB0_R2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB0_R2.Name = "CBTB0_R2"
        Me.CBTB0_R2.Size = New System.Drawing.Size(15, 14)
        Me.CBTB0_R2.TabIndex = 264
        Me.CBTB0_R2.UseVisualStyleBackColor = True
        '
        'LBID_R2
        '
        Me.LBID_R2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBID_R2.Location = New System.Drawing.Point(565, 263)
        Me.LBID_R2.Name = "LBID_R2"
        Me.LBID_R2.Size = New System.Drawing.Size(57, 16)
        Me.LBID_R2.TabIndex = 263
        Me.LBID_R2.Text = "Button"
        Me.LBID_R2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IDTextBox_R2
        '
        Me.IDTextBox_R2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IDTextBox_R2.Location = New System.Drawing.Point(684, 262)
        Me.IDTextBox_R2.Name = "IDTextBox_R2"
        Me.IDTextBox_R2.ReadOnly = True
        Me.IDTextBox_R2.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox_R2.TabIndex = 262
        Me.IDTextBox_R2.TabStop = False
        '
        'LBTele_R2
        '
        Me.LBTele_R2.Location = New System.Drawing.Point(18, 223)
        Me.LBTele_R2.Name = "LBTele_R2"
        Me.LBTele_R2.Size = New System.Drawing.Size(44, 16)
        Me.LBTele_R2.TabIndex = 260
        Me.LBTele_R2.Text = "TEL"
        Me.LBTele_R2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDIV3No_R2
        '
        Me.LBDIV3No_R2.Location = New System.Drawing.Point(209, 223)
        Me.LBDIV3No_R2.Name = "LBDIV3No_R2"
        Me.LBDIV3No_R2.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV3No_R2.TabIndex = 261
        Me.LBDIV3No_R2.Text = "DIV 3"
        Me.LBDIV3No_R2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'divert3NoTextBox_R2
        '
        Me.divert3NoTextBox_R2.Location = New System.Drawing.Point(258, 222)
        Me.divert3NoTextBox_R2.MaxLength = 32
        Me.divert3NoTextBox_R2.Name = "divert3NoTextBox_R2"
        Me.divert3NoTextBox_R2.Size = New System.Drawing.Size(127, 20)
        Me.divert3NoTextBox_R2.TabIndex = 25
        '
        'TeleNoTextBox_R2
        '
        Me.TeleNoTextBox_R2.Location = New System.Drawing.Point(81, 222)
        Me.TeleNoTextBox_R2.MaxLength = 32
        Me.TeleNoTextBox_R2.Name = "TeleNoTextBox_R2"
        Me.TeleNoTextBox_R2.Size = New System.Drawing.Size(127, 20)
        Me.TeleNoTextBox_R2.TabIndex = 22
        '
        'LBDIV2No_R2
        '
        Me.LBDIV2No_R2.Location = New System.Drawing.Point(18, 263)
        Me.LBDIV2No_R2.Name = "LBDIV2No_R2"
        Me.LBDIV2No_R2.Size = New System.Drawing.Size(44, 16)
        Me.LBDIV2No_R2.TabIndex = 254
        Me.LBDIV2No_R2.Text = "DIV 2"
        Me.LBDIV2No_R2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDIV6No_R2
        '
        Me.LBDIV6No_R2.Location = New System.Drawing.Point(386, 223)
        Me.LBDIV6No_R2.Name = "LBDIV6No_R2"
        Me.LBDIV6No_R2.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV6No_R2.TabIndex = 257
        Me.LBDIV6No_R2.Text = "DIV 6"
        Me.LBDIV6No_R2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'divert6NoTextBox_R2
        '
        Me.divert6NoTextBox_R2.Location = New System.Drawing.Point(436, 222)
        Me.divert6NoTextBox_R2.MaxLength = 32
        Me.divert6NoTextBox_R2.Name = "divert6NoTextBox_R2"
        Me.divert6NoTextBox_R2.Size = New System.Drawing.Size(127, 20)
        Me.divert6NoTextBox_R2.TabIndex = 28
        '
        'LBDIV5No_R2
        '
        Me.LBDIV5No_R2.Location = New System.Drawing.Point(209, 264)
        Me.LBDIV5No_R2.Name = "LBDIV5No_R2"
        Me.LBDIV5No_R2.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV5No_R2.TabIndex = 256
        Me.LBDIV5No_R2.Text = "DIV 5"
        Me.LBDIV5No_R2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'divert5NoTextBox_R2
        '
        Me.divert5NoTextBox_R2.Location = New System.Drawing.Point(258, 262)
        Me.divert5NoTextBox_R2.MaxLength = 32
        Me.divert5NoTextBox_R2.Name = "divert5NoTextBox_R2"
        Me.divert5NoTextBox_R2.Size = New System.Drawing.Size(127, 20)
        Me.divert5NoTextBox_R2.TabIndex = 27
        '
        'LBDIV8No_R2
        '
        Me.LBDIV8No_R2.Location = New System.Drawing.Point(386, 262)
        Me.LBDIV8No_R2.Name = "LBDIV8No_R2"
        Me.LBDIV8No_R2.Size = New System.Drawing.Size(44, 19)
        Me.LBDIV8No_R2.TabIndex = 255
        Me.LBDIV8No_R2.Text = "DIV 8"
        Me.LBDIV8No_R2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'divert8NoTextBox_R2
        '
        Me.divert8NoTextBox_R2.Location = New System.Drawing.Point(436, 262)
        Me.divert8NoTextBox_R2.MaxLength = 32
        Me.divert8NoTextBox_R2.Name = "divert8NoTextBox_R2"
        Me.divert8NoTextBox_R2.Size = New System.Drawing.Size(127, 20)
        Me.divert8NoTextBox_R2.TabIndex = 30
        '
        'divert2NoTextBox_R2
        '
        Me.divert2NoTextBox_R2.Location = New System.Drawing.Point(81, 262)
        Me.divert2NoTextBox_R2.MaxLength = 32
        Me.divert2NoTextBox_R2.Name = "divert2NoTextBox_R2"
        Me.divert2NoTextBox_R2.Size = New System.Drawing.Size(127, 20)
        Me.divert2NoTextBox_R2.TabIndex = 24
        '
        'LBDIV9No_R2
        '
        Me.LBDIV9No_R2.Location = New System.Drawing.Point(565, 223)
        Me.LBDIV9No_R2.Name = "LBDIV9No_R2"
        Me.LBDIV9No_R2.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV9No_R2.TabIndex = 248
        Me.LBDIV9No_R2.Text = "DIV 9"
        Me.LBDIV9No_R2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'divert9NoTextBox_R2
        '
        Me.divert9NoTextBox_R2.Location = New System.Drawing.Point(614, 222)
        Me.divert9NoTextBox_R2.MaxLength = 32
        Me.divert9NoTextBox_R2.Name = "divert9NoTextBox_R2"
        Me.divert9NoTextBox_R2.Size = New System.Drawing.Size(127, 20)
        Me.divert9NoTextBox_R2.TabIndex = 31
        '
        'LBDIV4No_R2
        '
        Me.LBDIV4No_R2.Location = New System.Drawing.Point(209, 244)
        Me.LBDIV4No_R2.Name = "LBDIV4No_R2"
        Me.LBDIV4No_R2.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV4No_R2.TabIndex = 247
        Me.LBDIV4No_R2.Text = "DIV 4"
        Me.LBDIV4No_R2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'divert4NoTextBox_R2
        '
        Me.divert4NoTextBox_R2.Location = New System.Drawing.Point(258, 242)
        Me.divert4NoTextBox_R2.MaxLength = 32
        Me.divert4NoTextBox_R2.Name = "divert4NoTextBox_R2"
        Me.divert4NoTextBox_R2.Size = New System.Drawing.Size(127, 20)
        Me.divert4NoTextBox_R2.TabIndex = 26
        '
        'LBName_R2
        '
        Me.LBName_R2.Location = New System.Drawing.Point(565, 245)
        Me.LBName_R2.Name = "LBName_R2"
        Me.LBName_R2.Size = New System.Drawing.Size(43, 14)
        Me.LBName_R2.TabIndex = 246
        Me.LBName_R2.Text = "Name"
        Me.LBName_R2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDIV7No_R2
        '
        Me.LBDIV7No_R2.Location = New System.Drawing.Point(386, 242)
        Me.LBDIV7No_R2.Name = "LBDIV7No_R2"
        Me.LBDIV7No_R2.Size = New System.Drawing.Size(44, 19)
        Me.LBDIV7No_R2.TabIndex = 245
        Me.LBDIV7No_R2.Text = "DIV 7"
        Me.LBDIV7No_R2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBDIV1No_R2
        '
        Me.LBDIV1No_R2.Location = New System.Drawing.Point(18, 243)
        Me.LBDIV1No_R2.Name = "LBDIV1No_R2"
        Me.LBDIV1No_R2.Size = New System.Drawing.Size(44, 16)
        Me.LBDIV1No_R2.TabIndex = 244
        Me.LBDIV1No_R2.Text = "DIV 1"
        Me.LBDIV1No_R2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NameTextBox_R2
        '
        Me.NameTextBox_R2.Location = New System.Drawing.Point(614, 242)
        Me.NameTextBox_R2.MaxLength = 16
        Me.NameTextBox_R2.Name = "NameTextBox_R2"
        Me.NameTextBox_R2.Size = New System.Drawing.Size(127, 20)
        Me.NameTextBox_R2.TabIndex = 32
        '
        'divert7NoTextBox_R2
        '
        Me.divert7NoTextBox_R2.Location = New System.Drawing.Point(436, 242)
        Me.divert7NoTextBox_R2.MaxLength = 32
        Me.divert7NoTextBox_R2.Name = "divert7NoTextBox_R2"
        Me.divert7NoTextBox_R2.Size = New System.Drawing.Size(127, 20)
        Me.divert7NoTextBox_R2.TabIndex = 29
        '
        'divertNoTextBox_R2
        '
        Me.divertNoTextBox_R2.Location = New System.Drawing.Point(81, 242)
        Me.divertNoTextBox_R2.MaxLength = 32
        Me.divertNoTextBox_R2.Name = "divertNoTextBox_R2"
        Me.divertNoTextBox_R2.Size = New System.Drawing.Size(127, 20)
        Me.divertNoTextBox_R2.TabIndex = 23
        '
        'LaTB_R1
        '
        Me.LaTB_R1.Location = New System.Drawing.Point(18, 181)
        Me.LaTB_R1.Name = "LaTB_R1"
        Me.LaTB_R1.Size = New System.Drawing.Size(62, 26)
        Me.LaTB_R1.TabIndex = 238
        Me.LaTB_R1.Text = "Call TB's"
        Me.LaTB_R1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LaTB9_R1
        '
        Me.LaTB9_R1.AutoSize = True
        Me.LaTB9_R1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB9_R1.Location = New System.Drawing.Point(245, 182)
        Me.LaTB9_R1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB9_R1.Name = "LaTB9_R1"
        Me.LaTB9_R1.Size = New System.Drawing.Size(9, 9)
        Me.LaTB9_R1.TabIndex = 237
        Me.LaTB9_R1.Text = "9"
        Me.LaTB9_R1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBTB9_R1
        '
        Me.CBTB9_R1.AutoSize = True
        Me.CBTB9_R1.Checked = True
        Me.CBTB9_R1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB9_R1.Location = New System.Drawing.Point(243, 193)
        Me.CBTB9_R1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB9_R1.Name = "CBTB9_R1"
        Me.CBTB9_R1.Size = New System.Drawing.Size(15, 14)
        Me.CBTB9_R1.TabIndex = 236
        Me.CBTB9_R1.UseVisualStyleBackColor = True
        '
        'LaTB8_R1
        '
        Me.LaTB8_R1.AutoSize = True
        Me.LaTB8_R1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB8_R1.Location = New System.Drawing.Point(227, 182)
        Me.LaTB8_R1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB8_R1.Name = "LaTB8_R1"
        Me.LaTB8_R1.Size = New System.Drawing.Size(9, 9)
        Me.LaTB8_R1.TabIndex = 235
        Me.LaTB8_R1.Text = "8"
        Me.LaTB8_R1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBTB8_R1
        '
        Me.CBTB8_R1.AutoSize = True
        Me.CBTB8_R1.Checked = True
        Me.CBTB8_R1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB8_R1.Location = New System.Drawing.Point(225, 193)
        Me.CBTB8_R1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB8_R1.Name = "CBTB8_R1"
        Me.CBTB8_R1.Size = New System.Drawing.Size(15, 14)
        Me.CBTB8_R1.TabIndex = 234
        Me.CBTB8_R1.UseVisualStyleBackColor = True
        '
        'LaTB7_R1
        '
        Me.LaTB7_R1.AutoSize = True
        Me.LaTB7_R1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB7_R1.Location = New System.Drawing.Point(209, 182)
        Me.LaTB7_R1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB7_R1.Name = "LaTB7_R1"
        Me.LaTB7_R1.Size = New System.Drawing.Size(9, 9)
        Me.LaTB7_R1.TabIndex = 233
        Me.LaTB7_R1.Text = "7"
        Me.LaTB7_R1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBTB7_R1
        '
        Me.CBTB7_R1.AutoSize = True
        Me.CBTB7_R1.Checked = True
        Me.CBTB7_R1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB7_R1.Location = New System.Drawing.Point(207, 193)
        Me.CBTB7_R1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB7_R1.Name = "CBTB7_R1"
        Me.CBTB7_R1.Size = New System.Drawing.Size(15, 14)
        Me.CBTB7_R1.TabIndex = 232
        Me.CBTB7_R1.UseVisualStyleBackColor = True
        '
        'LaTB6_R1
        '
        Me.LaTB6_R1.AutoSize = True
        Me.LaTB6_R1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB6_R1.Location = New System.Drawing.Point(191, 182)
        Me.LaTB6_R1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB6_R1.Name = "LaTB6_R1"
        Me.LaTB6_R1.Size = New System.Drawing.Size(9, 9)
        Me.LaTB6_R1.TabIndex = 231
        Me.LaTB6_R1.Text = "6"
        Me.LaTB6_R1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTB5_R1
        '
        Me.LaTB5_R1.AutoSize = True
        Me.LaTB5_R1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB5_R1.Location = New System.Drawing.Point(173, 182)
        Me.LaTB5_R1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB5_R1.Name = "LaTB5_R1"
        Me.LaTB5_R1.Size = New System.Drawing.Size(9, 9)
        Me.LaTB5_R1.TabIndex = 230
        Me.LaTB5_R1.Text = "5"
        Me.LaTB5_R1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTB4_R1
        '
        Me.LaTB4_R1.AutoSize = True
        Me.LaTB4_R1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB4_R1.Location = New System.Drawing.Point(155, 182)
        Me.LaTB4_R1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB4_R1.Name = "LaTB4_R1"
        Me.LaTB4_R1.Size = New System.Drawing.Size(9, 9)
        Me.LaTB4_R1.TabIndex = 229
        Me.LaTB4_R1.Text = "4"
        Me.LaTB4_R1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTB3_R1
        '
        Me.LaTB3_R1.AutoSize = True
        Me.LaTB3_R1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB3_R1.Location = New System.Drawing.Point(137, 182)
        Me.LaTB3_R1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB3_R1.Name = "LaTB3_R1"
        Me.LaTB3_R1.Size = New System.Drawing.Size(9, 9)
        Me.LaTB3_R1.TabIndex = 228
        Me.LaTB3_R1.Text = "3"
        Me.LaTB3_R1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTB2_R1
        '
        Me.LaTB2_R1.AutoSize = True
        Me.LaTB2_R1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB2_R1.Location = New System.Drawing.Point(119, 182)
        Me.LaTB2_R1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB2_R1.Name = "LaTB2_R1"
        Me.LaTB2_R1.Size = New System.Drawing.Size(9, 9)
        Me.LaTB2_R1.TabIndex = 227
        Me.LaTB2_R1.Text = "2"
    End Sub

End Class
