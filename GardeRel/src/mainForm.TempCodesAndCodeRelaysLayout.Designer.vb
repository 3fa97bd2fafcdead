Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart25()
        Me.CBRLY3TMPCDE2.TabStop = False
        Me.CBRLY3TMPCDE2.UseVisualStyleBackColor = True
        '
        'CBRLY3TMPCDE1
        '
        Me.CBRLY3TMPCDE1.AutoSize = True
        Me.CBRLY3TMPCDE1.Enabled = False
        Me.CBRLY3TMPCDE1.Location = New System.Drawing.Point(369, 400)
        Me.CBRLY3TMPCDE1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY3TMPCDE1.Name = "CBRLY3TMPCDE1"
        Me.CBRLY3TMPCDE1.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY3TMPCDE1.TabIndex = 564
        Me.CBRLY3TMPCDE1.TabStop = False
        Me.CBRLY3TMPCDE1.UseVisualStyleBackColor = True
        '
        'CBRLY3TMPCDE0
        '
        Me.CBRLY3TMPCDE0.AutoSize = True
        Me.CBRLY3TMPCDE0.Enabled = False
        Me.CBRLY3TMPCDE0.Location = New System.Drawing.Point(369, 375)
        Me.CBRLY3TMPCDE0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY3TMPCDE0.Name = "CBRLY3TMPCDE0"
        Me.CBRLY3TMPCDE0.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY3TMPCDE0.TabIndex = 563
        Me.CBRLY3TMPCDE0.TabStop = False
        Me.CBRLY3TMPCDE0.UseVisualStyleBackColor = True
        '
        'CBRLY2TMPCDE4
        '
        Me.CBRLY2TMPCDE4.AutoSize = True
        Me.CBRLY2TMPCDE4.Location = New System.Drawing.Point(324, 477)
        Me.CBRLY2TMPCDE4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY2TMPCDE4.Name = "CBRLY2TMPCDE4"
        Me.CBRLY2TMPCDE4.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY2TMPCDE4.TabIndex = 562
        Me.CBRLY2TMPCDE4.TabStop = False
        Me.CBRLY2TMPCDE4.UseVisualStyleBackColor = True
        '
        'CBRLY2TMPCDE3
        '
        Me.CBRLY2TMPCDE3.AutoSize = True
        Me.CBRLY2TMPCDE3.Location = New System.Drawing.Point(324, 451)
        Me.CBRLY2TMPCDE3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY2TMPCDE3.Name = "CBRLY2TMPCDE3"
        Me.CBRLY2TMPCDE3.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY2TMPCDE3.TabIndex = 561
        Me.CBRLY2TMPCDE3.TabStop = False
        Me.CBRLY2TMPCDE3.UseVisualStyleBackColor = True
        '
        'CBRLY2TMPCDE2
        '
        Me.CBRLY2TMPCDE2.AutoSize = True
        Me.CBRLY2TMPCDE2.Location = New System.Drawing.Point(324, 425)
        Me.CBRLY2TMPCDE2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY2TMPCDE2.Name = "CBRLY2TMPCDE2"
        Me.CBRLY2TMPCDE2.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY2TMPCDE2.TabIndex = 560
        Me.CBRLY2TMPCDE2.TabStop = False
        Me.CBRLY2TMPCDE2.UseVisualStyleBackColor = True
        '
        'CBRLY2TMPCDE1
        '
        Me.CBRLY2TMPCDE1.AutoSize = True
        Me.CBRLY2TMPCDE1.Location = New System.Drawing.Point(324, 399)
        Me.CBRLY2TMPCDE1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY2TMPCDE1.Name = "CBRLY2TMPCDE1"
        Me.CBRLY2TMPCDE1.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY2TMPCDE1.TabIndex = 559
        Me.CBRLY2TMPCDE1.TabStop = False
        Me.CBRLY2TMPCDE1.UseVisualStyleBackColor = True
        '
        'CBRLY2TMPCDE0
        '
        Me.CBRLY2TMPCDE0.AutoSize = True
        Me.CBRLY2TMPCDE0.Location = New System.Drawing.Point(324, 375)
        Me.CBRLY2TMPCDE0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY2TMPCDE0.Name = "CBRLY2TMPCDE0"
        Me.CBRLY2TMPCDE0.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY2TMPCDE0.TabIndex = 558
        Me.CBRLY2TMPCDE0.TabStop = False
        Me.CBRLY2TMPCDE0.UseVisualStyleBackColor = True
        '
        'CBRLY1TMPCDE4
        '
        Me.CBRLY1TMPCDE4.AutoSize = True
        Me.CBRLY1TMPCDE4.Checked = True
        Me.CBRLY1TMPCDE4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBRLY1TMPCDE4.Location = New System.Drawing.Point(281, 477)
        Me.CBRLY1TMPCDE4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY1TMPCDE4.Name = "CBRLY1TMPCDE4"
        Me.CBRLY1TMPCDE4.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY1TMPCDE4.TabIndex = 557
        Me.CBRLY1TMPCDE4.TabStop = False
        Me.CBRLY1TMPCDE4.UseVisualStyleBackColor = True
        '
        'CBRLY1TMPCDE3
        '
        Me.CBRLY1TMPCDE3.AutoSize = True
        Me.CBRLY1TMPCDE3.Checked = True
        Me.CBRLY1TMPCDE3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBRLY1TMPCDE3.Location = New System.Drawing.Point(281, 451)
        Me.CBRLY1TMPCDE3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY1TMPCDE3.Name = "CBRLY1TMPCDE3"
        Me.CBRLY1TMPCDE3.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY1TMPCDE3.TabIndex = 556
        Me.CBRLY1TMPCDE3.TabStop = False
        Me.CBRLY1TMPCDE3.UseVisualStyleBackColor = True
        '
        'CBRLY1TMPCDE2
        '
        Me.CBRLY1TMPCDE2.AutoSize = True
        Me.CBRLY1TMPCDE2.Checked = True
        Me.CBRLY1TMPCDE2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBRLY1TMPCDE2.Location = New System.Drawing.Point(281, 425)
        Me.CBRLY1TMPCDE2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY1TMPCDE2.Name = "CBRLY1TMPCDE2"
        Me.CBRLY1TMPCDE2.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY1TMPCDE2.TabIndex = 555
        Me.CBRLY1TMPCDE2.TabStop = False
        Me.CBRLY1TMPCDE2.UseVisualStyleBackColor = True
        '
        'CBRLY1TMPCDE1
        '
        Me.CBRLY1TMPCDE1.AutoSize = True
        Me.CBRLY1TMPCDE1.Checked = True
        Me.CBRLY1TMPCDE1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBRLY1TMPCDE1.Location = New System.Drawing.Point(281, 399)
        Me.CBRLY1TMPCDE1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY1TMPCDE1.Name = "CBRLY1TMPCDE1"
        Me.CBRLY1TMPCDE1.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY1TMPCDE1.TabIndex = 554
        Me.CBRLY1TMPCDE1.TabStop = False
        Me.CBRLY1TMPCDE1.UseVisualStyleBackColor = True
        '
        'CBRLY1TMPCDE0
        '
        Me.CBRLY1TMPCDE0.AutoSize = True
        Me.CBRLY1TMPCDE0.Checked = True
        Me.CBRLY1TMPCDE0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBRLY1TMPCDE0.Location = New System.Drawing.Point(281, 375)
        Me.CBRLY1TMPCDE0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY1TMPCDE0.Name = "CBRLY1TMPCDE0"
        Me.CBRLY1TMPCDE0.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY1TMPCDE0.TabIndex = 553
        Me.CBRLY1TMPCDE0.TabStop = False
        Me.CBRLY1TMPCDE0.UseVisualStyleBackColor = True
        '
        'LaCDERLY3
        '
        Me.LaCDERLY3.Enabled = False
        Me.LaCDERLY3.Location = New System.Drawing.Point(358, 26)
        Me.LaCDERLY3.Name = "LaCDERLY3"
        Me.LaCDERLY3.Size = New System.Drawing.Size(48, 16)
        Me.LaCDERLY3.TabIndex = 552
        Me.LaCDERLY3.Text = "Relay 3"
        Me.LaCDERLY3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LaCDERLY2
        '
        Me.LaCDERLY2.Location = New System.Drawing.Point(305, 25)
        Me.LaCDERLY2.Name = "LaCDERLY2"
        Me.LaCDERLY2.Size = New System.Drawing.Size(52, 16)
        Me.LaCDERLY2.TabIndex = 551
        Me.LaCDERLY2.Text = "Relay 2"
        Me.LaCDERLY2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LaCDERLY1
        '
        Me.LaCDERLY1.Location = New System.Drawing.Point(261, 24)
        Me.LaCDERLY1.Name = "LaCDERLY1"
        Me.LaCDERLY1.Size = New System.Drawing.Size(47, 16)
        Me.LaCDERLY1.TabIndex = 550
        Me.LaCDERLY1.Text = "Relay 1"
        Me.LaCDERLY1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CBRLY3CDE9
        '
        Me.CBRLY3CDE9.AutoSize = True
        Me.CBRLY3CDE9.Enabled = False
        Me.CBRLY3CDE9.Location = New System.Drawing.Point(369, 280)
        Me.CBRLY3CDE9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY3CDE9.Name = "CBRLY3CDE9"
        Me.CBRLY3CDE9.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY3CDE9.TabIndex = 549
        Me.CBRLY3CDE9.TabStop = False
        Me.CBRLY3CDE9.UseVisualStyleBackColor = True
        '
        'CBRLY3CDE8
        '
        Me.CBRLY3CDE8.AutoSize = True
        Me.CBRLY3CDE8.Enabled = False
        Me.CBRLY3CDE8.Location = New System.Drawing.Point(369, 254)
        Me.CBRLY3CDE8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY3CDE8.Name = "CBRLY3CDE8"
        Me.CBRLY3CDE8.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY3CDE8.TabIndex = 548
        Me.CBRLY3CDE8.TabStop = False
        Me.CBRLY3CDE8.UseVisualStyleBackColor = True
        '
        'CBRLY3CDE7
        '
        Me.CBRLY3CDE7.AutoSize = True
        Me.CBRLY3CDE7.Enabled = False
        Me.CBRLY3CDE7.Location = New System.Drawing.Point(369, 228)
        Me.CBRLY3CDE7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY3CDE7.Name = "CBRLY3CDE7"
        Me.CBRLY3CDE7.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY3CDE7.TabIndex = 547
        Me.CBRLY3CDE7.TabStop = False
        Me.CBRLY3CDE7.UseVisualStyleBackColor = True
        '
        'CBRLY3CDE6
        '
        Me.CBRLY3CDE6.AutoSize = True
        Me.CBRLY3CDE6.Enabled = False
        Me.CBRLY3CDE6.Location = New System.Drawing.Point(369, 202)
        Me.CBRLY3CDE6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY3CDE6.Name = "CBRLY3CDE6"
        Me.CBRLY3CDE6.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY3CDE6.TabIndex = 546
        Me.CBRLY3CDE6.TabStop = False
        Me.CBRLY3CDE6.UseVisualStyleBackColor = True
        '
        'CBRLY3CDE5
        '
        Me.CBRLY3CDE5.AutoSize = True
        Me.CBRLY3CDE5.Enabled = False
        Me.CBRLY3CDE5.Location = New System.Drawing.Point(369, 176)
        Me.CBRLY3CDE5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY3CDE5.Name = "CBRLY3CDE5"
        Me.CBRLY3CDE5.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY3CDE5.TabIndex = 545
        Me.CBRLY3CDE5.TabStop = False
        Me.CBRLY3CDE5.UseVisualStyleBackColor = True
        '
        'CBRLY3CDE4
        '
        Me.CBRLY3CDE4.AutoSize = True
        Me.CBRLY3CDE4.Enabled = False
        Me.CBRLY3CDE4.Location = New System.Drawing.Point(369, 150)
        Me.CBRLY3CDE4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY3CDE4.Name = "CBRLY3CDE4"
        Me.CBRLY3CDE4.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY3CDE4.TabIndex = 544
        Me.CBRLY3CDE4.TabStop = False
        Me.CBRLY3CDE4.UseVisualStyleBackColor = True
        '
        'CBRLY3CDE3
        '
        Me.CBRLY3CDE3.AutoSize = True
        Me.CBRLY3CDE3.Enabled = False
        Me.CBRLY3CDE3.Location = New System.Drawing.Point(369, 124)
        Me.CBRLY3CDE3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY3CDE3.Name = "CBRLY3CDE3"
        Me.CBRLY3CDE3.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY3CDE3.TabIndex = 543
        Me.CBRLY3CDE3.TabStop = False
        Me.CBRLY3CDE3.UseVisualStyleBackColor = True
        '
        'CBRLY3CDE2
        '
        Me.CBRLY3CDE2.AutoSize = True
        Me.CBRLY3CDE2.Enabled = False
        Me.CBRLY3CDE2.Location = New System.Drawing.Point(369, 98)
        Me.CBRLY3CDE2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY3CDE2.Name = "CBRLY3CDE2"
        Me.CBRLY3CDE2.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY3CDE2.TabIndex = 542
        Me.CBRLY3CDE2.TabStop = False
        Me.CBRLY3CDE2.UseVisualStyleBackColor = True
        '
        'CBRLY3CDE1
        '
        Me.CBRLY3CDE1.AutoSize = True
        Me.CBRLY3CDE1.Enabled = False
        Me.CBRLY3CDE1.Location = New System.Drawing.Point(369, 72)
        Me.CBRLY3CDE1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY3CDE1.Name = "CBRLY3CDE1"
        Me.CBRLY3CDE1.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY3CDE1.TabIndex = 541
        Me.CBRLY3CDE1.TabStop = False
        Me.CBRLY3CDE1.UseVisualStyleBackColor = True
        '
        'CBRLY3CDE0
        '
        Me.CBRLY3CDE0.AutoSize = True
        Me.CBRLY3CDE0.Enabled = False
        Me.CBRLY3CDE0.Location = New System.Drawing.Point(369, 48)
        Me.CBRLY3CDE0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY3CDE0.Name = "CBRLY3CDE0"
        Me.CBRLY3CDE0.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY3CDE0.TabIndex = 540
        Me.CBRLY3CDE0.TabStop = False
        Me.CBRLY3CDE0.UseVisualStyleBackColor = True
        '
        'CBRLY2CDE9
        '
        Me.CBRLY2CDE9.AutoSize = True
        Me.CBRLY2CDE9.Location = New System.Drawing.Point(324, 279)
        Me.CBRLY2CDE9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY2CDE9.Name = "CBRLY2CDE9"
        Me.CBRLY2CDE9.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY2CDE9.TabIndex = 539
        Me.CBRLY2CDE9.TabStop = False
        Me.CBRLY2CDE9.UseVisualStyleBackColor = True
        '
        'CBRLY2CDE8
        '
        Me.CBRLY2CDE8.AutoSize = True
        Me.CBRLY2CDE8.Location = New System.Drawing.Point(324, 253)
        Me.CBRLY2CDE8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY2CDE8.Name = "CBRLY2CDE8"
        Me.CBRLY2CDE8.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY2CDE8.TabIndex = 538
        Me.CBRLY2CDE8.TabStop = False
        Me.CBRLY2CDE8.UseVisualStyleBackColor = True
        '
        'CBRLY2CDE7
        '
        Me.CBRLY2CDE7.AutoSize = True
        Me.CBRLY2CDE7.Location = New System.Drawing.Point(324, 227)
        Me.CBRLY2CDE7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY2CDE7.Name = "CBRLY2CDE7"
        Me.CBRLY2CDE7.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY2CDE7.TabIndex = 537
        Me.CBRLY2CDE7.TabStop = False
        Me.CBRLY2CDE7.UseVisualStyleBackColor = True
        '
        'CBRLY2CDE6
        '
        Me.CBRLY2CDE6.AutoSize = True
        Me.CBRLY2CDE6.Location = New System.Drawing.Point(324, 201)
        Me.CBRLY2CDE6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY2CDE6.Name = "CBRLY2CDE6"
        Me.CBRLY2CDE6.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY2CDE6.TabIndex = 536
        Me.CBRLY2CDE6.TabStop = False
        Me.CBRLY2CDE6.UseVisualStyleBackColor = True
        '
        'CBRLY2CDE5
        '
        Me.CBRLY2CDE5.AutoSize = True
        Me.CBRLY2CDE5.Location = New System.Drawing.Point(324, 175)
        Me.CBRLY2CDE5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY2CDE5.Name = "CBRLY2CDE5"
        Me.CBRLY2CDE5.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY2CDE5.TabIndex = 535
        Me.CBRLY2CDE5.TabStop = False
        Me.CBRLY2CDE5.UseVisualStyleBackColor = True
        '
        'CBRLY2CDE4
        '
        Me.CBRLY2CDE4.AutoSize = True
        Me.CBRLY2CDE4.Location = New System.Drawing.Point(324, 149)
        Me.CBRLY2CDE4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY2CDE4.Name = "CBRLY2CDE4"
        Me.CBRLY2CDE4.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY2CDE4.TabIndex = 534
        Me.CBRLY2CDE4.TabStop = False
        Me.CBRLY2CDE4.UseVisualStyleBackColor = True
        '
        'CBRLY2CDE3
        '
        Me.CBRLY2CDE3.AutoSize = True
        Me.CBRLY2CDE3.Location = New System.Drawing.Point(324, 123)
        Me.CBRLY2CDE3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY2CDE3.Name = "CBRLY2CDE3"
        Me.CBRLY2CDE3.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY2CDE3.TabIndex = 533
        Me.CBRLY2CDE3.TabStop = False
        Me.CBRLY2CDE3.UseVisualStyleBackColor = True
        '
        'CBRLY2CDE2
        '
        Me.CBRLY2CDE2.AutoSize = True
        Me.CBRLY2CDE2.Location = New System.Drawing.Point(324, 97)
        Me.CBRLY2CDE2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY2CDE2.Name = "CBRLY2CDE2"
        Me.CBRLY2CDE2.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY2CDE2.TabIndex = 532
        Me.CBRLY2CDE2.TabStop = False
        Me.CBRLY2CDE2.UseVisualStyleBackColor = True
        '
        'CBRLY2CDE1
        '
        Me.CBRLY2CDE1.AutoSize = True
        Me.CBRLY2CDE1.Location = New System.Drawing.Point(324, 71)
        Me.CBRLY2CDE1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY2CDE1.Name = "CBRLY2CDE1"
        Me.CBRLY2CDE1.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY2CDE1.TabIndex = 531
        Me.CBRLY2CDE1.TabStop = False
        Me.CBRLY2CDE1.UseVisualStyleBackColor = True
        '
        'CBRLY2CDE0
        '
        Me.CBRLY2CDE0.AutoSize = True
        Me.CBRLY2CDE0.Location = New System.Drawing.Point(324, 47)
        Me.CBRLY2CDE0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY2CDE0.Name = "CBRLY2CDE0"
        Me.CBRLY2CDE0.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY2CDE0.TabIndex = 530
        Me.CBRLY2CDE0.TabStop = False
        Me.CBRLY2CDE0.UseVisualStyleBackColor = True
        '
        'CBRLY1CDE9
        '
        Me.CBRLY1CDE9.AutoSize = True
        Me.CBRLY1CDE9.Checked = True
        Me.CBRLY1CDE9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBRLY1CDE9.Location = New System.Drawing.Point(281, 279)
        Me.CBRLY1CDE9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY1CDE9.Name = "CBRLY1CDE9"
        Me.CBRLY1CDE9.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY1CDE9.TabIndex = 529
        Me.CBRLY1CDE9.TabStop = False
        Me.CBRLY1CDE9.UseVisualStyleBackColor = True
        '
        'CBRLY1CDE8
        '
        Me.CBRLY1CDE8.AutoSize = True
        Me.CBRLY1CDE8.Checked = True
        Me.CBRLY1CDE8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBRLY1CDE8.Location = New System.Drawing.Point(281, 253)
        Me.CBRLY1CDE8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY1CDE8.Name = "CBRLY1CDE8"
        Me.CBRLY1CDE8.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY1CDE8.TabIndex = 528
        Me.CBRLY1CDE8.TabStop = False
        Me.CBRLY1CDE8.UseVisualStyleBackColor = True
        '
        'CBRLY1CDE7
        '
        Me.CBRLY1CDE7.AutoSize = True
        Me.CBRLY1CDE7.Checked = True
        Me.CBRLY1CDE7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBRLY1CDE7.Location = New System.Drawing.Point(281, 227)
        Me.CBRLY1CDE7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY1CDE7.Name = "CBRLY1CDE7"
        Me.CBRLY1CDE7.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY1CDE7.TabIndex = 527
        Me.CBRLY1CDE7.TabStop = False
        Me.CBRLY1CDE7.UseVisualStyleBackColor = True
        '
        'CBRLY1CDE6
        '
        Me.CBRLY1CDE6.AutoSize = True
        Me.CBRLY1CDE6.Checked = True
        Me.CBRLY1CDE6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBRLY1CDE6.Location = New System.Drawing.Point(281, 201)
        Me.CBRLY1CDE6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY1CDE6.Name = "CBRLY1CDE6"
        Me.CBRLY1CDE6.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY1CDE6.TabIndex = 526
        Me.CBRLY1CDE6.TabStop = False
        Me.CBRLY1CDE6.UseVisualStyleBackColor = True
        '
        'CBRLY1CDE5
        '
        Me.CBRLY1CDE5.AutoSize = True
        Me.CBRLY1CDE5.Checked = True
        Me.CBRLY1CDE5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBRLY1CDE5.Location = New System.Drawing.Point(281, 175)
        Me.CBRLY1CDE5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY1CDE5.Name = "CBRLY1CDE5"
        Me.CBRLY1CDE5.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY1CDE5.TabIndex = 525
        Me.CBRLY1CDE5.TabStop = False
        Me.CBRLY1CDE5.UseVisualStyleBackColor = True
        '
        'CBRLY1CDE4
        '
        Me.CBRLY1CDE4.AutoSize = True
        Me.CBRLY1CDE4.Checked = True
        Me.CBRLY1CDE4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBRLY1CDE4.Location = New System.Drawing.Point(281, 149)
        Me.CBRLY1CDE4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY1CDE4.Name = "CBRLY1CDE4"
        Me.CBRLY1CDE4.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY1CDE4.TabIndex = 524
        Me.CBRLY1CDE4.TabStop = False
        Me.CBRLY1CDE4.UseVisualStyleBackColor = True
        '
        'CBRLY1CDE3
        '
        Me.CBRLY1CDE3.AutoSize = True
        Me.CBRLY1CDE3.Checked = True
        Me.CBRLY1CDE3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBRLY1CDE3.Location = New System.Drawing.Point(281, 123)
        Me.CBRLY1CDE3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY1CDE3.Name = "CBRLY1CDE3"
        Me.CBRLY1CDE3.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY1CDE3.TabIndex = 523
        Me.CBRLY1CDE3.TabStop = False
        Me.CBRLY1CDE3.UseVisualStyleBackColor = True
        '
        'CBRLY1CDE2
        '
        Me.CBRLY1CDE2.AutoSize = True
        Me.CBRLY1CDE2.Checked = True
        Me.CBRLY1CDE2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBRLY1CDE2.Location = New System.Drawing.Point(281, 97)
        Me.CBRLY1CDE2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY1CDE2.Name = "CBRLY1CDE2"
        Me.CBRLY1CDE2.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY1CDE2.TabIndex = 522
        Me.CBRLY1CDE2.TabStop = False
        Me.CBRLY1CDE2.UseVisualStyleBackColor = True
        '
        'CBRLY1CDE1
        '
        Me.CBRLY1CDE1.AutoSize = True
        Me.CBRLY1CDE1.Checked = True
        Me.CBRLY1CDE1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBRLY1CDE1.Location = New System.Drawing.Point(281, 71)
        Me.CBRLY1CDE1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY1CDE1.Name = "CBRLY1CDE1"
        Me.CBRLY1CDE1.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY1CDE1.TabIndex = 521
        Me.CBRLY1CDE1.TabStop = False
        Me.CBRLY1CDE1.UseVisualStyleBackColor = True
        '
        'CBRLY1CDE0
        '
        Me.CBRLY1CDE0.AutoSize = True
        Me.CBRLY1CDE0.Checked = True
        Me.CBRLY1CDE0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBRLY1CDE0.Location = New System.Drawing.Point(281, 47)
        Me.CBRLY1CDE0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY1CDE0.Name = "CBRLY1CDE0"
        Me.CBRLY1CDE0.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY1CDE0.TabIndex = 520
        Me.CBRLY1CDE0.TabStop = False
        Me.CBRLY1CDE0.UseVisualStyleBackColor = True
        '
        'LaCodeMem1
        '
        Me.LaCodeMem1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaCodeMem1.Location = New System.Drawing.Point(9, 342)
        Me.LaCodeMem1.Name = "LaCodeMem1"
        Me.LaCodeMem1.Size = New System.Drawing.Size(63, 19)
        Me.LaCodeMem1.TabIndex = 519
        Me.LaCodeMem1.Text = "MEM"
        Me.LaCodeMem1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TBTempCodeID4
        '
        Me.TBTempCodeID4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBTempCodeID4.Location = New System.Drawing.Point(9, 470)
        Me.TBTempCodeID4.MaxLength = 3
        Me.TBTempCodeID4.Name = "TBTempCodeID4"
        Me.TBTempCodeID4.ReadOnly = True
        Me.TBTempCodeID4.Size = New System.Drawing.Size(63, 26)
        Me.TBTempCodeID4.TabIndex = 518
        Me.TBTempCodeID4.TabStop = False
        '
        'TBTempCodeID3
        '
        Me.TBTempCodeID3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBTempCodeID3.Location = New System.Drawing.Point(9, 444)
        Me.TBTempCodeID3.MaxLength = 3
        Me.TBTempCodeID3.Name = "TBTempCodeID3"
        Me.TBTempCodeID3.ReadOnly = True
        Me.TBTempCodeID3.Size = New System.Drawing.Size(63, 26)
        Me.TBTempCodeID3.TabIndex = 517
        Me.TBTempCodeID3.TabStop = False
        '
        'TBTempCodeID2
        '
        Me.TBTempCodeID2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBTempCodeID2.Location = New System.Drawing.Point(9, 418)
        Me.TBTempCodeID2.MaxLength = 3
        Me.TBTempCodeID2.Name = "TBTempCodeID2"
        Me.TBTempCodeID2.ReadOnly = True
        Me.TBTempCodeID2.Size = New System.Drawing.Size(63, 26)
        Me.TBTempCodeID2.TabIndex = 516
        Me.TBTempCodeID2.TabStop = False
        '
        'TBTempCodeID1
        '
        Me.TBTempCodeID1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBTempCodeID1.Location = New System.Drawing.Point(9, 392)
        Me.TBTempCodeID1.MaxLength = 3
        Me.TBTempCodeID1.Name = "TBTempCodeID1"
        Me.TBTempCodeID1.ReadOnly = True
        Me.TBTempCodeID1.Size = New System.Drawing.Size(63, 26)
        Me.TBTempCodeID1.TabIndex = 515
        Me.TBTempCodeID1.TabStop = False
        '
        'TBTempCodeID0
        '
        Me.TBTempCodeID0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBTempCodeID0.Location = New System.Drawing.Point(9, 366)
        Me.TBTempCodeID0.MaxLength = 3
        Me.TBTempCodeID0.Name = "TBTempCodeID0"
        Me.TBTempCodeID0.ReadOnly = True
        Me.TBTempCodeID0.Size = New System.Drawing.Size(63, 26)
        Me.TBTempCodeID0.TabIndex = 514
        Me.TBTempCodeID0.TabStop = False
        '
        'VScrollBarTempCode
        '
        Me.VScrollBarTempCode.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.VScrollBarTempCode.LargeChange = 5
        Me.VScrollBarTempCode.Location = New System.Drawing.Point(429, 366)
        Me.VScrollBarTempCode.Maximum = 31
        Me.VScrollBarTempCode.Name = "VScrollBarTempCode"
        Me.VScrollBarTempCode.Size = New System.Drawing.Size(33, 128)
        Me.VScrollBarTempCode.TabIndex = 513
        '
        'LaHours
        '
        Me.LaHours.Location = New System.Drawing.Point(184, 342)
        Me.LaHours.Name = "LaHours"
        Me.LaHours.Size = New System.Drawing.Size(68, 16)
        Me.LaHours.TabIndex = 512
        Me.LaHours.Text = "Hours"
        Me.LaHours.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LaHours, "Countdown begins from first use of the code")
        '
        'NUDTEMPCODEHr4
        '
        Me.NUDTEMPCODEHr4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDTEMPCODEHr4.Location = New System.Drawing.Point(184, 470)
        Me.NUDTEMPCODEHr4.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDTEMPCODEHr4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDTEMPCODEHr4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDTEMPCODEHr4.Name = "NUDTEMPCODEHr4"
        Me.NUDTEMPCODEHr4.Size = New System.Drawing.Size(68, 26)
        Me.NUDTEMPCODEHr4.TabIndex = 511
        Me.NUDTEMPCODEHr4.TabStop = False
        Me.NUDTEMPCODEHr4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUDTEMPCODEHr4, "Countdown begins from first use of the code")
        Me.NUDTEMPCODEHr4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUDTEMPCODEHr3
        '
        Me.NUDTEMPCODEHr3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDTEMPCODEHr3.Location = New System.Drawing.Point(184, 444)
        Me.NUDTEMPCODEHr3.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDTEMPCODEHr3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDTEMPCODEHr3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDTEMPCODEHr3.Name = "NUDTEMPCODEHr3"
        Me.NUDTEMPCODEHr3.Size = New System.Drawing.Size(68, 26)
        Me.NUDTEMPCODEHr3.TabIndex = 510
        Me.NUDTEMPCODEHr3.TabStop = False
        Me.NUDTEMPCODEHr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUDTEMPCODEHr3, "Countdown begins from first use of the code")
        Me.NUDTEMPCODEHr3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUDTEMPCODEHr2
        '
        Me.NUDTEMPCODEHr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDTEMPCODEHr2.Location = New System.Drawing.Point(184, 418)
        Me.NUDTEMPCODEHr2.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDTEMPCODEHr2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDTEMPCODEHr2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDTEMPCODEHr2.Name = "NUDTEMPCODEHr2"
        Me.NUDTEMPCODEHr2.Size = New System.Drawing.Size(68, 26)
        Me.NUDTEMPCODEHr2.TabIndex = 509
        Me.NUDTEMPCODEHr2.TabStop = False
        Me.NUDTEMPCODEHr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUDTEMPCODEHr2, "Countdown begins from first use of the code")
        Me.NUDTEMPCODEHr2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUDTEMPCODEHr1
        '
        Me.NUDTEMPCODEHr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDTEMPCODEHr1.Location = New System.Drawing.Point(184, 392)
        Me.NUDTEMPCODEHr1.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDTEMPCODEHr1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDTEMPCODEHr1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDTEMPCODEHr1.Name = "NUDTEMPCODEHr1"
        Me.NUDTEMPCODEHr1.Size = New System.Drawing.Size(68, 26)
        Me.NUDTEMPCODEHr1.TabIndex = 508
        Me.NUDTEMPCODEHr1.TabStop = False
        Me.NUDTEMPCODEHr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUDTEMPCODEHr1, "Countdown begins from first use of the code")
        Me.NUDTEMPCODEHr1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUDTEMPCODEHr0
        '
        Me.NUDTEMPCODEHr0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDTEMPCODEHr0.Location = New System.Drawing.Point(184, 366)
        Me.NUDTEMPCODEHr0.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDTEMPCODEHr0.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDTEMPCODEHr0.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDTEMPCODEHr0.Name = "NUDTEMPCODEHr0"
        Me.NUDTEMPCODEHr0.Size = New System.Drawing.Size(68, 26)
        Me.NUDTEMPCODEHr0.TabIndex = 507
        Me.NUDTEMPCODEHr0.TabStop = False
        Me.NUDTEMPCODEHr0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUDTEMPCODEHr0, "Countdown begins from first use of the code")
        Me.NUDTEMPCODEHr0.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LaCode2
        '
        Me.LaCode2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaCode2.Location = New System.Drawing.Point(84, 342)
        Me.LaCode2.Name = "LaCode2"
        Me.LaCode2.Size = New System.Drawing.Size(88, 19)
        Me.LaCode2.TabIndex = 506
        Me.LaCode2.Text = "Code"
        Me.LaCode2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TBTempCode4
        '
        Me.TBTempCode4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBTempCode4.Location = New System.Drawing.Point(84, 470)
        Me.TBTempCode4.MaxLength = 8
        Me.TBTempCode4.Name = "TBTempCode4"
        Me.TBTempCode4.Size = New System.Drawing.Size(89, 26)
        Me.TBTempCode4.TabIndex = 26
        '
        'TBTempCode3
        '
        Me.TBTempCode3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBTempCode3.Location = New System.Drawing.Point(84, 444)
        Me.TBTempCode3.MaxLength = 8
        Me.TBTempCode3.Name = "TBTempCode3"
        Me.TBTempCode3.Size = New System.Drawing.Size(89, 26)
        Me.TBTempCode3.TabIndex = 25
        '
        'TBTempCode2
        '
        Me.TBTempCode2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBTempCode2.Location = New System.Drawing.Point(84, 418)
        Me.TBTempCode2.MaxLength = 8
        Me.TBTempCode2.Name = "TBTempCode2"
        Me.TBTempCode2.Size = New System.Drawing.Size(89, 26)
        Me.TBTempCode2.TabIndex = 24
        '
        'TBTempCode1
        '
        Me.TBTempCode1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBTempCode1.Location = New System.Drawing.Point(84, 392)
        Me.TBTempCode1.MaxLength = 8
        Me.TBTempCode1.Name = "TBTempCode1"
        Me.TBTempCode1.Size = New System.Drawing.Size(89, 26)
        Me.TBTempCode1.TabIndex = 23
        '
        'TBTempCode0
        '
        Me.TBTempCode0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBTempCode0.Location = New System.Drawing.Point(84, 366)
        Me.TBTempCode0.MaxLength = 8
        Me.TBTempCode0.Name = "TBTempCode0"
        Me.TBTempCode0.Size = New System.Drawing.Size(89, 26)
        Me.TBTempCode0.TabIndex = 22
        '
        'LaTempCodes
        '
        Me.LaTempCodes.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTempCodes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaTempCodes.Location = New System.Drawing.Point(11, 317)
        Me.LaTempCodes.Name = "LaTempCodes"
        Me.LaTempCodes.Size = New System.Drawing.Size(395, 30)
        Me.LaTempCodes.TabIndex = 500
        Me.LaTempCodes.Text = "TEMP CODES"
        Me.LaTempCodes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CodeALLabel
        '
        Me.CodeALLabel.Location = New System.Drawing.Point(184, 24)
        Me.CodeALLabel.Name = "CodeALLabel"
        Me.CodeALLabel.Size = New System.Drawing.Size(68, 16)
        Me.CodeALLabel.TabIndex = 499
        Me.CodeALLabel.Text = "Access Level"
        Me.CodeALLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NUDCODEAL9
        '
        Me.NUDCODEAL9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDCODEAL9.Location = New System.Drawing.Point(184, 277)
        Me.NUDCODEAL9.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDCODEAL9.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDCODEAL9.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDCODEAL9.Name = "NUDCODEAL9"
        Me.NUDCODEAL9.Size = New System.Drawing.Size(68, 26)
        Me.NUDCODEAL9.TabIndex = 498
        Me.NUDCODEAL9.TabStop = False
        Me.NUDCODEAL9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDCODEAL9.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDCODEAL8
        '
        Me.NUDCODEAL8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDCODEAL8.Location = New System.Drawing.Point(184, 251)
        Me.NUDCODEAL8.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDCODEAL8.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDCODEAL8.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDCODEAL8.Name = "NUDCODEAL8"
        Me.NUDCODEAL8.Size = New System.Drawing.Size(68, 26)
        Me.NUDCODEAL8.TabIndex = 497
        Me.NUDCODEAL8.TabStop = False
        Me.NUDCODEAL8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDCODEAL8.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDCODEAL7
        '
        Me.NUDCODEAL7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDCODEAL7.Location = New System.Drawing.Point(184, 225)
        Me.NUDCODEAL7.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDCODEAL7.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDCODEAL7.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDCODEAL7.Name = "NUDCODEAL7"
        Me.NUDCODEAL7.Size = New System.Drawing.Size(68, 26)
        Me.NUDCODEAL7.TabIndex = 496
        Me.NUDCODEAL7.TabStop = False
        Me.NUDCODEAL7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDCODEAL7.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDCODEAL6
        '
        Me.NUDCODEAL6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDCODEAL6.Location = New System.Drawing.Point(184, 199)
        Me.NUDCODEAL6.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDCODEAL6.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDCODEAL6.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDCODEAL6.Name = "NUDCODEAL6"
        Me.NUDCODEAL6.Size = New System.Drawing.Size(68, 26)
        Me.NUDCODEAL6.TabIndex = 495
        Me.NUDCODEAL6.TabStop = False
        Me.NUDCODEAL6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDCODEAL6.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDCODEAL5
        '
        Me.NUDCODEAL5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDCODEAL5.Location = New System.Drawing.Point(184, 173)
        Me.NUDCODEAL5.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDCODEAL5.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDCODEAL5.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDCODEAL5.Name = "NUDCODEAL5"
        Me.NUDCODEAL5.Size = New System.Drawing.Size(68, 26)
        Me.NUDCODEAL5.TabIndex = 494
        Me.NUDCODEAL5.TabStop = False
        Me.NUDCODEAL5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDCODEAL5.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDCODEAL4
        '
        Me.NUDCODEAL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDCODEAL4.Location = New System.Drawing.Point(184, 147)
        Me.NUDCODEAL4.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDCODEAL4.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDCODEAL4.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDCODEAL4.Name = "NUDCODEAL4"
        Me.NUDCODEAL4.Size = New System.Drawing.Size(68, 26)
        Me.NUDCODEAL4.TabIndex = 493
        Me.NUDCODEAL4.TabStop = False
        Me.NUDCODEAL4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDCODEAL4.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDCODEAL3
        '
        Me.NUDCODEAL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDCODEAL3.Location = New System.Drawing.Point(184, 121)
        Me.NUDCODEAL3.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDCODEAL3.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDCODEAL3.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDCODEAL3.Name = "NUDCODEAL3"
        Me.NUDCODEAL3.Size = New System.Drawing.Size(68, 26)
        Me.NUDCODEAL3.TabIndex = 492
        Me.NUDCODEAL3.TabStop = False
        Me.NUDCODEAL3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDCODEAL3.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDCODEAL2
        '
        Me.NUDCODEAL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDCODEAL2.Location = New System.Drawing.Point(184, 95)
        Me.NUDCODEAL2.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDCODEAL2.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDCODEAL2.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDCODEAL2.Name = "NUDCODEAL2"
        Me.NUDCODEAL2.Size = New System.Drawing.Size(68, 26)
        Me.NUDCODEAL2.TabIndex = 491
        Me.NUDCODEAL2.TabStop = False
        Me.NUDCODEAL2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDCODEAL2.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDCODEAL1
        '
        Me.NUDCODEAL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDCODEAL1.Location = New System.Drawing.Point(184, 69)
        Me.NUDCODEAL1.Margin = New System.Windows.Forms.Padding(2)
    End Sub
End Class
