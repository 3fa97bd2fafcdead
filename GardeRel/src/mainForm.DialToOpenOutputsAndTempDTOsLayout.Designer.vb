Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart19()
        'PictureBox6
        '
        Me.PictureBox6.Location = New System.Drawing.Point(472, 11)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox6.TabIndex = 660
        Me.PictureBox6.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.Clearl16
        Me.PictureBox4.Location = New System.Drawing.Point(449, 11)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox4.TabIndex = 659
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.Online16
        Me.PictureBox3.Location = New System.Drawing.Point(432, 11)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox3.TabIndex = 658
        Me.PictureBox3.TabStop = False
        '
        'LaDTOOP3
        '
        Me.LaDTOOP3.Enabled = False
        Me.LaDTOOP3.Location = New System.Drawing.Point(505, 26)
        Me.LaDTOOP3.Name = "LaDTOOP3"
        Me.LaDTOOP3.Size = New System.Drawing.Size(48, 16)
        Me.LaDTOOP3.TabIndex = 657
        Me.LaDTOOP3.Text = "OP3"
        Me.LaDTOOP3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LaDTOOP2
        '
        Me.LaDTOOP2.Location = New System.Drawing.Point(464, 26)
        Me.LaDTOOP2.Name = "LaDTOOP2"
        Me.LaDTOOP2.Size = New System.Drawing.Size(47, 16)
        Me.LaDTOOP2.TabIndex = 656
        Me.LaDTOOP2.Text = "OP2"
        Me.LaDTOOP2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CBDTOOP1_0
        '
        Me.CBDTOOP1_0.AutoSize = True
        Me.CBDTOOP1_0.Checked = True
        Me.CBDTOOP1_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBDTOOP1_0.Location = New System.Drawing.Point(440, 45)
        Me.CBDTOOP1_0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP1_0.Name = "CBDTOOP1_0"
        Me.CBDTOOP1_0.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP1_0.TabIndex = 625
        Me.CBDTOOP1_0.TabStop = False
        Me.CBDTOOP1_0.UseVisualStyleBackColor = True
        '
        'LaDTOOP1
        '
        Me.LaDTOOP1.Location = New System.Drawing.Point(424, 26)
        Me.LaDTOOP1.Name = "LaDTOOP1"
        Me.LaDTOOP1.Size = New System.Drawing.Size(48, 16)
        Me.LaDTOOP1.TabIndex = 655
        Me.LaDTOOP1.Text = "OP1"
        Me.LaDTOOP1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CBDTOOP1_1
        '
        Me.CBDTOOP1_1.AutoSize = True
        Me.CBDTOOP1_1.Checked = True
        Me.CBDTOOP1_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBDTOOP1_1.Location = New System.Drawing.Point(440, 71)
        Me.CBDTOOP1_1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP1_1.Name = "CBDTOOP1_1"
        Me.CBDTOOP1_1.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP1_1.TabIndex = 626
        Me.CBDTOOP1_1.TabStop = False
        Me.CBDTOOP1_1.UseVisualStyleBackColor = True
        '
        'CBDTOOP3_9
        '
        Me.CBDTOOP3_9.AutoSize = True
        Me.CBDTOOP3_9.Enabled = False
        Me.CBDTOOP3_9.Location = New System.Drawing.Point(520, 279)
        Me.CBDTOOP3_9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP3_9.Name = "CBDTOOP3_9"
        Me.CBDTOOP3_9.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP3_9.TabIndex = 654
        Me.CBDTOOP3_9.TabStop = False
        Me.CBDTOOP3_9.UseVisualStyleBackColor = True
        '
        'CBDTOOP1_2
        '
        Me.CBDTOOP1_2.AutoSize = True
        Me.CBDTOOP1_2.Checked = True
        Me.CBDTOOP1_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBDTOOP1_2.Location = New System.Drawing.Point(440, 97)
        Me.CBDTOOP1_2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP1_2.Name = "CBDTOOP1_2"
        Me.CBDTOOP1_2.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP1_2.TabIndex = 627
        Me.CBDTOOP1_2.TabStop = False
        Me.CBDTOOP1_2.UseVisualStyleBackColor = True
        '
        'CBDTOOP3_8
        '
        Me.CBDTOOP3_8.AutoSize = True
        Me.CBDTOOP3_8.Enabled = False
        Me.CBDTOOP3_8.Location = New System.Drawing.Point(520, 253)
        Me.CBDTOOP3_8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP3_8.Name = "CBDTOOP3_8"
        Me.CBDTOOP3_8.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP3_8.TabIndex = 653
        Me.CBDTOOP3_8.TabStop = False
        Me.CBDTOOP3_8.UseVisualStyleBackColor = True
        '
        'CBDTOOP1_3
        '
        Me.CBDTOOP1_3.AutoSize = True
        Me.CBDTOOP1_3.Checked = True
        Me.CBDTOOP1_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBDTOOP1_3.Location = New System.Drawing.Point(440, 123)
        Me.CBDTOOP1_3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP1_3.Name = "CBDTOOP1_3"
        Me.CBDTOOP1_3.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP1_3.TabIndex = 628
        Me.CBDTOOP1_3.TabStop = False
        Me.CBDTOOP1_3.UseVisualStyleBackColor = True
        '
        'CBDTOOP3_7
        '
        Me.CBDTOOP3_7.AutoSize = True
        Me.CBDTOOP3_7.Enabled = False
        Me.CBDTOOP3_7.Location = New System.Drawing.Point(520, 227)
        Me.CBDTOOP3_7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP3_7.Name = "CBDTOOP3_7"
        Me.CBDTOOP3_7.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP3_7.TabIndex = 652
        Me.CBDTOOP3_7.TabStop = False
        Me.CBDTOOP3_7.UseVisualStyleBackColor = True
        '
        'CBDTOOP1_4
        '
        Me.CBDTOOP1_4.AutoSize = True
        Me.CBDTOOP1_4.Checked = True
        Me.CBDTOOP1_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBDTOOP1_4.Location = New System.Drawing.Point(440, 149)
        Me.CBDTOOP1_4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP1_4.Name = "CBDTOOP1_4"
        Me.CBDTOOP1_4.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP1_4.TabIndex = 629
        Me.CBDTOOP1_4.TabStop = False
        Me.CBDTOOP1_4.UseVisualStyleBackColor = True
        '
        'CBDTOOP3_6
        '
        Me.CBDTOOP3_6.AutoSize = True
        Me.CBDTOOP3_6.Enabled = False
        Me.CBDTOOP3_6.Location = New System.Drawing.Point(520, 201)
        Me.CBDTOOP3_6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP3_6.Name = "CBDTOOP3_6"
        Me.CBDTOOP3_6.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP3_6.TabIndex = 651
        Me.CBDTOOP3_6.TabStop = False
        Me.CBDTOOP3_6.UseVisualStyleBackColor = True
        '
        'CBDTOOP1_5
        '
        Me.CBDTOOP1_5.AutoSize = True
        Me.CBDTOOP1_5.Checked = True
        Me.CBDTOOP1_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBDTOOP1_5.Location = New System.Drawing.Point(440, 175)
        Me.CBDTOOP1_5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP1_5.Name = "CBDTOOP1_5"
        Me.CBDTOOP1_5.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP1_5.TabIndex = 630
        Me.CBDTOOP1_5.TabStop = False
        Me.CBDTOOP1_5.UseVisualStyleBackColor = True
        '
        'CBDTOOP3_5
        '
        Me.CBDTOOP3_5.AutoSize = True
        Me.CBDTOOP3_5.Enabled = False
        Me.CBDTOOP3_5.Location = New System.Drawing.Point(520, 175)
        Me.CBDTOOP3_5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP3_5.Name = "CBDTOOP3_5"
        Me.CBDTOOP3_5.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP3_5.TabIndex = 650
        Me.CBDTOOP3_5.TabStop = False
        Me.CBDTOOP3_5.UseVisualStyleBackColor = True
        '
        'CBDTOOP1_6
        '
        Me.CBDTOOP1_6.AutoSize = True
        Me.CBDTOOP1_6.Checked = True
        Me.CBDTOOP1_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBDTOOP1_6.Location = New System.Drawing.Point(440, 201)
        Me.CBDTOOP1_6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP1_6.Name = "CBDTOOP1_6"
        Me.CBDTOOP1_6.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP1_6.TabIndex = 631
        Me.CBDTOOP1_6.TabStop = False
        Me.CBDTOOP1_6.UseVisualStyleBackColor = True
        '
        'CBDTOOP3_4
        '
        Me.CBDTOOP3_4.AutoSize = True
        Me.CBDTOOP3_4.Enabled = False
        Me.CBDTOOP3_4.Location = New System.Drawing.Point(520, 149)
        Me.CBDTOOP3_4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP3_4.Name = "CBDTOOP3_4"
        Me.CBDTOOP3_4.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP3_4.TabIndex = 649
        Me.CBDTOOP3_4.TabStop = False
        Me.CBDTOOP3_4.UseVisualStyleBackColor = True
        '
        'CBDTOOP1_7
        '
        Me.CBDTOOP1_7.AutoSize = True
        Me.CBDTOOP1_7.Checked = True
        Me.CBDTOOP1_7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBDTOOP1_7.Location = New System.Drawing.Point(440, 227)
        Me.CBDTOOP1_7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP1_7.Name = "CBDTOOP1_7"
        Me.CBDTOOP1_7.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP1_7.TabIndex = 632
        Me.CBDTOOP1_7.TabStop = False
        Me.CBDTOOP1_7.UseVisualStyleBackColor = True
        '
        'CBDTOOP3_3
        '
        Me.CBDTOOP3_3.AutoSize = True
        Me.CBDTOOP3_3.Enabled = False
        Me.CBDTOOP3_3.Location = New System.Drawing.Point(520, 123)
        Me.CBDTOOP3_3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP3_3.Name = "CBDTOOP3_3"
        Me.CBDTOOP3_3.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP3_3.TabIndex = 648
        Me.CBDTOOP3_3.TabStop = False
        Me.CBDTOOP3_3.UseVisualStyleBackColor = True
        '
        'CBDTOOP1_8
        '
        Me.CBDTOOP1_8.AutoSize = True
        Me.CBDTOOP1_8.Checked = True
        Me.CBDTOOP1_8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBDTOOP1_8.Location = New System.Drawing.Point(440, 253)
        Me.CBDTOOP1_8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP1_8.Name = "CBDTOOP1_8"
        Me.CBDTOOP1_8.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP1_8.TabIndex = 633
        Me.CBDTOOP1_8.TabStop = False
        Me.CBDTOOP1_8.UseVisualStyleBackColor = True
        '
        'CBDTOOP3_2
        '
        Me.CBDTOOP3_2.AutoSize = True
        Me.CBDTOOP3_2.Enabled = False
        Me.CBDTOOP3_2.Location = New System.Drawing.Point(520, 97)
        Me.CBDTOOP3_2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP3_2.Name = "CBDTOOP3_2"
        Me.CBDTOOP3_2.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP3_2.TabIndex = 647
        Me.CBDTOOP3_2.TabStop = False
        Me.CBDTOOP3_2.UseVisualStyleBackColor = True
        '
        'CBDTOOP1_9
        '
        Me.CBDTOOP1_9.AutoSize = True
        Me.CBDTOOP1_9.Checked = True
        Me.CBDTOOP1_9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBDTOOP1_9.Location = New System.Drawing.Point(440, 279)
        Me.CBDTOOP1_9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP1_9.Name = "CBDTOOP1_9"
        Me.CBDTOOP1_9.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP1_9.TabIndex = 634
        Me.CBDTOOP1_9.TabStop = False
        Me.CBDTOOP1_9.UseVisualStyleBackColor = True
        '
        'CBDTOOP3_1
        '
        Me.CBDTOOP3_1.AutoSize = True
        Me.CBDTOOP3_1.Enabled = False
        Me.CBDTOOP3_1.Location = New System.Drawing.Point(520, 71)
        Me.CBDTOOP3_1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP3_1.Name = "CBDTOOP3_1"
        Me.CBDTOOP3_1.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP3_1.TabIndex = 646
        Me.CBDTOOP3_1.TabStop = False
        Me.CBDTOOP3_1.UseVisualStyleBackColor = True
        '
        'CBDTOOP2_0
        '
        Me.CBDTOOP2_0.AutoSize = True
        Me.CBDTOOP2_0.Location = New System.Drawing.Point(480, 45)
        Me.CBDTOOP2_0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP2_0.Name = "CBDTOOP2_0"
        Me.CBDTOOP2_0.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP2_0.TabIndex = 635
        Me.CBDTOOP2_0.TabStop = False
        Me.CBDTOOP2_0.UseVisualStyleBackColor = True
        '
        'CBDTOOP3_0
        '
        Me.CBDTOOP3_0.AutoSize = True
        Me.CBDTOOP3_0.Enabled = False
        Me.CBDTOOP3_0.Location = New System.Drawing.Point(520, 45)
        Me.CBDTOOP3_0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP3_0.Name = "CBDTOOP3_0"
        Me.CBDTOOP3_0.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP3_0.TabIndex = 645
        Me.CBDTOOP3_0.TabStop = False
        Me.CBDTOOP3_0.UseVisualStyleBackColor = True
        '
        'CBDTOOP2_1
        '
        Me.CBDTOOP2_1.AutoSize = True
        Me.CBDTOOP2_1.Location = New System.Drawing.Point(480, 71)
        Me.CBDTOOP2_1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP2_1.Name = "CBDTOOP2_1"
        Me.CBDTOOP2_1.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP2_1.TabIndex = 636
        Me.CBDTOOP2_1.TabStop = False
        Me.CBDTOOP2_1.UseVisualStyleBackColor = True
        '
        'CBDTOOP2_9
        '
        Me.CBDTOOP2_9.AutoSize = True
        Me.CBDTOOP2_9.Location = New System.Drawing.Point(480, 279)
        Me.CBDTOOP2_9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP2_9.Name = "CBDTOOP2_9"
        Me.CBDTOOP2_9.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP2_9.TabIndex = 644
        Me.CBDTOOP2_9.TabStop = False
        Me.CBDTOOP2_9.UseVisualStyleBackColor = True
        '
        'CBDTOOP2_2
        '
        Me.CBDTOOP2_2.AutoSize = True
        Me.CBDTOOP2_2.Location = New System.Drawing.Point(480, 97)
        Me.CBDTOOP2_2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP2_2.Name = "CBDTOOP2_2"
        Me.CBDTOOP2_2.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP2_2.TabIndex = 637
        Me.CBDTOOP2_2.TabStop = False
        Me.CBDTOOP2_2.UseVisualStyleBackColor = True
        '
        'CBDTOOP2_8
        '
        Me.CBDTOOP2_8.AutoSize = True
        Me.CBDTOOP2_8.Location = New System.Drawing.Point(480, 253)
        Me.CBDTOOP2_8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP2_8.Name = "CBDTOOP2_8"
        Me.CBDTOOP2_8.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP2_8.TabIndex = 643
        Me.CBDTOOP2_8.TabStop = False
        Me.CBDTOOP2_8.UseVisualStyleBackColor = True
        '
        'CBDTOOP2_3
        '
        Me.CBDTOOP2_3.AutoSize = True
        Me.CBDTOOP2_3.Location = New System.Drawing.Point(480, 123)
        Me.CBDTOOP2_3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP2_3.Name = "CBDTOOP2_3"
        Me.CBDTOOP2_3.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP2_3.TabIndex = 638
        Me.CBDTOOP2_3.TabStop = False
        Me.CBDTOOP2_3.UseVisualStyleBackColor = True
        '
        'CBDTOOP2_7
        '
        Me.CBDTOOP2_7.AutoSize = True
        Me.CBDTOOP2_7.Location = New System.Drawing.Point(480, 227)
        Me.CBDTOOP2_7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP2_7.Name = "CBDTOOP2_7"
        Me.CBDTOOP2_7.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP2_7.TabIndex = 642
        Me.CBDTOOP2_7.TabStop = False
        Me.CBDTOOP2_7.UseVisualStyleBackColor = True
        '
        'CBDTOOP2_4
        '
        Me.CBDTOOP2_4.AutoSize = True
        Me.CBDTOOP2_4.Location = New System.Drawing.Point(480, 149)
        Me.CBDTOOP2_4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP2_4.Name = "CBDTOOP2_4"
        Me.CBDTOOP2_4.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP2_4.TabIndex = 639
        Me.CBDTOOP2_4.TabStop = False
        Me.CBDTOOP2_4.UseVisualStyleBackColor = True
        '
        'CBDTOOP2_6
        '
        Me.CBDTOOP2_6.AutoSize = True
        Me.CBDTOOP2_6.Location = New System.Drawing.Point(480, 201)
        Me.CBDTOOP2_6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP2_6.Name = "CBDTOOP2_6"
        Me.CBDTOOP2_6.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP2_6.TabIndex = 641
        Me.CBDTOOP2_6.TabStop = False
        Me.CBDTOOP2_6.UseVisualStyleBackColor = True
        '
        'CBDTOOP2_5
        '
        Me.CBDTOOP2_5.AutoSize = True
        Me.CBDTOOP2_5.Location = New System.Drawing.Point(480, 175)
        Me.CBDTOOP2_5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDTOOP2_5.Name = "CBDTOOP2_5"
        Me.CBDTOOP2_5.Size = New System.Drawing.Size(15, 14)
        Me.CBDTOOP2_5.TabIndex = 640
        Me.CBDTOOP2_5.TabStop = False
        Me.CBDTOOP2_5.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO9
        '
        Me.BuUpdateDTO9.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO9.Location = New System.Drawing.Point(552, 279)
        Me.BuUpdateDTO9.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO9.Name = "BuUpdateDTO9"
        Me.BuUpdateDTO9.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO9.TabIndex = 591
        Me.BuUpdateDTO9.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO9, "Upload to device")
        Me.BuUpdateDTO9.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO8
        '
        Me.BuUpdateDTO8.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO8.Location = New System.Drawing.Point(552, 253)
        Me.BuUpdateDTO8.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO8.Name = "BuUpdateDTO8"
        Me.BuUpdateDTO8.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO8.TabIndex = 590
        Me.BuUpdateDTO8.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO8, "Upload to device")
        Me.BuUpdateDTO8.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO7
        '
        Me.BuUpdateDTO7.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO7.Location = New System.Drawing.Point(552, 227)
        Me.BuUpdateDTO7.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO7.Name = "BuUpdateDTO7"
        Me.BuUpdateDTO7.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO7.TabIndex = 589
        Me.BuUpdateDTO7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO7, "Upload to device")
        Me.BuUpdateDTO7.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO6
        '
        Me.BuUpdateDTO6.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO6.Location = New System.Drawing.Point(552, 201)
        Me.BuUpdateDTO6.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO6.Name = "BuUpdateDTO6"
        Me.BuUpdateDTO6.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO6.TabIndex = 588
        Me.BuUpdateDTO6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO6, "Upload to device")
        Me.BuUpdateDTO6.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO5
        '
        Me.BuUpdateDTO5.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO5.Location = New System.Drawing.Point(552, 175)
        Me.BuUpdateDTO5.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO5.Name = "BuUpdateDTO5"
        Me.BuUpdateDTO5.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO5.TabIndex = 587
        Me.BuUpdateDTO5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO5, "Upload to device")
        Me.BuUpdateDTO5.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO4
        '
        Me.BuUpdateDTO4.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO4.Location = New System.Drawing.Point(552, 149)
        Me.BuUpdateDTO4.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO4.Name = "BuUpdateDTO4"
        Me.BuUpdateDTO4.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO4.TabIndex = 586
        Me.BuUpdateDTO4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO4, "Upload to device")
        Me.BuUpdateDTO4.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO3
        '
        Me.BuUpdateDTO3.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO3.Location = New System.Drawing.Point(552, 123)
        Me.BuUpdateDTO3.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO3.Name = "BuUpdateDTO3"
        Me.BuUpdateDTO3.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO3.TabIndex = 585
        Me.BuUpdateDTO3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO3, "Upload to device")
        Me.BuUpdateDTO3.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO2
        '
        Me.BuUpdateDTO2.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO2.Location = New System.Drawing.Point(552, 97)
        Me.BuUpdateDTO2.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO2.Name = "BuUpdateDTO2"
        Me.BuUpdateDTO2.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO2.TabIndex = 584
        Me.BuUpdateDTO2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO2, "Upload to device")
        Me.BuUpdateDTO2.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO1
        '
        Me.BuUpdateDTO1.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO1.Location = New System.Drawing.Point(552, 71)
        Me.BuUpdateDTO1.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO1.Name = "BuUpdateDTO1"
        Me.BuUpdateDTO1.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO1.TabIndex = 583
        Me.BuUpdateDTO1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO1, "Upload to device")
        Me.BuUpdateDTO1.UseVisualStyleBackColor = True
        '
        'BuUpdateDTO0
        '
        Me.BuUpdateDTO0.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateDTO0.Location = New System.Drawing.Point(552, 45)
        Me.BuUpdateDTO0.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateDTO0.Name = "BuUpdateDTO0"
        Me.BuUpdateDTO0.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateDTO0.TabIndex = 582
        Me.BuUpdateDTO0.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateDTO0, "Upload to device")
        Me.BuUpdateDTO0.UseVisualStyleBackColor = True
        '
        'BuUploadDTO
        '
        Me.BuUploadDTO.Image = My.Resources.Resources.uploadSmall
        Me.BuUploadDTO.Location = New System.Drawing.Point(750, 22)
        Me.BuUploadDTO.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUploadDTO.Name = "BuUploadDTO"
        Me.BuUploadDTO.Size = New System.Drawing.Size(45, 49)
        Me.BuUploadDTO.TabIndex = 400
        Me.BuUploadDTO.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUploadDTO, "Upload DTO's to device")
        Me.BuUploadDTO.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.DarkGray
        Me.GroupBox8.Controls.Add(Me.LaFindDTOName)
        Me.GroupBox8.Controls.Add(Me.BuFindDTOName)
        Me.GroupBox8.Controls.Add(Me.TBFindDTOName)
        Me.GroupBox8.Controls.Add(Me.LaFindDTOInfo)
        Me.GroupBox8.Controls.Add(Me.BuFindDTO)
        Me.GroupBox8.Controls.Add(Me.LaFindDTOTele)
        Me.GroupBox8.Controls.Add(Me.TBFindDTO)
        Me.GroupBox8.Controls.Add(Me.LaFindDTO)
        Me.GroupBox8.Location = New System.Drawing.Point(476, 416)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(319, 146)
        Me.GroupBox8.TabIndex = 399
        Me.GroupBox8.TabStop = False
        '
        'LaFindDTOName
        '
        Me.LaFindDTOName.Location = New System.Drawing.Point(10, 59)
        Me.LaFindDTOName.Name = "LaFindDTOName"
        Me.LaFindDTOName.Size = New System.Drawing.Size(88, 15)
        Me.LaFindDTOName.TabIndex = 405
        Me.LaFindDTOName.Text = "Name"
        Me.LaFindDTOName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BuFindDTOName
        '
        Me.BuFindDTOName.Image = My.Resources.Resources.Find16
        Me.BuFindDTOName.Location = New System.Drawing.Point(285, 50)
        Me.BuFindDTOName.Name = "BuFindDTOName"
        Me.BuFindDTOName.Size = New System.Drawing.Size(24, 26)
        Me.BuFindDTOName.TabIndex = 404
        Me.BuFindDTOName.TabStop = False
        Me.BuFindDTOName.UseVisualStyleBackColor = True
        '
        'TBFindDTOName
        '
        Me.TBFindDTOName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBFindDTOName.Location = New System.Drawing.Point(104, 52)
        Me.TBFindDTOName.MaxLength = 16
        Me.TBFindDTOName.Name = "TBFindDTOName"
        Me.TBFindDTOName.Size = New System.Drawing.Size(176, 23)
        Me.TBFindDTOName.TabIndex = 403
        Me.TBFindDTOName.TabStop = False
        '
        'LaFindDTOInfo
        '
        Me.LaFindDTOInfo.BackColor = System.Drawing.Color.DarkGray
        Me.LaFindDTOInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaFindDTOInfo.ForeColor = System.Drawing.Color.Black
        Me.LaFindDTOInfo.Location = New System.Drawing.Point(10, 110)
        Me.LaFindDTOInfo.Name = "LaFindDTOInfo"
        Me.LaFindDTOInfo.Size = New System.Drawing.Size(302, 26)
        Me.LaFindDTOInfo.TabIndex = 402
        Me.LaFindDTOInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BuFindDTO
        '
        Me.BuFindDTO.Image = My.Resources.Resources.Find16
        Me.BuFindDTO.Location = New System.Drawing.Point(285, 77)
        Me.BuFindDTO.Name = "BuFindDTO"
        Me.BuFindDTO.Size = New System.Drawing.Size(24, 26)
        Me.BuFindDTO.TabIndex = 401
        Me.BuFindDTO.TabStop = False
        Me.BuFindDTO.UseVisualStyleBackColor = True
        '
        'LaFindDTOTele
        '
        Me.LaFindDTOTele.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaFindDTOTele.Location = New System.Drawing.Point(8, 80)
        Me.LaFindDTOTele.Name = "LaFindDTOTele"
        Me.LaFindDTOTele.Size = New System.Drawing.Size(90, 17)
        Me.LaFindDTOTele.TabIndex = 400
        Me.LaFindDTOTele.Text = "Telephone No."
        Me.LaFindDTOTele.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TBFindDTO
        '
        Me.TBFindDTO.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBFindDTO.Location = New System.Drawing.Point(104, 79)
        Me.TBFindDTO.MaxLength = 32
        Me.TBFindDTO.Name = "TBFindDTO"
        Me.TBFindDTO.Size = New System.Drawing.Size(176, 23)
        Me.TBFindDTO.TabIndex = 398
        Me.TBFindDTO.TabStop = False
        '
        'LaFindDTO
        '
        Me.LaFindDTO.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaFindDTO.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaFindDTO.Location = New System.Drawing.Point(10, 15)
        Me.LaFindDTO.Name = "LaFindDTO"
        Me.LaFindDTO.Size = New System.Drawing.Size(302, 29)
        Me.LaFindDTO.TabIndex = 355
        Me.LaFindDTO.Text = "FIND"
        Me.LaFindDTO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GBTempDTOs
        '
        Me.GBTempDTOs.Controls.Add(Me.BuUpdateTempDTO4)
        Me.GBTempDTOs.Controls.Add(Me.BuUpdateTempDTO3)
        Me.GBTempDTOs.Controls.Add(Me.BuUpdateTempDTO2)
        Me.GBTempDTOs.Controls.Add(Me.BuUpdateTempDTO1)
        Me.GBTempDTOs.Controls.Add(Me.BuUpdateTempDTO0)
        Me.GBTempDTOs.Controls.Add(Me.BuUploadTempDTO)
        Me.GBTempDTOs.Controls.Add(Me.LaTempDTOMem)
        Me.GBTempDTOs.Controls.Add(Me.TBTempDTOID4)
        Me.GBTempDTOs.Controls.Add(Me.TBTempDTOID3)
        Me.GBTempDTOs.Controls.Add(Me.TBTempDTOID2)
        Me.GBTempDTOs.Controls.Add(Me.TBTempDTOID1)
        Me.GBTempDTOs.Controls.Add(Me.TBTempDTOID0)
        Me.GBTempDTOs.Controls.Add(Me.VScrollBarTempDTO)
        Me.GBTempDTOs.Controls.Add(Me.LaTempDTOHrs)
        Me.GBTempDTOs.Controls.Add(Me.NUDTempDTOHr4)
        Me.GBTempDTOs.Controls.Add(Me.NUDTempDTOHr3)
        Me.GBTempDTOs.Controls.Add(Me.NUDTempDTOHr2)
        Me.GBTempDTOs.Controls.Add(Me.NUDTempDTOHr1)
        Me.GBTempDTOs.Controls.Add(Me.NUDTempDTOHr0)
        Me.GBTempDTOs.Controls.Add(Me.LaTempDTOTele)
        Me.GBTempDTOs.Controls.Add(Me.TBTempDTONo4)
        Me.GBTempDTOs.Controls.Add(Me.TBTempDTONo3)
        Me.GBTempDTOs.Controls.Add(Me.TBTempDTONo2)
        Me.GBTempDTOs.Controls.Add(Me.TBTempDTONo1)
        Me.GBTempDTOs.Controls.Add(Me.TBTempDTONo0)
        Me.GBTempDTOs.Controls.Add(Me.LaTempDTO)
        Me.GBTempDTOs.Location = New System.Drawing.Point(8, 337)
        Me.GBTempDTOs.Margin = New System.Windows.Forms.Padding(2)
        Me.GBTempDTOs.Name = "GBTempDTOs"
        Me.GBTempDTOs.Padding = New System.Windows.Forms.Padding(2)
        Me.GBTempDTOs.Size = New System.Drawing.Size(409, 200)
        Me.GBTempDTOs.TabIndex = 112
        Me.GBTempDTOs.TabStop = False
        '
        'BuUpdateTempDTO4
        '
        Me.BuUpdateTempDTO4.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateTempDTO4.Location = New System.Drawing.Point(306, 161)
        Me.BuUpdateTempDTO4.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateTempDTO4.Name = "BuUpdateTempDTO4"
        Me.BuUpdateTempDTO4.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateTempDTO4.TabIndex = 591
        Me.BuUpdateTempDTO4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateTempDTO4, "Upload to device")
        Me.BuUpdateTempDTO4.UseVisualStyleBackColor = True
        '
        'BuUpdateTempDTO3
        '
        Me.BuUpdateTempDTO3.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateTempDTO3.Location = New System.Drawing.Point(306, 135)
        Me.BuUpdateTempDTO3.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateTempDTO3.Name = "BuUpdateTempDTO3"
        Me.BuUpdateTempDTO3.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateTempDTO3.TabIndex = 590
        Me.BuUpdateTempDTO3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateTempDTO3, "Upload to device")
        Me.BuUpdateTempDTO3.UseVisualStyleBackColor = True
        '
        'BuUpdateTempDTO2
        '
        Me.BuUpdateTempDTO2.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateTempDTO2.Location = New System.Drawing.Point(306, 109)
        Me.BuUpdateTempDTO2.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateTempDTO2.Name = "BuUpdateTempDTO2"
        Me.BuUpdateTempDTO2.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateTempDTO2.TabIndex = 589
        Me.BuUpdateTempDTO2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateTempDTO2, "Upload to device")
        Me.BuUpdateTempDTO2.UseVisualStyleBackColor = True
        '
        'BuUpdateTempDTO1
        '
        Me.BuUpdateTempDTO1.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateTempDTO1.Location = New System.Drawing.Point(306, 83)
        Me.BuUpdateTempDTO1.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateTempDTO1.Name = "BuUpdateTempDTO1"
        Me.BuUpdateTempDTO1.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateTempDTO1.TabIndex = 588
        Me.BuUpdateTempDTO1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateTempDTO1, "Upload to device")
        Me.BuUpdateTempDTO1.UseVisualStyleBackColor = True
        '
        'BuUpdateTempDTO0
        '
        Me.BuUpdateTempDTO0.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateTempDTO0.Location = New System.Drawing.Point(306, 57)
        Me.BuUpdateTempDTO0.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateTempDTO0.Name = "BuUpdateTempDTO0"
        Me.BuUpdateTempDTO0.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateTempDTO0.TabIndex = 587
        Me.BuUpdateTempDTO0.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateTempDTO0, "Upload to device")
        Me.BuUpdateTempDTO0.UseVisualStyleBackColor = True
        '
        'BuUploadTempDTO
        '
        Me.BuUploadTempDTO.Image = My.Resources.Resources.uploadSmall
        Me.BuUploadTempDTO.Location = New System.Drawing.Point(364, 12)
        Me.BuUploadTempDTO.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUploadTempDTO.Name = "BuUploadTempDTO"
        Me.BuUploadTempDTO.Size = New System.Drawing.Size(38, 41)
        Me.BuUploadTempDTO.TabIndex = 405
        Me.BuUploadTempDTO.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUploadTempDTO, "Upload to device")
        Me.BuUploadTempDTO.UseVisualStyleBackColor = True
        Me.BuUploadTempDTO.Visible = False
        '
        'LaTempDTOMem
        '
        Me.LaTempDTOMem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaTempDTOMem.Location = New System.Drawing.Point(9, 37)
        Me.LaTempDTOMem.Name = "LaTempDTOMem"
        Me.LaTempDTOMem.Size = New System.Drawing.Size(52, 19)
        Me.LaTempDTOMem.TabIndex = 539
        Me.LaTempDTOMem.Text = "MEM"
        Me.LaTempDTOMem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TBTempDTOID4
        '
        Me.TBTempDTOID4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBTempDTOID4.Location = New System.Drawing.Point(9, 161)
        Me.TBTempDTOID4.MaxLength = 3
        Me.TBTempDTOID4.Name = "TBTempDTOID4"
        Me.TBTempDTOID4.ReadOnly = True
        Me.TBTempDTOID4.Size = New System.Drawing.Size(47, 26)
        Me.TBTempDTOID4.TabIndex = 538
        Me.TBTempDTOID4.TabStop = False
        '
        'TBTempDTOID3
        '
        Me.TBTempDTOID3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBTempDTOID3.Location = New System.Drawing.Point(9, 135)
        Me.TBTempDTOID3.MaxLength = 3
        Me.TBTempDTOID3.Name = "TBTempDTOID3"
        Me.TBTempDTOID3.ReadOnly = True
        Me.TBTempDTOID3.Size = New System.Drawing.Size(47, 26)
        Me.TBTempDTOID3.TabIndex = 537
        Me.TBTempDTOID3.TabStop = False
        '
        'TBTempDTOID2
        '
        Me.TBTempDTOID2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBTempDTOID2.Location = New System.Drawing.Point(9, 109)
        Me.TBTempDTOID2.MaxLength = 3
        Me.TBTempDTOID2.Name = "TBTempDTOID2"
        Me.TBTempDTOID2.ReadOnly = True
        Me.TBTempDTOID2.Size = New System.Drawing.Size(47, 26)
        Me.TBTempDTOID2.TabIndex = 536
        Me.TBTempDTOID2.TabStop = False
        '
        'TBTempDTOID1
        '
        Me.TBTempDTOID1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBTempDTOID1.Location = New System.Drawing.Point(9, 83)
        Me.TBTempDTOID1.MaxLength = 3
        Me.TBTempDTOID1.Name = "TBTempDTOID1"
        Me.TBTempDTOID1.ReadOnly = True
        Me.TBTempDTOID1.Size = New System.Drawing.Size(47, 26)
        Me.TBTempDTOID1.TabIndex = 535
        Me.TBTempDTOID1.TabStop = False
        '
        'TBTempDTOID0
        '
        Me.TBTempDTOID0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBTempDTOID0.Location = New System.Drawing.Point(9, 57)
        Me.TBTempDTOID0.MaxLength = 3
        Me.TBTempDTOID0.Name = "TBTempDTOID0"
        Me.TBTempDTOID0.ReadOnly = True
        Me.TBTempDTOID0.Size = New System.Drawing.Size(47, 26)
        Me.TBTempDTOID0.TabIndex = 534
        Me.TBTempDTOID0.TabStop = False
        '
        'VScrollBarTempDTO
        '
        Me.VScrollBarTempDTO.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.VScrollBarTempDTO.LargeChange = 5
        Me.VScrollBarTempDTO.Location = New System.Drawing.Point(338, 55)
        Me.VScrollBarTempDTO.Maximum = 31
        Me.VScrollBarTempDTO.Name = "VScrollBarTempDTO"
        Me.VScrollBarTempDTO.Size = New System.Drawing.Size(30, 128)
        Me.VScrollBarTempDTO.TabIndex = 533
        '
        'LaTempDTOHrs
        '
        Me.LaTempDTOHrs.Location = New System.Drawing.Point(242, 37)
        Me.LaTempDTOHrs.Name = "LaTempDTOHrs"
        Me.LaTempDTOHrs.Size = New System.Drawing.Size(59, 16)
        Me.LaTempDTOHrs.TabIndex = 532
        Me.LaTempDTOHrs.Text = "Hours"
        Me.LaTempDTOHrs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LaTempDTOHrs, "Count down begins from first use of the dial to open number")
        '
        'NUDTempDTOHr4
        '
        Me.NUDTempDTOHr4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDTempDTOHr4.Location = New System.Drawing.Point(242, 161)
        Me.NUDTempDTOHr4.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDTempDTOHr4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDTempDTOHr4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDTempDTOHr4.Name = "NUDTempDTOHr4"
        Me.NUDTempDTOHr4.Size = New System.Drawing.Size(59, 26)
        Me.NUDTempDTOHr4.TabIndex = 531
        Me.NUDTempDTOHr4.TabStop = False
        Me.NUDTempDTOHr4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUDTempDTOHr4, "Count down begins from first use of the dial to open number")
        Me.NUDTempDTOHr4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUDTempDTOHr3
        '
        Me.NUDTempDTOHr3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDTempDTOHr3.Location = New System.Drawing.Point(242, 135)
        Me.NUDTempDTOHr3.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDTempDTOHr3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDTempDTOHr3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDTempDTOHr3.Name = "NUDTempDTOHr3"
        Me.NUDTempDTOHr3.Size = New System.Drawing.Size(59, 26)
        Me.NUDTempDTOHr3.TabIndex = 530
        Me.NUDTempDTOHr3.TabStop = False
        Me.NUDTempDTOHr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUDTempDTOHr3, "Count down begins from first use of the dial to open number")
        Me.NUDTempDTOHr3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUDTempDTOHr2
        '
        Me.NUDTempDTOHr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDTempDTOHr2.Location = New System.Drawing.Point(242, 109)
        Me.NUDTempDTOHr2.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDTempDTOHr2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDTempDTOHr2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDTempDTOHr2.Name = "NUDTempDTOHr2"
        Me.NUDTempDTOHr2.Size = New System.Drawing.Size(59, 26)
        Me.NUDTempDTOHr2.TabIndex = 529
        Me.NUDTempDTOHr2.TabStop = False
        Me.NUDTempDTOHr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUDTempDTOHr2, "Count down begins from first use of the dial to open number")
        Me.NUDTempDTOHr2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUDTempDTOHr1
        '
        Me.NUDTempDTOHr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDTempDTOHr1.Location = New System.Drawing.Point(242, 83)
        Me.NUDTempDTOHr1.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDTempDTOHr1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDTempDTOHr1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDTempDTOHr1.Name = "NUDTempDTOHr1"
        Me.NUDTempDTOHr1.Size = New System.Drawing.Size(59, 26)
        Me.NUDTempDTOHr1.TabIndex = 528
        Me.NUDTempDTOHr1.TabStop = False
        Me.NUDTempDTOHr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUDTempDTOHr1, "Count down begins from first use of the dial to open number")
        Me.NUDTempDTOHr1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUDTempDTOHr0
        '
        Me.NUDTempDTOHr0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDTempDTOHr0.Location = New System.Drawing.Point(242, 57)
        Me.NUDTempDTOHr0.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDTempDTOHr0.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDTempDTOHr0.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDTempDTOHr0.Name = "NUDTempDTOHr0"
        Me.NUDTempDTOHr0.Size = New System.Drawing.Size(59, 26)
        Me.NUDTempDTOHr0.TabIndex = 527
        Me.NUDTempDTOHr0.TabStop = False
        Me.NUDTempDTOHr0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUDTempDTOHr0, "Count down begins from first use of the dial to open number")
        Me.NUDTempDTOHr0.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LaTempDTOTele
        '
        Me.LaTempDTOTele.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaTempDTOTele.Location = New System.Drawing.Point(68, 37)
        Me.LaTempDTOTele.Name = "LaTempDTOTele"
        Me.LaTempDTOTele.Size = New System.Drawing.Size(169, 19)
        Me.LaTempDTOTele.TabIndex = 526
        Me.LaTempDTOTele.Text = "Telephone No."
        Me.LaTempDTOTele.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TBTempDTONo4
        '
        Me.TBTempDTONo4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBTempDTONo4.Location = New System.Drawing.Point(61, 161)
        Me.TBTempDTONo4.MaxLength = 32
        Me.TBTempDTONo4.Name = "TBTempDTONo4"
        Me.TBTempDTONo4.Size = New System.Drawing.Size(177, 26)
        Me.TBTempDTONo4.TabIndex = 4
        '
        'TBTempDTONo3
        '
        Me.TBTempDTONo3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBTempDTONo3.Location = New System.Drawing.Point(61, 135)
        Me.TBTempDTONo3.MaxLength = 32
        Me.TBTempDTONo3.Name = "TBTempDTONo3"
        Me.TBTempDTONo3.Size = New System.Drawing.Size(177, 26)
        Me.TBTempDTONo3.TabIndex = 3
        '
    End Sub

End Class
