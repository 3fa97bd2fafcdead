Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart24()
        '
        'TBProxCodeU5
        '
        Me.TBProxCodeU5.Location = New System.Drawing.Point(105, 296)
        Me.TBProxCodeU5.MaxLength = 5
        Me.TBProxCodeU5.Name = "TBProxCodeU5"
        Me.TBProxCodeU5.Size = New System.Drawing.Size(59, 26)
        Me.TBProxCodeU5.TabIndex = 20
        '
        'TBProxCodeU4
        '
        Me.TBProxCodeU4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxCodeU4.Location = New System.Drawing.Point(105, 264)
        Me.TBProxCodeU4.MaxLength = 5
        Me.TBProxCodeU4.Name = "TBProxCodeU4"
        Me.TBProxCodeU4.Size = New System.Drawing.Size(59, 26)
        Me.TBProxCodeU4.TabIndex = 16
        '
        'TBProxCodeU3
        '
        Me.TBProxCodeU3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxCodeU3.Location = New System.Drawing.Point(105, 232)
        Me.TBProxCodeU3.MaxLength = 5
        Me.TBProxCodeU3.Name = "TBProxCodeU3"
        Me.TBProxCodeU3.Size = New System.Drawing.Size(59, 26)
        Me.TBProxCodeU3.TabIndex = 12
        '
        'TBProxCodeU2
        '
        Me.TBProxCodeU2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxCodeU2.Location = New System.Drawing.Point(105, 200)
        Me.TBProxCodeU2.MaxLength = 5
        Me.TBProxCodeU2.Name = "TBProxCodeU2"
        Me.TBProxCodeU2.Size = New System.Drawing.Size(59, 26)
        Me.TBProxCodeU2.TabIndex = 8
        '
        'TBProxCodeU1
        '
        Me.TBProxCodeU1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxCodeU1.Location = New System.Drawing.Point(105, 168)
        Me.TBProxCodeU1.MaxLength = 5
        Me.TBProxCodeU1.Name = "TBProxCodeU1"
        Me.TBProxCodeU1.Size = New System.Drawing.Size(59, 26)
        Me.TBProxCodeU1.TabIndex = 4
        '
        'TBProxCodeU0
        '
        Me.TBProxCodeU0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxCodeU0.Location = New System.Drawing.Point(105, 136)
        Me.TBProxCodeU0.MaxLength = 5
        Me.TBProxCodeU0.Name = "TBProxCodeU0"
        Me.TBProxCodeU0.Size = New System.Drawing.Size(59, 26)
        Me.TBProxCodeU0.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.DarkGray
        Me.GroupBox3.Controls.Add(Me.RBEditByCardNo)
        Me.GroupBox3.Controls.Add(Me.RBEditBySiteUserCode)
        Me.GroupBox3.Controls.Add(Me.LaProxFindName)
        Me.GroupBox3.Controls.Add(Me.BuFindProxName)
        Me.GroupBox3.Controls.Add(Me.TBProxFindName)
        Me.GroupBox3.Controls.Add(Me.LaProxFound)
        Me.GroupBox3.Controls.Add(Me.BuFind)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.TBProxCodeL10)
        Me.GroupBox3.Controls.Add(Me.TBProxCodeU10)
        Me.GroupBox3.Controls.Add(Me.LaFind)
        Me.GroupBox3.Controls.Add(Me.BUFobRead10)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(801, 70)
        Me.GroupBox3.TabIndex = 398
        Me.GroupBox3.TabStop = False
        '
        'RBEditByCardNo
        '
        Me.RBEditByCardNo.AutoSize = True
        Me.RBEditByCardNo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RBEditByCardNo.Location = New System.Drawing.Point(600, 32)
        Me.RBEditByCardNo.Margin = New System.Windows.Forms.Padding(2)
        Me.RBEditByCardNo.Name = "RBEditByCardNo"
        Me.RBEditByCardNo.Size = New System.Drawing.Size(102, 17)
        Me.RBEditByCardNo.TabIndex = 428
        Me.RBEditByCardNo.Text = "Edit by Card No."
        Me.RBEditByCardNo.UseVisualStyleBackColor = True
        '
        'RBEditBySiteUserCode
        '
        Me.RBEditBySiteUserCode.AutoSize = True
        Me.RBEditBySiteUserCode.Checked = True
        Me.RBEditBySiteUserCode.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RBEditBySiteUserCode.Location = New System.Drawing.Point(600, 15)
        Me.RBEditBySiteUserCode.Margin = New System.Windows.Forms.Padding(2)
        Me.RBEditBySiteUserCode.Name = "RBEditBySiteUserCode"
        Me.RBEditBySiteUserCode.Size = New System.Drawing.Size(167, 17)
        Me.RBEditBySiteUserCode.TabIndex = 427
        Me.RBEditBySiteUserCode.TabStop = True
        Me.RBEditBySiteUserCode.Text = "Edit by Site code && User Code"
        Me.RBEditBySiteUserCode.UseVisualStyleBackColor = True
        '
        'LaProxFindName
        '
        Me.LaProxFindName.Location = New System.Drawing.Point(320, 18)
        Me.LaProxFindName.Name = "LaProxFindName"
        Me.LaProxFindName.Size = New System.Drawing.Size(176, 15)
        Me.LaProxFindName.TabIndex = 414
        Me.LaProxFindName.Text = "Name"
        Me.LaProxFindName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BuFindProxName
        '
        Me.BuFindProxName.Image = Global.GardeRel.My.Resources.Resources.Find16
        Me.BuFindProxName.Location = New System.Drawing.Point(502, 35)
        Me.BuFindProxName.Name = "BuFindProxName"
        Me.BuFindProxName.Size = New System.Drawing.Size(24, 26)
        Me.BuFindProxName.TabIndex = 413
        Me.BuFindProxName.TabStop = False
        Me.BuFindProxName.UseVisualStyleBackColor = True
        '
        'TBProxFindName
        '
        Me.TBProxFindName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBProxFindName.Location = New System.Drawing.Point(320, 37)
        Me.TBProxFindName.MaxLength = 16
        Me.TBProxFindName.Name = "TBProxFindName"
        Me.TBProxFindName.Size = New System.Drawing.Size(176, 23)
        Me.TBProxFindName.TabIndex = 412
        Me.TBProxFindName.TabStop = False
        '
        'LaProxFound
        '
        Me.LaProxFound.BackColor = System.Drawing.Color.DarkGray
        Me.LaProxFound.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaProxFound.ForeColor = System.Drawing.Color.Black
        Me.LaProxFound.Location = New System.Drawing.Point(600, 51)
        Me.LaProxFound.Name = "LaProxFound"
        Me.LaProxFound.Size = New System.Drawing.Size(194, 14)
        Me.LaProxFound.TabIndex = 402
        Me.LaProxFound.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BuFind
        '
        Me.BuFind.Image = Global.GardeRel.My.Resources.Resources.Find16
        Me.BuFind.Location = New System.Drawing.Point(244, 35)
        Me.BuFind.Name = "BuFind"
        Me.BuFind.Size = New System.Drawing.Size(24, 25)
        Me.BuFind.TabIndex = 401
        Me.BuFind.TabStop = False
        Me.BuFind.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(184, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 16)
        Me.Label1.TabIndex = 400
        Me.Label1.Text = "User code"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(71, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 17)
        Me.Label2.TabIndex = 399
        Me.Label2.Text = "Site code"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBProxCodeL10
        '
        Me.TBProxCodeL10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxCodeL10.Location = New System.Drawing.Point(184, 36)
        Me.TBProxCodeL10.MaxLength = 5
        Me.TBProxCodeL10.Name = "TBProxCodeL10"
        Me.TBProxCodeL10.Size = New System.Drawing.Size(56, 26)
        Me.TBProxCodeL10.TabIndex = 398
        Me.TBProxCodeL10.TabStop = False
        '
        'TBProxCodeU10
        '
        Me.TBProxCodeU10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBProxCodeU10.Location = New System.Drawing.Point(119, 36)
        Me.TBProxCodeU10.MaxLength = 5
        Me.TBProxCodeU10.Name = "TBProxCodeU10"
        Me.TBProxCodeU10.Size = New System.Drawing.Size(55, 26)
        Me.TBProxCodeU10.TabIndex = 397
        Me.TBProxCodeU10.TabStop = False
        '
        'LaFind
        '
        Me.LaFind.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaFind.Location = New System.Drawing.Point(6, 35)
        Me.LaFind.Name = "LaFind"
        Me.LaFind.Size = New System.Drawing.Size(54, 29)
        Me.LaFind.TabIndex = 355
        Me.LaFind.Text = "FIND"
        Me.LaFind.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BUFobRead10
        '
        Me.BUFobRead10.BackColor = System.Drawing.SystemColors.Control
        Me.BUFobRead10.Enabled = False
        Me.BUFobRead10.Image = Global.GardeRel.My.Resources.Resources.PROXE
        Me.BUFobRead10.Location = New System.Drawing.Point(66, 35)
        Me.BUFobRead10.Name = "BUFobRead10"
        Me.BUFobRead10.Size = New System.Drawing.Size(44, 29)
        Me.BUFobRead10.TabIndex = 104
        Me.BUFobRead10.TabStop = False
        Me.BUFobRead10.UseVisualStyleBackColor = False
        '
        'LaPresentCard
        '
        Me.LaPresentCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold)
        Me.LaPresentCard.ForeColor = System.Drawing.Color.Red
        Me.LaPresentCard.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaPresentCard.Location = New System.Drawing.Point(291, 494)
        Me.LaPresentCard.Name = "LaPresentCard"
        Me.LaPresentCard.Size = New System.Drawing.Size(466, 30)
        Me.LaPresentCard.TabIndex = 380
        Me.LaPresentCard.Text = "Present the card or fob"
        Me.LaPresentCard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LaPresentCard.Visible = False
        '
        'BuUpdateProx9
        '
        Me.BuUpdateProx9.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateProx9.Location = New System.Drawing.Point(760, 423)
        Me.BuUpdateProx9.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateProx9.Name = "BuUpdateProx9"
        Me.BuUpdateProx9.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateProx9.TabIndex = 591
        Me.BuUpdateProx9.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateProx9, "Upload to device")
        Me.BuUpdateProx9.UseVisualStyleBackColor = True
        '
        'BuUpdateProx8
        '
        Me.BuUpdateProx8.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateProx8.Location = New System.Drawing.Point(760, 392)
        Me.BuUpdateProx8.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateProx8.Name = "BuUpdateProx8"
        Me.BuUpdateProx8.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateProx8.TabIndex = 590
        Me.BuUpdateProx8.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateProx8, "Upload to device")
        Me.BuUpdateProx8.UseVisualStyleBackColor = True
        '
        'BuUpdateProx7
        '
        Me.BuUpdateProx7.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateProx7.Location = New System.Drawing.Point(760, 360)
        Me.BuUpdateProx7.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateProx7.Name = "BuUpdateProx7"
        Me.BuUpdateProx7.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateProx7.TabIndex = 589
        Me.BuUpdateProx7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateProx7, "Upload to device")
        Me.BuUpdateProx7.UseVisualStyleBackColor = True
        '
        'BuUpdateProx6
        '
        Me.BuUpdateProx6.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateProx6.Location = New System.Drawing.Point(760, 329)
        Me.BuUpdateProx6.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateProx6.Name = "BuUpdateProx6"
        Me.BuUpdateProx6.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateProx6.TabIndex = 588
        Me.BuUpdateProx6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateProx6, "Upload to device")
        Me.BuUpdateProx6.UseVisualStyleBackColor = True
        '
        'BuUpdateProx5
        '
        Me.BuUpdateProx5.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateProx5.Location = New System.Drawing.Point(760, 297)
        Me.BuUpdateProx5.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateProx5.Name = "BuUpdateProx5"
        Me.BuUpdateProx5.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateProx5.TabIndex = 587
        Me.BuUpdateProx5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateProx5, "Upload to device")
        Me.BuUpdateProx5.UseVisualStyleBackColor = True
        '
        'BuUpdateProx4
        '
        Me.BuUpdateProx4.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateProx4.Location = New System.Drawing.Point(760, 265)
        Me.BuUpdateProx4.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateProx4.Name = "BuUpdateProx4"
        Me.BuUpdateProx4.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateProx4.TabIndex = 586
        Me.BuUpdateProx4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateProx4, "Upload to device")
        Me.BuUpdateProx4.UseVisualStyleBackColor = True
        '
        'BuUpdateProx3
        '
        Me.BuUpdateProx3.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateProx3.Location = New System.Drawing.Point(760, 234)
        Me.BuUpdateProx3.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateProx3.Name = "BuUpdateProx3"
        Me.BuUpdateProx3.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateProx3.TabIndex = 585
        Me.BuUpdateProx3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateProx3, "Upload to device")
        Me.BuUpdateProx3.UseVisualStyleBackColor = True
        '
        'BuUpdateProx2
        '
        Me.BuUpdateProx2.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateProx2.Location = New System.Drawing.Point(760, 202)
        Me.BuUpdateProx2.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateProx2.Name = "BuUpdateProx2"
        Me.BuUpdateProx2.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateProx2.TabIndex = 584
        Me.BuUpdateProx2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateProx2, "Upload to device")
        Me.BuUpdateProx2.UseVisualStyleBackColor = True
        '
        'BuUpdateProx1
        '
        Me.BuUpdateProx1.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateProx1.Location = New System.Drawing.Point(760, 170)
        Me.BuUpdateProx1.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateProx1.Name = "BuUpdateProx1"
        Me.BuUpdateProx1.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateProx1.TabIndex = 583
        Me.BuUpdateProx1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateProx1, "Upload to device")
        Me.BuUpdateProx1.UseVisualStyleBackColor = True
        '
        'BuUpdateProx0
        '
        Me.BuUpdateProx0.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateProx0.Location = New System.Drawing.Point(760, 139)
        Me.BuUpdateProx0.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateProx0.Name = "BuUpdateProx0"
        Me.BuUpdateProx0.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateProx0.TabIndex = 582
        Me.BuUpdateProx0.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateProx0, "Upload to device")
        Me.BuUpdateProx0.UseVisualStyleBackColor = True
        '
        'BuUploadProx
        '
        Me.BuUploadProx.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUploadProx.Location = New System.Drawing.Point(773, 94)
        Me.BuUploadProx.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUploadProx.Name = "BuUploadProx"
        Me.BuUploadProx.Size = New System.Drawing.Size(38, 39)
        Me.BuUploadProx.TabIndex = 410
        Me.BuUploadProx.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUploadProx, "Upload proximity fobs to device")
        Me.BuUploadProx.UseVisualStyleBackColor = True
        '
        'BUFobRead9
        '
        Me.BUFobRead9.BackColor = System.Drawing.SystemColors.Control
        Me.BUFobRead9.Enabled = False
        Me.BUFobRead9.Image = Global.GardeRel.My.Resources.Resources.PROXE
        Me.BUFobRead9.Location = New System.Drawing.Point(58, 424)
        Me.BUFobRead9.Name = "BUFobRead9"
        Me.BUFobRead9.Size = New System.Drawing.Size(44, 26)
        Me.BUFobRead9.TabIndex = 112
        Me.BUFobRead9.TabStop = False
        Me.BUFobRead9.UseVisualStyleBackColor = False
        '
        'BUFobRead8
        '
        Me.BUFobRead8.BackColor = System.Drawing.SystemColors.Control
        Me.BUFobRead8.Enabled = False
        Me.BUFobRead8.Image = Global.GardeRel.My.Resources.Resources.PROXE
        Me.BUFobRead8.Location = New System.Drawing.Point(58, 392)
        Me.BUFobRead8.Name = "BUFobRead8"
        Me.BUFobRead8.Size = New System.Drawing.Size(44, 26)
        Me.BUFobRead8.TabIndex = 111
        Me.BUFobRead8.TabStop = False
        Me.BUFobRead8.UseVisualStyleBackColor = False
        '
        'BUFobRead7
        '
        Me.BUFobRead7.BackColor = System.Drawing.SystemColors.Control
        Me.BUFobRead7.Enabled = False
        Me.BUFobRead7.Image = Global.GardeRel.My.Resources.Resources.PROXE
        Me.BUFobRead7.Location = New System.Drawing.Point(58, 360)
        Me.BUFobRead7.Name = "BUFobRead7"
        Me.BUFobRead7.Size = New System.Drawing.Size(44, 26)
        Me.BUFobRead7.TabIndex = 110
        Me.BUFobRead7.TabStop = False
        Me.BUFobRead7.UseVisualStyleBackColor = False
        '
        'BUFobRead6
        '
        Me.BUFobRead6.BackColor = System.Drawing.SystemColors.Control
        Me.BUFobRead6.Enabled = False
        Me.BUFobRead6.Image = Global.GardeRel.My.Resources.Resources.PROXE
        Me.BUFobRead6.Location = New System.Drawing.Point(58, 328)
        Me.BUFobRead6.Name = "BUFobRead6"
        Me.BUFobRead6.Size = New System.Drawing.Size(44, 26)
        Me.BUFobRead6.TabIndex = 109
        Me.BUFobRead6.TabStop = False
        Me.BUFobRead6.UseVisualStyleBackColor = False
        '
        'BUFobRead5
        '
        Me.BUFobRead5.BackColor = System.Drawing.SystemColors.Control
        Me.BUFobRead5.Enabled = False
        Me.BUFobRead5.Image = Global.GardeRel.My.Resources.Resources.PROXE
        Me.BUFobRead5.Location = New System.Drawing.Point(58, 296)
        Me.BUFobRead5.Name = "BUFobRead5"
        Me.BUFobRead5.Size = New System.Drawing.Size(44, 26)
        Me.BUFobRead5.TabIndex = 108
        Me.BUFobRead5.TabStop = False
        Me.BUFobRead5.UseVisualStyleBackColor = False
        '
        'BUFobRead4
        '
        Me.BUFobRead4.BackColor = System.Drawing.SystemColors.Control
        Me.BUFobRead4.Enabled = False
        Me.BUFobRead4.Image = Global.GardeRel.My.Resources.Resources.PROXE
        Me.BUFobRead4.Location = New System.Drawing.Point(58, 264)
        Me.BUFobRead4.Name = "BUFobRead4"
        Me.BUFobRead4.Size = New System.Drawing.Size(44, 26)
        Me.BUFobRead4.TabIndex = 107
        Me.BUFobRead4.TabStop = False
        Me.BUFobRead4.UseVisualStyleBackColor = False
        '
        'BUFobRead3
        '
        Me.BUFobRead3.BackColor = System.Drawing.SystemColors.Control
        Me.BUFobRead3.Enabled = False
        Me.BUFobRead3.Image = Global.GardeRel.My.Resources.Resources.PROXE
        Me.BUFobRead3.Location = New System.Drawing.Point(58, 232)
        Me.BUFobRead3.Name = "BUFobRead3"
        Me.BUFobRead3.Size = New System.Drawing.Size(44, 26)
        Me.BUFobRead3.TabIndex = 106
        Me.BUFobRead3.TabStop = False
        Me.BUFobRead3.UseVisualStyleBackColor = False
        '
        'BUFobRead2
        '
        Me.BUFobRead2.BackColor = System.Drawing.SystemColors.Control
        Me.BUFobRead2.Enabled = False
        Me.BUFobRead2.Image = Global.GardeRel.My.Resources.Resources.PROXE
        Me.BUFobRead2.Location = New System.Drawing.Point(58, 200)
        Me.BUFobRead2.Name = "BUFobRead2"
        Me.BUFobRead2.Size = New System.Drawing.Size(44, 26)
        Me.BUFobRead2.TabIndex = 105
        Me.BUFobRead2.TabStop = False
        Me.BUFobRead2.UseVisualStyleBackColor = False
        '
        'BUFobRead1
        '
        Me.BUFobRead1.BackColor = System.Drawing.SystemColors.Control
        Me.BUFobRead1.Enabled = False
        Me.BUFobRead1.Image = Global.GardeRel.My.Resources.Resources.PROXE
        Me.BUFobRead1.Location = New System.Drawing.Point(58, 168)
        Me.BUFobRead1.Name = "BUFobRead1"
        Me.BUFobRead1.Size = New System.Drawing.Size(44, 26)
        Me.BUFobRead1.TabIndex = 104
        Me.BUFobRead1.TabStop = False
        Me.BUFobRead1.UseVisualStyleBackColor = False
        '
        'BUFobRead0
        '
        Me.BUFobRead0.BackColor = System.Drawing.SystemColors.Control
        Me.BUFobRead0.Enabled = False
        Me.BUFobRead0.Image = Global.GardeRel.My.Resources.Resources.PROXE
        Me.BUFobRead0.Location = New System.Drawing.Point(58, 136)
        Me.BUFobRead0.Name = "BUFobRead0"
        Me.BUFobRead0.Size = New System.Drawing.Size(44, 26)
        Me.BUFobRead0.TabIndex = 103
        Me.BUFobRead0.TabStop = False
        Me.BUFobRead0.UseVisualStyleBackColor = False
        '
        'CodesTabPage
        '
        Me.CodesTabPage.Controls.Add(Me.PictureBox9)
        Me.CodesTabPage.Controls.Add(Me.PictureBox10)
        Me.CodesTabPage.Controls.Add(Me.PictureBox11)
        Me.CodesTabPage.Controls.Add(Me.PictureBox12)
        Me.CodesTabPage.Controls.Add(Me.PictureBox13)
        Me.CodesTabPage.Controls.Add(Me.PictureBox14)
        Me.CodesTabPage.Controls.Add(Me.BuUpdateTempCode4)
        Me.CodesTabPage.Controls.Add(Me.BuUpdateTempCode3)
        Me.CodesTabPage.Controls.Add(Me.BuUpdateTempCode2)
        Me.CodesTabPage.Controls.Add(Me.BuUpdateTempCode1)
        Me.CodesTabPage.Controls.Add(Me.BuUpdateTempCode0)
        Me.CodesTabPage.Controls.Add(Me.BuUpdateCode9)
        Me.CodesTabPage.Controls.Add(Me.BuUpdateCode8)
        Me.CodesTabPage.Controls.Add(Me.BuUpdateCode7)
        Me.CodesTabPage.Controls.Add(Me.BuUpdateCode6)
        Me.CodesTabPage.Controls.Add(Me.BuUpdateCode5)
        Me.CodesTabPage.Controls.Add(Me.BuUpdateCode4)
        Me.CodesTabPage.Controls.Add(Me.BuUpdateCode3)
        Me.CodesTabPage.Controls.Add(Me.BuUpdateCode2)
        Me.CodesTabPage.Controls.Add(Me.BuUpdateCode1)
        Me.CodesTabPage.Controls.Add(Me.BuUpdateCode0)
        Me.CodesTabPage.Controls.Add(Me.BuUploadCodes)
        Me.CodesTabPage.Controls.Add(Me.LaTMPCDERLY3)
        Me.CodesTabPage.Controls.Add(Me.LaTMPCDERLY2)
        Me.CodesTabPage.Controls.Add(Me.LaTMPCDERLY1)
        Me.CodesTabPage.Controls.Add(Me.CBRLY3TMPCDE4)
        Me.CodesTabPage.Controls.Add(Me.CBRLY3TMPCDE3)
        Me.CodesTabPage.Controls.Add(Me.CBRLY3TMPCDE2)
        Me.CodesTabPage.Controls.Add(Me.CBRLY3TMPCDE1)
        Me.CodesTabPage.Controls.Add(Me.CBRLY3TMPCDE0)
        Me.CodesTabPage.Controls.Add(Me.CBRLY2TMPCDE4)
        Me.CodesTabPage.Controls.Add(Me.CBRLY2TMPCDE3)
        Me.CodesTabPage.Controls.Add(Me.CBRLY2TMPCDE2)
        Me.CodesTabPage.Controls.Add(Me.CBRLY2TMPCDE1)
        Me.CodesTabPage.Controls.Add(Me.CBRLY2TMPCDE0)
        Me.CodesTabPage.Controls.Add(Me.CBRLY1TMPCDE4)
        Me.CodesTabPage.Controls.Add(Me.CBRLY1TMPCDE3)
        Me.CodesTabPage.Controls.Add(Me.CBRLY1TMPCDE2)
        Me.CodesTabPage.Controls.Add(Me.CBRLY1TMPCDE1)
        Me.CodesTabPage.Controls.Add(Me.CBRLY1TMPCDE0)
        Me.CodesTabPage.Controls.Add(Me.LaCDERLY3)
        Me.CodesTabPage.Controls.Add(Me.LaCDERLY2)
        Me.CodesTabPage.Controls.Add(Me.LaCDERLY1)
        Me.CodesTabPage.Controls.Add(Me.CBRLY3CDE9)
        Me.CodesTabPage.Controls.Add(Me.CBRLY3CDE8)
        Me.CodesTabPage.Controls.Add(Me.CBRLY3CDE7)
        Me.CodesTabPage.Controls.Add(Me.CBRLY3CDE6)
        Me.CodesTabPage.Controls.Add(Me.CBRLY3CDE5)
        Me.CodesTabPage.Controls.Add(Me.CBRLY3CDE4)
        Me.CodesTabPage.Controls.Add(Me.CBRLY3CDE3)
        Me.CodesTabPage.Controls.Add(Me.CBRLY3CDE2)
        Me.CodesTabPage.Controls.Add(Me.CBRLY3CDE1)
        Me.CodesTabPage.Controls.Add(Me.CBRLY3CDE0)
        Me.CodesTabPage.Controls.Add(Me.CBRLY2CDE9)
        Me.CodesTabPage.Controls.Add(Me.CBRLY2CDE8)
        Me.CodesTabPage.Controls.Add(Me.CBRLY2CDE7)
        Me.CodesTabPage.Controls.Add(Me.CBRLY2CDE6)
        Me.CodesTabPage.Controls.Add(Me.CBRLY2CDE5)
        Me.CodesTabPage.Controls.Add(Me.CBRLY2CDE4)
        Me.CodesTabPage.Controls.Add(Me.CBRLY2CDE3)
        Me.CodesTabPage.Controls.Add(Me.CBRLY2CDE2)
        Me.CodesTabPage.Controls.Add(Me.CBRLY2CDE1)
        Me.CodesTabPage.Controls.Add(Me.CBRLY2CDE0)
        Me.CodesTabPage.Controls.Add(Me.CBRLY1CDE9)
        Me.CodesTabPage.Controls.Add(Me.CBRLY1CDE8)
        Me.CodesTabPage.Controls.Add(Me.CBRLY1CDE7)
        Me.CodesTabPage.Controls.Add(Me.CBRLY1CDE6)
        Me.CodesTabPage.Controls.Add(Me.CBRLY1CDE5)
        Me.CodesTabPage.Controls.Add(Me.CBRLY1CDE4)
        Me.CodesTabPage.Controls.Add(Me.CBRLY1CDE3)
        Me.CodesTabPage.Controls.Add(Me.CBRLY1CDE2)
        Me.CodesTabPage.Controls.Add(Me.CBRLY1CDE1)
        Me.CodesTabPage.Controls.Add(Me.CBRLY1CDE0)
        Me.CodesTabPage.Controls.Add(Me.LaCodeMem1)
        Me.CodesTabPage.Controls.Add(Me.TBTempCodeID4)
        Me.CodesTabPage.Controls.Add(Me.TBTempCodeID3)
        Me.CodesTabPage.Controls.Add(Me.TBTempCodeID2)
        Me.CodesTabPage.Controls.Add(Me.TBTempCodeID1)
        Me.CodesTabPage.Controls.Add(Me.TBTempCodeID0)
        Me.CodesTabPage.Controls.Add(Me.VScrollBarTempCode)
        Me.CodesTabPage.Controls.Add(Me.LaHours)
        Me.CodesTabPage.Controls.Add(Me.NUDTEMPCODEHr4)
        Me.CodesTabPage.Controls.Add(Me.NUDTEMPCODEHr3)
        Me.CodesTabPage.Controls.Add(Me.NUDTEMPCODEHr2)
        Me.CodesTabPage.Controls.Add(Me.NUDTEMPCODEHr1)
        Me.CodesTabPage.Controls.Add(Me.NUDTEMPCODEHr0)
        Me.CodesTabPage.Controls.Add(Me.LaCode2)
        Me.CodesTabPage.Controls.Add(Me.TBTempCode4)
        Me.CodesTabPage.Controls.Add(Me.TBTempCode3)
        Me.CodesTabPage.Controls.Add(Me.TBTempCode2)
        Me.CodesTabPage.Controls.Add(Me.TBTempCode1)
        Me.CodesTabPage.Controls.Add(Me.TBTempCode0)
        Me.CodesTabPage.Controls.Add(Me.LaTempCodes)
        Me.CodesTabPage.Controls.Add(Me.CodeALLabel)
        Me.CodesTabPage.Controls.Add(Me.NUDCODEAL9)
        Me.CodesTabPage.Controls.Add(Me.NUDCODEAL8)
        Me.CodesTabPage.Controls.Add(Me.NUDCODEAL7)
        Me.CodesTabPage.Controls.Add(Me.NUDCODEAL6)
        Me.CodesTabPage.Controls.Add(Me.NUDCODEAL5)
        Me.CodesTabPage.Controls.Add(Me.NUDCODEAL4)
        Me.CodesTabPage.Controls.Add(Me.NUDCODEAL3)
        Me.CodesTabPage.Controls.Add(Me.NUDCODEAL2)
        Me.CodesTabPage.Controls.Add(Me.NUDCODEAL1)
        Me.CodesTabPage.Controls.Add(Me.NUDCODEAL0)
        Me.CodesTabPage.Controls.Add(Me.LaCodeUserName)
        Me.CodesTabPage.Controls.Add(Me.LaCode)
        Me.CodesTabPage.Controls.Add(Me.TBCodeName9)
        Me.CodesTabPage.Controls.Add(Me.TBCodeName8)
        Me.CodesTabPage.Controls.Add(Me.TBCodeName7)
        Me.CodesTabPage.Controls.Add(Me.TBCodeName6)
        Me.CodesTabPage.Controls.Add(Me.TBCodeName5)
        Me.CodesTabPage.Controls.Add(Me.TBCodeName4)
        Me.CodesTabPage.Controls.Add(Me.TBCodeName3)
        Me.CodesTabPage.Controls.Add(Me.TBCodeName2)
        Me.CodesTabPage.Controls.Add(Me.TBCodeName1)
        Me.CodesTabPage.Controls.Add(Me.TBCodeName0)
        Me.CodesTabPage.Controls.Add(Me.VScrollBarCode)
        Me.CodesTabPage.Controls.Add(Me.TBCodeID9)
        Me.CodesTabPage.Controls.Add(Me.TBCodeID8)
        Me.CodesTabPage.Controls.Add(Me.TBCodeID7)
        Me.CodesTabPage.Controls.Add(Me.TBCodeID6)
        Me.CodesTabPage.Controls.Add(Me.TBCodeID5)
        Me.CodesTabPage.Controls.Add(Me.TBCodeID4)
        Me.CodesTabPage.Controls.Add(Me.TBCodeID3)
        Me.CodesTabPage.Controls.Add(Me.TBCodeID2)
        Me.CodesTabPage.Controls.Add(Me.TBCodeID1)
        Me.CodesTabPage.Controls.Add(Me.LaCodeMem)
        Me.CodesTabPage.Controls.Add(Me.TBCodeID0)
        Me.CodesTabPage.Controls.Add(Me.TBCode9)
        Me.CodesTabPage.Controls.Add(Me.TBCode8)
        Me.CodesTabPage.Controls.Add(Me.TBCode7)
        Me.CodesTabPage.Controls.Add(Me.TBCode6)
        Me.CodesTabPage.Controls.Add(Me.TBCode5)
        Me.CodesTabPage.Controls.Add(Me.TBCode4)
        Me.CodesTabPage.Controls.Add(Me.TBCode3)
        Me.CodesTabPage.Controls.Add(Me.TBCode2)
        Me.CodesTabPage.Controls.Add(Me.TBCode1)
        Me.CodesTabPage.Controls.Add(Me.TBCode0)
        Me.CodesTabPage.Controls.Add(Me.GroupBox5)
        Me.CodesTabPage.Location = New System.Drawing.Point(4, 22)
        Me.CodesTabPage.Margin = New System.Windows.Forms.Padding(2)
        Me.CodesTabPage.Name = "CodesTabPage"
        Me.CodesTabPage.Size = New System.Drawing.Size(812, 601)
        Me.CodesTabPage.TabIndex = 9
        Me.CodesTabPage.Text = "CODES"
        Me.CodesTabPage.UseVisualStyleBackColor = True
        '
        'PictureBox9
        '
        Me.PictureBox9.Enabled = False
        Me.PictureBox9.Image = Global.GardeRel.My.Resources.Resources.Clearl16
        Me.PictureBox9.Location = New System.Drawing.Point(378, 12)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox9.TabIndex = 669
        Me.PictureBox9.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Enabled = False
        Me.PictureBox10.Image = Global.GardeRel.My.Resources.Resources.Online16
        Me.PictureBox10.Location = New System.Drawing.Point(361, 12)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox10.TabIndex = 668
        Me.PictureBox10.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = Global.GardeRel.My.Resources.Resources.Clearl16
        Me.PictureBox11.Location = New System.Drawing.Point(334, 12)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox11.TabIndex = 667
        Me.PictureBox11.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = Global.GardeRel.My.Resources.Resources.Online16
        Me.PictureBox12.Location = New System.Drawing.Point(317, 12)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox12.TabIndex = 666
        Me.PictureBox12.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = Global.GardeRel.My.Resources.Resources.Clearl16
        Me.PictureBox13.Location = New System.Drawing.Point(290, 12)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox13.TabIndex = 665
        Me.PictureBox13.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = Global.GardeRel.My.Resources.Resources.Online16
        Me.PictureBox14.Location = New System.Drawing.Point(273, 12)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox14.TabIndex = 664
        Me.PictureBox14.TabStop = False
        '
        'BuUpdateTempCode4
        '
        Me.BuUpdateTempCode4.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateTempCode4.Location = New System.Drawing.Point(394, 472)
        Me.BuUpdateTempCode4.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateTempCode4.Name = "BuUpdateTempCode4"
        Me.BuUpdateTempCode4.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateTempCode4.TabIndex = 591
        Me.BuUpdateTempCode4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateTempCode4, "Upload to device")
        Me.BuUpdateTempCode4.UseVisualStyleBackColor = True
        '
        'BuUpdateTempCode3
        '
        Me.BuUpdateTempCode3.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateTempCode3.Location = New System.Drawing.Point(394, 446)
        Me.BuUpdateTempCode3.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateTempCode3.Name = "BuUpdateTempCode3"
        Me.BuUpdateTempCode3.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateTempCode3.TabIndex = 590
        Me.BuUpdateTempCode3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateTempCode3, "Upload to device")
        Me.BuUpdateTempCode3.UseVisualStyleBackColor = True
        '
        'BuUpdateTempCode2
        '
        Me.BuUpdateTempCode2.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateTempCode2.Location = New System.Drawing.Point(394, 420)
        Me.BuUpdateTempCode2.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateTempCode2.Name = "BuUpdateTempCode2"
        Me.BuUpdateTempCode2.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateTempCode2.TabIndex = 589
        Me.BuUpdateTempCode2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateTempCode2, "Upload to device")
        Me.BuUpdateTempCode2.UseVisualStyleBackColor = True
        '
        'BuUpdateTempCode1
        '
        Me.BuUpdateTempCode1.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateTempCode1.Location = New System.Drawing.Point(394, 394)
        Me.BuUpdateTempCode1.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateTempCode1.Name = "BuUpdateTempCode1"
        Me.BuUpdateTempCode1.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateTempCode1.TabIndex = 588
        Me.BuUpdateTempCode1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateTempCode1, "Upload to device")
        Me.BuUpdateTempCode1.UseVisualStyleBackColor = True
        '
        'BuUpdateTempCode0
        '
        Me.BuUpdateTempCode0.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateTempCode0.Location = New System.Drawing.Point(394, 368)
        Me.BuUpdateTempCode0.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateTempCode0.Name = "BuUpdateTempCode0"
        Me.BuUpdateTempCode0.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateTempCode0.TabIndex = 587
        Me.BuUpdateTempCode0.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateTempCode0, "Upload to device")
        Me.BuUpdateTempCode0.UseVisualStyleBackColor = True
        '
        'BuUpdateCode9
        '
        Me.BuUpdateCode9.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateCode9.Location = New System.Drawing.Point(649, 277)
        Me.BuUpdateCode9.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateCode9.Name = "BuUpdateCode9"
        Me.BuUpdateCode9.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateCode9.TabIndex = 581
        Me.BuUpdateCode9.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateCode9, "Upload to device")
        Me.BuUpdateCode9.UseVisualStyleBackColor = True
        '
        'BuUpdateCode8
        '
        Me.BuUpdateCode8.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateCode8.Location = New System.Drawing.Point(649, 251)
        Me.BuUpdateCode8.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateCode8.Name = "BuUpdateCode8"
        Me.BuUpdateCode8.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateCode8.TabIndex = 580
        Me.BuUpdateCode8.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateCode8, "Upload to device")
        Me.BuUpdateCode8.UseVisualStyleBackColor = True
        '
        'BuUpdateCode7
        '
        Me.BuUpdateCode7.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateCode7.Location = New System.Drawing.Point(649, 225)
        Me.BuUpdateCode7.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateCode7.Name = "BuUpdateCode7"
        Me.BuUpdateCode7.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateCode7.TabIndex = 579
        Me.BuUpdateCode7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateCode7, "Upload to device")
        Me.BuUpdateCode7.UseVisualStyleBackColor = True
        '
        'BuUpdateCode6
        '
        Me.BuUpdateCode6.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateCode6.Location = New System.Drawing.Point(649, 199)
        Me.BuUpdateCode6.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateCode6.Name = "BuUpdateCode6"
        Me.BuUpdateCode6.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateCode6.TabIndex = 578
        Me.BuUpdateCode6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateCode6, "Upload to device")
        Me.BuUpdateCode6.UseVisualStyleBackColor = True
        '
        'BuUpdateCode5
        '
        Me.BuUpdateCode5.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateCode5.Location = New System.Drawing.Point(649, 173)
        Me.BuUpdateCode5.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateCode5.Name = "BuUpdateCode5"
        Me.BuUpdateCode5.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateCode5.TabIndex = 577
        Me.BuUpdateCode5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateCode5, "Upload to device")
        Me.BuUpdateCode5.UseVisualStyleBackColor = True
        '
        'BuUpdateCode4
        '
        Me.BuUpdateCode4.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateCode4.Location = New System.Drawing.Point(649, 147)
        Me.BuUpdateCode4.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateCode4.Name = "BuUpdateCode4"
        Me.BuUpdateCode4.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateCode4.TabIndex = 576
        Me.BuUpdateCode4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateCode4, "Upload to device")
        Me.BuUpdateCode4.UseVisualStyleBackColor = True
        '
        'BuUpdateCode3
        '
        Me.BuUpdateCode3.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateCode3.Location = New System.Drawing.Point(649, 121)
        Me.BuUpdateCode3.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateCode3.Name = "BuUpdateCode3"
        Me.BuUpdateCode3.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateCode3.TabIndex = 575
        Me.BuUpdateCode3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateCode3, "Upload to device")
        Me.BuUpdateCode3.UseVisualStyleBackColor = True
        '
        'BuUpdateCode2
        '
        Me.BuUpdateCode2.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateCode2.Location = New System.Drawing.Point(649, 95)
        Me.BuUpdateCode2.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateCode2.Name = "BuUpdateCode2"
        Me.BuUpdateCode2.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateCode2.TabIndex = 574
        Me.BuUpdateCode2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateCode2, "Upload to device")
        Me.BuUpdateCode2.UseVisualStyleBackColor = True
        '
        'BuUpdateCode1
        '
        Me.BuUpdateCode1.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateCode1.Location = New System.Drawing.Point(649, 69)
        Me.BuUpdateCode1.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateCode1.Name = "BuUpdateCode1"
        Me.BuUpdateCode1.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateCode1.TabIndex = 573
        Me.BuUpdateCode1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateCode1, "Upload to device")
        Me.BuUpdateCode1.UseVisualStyleBackColor = True
        '
        'BuUpdateCode0
        '
        Me.BuUpdateCode0.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUpdateCode0.Location = New System.Drawing.Point(649, 43)
        Me.BuUpdateCode0.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateCode0.Name = "BuUpdateCode0"
        Me.BuUpdateCode0.Size = New System.Drawing.Size(26, 25)
        Me.BuUpdateCode0.TabIndex = 572
        Me.BuUpdateCode0.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateCode0, "Upload to device")
        Me.BuUpdateCode0.UseVisualStyleBackColor = True
        '
        'BuUploadCodes
        '
        Me.BuUploadCodes.Image = Global.GardeRel.My.Resources.Resources.uploadSmall
        Me.BuUploadCodes.Location = New System.Drawing.Point(751, 20)
        Me.BuUploadCodes.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUploadCodes.Name = "BuUploadCodes"
        Me.BuUploadCodes.Size = New System.Drawing.Size(45, 49)
        Me.BuUploadCodes.TabIndex = 571
        Me.BuUploadCodes.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUploadCodes, "Upload code to device")
        Me.BuUploadCodes.UseVisualStyleBackColor = True
        '
        'LaTMPCDERLY3
        '
        Me.LaTMPCDERLY3.Enabled = False
        Me.LaTMPCDERLY3.Location = New System.Drawing.Point(358, 345)
        Me.LaTMPCDERLY3.Name = "LaTMPCDERLY3"
        Me.LaTMPCDERLY3.Size = New System.Drawing.Size(48, 16)
        Me.LaTMPCDERLY3.TabIndex = 570
        Me.LaTMPCDERLY3.Text = "Relay 3"
        Me.LaTMPCDERLY3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LaTMPCDERLY2
        '
        Me.LaTMPCDERLY2.Location = New System.Drawing.Point(305, 344)
        Me.LaTMPCDERLY2.Name = "LaTMPCDERLY2"
        Me.LaTMPCDERLY2.Size = New System.Drawing.Size(52, 16)
        Me.LaTMPCDERLY2.TabIndex = 569
        Me.LaTMPCDERLY2.Text = "Relay 2"
        Me.LaTMPCDERLY2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LaTMPCDERLY1
        '
        Me.LaTMPCDERLY1.Location = New System.Drawing.Point(261, 344)
        Me.LaTMPCDERLY1.Name = "LaTMPCDERLY1"
        Me.LaTMPCDERLY1.Size = New System.Drawing.Size(47, 16)
        Me.LaTMPCDERLY1.TabIndex = 568
        Me.LaTMPCDERLY1.Text = "Relay 1"
        Me.LaTMPCDERLY1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CBRLY3TMPCDE4
        '
        Me.CBRLY3TMPCDE4.AutoSize = True
        Me.CBRLY3TMPCDE4.Enabled = False
        Me.CBRLY3TMPCDE4.Location = New System.Drawing.Point(369, 478)
        Me.CBRLY3TMPCDE4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY3TMPCDE4.Name = "CBRLY3TMPCDE4"
        Me.CBRLY3TMPCDE4.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY3TMPCDE4.TabIndex = 567
        Me.CBRLY3TMPCDE4.TabStop = False
        Me.CBRLY3TMPCDE4.UseVisualStyleBackColor = True
        '
        'CBRLY3TMPCDE3
        '
        Me.CBRLY3TMPCDE3.AutoSize = True
        Me.CBRLY3TMPCDE3.Enabled = False
        Me.CBRLY3TMPCDE3.Location = New System.Drawing.Point(369, 452)
        Me.CBRLY3TMPCDE3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY3TMPCDE3.Name = "CBRLY3TMPCDE3"
        Me.CBRLY3TMPCDE3.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY3TMPCDE3.TabIndex = 566
        Me.CBRLY3TMPCDE3.TabStop = False
        Me.CBRLY3TMPCDE3.UseVisualStyleBackColor = True
        '
        'CBRLY3TMPCDE2
        '
        Me.CBRLY3TMPCDE2.AutoSize = True
        Me.CBRLY3TMPCDE2.Enabled = False
        Me.CBRLY3TMPCDE2.Location = New System.Drawing.Point(369, 426)
        Me.CBRLY3TMPCDE2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBRLY3TMPCDE2.Name = "CBRLY3TMPCDE2"
        Me.CBRLY3TMPCDE2.Size = New System.Drawing.Size(15, 14)
        Me.CBRLY3TMPCDE2.TabIndex = 565
    End Sub

End Class
