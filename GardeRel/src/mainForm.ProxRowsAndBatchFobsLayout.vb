Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart23()
        'TeReg7
        '
        Me.TeReg7.Size = New System.Drawing.Size(93, 26)
        Me.TeReg7.TabIndex = 607
        Me.TeReg7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CBANPR6
        '
        Me.CBANPR6.AutoSize = True
        Me.CBANPR6.Location = New System.Drawing.Point(492, 334)
        Me.CBANPR6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBANPR6.Name = "CBANPR6"
        Me.CBANPR6.Size = New System.Drawing.Size(15, 14)
        Me.CBANPR6.TabIndex = 606
        Me.CBANPR6.UseVisualStyleBackColor = True
        '
        'TeReg6
        '
        Me.TeReg6.BackColor = System.Drawing.Color.Yellow
        Me.TeReg6.Enabled = False
        Me.TeReg6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TeReg6.Location = New System.Drawing.Point(400, 328)
        Me.TeReg6.MaxLength = 10
        Me.TeReg6.Name = "TeReg6"
        Me.TeReg6.Size = New System.Drawing.Size(93, 26)
        Me.TeReg6.TabIndex = 605
        Me.TeReg6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CBANPR5
        '
        Me.CBANPR5.AutoSize = True
        Me.CBANPR5.Location = New System.Drawing.Point(492, 302)
        Me.CBANPR5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBANPR5.Name = "CBANPR5"
        Me.CBANPR5.Size = New System.Drawing.Size(15, 14)
        Me.CBANPR5.TabIndex = 604
        Me.CBANPR5.UseVisualStyleBackColor = True
        '
        'TeReg5
        '
        Me.TeReg5.BackColor = System.Drawing.Color.Yellow
        Me.TeReg5.Enabled = False
        Me.TeReg5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TeReg5.Location = New System.Drawing.Point(400, 296)
        Me.TeReg5.MaxLength = 10
        Me.TeReg5.Name = "TeReg5"
        Me.TeReg5.Size = New System.Drawing.Size(93, 26)
        Me.TeReg5.TabIndex = 603
        Me.TeReg5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CBANPR4
        '
        Me.CBANPR4.AutoSize = True
        Me.CBANPR4.Location = New System.Drawing.Point(492, 270)
        Me.CBANPR4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBANPR4.Name = "CBANPR4"
        Me.CBANPR4.Size = New System.Drawing.Size(15, 14)
        Me.CBANPR4.TabIndex = 602
        Me.CBANPR4.UseVisualStyleBackColor = True
        '
        'TeReg4
        '
        Me.TeReg4.BackColor = System.Drawing.Color.Yellow
        Me.TeReg4.Enabled = False
        Me.TeReg4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TeReg4.Location = New System.Drawing.Point(400, 264)
        Me.TeReg4.MaxLength = 10
        Me.TeReg4.Name = "TeReg4"
        Me.TeReg4.Size = New System.Drawing.Size(93, 26)
        Me.TeReg4.TabIndex = 601
        Me.TeReg4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CBANPR3
        '
        Me.CBANPR3.AutoSize = True
        Me.CBANPR3.Location = New System.Drawing.Point(492, 238)
        Me.CBANPR3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBANPR3.Name = "CBANPR3"
        Me.CBANPR3.Size = New System.Drawing.Size(15, 14)
        Me.CBANPR3.TabIndex = 600
        Me.CBANPR3.UseVisualStyleBackColor = True
        '
        'TeReg3
        '
        Me.TeReg3.BackColor = System.Drawing.Color.Yellow
        Me.TeReg3.Enabled = False
        Me.TeReg3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TeReg3.Location = New System.Drawing.Point(400, 232)
        Me.TeReg3.MaxLength = 10
        Me.TeReg3.Name = "TeReg3"
        Me.TeReg3.Size = New System.Drawing.Size(93, 26)
        Me.TeReg3.TabIndex = 599
        Me.TeReg3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CBANPR2
        '
        Me.CBANPR2.AutoSize = True
        Me.CBANPR2.Location = New System.Drawing.Point(492, 205)
        Me.CBANPR2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBANPR2.Name = "CBANPR2"
        Me.CBANPR2.Size = New System.Drawing.Size(15, 14)
        Me.CBANPR2.TabIndex = 598
        Me.CBANPR2.UseVisualStyleBackColor = True
        '
        'TeReg2
        '
        Me.TeReg2.BackColor = System.Drawing.Color.Yellow
        Me.TeReg2.Enabled = False
        Me.TeReg2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TeReg2.Location = New System.Drawing.Point(400, 200)
        Me.TeReg2.MaxLength = 10
        Me.TeReg2.Name = "TeReg2"
        Me.TeReg2.Size = New System.Drawing.Size(93, 26)
        Me.TeReg2.TabIndex = 597
        Me.TeReg2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CBANPR1
        '
        Me.CBANPR1.AutoSize = True
        Me.CBANPR1.Location = New System.Drawing.Point(492, 174)
        Me.CBANPR1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBANPR1.Name = "CBANPR1"
        Me.CBANPR1.Size = New System.Drawing.Size(15, 14)
        Me.CBANPR1.TabIndex = 596
        Me.CBANPR1.UseVisualStyleBackColor = True
        '
        'TeReg1
        '
        Me.TeReg1.BackColor = System.Drawing.Color.Yellow
        Me.TeReg1.Enabled = False
        Me.TeReg1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TeReg1.Location = New System.Drawing.Point(400, 168)
        Me.TeReg1.MaxLength = 10
        Me.TeReg1.Name = "TeReg1"
        Me.TeReg1.Size = New System.Drawing.Size(93, 26)
        Me.TeReg1.TabIndex = 595
        Me.TeReg1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CBANPR0
        '
        Me.CBANPR0.AutoSize = True
        Me.CBANPR0.Location = New System.Drawing.Point(492, 142)
        Me.CBANPR0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBANPR0.Name = "CBANPR0"
        Me.CBANPR0.Size = New System.Drawing.Size(15, 14)
        Me.CBANPR0.TabIndex = 594
        Me.CBANPR0.UseVisualStyleBackColor = True
        '
        'TeReg0
        '
        Me.TeReg0.BackColor = System.Drawing.Color.Yellow
        Me.TeReg0.Enabled = False
        Me.TeReg0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TeReg0.Location = New System.Drawing.Point(400, 136)
        Me.TeReg0.MaxLength = 10
        Me.TeReg0.Name = "TeReg0"
        Me.TeReg0.Size = New System.Drawing.Size(93, 26)
        Me.TeReg0.TabIndex = 593
        Me.TeReg0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GBBatchFobs
        '
        Me.GBBatchFobs.Controls.Add(Me.LaBatchStartMem)
        Me.GBBatchFobs.Controls.Add(Me.BuBatchStop)
        Me.GBBatchFobs.Controls.Add(Me.NUDBatchFob)
        Me.GBBatchFobs.Controls.Add(Me.BuBatchStart)
        Me.GBBatchFobs.Enabled = False
        Me.GBBatchFobs.Location = New System.Drawing.Point(7, 460)
        Me.GBBatchFobs.Name = "GBBatchFobs"
        Me.GBBatchFobs.Size = New System.Drawing.Size(268, 109)
        Me.GBBatchFobs.TabIndex = 592
        Me.GBBatchFobs.TabStop = False
        Me.GBBatchFobs.Text = "GroupBox11"
        '
        'LaBatchStartMem
        '
        Me.LaBatchStartMem.Location = New System.Drawing.Point(5, 30)
        Me.LaBatchStartMem.Name = "LaBatchStartMem"
        Me.LaBatchStartMem.Size = New System.Drawing.Size(190, 18)
        Me.LaBatchStartMem.TabIndex = 595
        Me.LaBatchStartMem.Text = "Label3"
        '
        'BuBatchStop
        '
        Me.BuBatchStop.Enabled = False
        Me.BuBatchStop.Location = New System.Drawing.Point(8, 83)
        Me.BuBatchStop.Name = "BuBatchStop"
        Me.BuBatchStop.Size = New System.Drawing.Size(254, 23)
        Me.BuBatchStop.TabIndex = 594
        Me.BuBatchStop.Text = "Button6"
        Me.BuBatchStop.UseVisualStyleBackColor = True
        '
        'NUDBatchFob
        '
        Me.NUDBatchFob.Location = New System.Drawing.Point(201, 30)
        Me.NUDBatchFob.Maximum = New Decimal(New Integer() {1999, 0, 0, 0})
        Me.NUDBatchFob.Name = "NUDBatchFob"
        Me.NUDBatchFob.Size = New System.Drawing.Size(58, 20)
        Me.NUDBatchFob.TabIndex = 1
        '
        'BuBatchStart
        '
        Me.BuBatchStart.Location = New System.Drawing.Point(9, 56)
        Me.BuBatchStart.Name = "BuBatchStart"
        Me.BuBatchStart.Size = New System.Drawing.Size(253, 23)
        Me.BuBatchStart.TabIndex = 0
        Me.BuBatchStart.Text = "Button5"
        Me.BuBatchStart.UseVisualStyleBackColor = True
        '
        'LaCardNo9
        '
        Me.LaCardNo9.Enabled = False
        Me.LaCardNo9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LaCardNo9.Location = New System.Drawing.Point(300, 424)
        Me.LaCardNo9.MaxLength = 10
        Me.LaCardNo9.Name = "LaCardNo9"
        Me.LaCardNo9.Size = New System.Drawing.Size(96, 26)
        Me.LaCardNo9.TabIndex = 38
        '
        'LaCardNo8
        '
        Me.LaCardNo8.Enabled = False
        Me.LaCardNo8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LaCardNo8.Location = New System.Drawing.Point(300, 392)
        Me.LaCardNo8.MaxLength = 10
        Me.LaCardNo8.Name = "LaCardNo8"
        Me.LaCardNo8.Size = New System.Drawing.Size(96, 26)
        Me.LaCardNo8.TabIndex = 34
        '
        'LaCardNo7
        '
        Me.LaCardNo7.Enabled = False
        Me.LaCardNo7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LaCardNo7.Location = New System.Drawing.Point(300, 360)
        Me.LaCardNo7.MaxLength = 10
        Me.LaCardNo7.Name = "LaCardNo7"
        Me.LaCardNo7.Size = New System.Drawing.Size(96, 26)
        Me.LaCardNo7.TabIndex = 30
        '
        'LaCardNo6
        '
        Me.LaCardNo6.Enabled = False
        Me.LaCardNo6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LaCardNo6.Location = New System.Drawing.Point(300, 328)
        Me.LaCardNo6.MaxLength = 10
        Me.LaCardNo6.Name = "LaCardNo6"
        Me.LaCardNo6.Size = New System.Drawing.Size(96, 26)
        Me.LaCardNo6.TabIndex = 26
        '
        'LaCardNo5
        '
        Me.LaCardNo5.Enabled = False
        Me.LaCardNo5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LaCardNo5.Location = New System.Drawing.Point(300, 296)
        Me.LaCardNo5.MaxLength = 10
        Me.LaCardNo5.Name = "LaCardNo5"
        Me.LaCardNo5.Size = New System.Drawing.Size(96, 26)
        Me.LaCardNo5.TabIndex = 22
        '
        'LaCardNo4
        '
        Me.LaCardNo4.Enabled = False
        Me.LaCardNo4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LaCardNo4.Location = New System.Drawing.Point(300, 264)
        Me.LaCardNo4.MaxLength = 10
        Me.LaCardNo4.Name = "LaCardNo4"
        Me.LaCardNo4.Size = New System.Drawing.Size(96, 26)
        Me.LaCardNo4.TabIndex = 18
        '
        'LaCardNo3
        '
        Me.LaCardNo3.Enabled = False
        Me.LaCardNo3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LaCardNo3.Location = New System.Drawing.Point(300, 232)
        Me.LaCardNo3.MaxLength = 10
        Me.LaCardNo3.Name = "LaCardNo3"
        Me.LaCardNo3.Size = New System.Drawing.Size(96, 26)
        Me.LaCardNo3.TabIndex = 14
        '
        'LaCardNo2
        '
        Me.LaCardNo2.Enabled = False
        Me.LaCardNo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LaCardNo2.Location = New System.Drawing.Point(300, 200)
        Me.LaCardNo2.MaxLength = 10
        Me.LaCardNo2.Name = "LaCardNo2"
        Me.LaCardNo2.Size = New System.Drawing.Size(96, 26)
        Me.LaCardNo2.TabIndex = 10
        '
        'LaCardNo1
        '
        Me.LaCardNo1.Enabled = False
        Me.LaCardNo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LaCardNo1.Location = New System.Drawing.Point(300, 168)
        Me.LaCardNo1.MaxLength = 10
        Me.LaCardNo1.Name = "LaCardNo1"
        Me.LaCardNo1.Size = New System.Drawing.Size(96, 26)
        Me.LaCardNo1.TabIndex = 6
        '
        'LaCardNo0
        '
        Me.LaCardNo0.Enabled = False
        Me.LaCardNo0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LaCardNo0.Location = New System.Drawing.Point(300, 136)
        Me.LaCardNo0.MaxLength = 10
        Me.LaCardNo0.Name = "LaCardNo0"
        Me.LaCardNo0.Size = New System.Drawing.Size(96, 26)
        Me.LaCardNo0.TabIndex = 2
        '
        'TBProxName0
        '
        Me.TBProxName0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBProxName0.Location = New System.Drawing.Point(557, 139)
        Me.TBProxName0.MaxLength = 16
        Me.TBProxName0.Name = "TBProxName0"
        Me.TBProxName0.Size = New System.Drawing.Size(143, 21)
        Me.TBProxName0.TabIndex = 3
        '
        'FobALLabel
        '
        Me.FobALLabel.Location = New System.Drawing.Point(508, 92)
        Me.FobALLabel.Name = "FobALLabel"
        Me.FobALLabel.Size = New System.Drawing.Size(59, 42)
        Me.FobALLabel.TabIndex = 409
        Me.FobALLabel.Text = "Access Level"
        Me.FobALLabel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'NUDFOBAL9
        '
        Me.NUDFOBAL9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDFOBAL9.Location = New System.Drawing.Point(518, 426)
        Me.NUDFOBAL9.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDFOBAL9.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDFOBAL9.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDFOBAL9.Name = "NUDFOBAL9"
        Me.NUDFOBAL9.Size = New System.Drawing.Size(34, 24)
        Me.NUDFOBAL9.TabIndex = 408
        Me.NUDFOBAL9.TabStop = False
        Me.NUDFOBAL9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDFOBAL9.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDFOBAL8
        '
        Me.NUDFOBAL8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDFOBAL8.Location = New System.Drawing.Point(518, 395)
        Me.NUDFOBAL8.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDFOBAL8.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDFOBAL8.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDFOBAL8.Name = "NUDFOBAL8"
        Me.NUDFOBAL8.Size = New System.Drawing.Size(34, 24)
        Me.NUDFOBAL8.TabIndex = 407
        Me.NUDFOBAL8.TabStop = False
        Me.NUDFOBAL8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDFOBAL8.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDFOBAL7
        '
        Me.NUDFOBAL7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDFOBAL7.Location = New System.Drawing.Point(518, 362)
        Me.NUDFOBAL7.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDFOBAL7.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDFOBAL7.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDFOBAL7.Name = "NUDFOBAL7"
        Me.NUDFOBAL7.Size = New System.Drawing.Size(34, 24)
        Me.NUDFOBAL7.TabIndex = 406
        Me.NUDFOBAL7.TabStop = False
        Me.NUDFOBAL7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDFOBAL7.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDFOBAL6
        '
        Me.NUDFOBAL6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDFOBAL6.Location = New System.Drawing.Point(518, 330)
        Me.NUDFOBAL6.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDFOBAL6.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDFOBAL6.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDFOBAL6.Name = "NUDFOBAL6"
        Me.NUDFOBAL6.Size = New System.Drawing.Size(34, 24)
        Me.NUDFOBAL6.TabIndex = 405
        Me.NUDFOBAL6.TabStop = False
        Me.NUDFOBAL6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDFOBAL6.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDFOBAL5
        '
        Me.NUDFOBAL5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDFOBAL5.Location = New System.Drawing.Point(518, 299)
        Me.NUDFOBAL5.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDFOBAL5.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDFOBAL5.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDFOBAL5.Name = "NUDFOBAL5"
        Me.NUDFOBAL5.Size = New System.Drawing.Size(34, 24)
        Me.NUDFOBAL5.TabIndex = 404
        Me.NUDFOBAL5.TabStop = False
        Me.NUDFOBAL5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDFOBAL5.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDFOBAL4
        '
        Me.NUDFOBAL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDFOBAL4.Location = New System.Drawing.Point(518, 266)
        Me.NUDFOBAL4.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDFOBAL4.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDFOBAL4.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDFOBAL4.Name = "NUDFOBAL4"
        Me.NUDFOBAL4.Size = New System.Drawing.Size(34, 24)
        Me.NUDFOBAL4.TabIndex = 403
        Me.NUDFOBAL4.TabStop = False
        Me.NUDFOBAL4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDFOBAL4.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDFOBAL3
        '
        Me.NUDFOBAL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDFOBAL3.Location = New System.Drawing.Point(518, 235)
        Me.NUDFOBAL3.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDFOBAL3.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDFOBAL3.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDFOBAL3.Name = "NUDFOBAL3"
        Me.NUDFOBAL3.Size = New System.Drawing.Size(34, 24)
        Me.NUDFOBAL3.TabIndex = 402
        Me.NUDFOBAL3.TabStop = False
        Me.NUDFOBAL3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDFOBAL3.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDFOBAL2
        '
        Me.NUDFOBAL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDFOBAL2.Location = New System.Drawing.Point(518, 202)
        Me.NUDFOBAL2.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDFOBAL2.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDFOBAL2.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDFOBAL2.Name = "NUDFOBAL2"
        Me.NUDFOBAL2.Size = New System.Drawing.Size(34, 24)
        Me.NUDFOBAL2.TabIndex = 401
        Me.NUDFOBAL2.TabStop = False
        Me.NUDFOBAL2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDFOBAL2.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDFOBAL1
        '
        Me.NUDFOBAL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDFOBAL1.Location = New System.Drawing.Point(518, 170)
        Me.NUDFOBAL1.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDFOBAL1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDFOBAL1.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDFOBAL1.Name = "NUDFOBAL1"
        Me.NUDFOBAL1.Size = New System.Drawing.Size(34, 24)
        Me.NUDFOBAL1.TabIndex = 400
        Me.NUDFOBAL1.TabStop = False
        Me.NUDFOBAL1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDFOBAL1.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDFOBAL0
        '
        Me.NUDFOBAL0.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDFOBAL0.Location = New System.Drawing.Point(518, 139)
        Me.NUDFOBAL0.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDFOBAL0.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDFOBAL0.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDFOBAL0.Name = "NUDFOBAL0"
        Me.NUDFOBAL0.Size = New System.Drawing.Size(34, 24)
        Me.NUDFOBAL0.TabIndex = 399
        Me.NUDFOBAL0.TabStop = False
        Me.NUDFOBAL0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDFOBAL0.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'LaProxUserName
        '
        Me.LaProxUserName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaProxUserName.Location = New System.Drawing.Point(545, 114)
        Me.LaProxUserName.Name = "LaProxUserName"
        Me.LaProxUserName.Size = New System.Drawing.Size(155, 20)
        Me.LaProxUserName.TabIndex = 397
        Me.LaProxUserName.Text = "user name"
        Me.LaProxUserName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LaLSBytes
        '
        Me.LaLSBytes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaLSBytes.Location = New System.Drawing.Point(169, 111)
        Me.LaLSBytes.Name = "LaLSBytes"
        Me.LaLSBytes.Size = New System.Drawing.Size(76, 20)
        Me.LaLSBytes.TabIndex = 396
        Me.LaLSBytes.Text = "User code"
        Me.LaLSBytes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LaMSBytes
        '
        Me.LaMSBytes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaMSBytes.Location = New System.Drawing.Point(58, 111)
        Me.LaMSBytes.Name = "LaMSBytes"
        Me.LaMSBytes.Size = New System.Drawing.Size(104, 20)
        Me.LaMSBytes.TabIndex = 395
        Me.LaMSBytes.Text = "Site code"
        Me.LaMSBytes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LaCardNo
        '
        Me.LaCardNo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaCardNo.Location = New System.Drawing.Point(300, 111)
        Me.LaCardNo.Name = "LaCardNo"
        Me.LaCardNo.Size = New System.Drawing.Size(95, 20)
        Me.LaCardNo.TabIndex = 394
        Me.LaCardNo.Text = "CardNo"
        Me.LaCardNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LaWiegand26
        '
        Me.LaWiegand26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaWiegand26.Location = New System.Drawing.Point(250, 111)
        Me.LaWiegand26.Name = "LaWiegand26"
        Me.LaWiegand26.Size = New System.Drawing.Size(35, 20)
        Me.LaWiegand26.TabIndex = 393
        Me.LaWiegand26.Text = "W26"
        Me.LaWiegand26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LaProxCode
        '
        Me.LaProxCode.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaProxCode.Location = New System.Drawing.Point(131, 92)
        Me.LaProxCode.Name = "LaProxCode"
        Me.LaProxCode.Size = New System.Drawing.Size(121, 19)
        Me.LaProxCode.TabIndex = 392
        Me.LaProxCode.Text = "Prox CODE"
        Me.LaProxCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TBProxName9
        '
        Me.TBProxName9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBProxName9.Location = New System.Drawing.Point(557, 426)
        Me.TBProxName9.MaxLength = 16
        Me.TBProxName9.Name = "TBProxName9"
        Me.TBProxName9.Size = New System.Drawing.Size(143, 21)
        Me.TBProxName9.TabIndex = 39
        '
        'TBProxName8
        '
        Me.TBProxName8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBProxName8.Location = New System.Drawing.Point(557, 395)
        Me.TBProxName8.MaxLength = 16
        Me.TBProxName8.Name = "TBProxName8"
        Me.TBProxName8.Size = New System.Drawing.Size(143, 21)
        Me.TBProxName8.TabIndex = 35
        '
        'TBProxName7
        '
        Me.TBProxName7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBProxName7.Location = New System.Drawing.Point(557, 362)
        Me.TBProxName7.MaxLength = 16
        Me.TBProxName7.Name = "TBProxName7"
        Me.TBProxName7.Size = New System.Drawing.Size(143, 21)
        Me.TBProxName7.TabIndex = 31
        '
        'TBProxName6
        '
        Me.TBProxName6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBProxName6.Location = New System.Drawing.Point(557, 330)
        Me.TBProxName6.MaxLength = 16
        Me.TBProxName6.Name = "TBProxName6"
        Me.TBProxName6.Size = New System.Drawing.Size(143, 21)
        Me.TBProxName6.TabIndex = 27
        '
        'TBProxName5
        '
        Me.TBProxName5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBProxName5.Location = New System.Drawing.Point(557, 299)
        Me.TBProxName5.MaxLength = 16
        Me.TBProxName5.Name = "TBProxName5"
        Me.TBProxName5.Size = New System.Drawing.Size(143, 21)
        Me.TBProxName5.TabIndex = 23
        '
        'TBProxName4
        '
        Me.TBProxName4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBProxName4.Location = New System.Drawing.Point(557, 266)
        Me.TBProxName4.MaxLength = 16
        Me.TBProxName4.Name = "TBProxName4"
        Me.TBProxName4.Size = New System.Drawing.Size(143, 21)
        Me.TBProxName4.TabIndex = 19
        '
        'TBProxName3
        '
        Me.TBProxName3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBProxName3.Location = New System.Drawing.Point(557, 235)
        Me.TBProxName3.MaxLength = 16
        Me.TBProxName3.Name = "TBProxName3"
        Me.TBProxName3.Size = New System.Drawing.Size(143, 21)
        Me.TBProxName3.TabIndex = 15
        '
        'TBProxName2
        '
        Me.TBProxName2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBProxName2.Location = New System.Drawing.Point(557, 202)
        Me.TBProxName2.MaxLength = 16
        Me.TBProxName2.Name = "TBProxName2"
        Me.TBProxName2.Size = New System.Drawing.Size(143, 21)
        Me.TBProxName2.TabIndex = 11
        '
        'TBProxName1
        '
        Me.TBProxName1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBProxName1.Location = New System.Drawing.Point(557, 170)
        Me.TBProxName1.MaxLength = 16
        Me.TBProxName1.Name = "TBProxName1"
        Me.TBProxName1.Size = New System.Drawing.Size(143, 21)
        Me.TBProxName1.TabIndex = 7
        '
        'VScrollBarProx
        '
        Me.VScrollBarProx.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.VScrollBarProx.Location = New System.Drawing.Point(788, 136)
        Me.VScrollBarProx.Maximum = 999
        Me.VScrollBarProx.Name = "VScrollBarProx"
        Me.VScrollBarProx.Size = New System.Drawing.Size(26, 314)
        Me.VScrollBarProx.TabIndex = 381
        '
        'TBProxID9
        '
        Me.TBProxID9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxID9.Location = New System.Drawing.Point(8, 424)
        Me.TBProxID9.MaxLength = 3
        Me.TBProxID9.Name = "TBProxID9"
        Me.TBProxID9.ReadOnly = True
        Me.TBProxID9.Size = New System.Drawing.Size(46, 26)
        Me.TBProxID9.TabIndex = 363
        Me.TBProxID9.TabStop = False
        '
        'TBProxID8
        '
        Me.TBProxID8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxID8.Location = New System.Drawing.Point(9, 392)
        Me.TBProxID8.MaxLength = 3
        Me.TBProxID8.Name = "TBProxID8"
        Me.TBProxID8.ReadOnly = True
        Me.TBProxID8.Size = New System.Drawing.Size(46, 26)
        Me.TBProxID8.TabIndex = 362
        Me.TBProxID8.TabStop = False
        '
        'TBProxID7
        '
        Me.TBProxID7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxID7.Location = New System.Drawing.Point(9, 360)
        Me.TBProxID7.MaxLength = 3
        Me.TBProxID7.Name = "TBProxID7"
        Me.TBProxID7.ReadOnly = True
        Me.TBProxID7.Size = New System.Drawing.Size(46, 26)
        Me.TBProxID7.TabIndex = 361
        Me.TBProxID7.TabStop = False
        '
        'TBProxID6
        '
        Me.TBProxID6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxID6.Location = New System.Drawing.Point(9, 328)
        Me.TBProxID6.MaxLength = 3
        Me.TBProxID6.Name = "TBProxID6"
        Me.TBProxID6.ReadOnly = True
        Me.TBProxID6.Size = New System.Drawing.Size(46, 26)
        Me.TBProxID6.TabIndex = 360
        Me.TBProxID6.TabStop = False
        '
        'TBProxID5
        '
        Me.TBProxID5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxID5.Location = New System.Drawing.Point(9, 296)
        Me.TBProxID5.MaxLength = 3
        Me.TBProxID5.Name = "TBProxID5"
        Me.TBProxID5.ReadOnly = True
        Me.TBProxID5.Size = New System.Drawing.Size(46, 26)
        Me.TBProxID5.TabIndex = 359
        Me.TBProxID5.TabStop = False
        '
        'TBProxID4
        '
        Me.TBProxID4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxID4.Location = New System.Drawing.Point(9, 264)
        Me.TBProxID4.MaxLength = 3
        Me.TBProxID4.Name = "TBProxID4"
        Me.TBProxID4.ReadOnly = True
        Me.TBProxID4.Size = New System.Drawing.Size(46, 26)
        Me.TBProxID4.TabIndex = 358
        Me.TBProxID4.TabStop = False
        '
        'TBProxID3
        '
        Me.TBProxID3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxID3.Location = New System.Drawing.Point(9, 232)
        Me.TBProxID3.MaxLength = 3
        Me.TBProxID3.Name = "TBProxID3"
        Me.TBProxID3.ReadOnly = True
        Me.TBProxID3.Size = New System.Drawing.Size(46, 26)
        Me.TBProxID3.TabIndex = 357
        Me.TBProxID3.TabStop = False
        '
        'TBProxID2
        '
        Me.TBProxID2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxID2.Location = New System.Drawing.Point(9, 200)
        Me.TBProxID2.MaxLength = 3
        Me.TBProxID2.Name = "TBProxID2"
        Me.TBProxID2.ReadOnly = True
        Me.TBProxID2.Size = New System.Drawing.Size(46, 26)
        Me.TBProxID2.TabIndex = 356
        Me.TBProxID2.TabStop = False
        '
        'TBProxID1
        '
        Me.TBProxID1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxID1.Location = New System.Drawing.Point(9, 168)
        Me.TBProxID1.MaxLength = 3
        Me.TBProxID1.Name = "TBProxID1"
        Me.TBProxID1.ReadOnly = True
        Me.TBProxID1.Size = New System.Drawing.Size(46, 26)
        Me.TBProxID1.TabIndex = 355
        Me.TBProxID1.TabStop = False
        '
        'LaProxMem
        '
        Me.LaProxMem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaProxMem.Location = New System.Drawing.Point(9, 111)
        Me.LaProxMem.Name = "LaProxMem"
        Me.LaProxMem.Size = New System.Drawing.Size(63, 20)
        Me.LaProxMem.TabIndex = 354
        Me.LaProxMem.Text = "MEM"
        Me.LaProxMem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TBProxID0
        '
        Me.TBProxID0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxID0.Location = New System.Drawing.Point(9, 136)
        Me.TBProxID0.MaxLength = 3
        Me.TBProxID0.Name = "TBProxID0"
        Me.TBProxID0.ReadOnly = True
        Me.TBProxID0.Size = New System.Drawing.Size(46, 26)
        Me.TBProxID0.TabIndex = 353
        Me.TBProxID0.TabStop = False
        '
        'La26Wiegand9
        '
        Me.La26Wiegand9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.La26Wiegand9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.La26Wiegand9.Location = New System.Drawing.Point(232, 424)
        Me.La26Wiegand9.Name = "La26Wiegand9"
        Me.La26Wiegand9.Size = New System.Drawing.Size(66, 26)
        Me.La26Wiegand9.TabIndex = 342
        Me.La26Wiegand9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'La26Wiegand8
        '
        Me.La26Wiegand8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.La26Wiegand8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.La26Wiegand8.Location = New System.Drawing.Point(232, 392)
        Me.La26Wiegand8.Name = "La26Wiegand8"
        Me.La26Wiegand8.Size = New System.Drawing.Size(66, 26)
        Me.La26Wiegand8.TabIndex = 341
        Me.La26Wiegand8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'La26Wiegand7
        '
        Me.La26Wiegand7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.La26Wiegand7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.La26Wiegand7.Location = New System.Drawing.Point(232, 360)
        Me.La26Wiegand7.Name = "La26Wiegand7"
        Me.La26Wiegand7.Size = New System.Drawing.Size(66, 26)
        Me.La26Wiegand7.TabIndex = 340
        Me.La26Wiegand7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'La26Wiegand6
        '
        Me.La26Wiegand6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.La26Wiegand6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.La26Wiegand6.Location = New System.Drawing.Point(232, 328)
        Me.La26Wiegand6.Name = "La26Wiegand6"
        Me.La26Wiegand6.Size = New System.Drawing.Size(66, 26)
        Me.La26Wiegand6.TabIndex = 339
        Me.La26Wiegand6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'La26Wiegand5
        '
        Me.La26Wiegand5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.La26Wiegand5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.La26Wiegand5.Location = New System.Drawing.Point(232, 296)
        Me.La26Wiegand5.Name = "La26Wiegand5"
        Me.La26Wiegand5.Size = New System.Drawing.Size(66, 26)
        Me.La26Wiegand5.TabIndex = 338
        Me.La26Wiegand5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'La26Wiegand4
        '
        Me.La26Wiegand4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.La26Wiegand4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.La26Wiegand4.Location = New System.Drawing.Point(232, 264)
        Me.La26Wiegand4.Name = "La26Wiegand4"
        Me.La26Wiegand4.Size = New System.Drawing.Size(66, 26)
        Me.La26Wiegand4.TabIndex = 337
        Me.La26Wiegand4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'La26Wiegand3
        '
        Me.La26Wiegand3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.La26Wiegand3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.La26Wiegand3.Location = New System.Drawing.Point(232, 232)
        Me.La26Wiegand3.Name = "La26Wiegand3"
        Me.La26Wiegand3.Size = New System.Drawing.Size(66, 26)
        Me.La26Wiegand3.TabIndex = 336
        Me.La26Wiegand3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'La26Wiegand2
        '
        Me.La26Wiegand2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.La26Wiegand2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.La26Wiegand2.Location = New System.Drawing.Point(232, 200)
        Me.La26Wiegand2.Name = "La26Wiegand2"
        Me.La26Wiegand2.Size = New System.Drawing.Size(66, 26)
        Me.La26Wiegand2.TabIndex = 335
        Me.La26Wiegand2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'La26Wiegand1
        '
        Me.La26Wiegand1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.La26Wiegand1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.La26Wiegand1.Location = New System.Drawing.Point(232, 168)
        Me.La26Wiegand1.Name = "La26Wiegand1"
        Me.La26Wiegand1.Size = New System.Drawing.Size(66, 26)
        Me.La26Wiegand1.TabIndex = 334
        Me.La26Wiegand1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'La26Wiegand0
        '
        Me.La26Wiegand0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.La26Wiegand0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.La26Wiegand0.Location = New System.Drawing.Point(232, 136)
        Me.La26Wiegand0.Name = "La26Wiegand0"
        Me.La26Wiegand0.Size = New System.Drawing.Size(66, 26)
        Me.La26Wiegand0.TabIndex = 333
        Me.La26Wiegand0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TBProxCodeL9
        '
        Me.TBProxCodeL9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxCodeL9.Location = New System.Drawing.Point(165, 424)
        Me.TBProxCodeL9.MaxLength = 5
        Me.TBProxCodeL9.Name = "TBProxCodeL9"
        Me.TBProxCodeL9.Size = New System.Drawing.Size(59, 26)
        Me.TBProxCodeL9.TabIndex = 37
        '
        'TBProxCodeL8
        '
        Me.TBProxCodeL8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxCodeL8.Location = New System.Drawing.Point(165, 392)
        Me.TBProxCodeL8.MaxLength = 5
        Me.TBProxCodeL8.Name = "TBProxCodeL8"
        Me.TBProxCodeL8.Size = New System.Drawing.Size(59, 26)
        Me.TBProxCodeL8.TabIndex = 33
        '
        'TBProxCodeL7
        '
        Me.TBProxCodeL7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxCodeL7.Location = New System.Drawing.Point(165, 360)
        Me.TBProxCodeL7.MaxLength = 5
        Me.TBProxCodeL7.Name = "TBProxCodeL7"
        Me.TBProxCodeL7.Size = New System.Drawing.Size(59, 26)
        Me.TBProxCodeL7.TabIndex = 29
        '
        'TBProxCodeL6
        '
        Me.TBProxCodeL6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxCodeL6.Location = New System.Drawing.Point(165, 328)
        Me.TBProxCodeL6.MaxLength = 5
        Me.TBProxCodeL6.Name = "TBProxCodeL6"
        Me.TBProxCodeL6.Size = New System.Drawing.Size(59, 26)
        Me.TBProxCodeL6.TabIndex = 25
        '
        'TBProxCodeL5
        '
        Me.TBProxCodeL5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxCodeL5.Location = New System.Drawing.Point(165, 296)
        Me.TBProxCodeL5.MaxLength = 5
        Me.TBProxCodeL5.Name = "TBProxCodeL5"
        Me.TBProxCodeL5.Size = New System.Drawing.Size(59, 26)
        Me.TBProxCodeL5.TabIndex = 21
        '
        'TBProxCodeL4
        '
        Me.TBProxCodeL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxCodeL4.Location = New System.Drawing.Point(165, 264)
        Me.TBProxCodeL4.MaxLength = 5
        Me.TBProxCodeL4.Name = "TBProxCodeL4"
        Me.TBProxCodeL4.Size = New System.Drawing.Size(59, 26)
        Me.TBProxCodeL4.TabIndex = 17
        '
        'TBProxCodeL3
        '
        Me.TBProxCodeL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxCodeL3.Location = New System.Drawing.Point(165, 232)
        Me.TBProxCodeL3.MaxLength = 5
        Me.TBProxCodeL3.Name = "TBProxCodeL3"
        Me.TBProxCodeL3.Size = New System.Drawing.Size(59, 26)
        Me.TBProxCodeL3.TabIndex = 13
        '
        'TBProxCodeL2
        '
        Me.TBProxCodeL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxCodeL2.Location = New System.Drawing.Point(165, 200)
        Me.TBProxCodeL2.MaxLength = 5
        Me.TBProxCodeL2.Name = "TBProxCodeL2"
        Me.TBProxCodeL2.Size = New System.Drawing.Size(59, 26)
        Me.TBProxCodeL2.TabIndex = 9
        '
        'TBProxCodeL1
        '
        Me.TBProxCodeL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxCodeL1.Location = New System.Drawing.Point(165, 168)
        Me.TBProxCodeL1.MaxLength = 5
        Me.TBProxCodeL1.Name = "TBProxCodeL1"
        Me.TBProxCodeL1.Size = New System.Drawing.Size(59, 26)
        Me.TBProxCodeL1.TabIndex = 5
        '
        'TBProxCodeL0
        '
        Me.TBProxCodeL0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxCodeL0.Location = New System.Drawing.Point(165, 136)
        Me.TBProxCodeL0.MaxLength = 5
        Me.TBProxCodeL0.Name = "TBProxCodeL0"
        Me.TBProxCodeL0.Size = New System.Drawing.Size(59, 26)
        Me.TBProxCodeL0.TabIndex = 1
        '
        'TBProxCodeU9
        '
        Me.TBProxCodeU9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxCodeU9.Location = New System.Drawing.Point(105, 424)
        Me.TBProxCodeU9.MaxLength = 5
        Me.TBProxCodeU9.Name = "TBProxCodeU9"
        Me.TBProxCodeU9.Size = New System.Drawing.Size(59, 26)
        Me.TBProxCodeU9.TabIndex = 36
        '
        'TBProxCodeU8
        '
        Me.TBProxCodeU8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxCodeU8.Location = New System.Drawing.Point(105, 392)
        Me.TBProxCodeU8.MaxLength = 5
        Me.TBProxCodeU8.Name = "TBProxCodeU8"
        Me.TBProxCodeU8.Size = New System.Drawing.Size(59, 26)
        Me.TBProxCodeU8.TabIndex = 32
        '
        'TBProxCodeU7
        '
        Me.TBProxCodeU7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxCodeU7.Location = New System.Drawing.Point(105, 360)
        Me.TBProxCodeU7.MaxLength = 5
        Me.TBProxCodeU7.Name = "TBProxCodeU7"
        Me.TBProxCodeU7.Size = New System.Drawing.Size(59, 26)
        Me.TBProxCodeU7.TabIndex = 28
        '
        'TBProxCodeU6
        '
        Me.TBProxCodeU6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxCodeU6.Location = New System.Drawing.Point(105, 328)
        Me.TBProxCodeU6.MaxLength = 5
        Me.TBProxCodeU6.Name = "TBProxCodeU6"
        Me.TBProxCodeU6.Size = New System.Drawing.Size(59, 26)
        Me.TBProxCodeU6.TabIndex = 24
        '
        'TBProxCodeU5
        '
        Me.TBProxCodeU5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
    End Sub

End Class
