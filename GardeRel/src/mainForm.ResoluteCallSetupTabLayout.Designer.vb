Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart16()

        Me.callSetupTabPage2.Controls.Add(Me.LBDIV3No_R3)
        Me.callSetupTabPage2.Controls.Add(Me.divert3NoTextBox_R3)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV5No_R3)
        Me.callSetupTabPage2.Controls.Add(Me.divert5NoTextBox_R3)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV8No_R3)
        Me.callSetupTabPage2.Controls.Add(Me.divert8NoTextBox_R3)
        Me.callSetupTabPage2.Controls.Add(Me.divert2NoTextBox_R3)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV6No_R3)
        Me.callSetupTabPage2.Controls.Add(Me.divert6NoTextBox_R3)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV4No_R3)
        Me.callSetupTabPage2.Controls.Add(Me.divert4NoTextBox_R3)
        Me.callSetupTabPage2.Controls.Add(Me.LBName_R3)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV7No_R3)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV1No_R3)
        Me.callSetupTabPage2.Controls.Add(Me.NameTextBox_R3)
        Me.callSetupTabPage2.Controls.Add(Me.divert7NoTextBox_R3)
        Me.callSetupTabPage2.Controls.Add(Me.divertNoTextBox_R3)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB_R2)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB9_R2)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB9_R2)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB8_R2)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB8_R2)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB7_R2)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB7_R2)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB6_R2)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB5_R2)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB4_R2)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB3_R2)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB2_R2)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB1_R2)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB0_R2)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB6_R2)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB5_R2)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB4_R2)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB3_R2)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB2_R2)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB1_R2)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB0_R2)
        Me.callSetupTabPage2.Controls.Add(Me.LBID_R2)
        Me.callSetupTabPage2.Controls.Add(Me.IDTextBox_R2)
        Me.callSetupTabPage2.Controls.Add(Me.LBTele_R2)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV3No_R2)
        Me.callSetupTabPage2.Controls.Add(Me.divert3NoTextBox_R2)
        Me.callSetupTabPage2.Controls.Add(Me.TeleNoTextBox_R2)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV2No_R2)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV6No_R2)
        Me.callSetupTabPage2.Controls.Add(Me.divert6NoTextBox_R2)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV5No_R2)
        Me.callSetupTabPage2.Controls.Add(Me.divert5NoTextBox_R2)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV8No_R2)
        Me.callSetupTabPage2.Controls.Add(Me.divert8NoTextBox_R2)
        Me.callSetupTabPage2.Controls.Add(Me.divert2NoTextBox_R2)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV9No_R2)
        Me.callSetupTabPage2.Controls.Add(Me.divert9NoTextBox_R2)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV4No_R2)
        Me.callSetupTabPage2.Controls.Add(Me.divert4NoTextBox_R2)
        Me.callSetupTabPage2.Controls.Add(Me.LBName_R2)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV7No_R2)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV1No_R2)
        Me.callSetupTabPage2.Controls.Add(Me.NameTextBox_R2)
        Me.callSetupTabPage2.Controls.Add(Me.divert7NoTextBox_R2)
        Me.callSetupTabPage2.Controls.Add(Me.divertNoTextBox_R2)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB_R1)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB9_R1)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB9_R1)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB8_R1)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB8_R1)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB7_R1)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB7_R1)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB6_R1)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB5_R1)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB4_R1)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB3_R1)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB2_R1)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB1_R1)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB0_R1)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB6_R1)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB5_R1)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB4_R1)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB3_R1)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB2_R1)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB1_R1)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB0_R1)
        Me.callSetupTabPage2.Controls.Add(Me.LBID_R1)
        Me.callSetupTabPage2.Controls.Add(Me.IDTextBox_R1)
        Me.callSetupTabPage2.Controls.Add(Me.LBTele_R1)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV3No_R1)
        Me.callSetupTabPage2.Controls.Add(Me.divert3NoTextBox_R1)
        Me.callSetupTabPage2.Controls.Add(Me.TeleNoTextBox_R1)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV2No_R1)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV6No_R1)
        Me.callSetupTabPage2.Controls.Add(Me.divert6NoTextBox_R1)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV5No_R1)
        Me.callSetupTabPage2.Controls.Add(Me.divert5NoTextBox_R1)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV8No_R1)
        Me.callSetupTabPage2.Controls.Add(Me.divert8NoTextBox_R1)
        Me.callSetupTabPage2.Controls.Add(Me.divert2NoTextBox_R1)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV9No_R1)
        Me.callSetupTabPage2.Controls.Add(Me.divert9NoTextBox_R1)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV4No_R1)
        Me.callSetupTabPage2.Controls.Add(Me.divert4NoTextBox_R1)
        Me.callSetupTabPage2.Controls.Add(Me.LBName_R1)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV7No_R1)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV1No_R1)
        Me.callSetupTabPage2.Controls.Add(Me.NameTextBox_R1)
        Me.callSetupTabPage2.Controls.Add(Me.divert7NoTextBox_R1)
        Me.callSetupTabPage2.Controls.Add(Me.divertNoTextBox_R1)
        Me.callSetupTabPage2.Controls.Add(Me.callSetup_RVScrollBar)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB_R0)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB9_R0)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB9_R0)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB8_R0)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB8_R0)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB7_R0)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB7_R0)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB6_R0)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB5_R0)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB4_R0)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB3_R0)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB2_R0)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB1_R0)
        Me.callSetupTabPage2.Controls.Add(Me.LaTB0_R0)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB6_R0)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB5_R0)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB4_R0)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB3_R0)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB2_R0)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB1_R0)
        Me.callSetupTabPage2.Controls.Add(Me.CBTB0_R0)
        Me.callSetupTabPage2.Controls.Add(Me.LBID_R0)
        Me.callSetupTabPage2.Controls.Add(Me.IDTextBox_R0)
        Me.callSetupTabPage2.Controls.Add(Me.LBTele_R0)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV3No_R0)
        Me.callSetupTabPage2.Controls.Add(Me.divert3NoTextBox_R0)
        Me.callSetupTabPage2.Controls.Add(Me.TeleNoTextBox_R0)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV2No_R0)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV9No_R0)
        Me.callSetupTabPage2.Controls.Add(Me.divert9NoTextBox_R0)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV5No_R0)
        Me.callSetupTabPage2.Controls.Add(Me.divert5NoTextBox_R0)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV8No_R0)
        Me.callSetupTabPage2.Controls.Add(Me.divert8NoTextBox_R0)
        Me.callSetupTabPage2.Controls.Add(Me.divert2NoTextBox_R0)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV6No_R0)
        Me.callSetupTabPage2.Controls.Add(Me.divert6NoTextBox_R0)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV4No_R0)
        Me.callSetupTabPage2.Controls.Add(Me.divert4NoTextBox_R0)
        Me.callSetupTabPage2.Controls.Add(Me.LBName_R0)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV7No_R0)
        Me.callSetupTabPage2.Controls.Add(Me.LBDIV1No_R0)
        Me.callSetupTabPage2.Controls.Add(Me.NameTextBox_R0)
        Me.callSetupTabPage2.Controls.Add(Me.divert7NoTextBox_R0)
        Me.callSetupTabPage2.Controls.Add(Me.divertNoTextBox_R0)
        Me.callSetupTabPage2.Controls.Add(Me.ShapeContainer6)
        Me.callSetupTabPage2.Location = New System.Drawing.Point(4, 22)
        Me.callSetupTabPage2.Name = "callSetupTabPage2"
        Me.callSetupTabPage2.Size = New System.Drawing.Size(812, 601)
        Me.callSetupTabPage2.TabIndex = 13
        Me.callSetupTabPage2.Text = "CALL SETUP"
        Me.callSetupTabPage2.UseVisualStyleBackColor = True
        '
        'BuUpdateApt_R4
        '
        Me.BuUpdateApt_R4.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateApt_R4.Location = New System.Drawing.Point(744, 429)
        Me.BuUpdateApt_R4.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateApt_R4.Name = "BuUpdateApt_R4"
        Me.BuUpdateApt_R4.Size = New System.Drawing.Size(30, 32)
        Me.BuUpdateApt_R4.TabIndex = 341
        Me.BuUpdateApt_R4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateApt_R4, "Upload to device")
        Me.BuUpdateApt_R4.UseVisualStyleBackColor = True
        Me.BuUpdateApt_R4.Visible = False
        '
        'BuUpdateApt_R3
        '
        Me.BuUpdateApt_R3.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateApt_R3.Location = New System.Drawing.Point(744, 325)
        Me.BuUpdateApt_R3.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateApt_R3.Name = "BuUpdateApt_R3"
        Me.BuUpdateApt_R3.Size = New System.Drawing.Size(30, 32)
        Me.BuUpdateApt_R3.TabIndex = 295
        Me.BuUpdateApt_R3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateApt_R3, "Upload to device")
        Me.BuUpdateApt_R3.UseVisualStyleBackColor = True
        '
        'BuUpdateApt_R2
        '
        Me.BuUpdateApt_R2.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateApt_R2.Location = New System.Drawing.Point(744, 221)
        Me.BuUpdateApt_R2.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateApt_R2.Name = "BuUpdateApt_R2"
        Me.BuUpdateApt_R2.Size = New System.Drawing.Size(30, 32)
        Me.BuUpdateApt_R2.TabIndex = 249
        Me.BuUpdateApt_R2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateApt_R2, "Upload to device")
        Me.BuUpdateApt_R2.UseVisualStyleBackColor = True
        '
        'BuUpdateApt_R1
        '
        Me.BuUpdateApt_R1.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateApt_R1.Location = New System.Drawing.Point(744, 116)
        Me.BuUpdateApt_R1.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateApt_R1.Name = "BuUpdateApt_R1"
        Me.BuUpdateApt_R1.Size = New System.Drawing.Size(30, 32)
        Me.BuUpdateApt_R1.TabIndex = 203
        Me.BuUpdateApt_R1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateApt_R1, "Upload to device")
        Me.BuUpdateApt_R1.UseVisualStyleBackColor = True
        '
        'BuUpdateApt_R0
        '
        Me.BuUpdateApt_R0.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateApt_R0.Location = New System.Drawing.Point(744, 12)
        Me.BuUpdateApt_R0.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateApt_R0.Name = "BuUpdateApt_R0"
        Me.BuUpdateApt_R0.Size = New System.Drawing.Size(30, 32)
        Me.BuUpdateApt_R0.TabIndex = 155
        Me.BuUpdateApt_R0.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateApt_R0, "Upload to device")
        Me.BuUpdateApt_R0.UseVisualStyleBackColor = True
        '
        'NUDDivertTo1
        '
        Me.NUDDivertTo1.Location = New System.Drawing.Point(692, 187)
        Me.NUDDivertTo1.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NUDDivertTo1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDDivertTo1.Name = "NUDDivertTo1"
        Me.NUDDivertTo1.Size = New System.Drawing.Size(49, 20)
        Me.NUDDivertTo1.TabIndex = 396
        Me.NUDDivertTo1.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'LaDND4
        '
        Me.LaDND4.AutoSize = True
        Me.LaDND4.Location = New System.Drawing.Point(390, 504)
        Me.LaDND4.Name = "LaDND4"
        Me.LaDND4.Size = New System.Drawing.Size(34, 13)
        Me.LaDND4.TabIndex = 395
        Me.LaDND4.Text = "DND:"
        Me.LaDND4.Visible = False
        '
        'LaDND3
        '
        Me.LaDND3.AutoSize = True
        Me.LaDND3.Location = New System.Drawing.Point(390, 400)
        Me.LaDND3.Name = "LaDND3"
        Me.LaDND3.Size = New System.Drawing.Size(34, 13)
        Me.LaDND3.TabIndex = 394
        Me.LaDND3.Text = "DND:"
        '
        'LaDND2
        '
        Me.LaDND2.AutoSize = True
        Me.LaDND2.Location = New System.Drawing.Point(390, 296)
        Me.LaDND2.Name = "LaDND2"
        Me.LaDND2.Size = New System.Drawing.Size(34, 13)
        Me.LaDND2.TabIndex = 393
        Me.LaDND2.Text = "DND:"
        '
        'LaDND1
        '
        Me.LaDND1.AutoSize = True
        Me.LaDND1.Location = New System.Drawing.Point(390, 191)
        Me.LaDND1.Name = "LaDND1"
        Me.LaDND1.Size = New System.Drawing.Size(34, 13)
        Me.LaDND1.TabIndex = 392
        Me.LaDND1.Text = "DND:"
        '
        'LaDND0
        '
        Me.LaDND0.AutoSize = True
        Me.LaDND0.Location = New System.Drawing.Point(390, 87)
        Me.LaDND0.Name = "LaDND0"
        Me.LaDND0.Size = New System.Drawing.Size(34, 13)
        Me.LaDND0.TabIndex = 391
        Me.LaDND0.Text = "DND:"
        '
        'NUD_DND4
        '
        Me.NUD_DND4.Location = New System.Drawing.Point(432, 500)
        Me.NUD_DND4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_DND4.Name = "NUD_DND4"
        Me.NUD_DND4.Size = New System.Drawing.Size(49, 20)
        Me.NUD_DND4.TabIndex = 390
        Me.NUD_DND4.Visible = False
        '
        'NUD_DND3
        '
        Me.NUD_DND3.Location = New System.Drawing.Point(434, 396)
        Me.NUD_DND3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_DND3.Name = "NUD_DND3"
        Me.NUD_DND3.Size = New System.Drawing.Size(49, 20)
        Me.NUD_DND3.TabIndex = 389
        '
        'NUD_DND2
        '
        Me.NUD_DND2.Location = New System.Drawing.Point(435, 292)
        Me.NUD_DND2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_DND2.Name = "NUD_DND2"
        Me.NUD_DND2.Size = New System.Drawing.Size(49, 20)
        Me.NUD_DND2.TabIndex = 388
        '
        'NUD_DND1
        '
        Me.NUD_DND1.Location = New System.Drawing.Point(434, 187)
        Me.NUD_DND1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_DND1.Name = "NUD_DND1"
        Me.NUD_DND1.Size = New System.Drawing.Size(49, 20)
        Me.NUD_DND1.TabIndex = 387
        '
        'NUD_DND0
        '
        Me.NUD_DND0.Location = New System.Drawing.Point(436, 83)
        Me.NUD_DND0.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_DND0.Name = "NUD_DND0"
        Me.NUD_DND0.Size = New System.Drawing.Size(49, 20)
        Me.NUD_DND0.TabIndex = 386
        '
        'LaDivertTo4
        '
        Me.LaDivertTo4.AutoSize = True
        Me.LaDivertTo4.Location = New System.Drawing.Point(520, 504)
        Me.LaDivertTo4.Name = "LaDivertTo4"
        Me.LaDivertTo4.Size = New System.Drawing.Size(143, 13)
        Me.LaDivertTo4.TabIndex = 385
        Me.LaDivertTo4.Text = "DND && Outside TB divert to :"
        Me.LaDivertTo4.Visible = False
        '
        'LaDivertTo3
        '
        Me.LaDivertTo3.AutoSize = True
        Me.LaDivertTo3.Location = New System.Drawing.Point(520, 400)
        Me.LaDivertTo3.Name = "LaDivertTo3"
        Me.LaDivertTo3.Size = New System.Drawing.Size(143, 13)
        Me.LaDivertTo3.TabIndex = 384
        Me.LaDivertTo3.Text = "DND && Outside TB divert to :"
        '
        'LaDivertTo2
        '
        Me.LaDivertTo2.AutoSize = True
        Me.LaDivertTo2.Location = New System.Drawing.Point(520, 296)
        Me.LaDivertTo2.Name = "LaDivertTo2"
        Me.LaDivertTo2.Size = New System.Drawing.Size(143, 13)
        Me.LaDivertTo2.TabIndex = 383
        Me.LaDivertTo2.Text = "DND && Outside TB divert to :"
        '
        'LaDivertTo1
        '
        Me.LaDivertTo1.AutoSize = True
        Me.LaDivertTo1.Location = New System.Drawing.Point(520, 190)
        Me.LaDivertTo1.Name = "LaDivertTo1"
        Me.LaDivertTo1.Size = New System.Drawing.Size(143, 13)
        Me.LaDivertTo1.TabIndex = 382
        Me.LaDivertTo1.Text = "DND && Outside TB divert to :"
        '
        'LaDivertTo0
        '
        Me.LaDivertTo0.AutoSize = True
        Me.LaDivertTo0.Location = New System.Drawing.Point(520, 87)
        Me.LaDivertTo0.Name = "LaDivertTo0"
        Me.LaDivertTo0.Size = New System.Drawing.Size(143, 13)
        Me.LaDivertTo0.TabIndex = 381
        Me.LaDivertTo0.Text = "DND && Outside TB divert to :"
        '
        'NUDDivertTo4
        '
        Me.NUDDivertTo4.Location = New System.Drawing.Point(688, 500)
        Me.NUDDivertTo4.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDivertTo4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDDivertTo4.Name = "NUDDivertTo4"
        Me.NUDDivertTo4.Size = New System.Drawing.Size(49, 20)
        Me.NUDDivertTo4.TabIndex = 380
        Me.NUDDivertTo4.Value = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDivertTo4.Visible = False
        '
        'NUDDivertTo3
        '
        Me.NUDDivertTo3.Location = New System.Drawing.Point(690, 396)
        Me.NUDDivertTo3.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NUDDivertTo3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDDivertTo3.Name = "NUDDivertTo3"
        Me.NUDDivertTo3.Size = New System.Drawing.Size(49, 20)
        Me.NUDDivertTo3.TabIndex = 379
        Me.NUDDivertTo3.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'NUDDivertTo2
        '
        Me.NUDDivertTo2.Location = New System.Drawing.Point(691, 292)
        Me.NUDDivertTo2.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NUDDivertTo2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDDivertTo2.Name = "NUDDivertTo2"
        Me.NUDDivertTo2.Size = New System.Drawing.Size(49, 20)
        Me.NUDDivertTo2.TabIndex = 378
        Me.NUDDivertTo2.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'NUDDivertTo0
        '
        Me.NUDDivertTo0.Location = New System.Drawing.Point(692, 83)
        Me.NUDDivertTo0.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NUDDivertTo0.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDDivertTo0.Name = "NUDDivertTo0"
        Me.NUDDivertTo0.Size = New System.Drawing.Size(49, 20)
        Me.NUDDivertTo0.TabIndex = 377
        Me.NUDDivertTo0.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'LaTB_R4
        '
        Me.LaTB_R4.Location = New System.Drawing.Point(18, 494)
        Me.LaTB_R4.Name = "LaTB_R4"
        Me.LaTB_R4.Size = New System.Drawing.Size(62, 26)
        Me.LaTB_R4.TabIndex = 376
        Me.LaTB_R4.Text = "Call TB's"
        Me.LaTB_R4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LaTB_R4.Visible = False
        '
        'LaTB9_R4
        '
        Me.LaTB9_R4.AutoSize = True
        Me.LaTB9_R4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB9_R4.Location = New System.Drawing.Point(243, 495)
        Me.LaTB9_R4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB9_R4.Name = "LaTB9_R4"
        Me.LaTB9_R4.Size = New System.Drawing.Size(9, 9)
        Me.LaTB9_R4.TabIndex = 375
        Me.LaTB9_R4.Text = "9"
        Me.LaTB9_R4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LaTB9_R4.Visible = False
        '
        'CBTB9_R4
        '
        Me.CBTB9_R4.AutoSize = True
        Me.CBTB9_R4.Checked = True
        Me.CBTB9_R4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB9_R4.Location = New System.Drawing.Point(241, 506)
        Me.CBTB9_R4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB9_R4.Name = "CBTB9_R4"
        Me.CBTB9_R4.Size = New System.Drawing.Size(15, 14)
        Me.CBTB9_R4.TabIndex = 374
        Me.CBTB9_R4.UseVisualStyleBackColor = True
        Me.CBTB9_R4.Visible = False
        '
        'LaTB8_R4
        '
        Me.LaTB8_R4.AutoSize = True
        Me.LaTB8_R4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB8_R4.Location = New System.Drawing.Point(225, 495)
        Me.LaTB8_R4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB8_R4.Name = "LaTB8_R4"
        Me.LaTB8_R4.Size = New System.Drawing.Size(9, 9)
        Me.LaTB8_R4.TabIndex = 373
        Me.LaTB8_R4.Text = "8"
        Me.LaTB8_R4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LaTB8_R4.Visible = False
        '
        'CBTB8_R4
        '
        Me.CBTB8_R4.AutoSize = True
        Me.CBTB8_R4.Checked = True
        Me.CBTB8_R4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB8_R4.Location = New System.Drawing.Point(223, 506)
        Me.CBTB8_R4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB8_R4.Name = "CBTB8_R4"
        Me.CBTB8_R4.Size = New System.Drawing.Size(15, 14)
        Me.CBTB8_R4.TabIndex = 372
        Me.CBTB8_R4.UseVisualStyleBackColor = True
        Me.CBTB8_R4.Visible = False
        '
        'LaTB7_R4
        '
        Me.LaTB7_R4.AutoSize = True
        Me.LaTB7_R4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB7_R4.Location = New System.Drawing.Point(207, 495)
        Me.LaTB7_R4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB7_R4.Name = "LaTB7_R4"
        Me.LaTB7_R4.Size = New System.Drawing.Size(9, 9)
        Me.LaTB7_R4.TabIndex = 371
        Me.LaTB7_R4.Text = "7"
        Me.LaTB7_R4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LaTB7_R4.Visible = False
        '
        'CBTB7_R4
        '
        Me.CBTB7_R4.AutoSize = True
        Me.CBTB7_R4.Checked = True
        Me.CBTB7_R4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB7_R4.Location = New System.Drawing.Point(205, 506)
        Me.CBTB7_R4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB7_R4.Name = "CBTB7_R4"
        Me.CBTB7_R4.Size = New System.Drawing.Size(15, 14)
        Me.CBTB7_R4.TabIndex = 370
        Me.CBTB7_R4.UseVisualStyleBackColor = True
        Me.CBTB7_R4.Visible = False
        '
        'LaTB6_R4
        '
        Me.LaTB6_R4.AutoSize = True
        Me.LaTB6_R4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB6_R4.Location = New System.Drawing.Point(189, 495)
        Me.LaTB6_R4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB6_R4.Name = "LaTB6_R4"
        Me.LaTB6_R4.Size = New System.Drawing.Size(9, 9)
        Me.LaTB6_R4.TabIndex = 369
        Me.LaTB6_R4.Text = "6"
        Me.LaTB6_R4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LaTB6_R4.Visible = False
        '
        'LaTB5_R4
        '
        Me.LaTB5_R4.AutoSize = True
        Me.LaTB5_R4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB5_R4.Location = New System.Drawing.Point(171, 495)
        Me.LaTB5_R4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB5_R4.Name = "LaTB5_R4"
        Me.LaTB5_R4.Size = New System.Drawing.Size(9, 9)
        Me.LaTB5_R4.TabIndex = 368
        Me.LaTB5_R4.Text = "5"
        Me.LaTB5_R4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LaTB5_R4.Visible = False
        '
        'LaTB4_R4
        '
        Me.LaTB4_R4.AutoSize = True
        Me.LaTB4_R4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB4_R4.Location = New System.Drawing.Point(153, 495)
        Me.LaTB4_R4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB4_R4.Name = "LaTB4_R4"
        Me.LaTB4_R4.Size = New System.Drawing.Size(9, 9)
        Me.LaTB4_R4.TabIndex = 367
        Me.LaTB4_R4.Text = "4"
        Me.LaTB4_R4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LaTB4_R4.Visible = False
        '
        'LaTB3_R4
        '
        Me.LaTB3_R4.AutoSize = True
        Me.LaTB3_R4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB3_R4.Location = New System.Drawing.Point(135, 495)
        Me.LaTB3_R4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB3_R4.Name = "LaTB3_R4"
        Me.LaTB3_R4.Size = New System.Drawing.Size(9, 9)
        Me.LaTB3_R4.TabIndex = 366
        Me.LaTB3_R4.Text = "3"
        Me.LaTB3_R4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LaTB3_R4.Visible = False
        '
        'LaTB2_R4
        '
        Me.LaTB2_R4.AutoSize = True
        Me.LaTB2_R4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB2_R4.Location = New System.Drawing.Point(117, 495)
        Me.LaTB2_R4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB2_R4.Name = "LaTB2_R4"
        Me.LaTB2_R4.Size = New System.Drawing.Size(9, 9)
        Me.LaTB2_R4.TabIndex = 365
        Me.LaTB2_R4.Text = "2"
        Me.LaTB2_R4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LaTB2_R4.Visible = False
        '
        'LaTB1_R4
        '
        Me.LaTB1_R4.AutoSize = True
        Me.LaTB1_R4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB1_R4.Location = New System.Drawing.Point(99, 495)
        Me.LaTB1_R4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB1_R4.Name = "LaTB1_R4"
        Me.LaTB1_R4.Size = New System.Drawing.Size(9, 9)
        Me.LaTB1_R4.TabIndex = 364
        Me.LaTB1_R4.Text = "1"
        Me.LaTB1_R4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LaTB1_R4.Visible = False
        '
        'LaTB0_R4
        '
        Me.LaTB0_R4.AutoSize = True
        Me.LaTB0_R4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB0_R4.Location = New System.Drawing.Point(81, 495)
        Me.LaTB0_R4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB0_R4.Name = "LaTB0_R4"
        Me.LaTB0_R4.Size = New System.Drawing.Size(9, 9)
        Me.LaTB0_R4.TabIndex = 363
        Me.LaTB0_R4.Text = "0"
        Me.LaTB0_R4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LaTB0_R4.Visible = False
        '
        'CBTB6_R4
        '
        Me.CBTB6_R4.AutoSize = True
        Me.CBTB6_R4.Checked = True
        Me.CBTB6_R4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB6_R4.Location = New System.Drawing.Point(187, 506)
        Me.CBTB6_R4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB6_R4.Name = "CBTB6_R4"
        Me.CBTB6_R4.Size = New System.Drawing.Size(15, 14)
        Me.CBTB6_R4.TabIndex = 362
        Me.CBTB6_R4.UseVisualStyleBackColor = True
        Me.CBTB6_R4.Visible = False
        '
        'CBTB5_R4
        '
        Me.CBTB5_R4.AutoSize = True
        Me.CBTB5_R4.Checked = True
        Me.CBTB5_R4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB5_R4.Location = New System.Drawing.Point(169, 506)
        Me.CBTB5_R4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB5_R4.Name = "CBTB5_R4"
        Me.CBTB5_R4.Size = New System.Drawing.Size(15, 14)
        Me.CBTB5_R4.TabIndex = 361
        Me.CBTB5_R4.UseVisualStyleBackColor = True
        Me.CBTB5_R4.Visible = False
        '
        'CBTB4_R4
        '
        Me.CBTB4_R4.AutoSize = True
        Me.CBTB4_R4.Checked = True
        Me.CBTB4_R4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB4_R4.Location = New System.Drawing.Point(151, 506)
        Me.CBTB4_R4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB4_R4.Name = "CBTB4_R4"
        Me.CBTB4_R4.Size = New System.Drawing.Size(15, 14)
        Me.CBTB4_R4.TabIndex = 360
        Me.CBTB4_R4.UseVisualStyleBackColor = True
        Me.CBTB4_R4.Visible = False
        '
        'CBTB3_R4
        '
        Me.CBTB3_R4.AutoSize = True
        Me.CBTB3_R4.Checked = True
        Me.CBTB3_R4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB3_R4.Location = New System.Drawing.Point(133, 506)
        Me.CBTB3_R4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB3_R4.Name = "CBTB3_R4"
        Me.CBTB3_R4.Size = New System.Drawing.Size(15, 14)
        Me.CBTB3_R4.TabIndex = 359
        Me.CBTB3_R4.UseVisualStyleBackColor = True
        Me.CBTB3_R4.Visible = False
        '
        'CBTB2_R4
        '
        Me.CBTB2_R4.AutoSize = True
        Me.CBTB2_R4.Checked = True
        Me.CBTB2_R4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB2_R4.Location = New System.Drawing.Point(115, 506)
        Me.CBTB2_R4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB2_R4.Name = "CBTB2_R4"
        Me.CBTB2_R4.Size = New System.Drawing.Size(15, 14)
        Me.CBTB2_R4.TabIndex = 358
        Me.CBTB2_R4.UseVisualStyleBackColor = True
        Me.CBTB2_R4.Visible = False
        '
        'CBTB1_R4
        '
        Me.CBTB1_R4.AutoSize = True
        Me.CBTB1_R4.Checked = True
        Me.CBTB1_R4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB1_R4.Location = New System.Drawing.Point(97, 506)
        Me.CBTB1_R4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB1_R4.Name = "CBTB1_R4"
        Me.CBTB1_R4.Size = New System.Drawing.Size(15, 14)
        Me.CBTB1_R4.TabIndex = 357
        Me.CBTB1_R4.UseVisualStyleBackColor = True
        Me.CBTB1_R4.Visible = False
        '
        'CBTB0_R4
        '
        Me.CBTB0_R4.AutoSize = True
        Me.CBTB0_R4.Checked = True
        Me.CBTB0_R4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB0_R4.Location = New System.Drawing.Point(79, 506)
        Me.CBTB0_R4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB0_R4.Name = "CBTB0_R4"
        Me.CBTB0_R4.Size = New System.Drawing.Size(15, 14)
        Me.CBTB0_R4.TabIndex = 356
        Me.CBTB0_R4.UseVisualStyleBackColor = True
        Me.CBTB0_R4.Visible = False
        '
        'LBID_R4
        '
        Me.LBID_R4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBID_R4.Location = New System.Drawing.Point(565, 471)
        Me.LBID_R4.Name = "LBID_R4"
        Me.LBID_R4.Size = New System.Drawing.Size(57, 16)
        Me.LBID_R4.TabIndex = 355
        Me.LBID_R4.Text = "Button"
        Me.LBID_R4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBID_R4.Visible = False
        '
        'IDTextBox_R4
        '
        Me.IDTextBox_R4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IDTextBox_R4.Location = New System.Drawing.Point(684, 470)
        Me.IDTextBox_R4.Name = "IDTextBox_R4"
        Me.IDTextBox_R4.ReadOnly = True
        Me.IDTextBox_R4.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox_R4.TabIndex = 354
        Me.IDTextBox_R4.TabStop = False
        Me.IDTextBox_R4.Visible = False
        '
        'LBTele_R4
        '
        Me.LBTele_R4.Location = New System.Drawing.Point(18, 431)
        Me.LBTele_R4.Name = "LBTele_R4"
        Me.LBTele_R4.Size = New System.Drawing.Size(44, 16)
        Me.LBTele_R4.TabIndex = 352
        Me.LBTele_R4.Text = "TEL"
        Me.LBTele_R4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBTele_R4.Visible = False
        '
        'LBDIV9No_R4
        '
        Me.LBDIV9No_R4.Location = New System.Drawing.Point(565, 431)
        Me.LBDIV9No_R4.Name = "LBDIV9No_R4"
        Me.LBDIV9No_R4.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV9No_R4.TabIndex = 353
        Me.LBDIV9No_R4.Text = "DIV 9"
        Me.LBDIV9No_R4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDIV9No_R4.Visible = False
        '
        'divert9NoTextBox_R4
        '
        Me.divert9NoTextBox_R4.Location = New System.Drawing.Point(614, 430)
        Me.divert9NoTextBox_R4.MaxLength = 32
        Me.divert9NoTextBox_R4.Name = "divert9NoTextBox_R4"
        Me.divert9NoTextBox_R4.Size = New System.Drawing.Size(127, 20)
        Me.divert9NoTextBox_R4.TabIndex = 53
        Me.divert9NoTextBox_R4.Visible = False
        '
        'TeleNoTextBox_R4
        '
        Me.TeleNoTextBox_R4.Location = New System.Drawing.Point(81, 430)
        Me.TeleNoTextBox_R4.MaxLength = 32
        Me.TeleNoTextBox_R4.Name = "TeleNoTextBox_R4"
        Me.TeleNoTextBox_R4.Size = New System.Drawing.Size(127, 20)
        Me.TeleNoTextBox_R4.TabIndex = 44
        Me.TeleNoTextBox_R4.Visible = False
        '
        'LBDIV2No_R4
        '
        Me.LBDIV2No_R4.Location = New System.Drawing.Point(18, 471)
        Me.LBDIV2No_R4.Name = "LBDIV2No_R4"
        Me.LBDIV2No_R4.Size = New System.Drawing.Size(44, 16)
        Me.LBDIV2No_R4.TabIndex = 346
        Me.LBDIV2No_R4.Text = "DIV 2"
        Me.LBDIV2No_R4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDIV2No_R4.Visible = False
        '
        'LBDIV3No_R4
        '
        Me.LBDIV3No_R4.Location = New System.Drawing.Point(209, 431)
        Me.LBDIV3No_R4.Name = "LBDIV3No_R4"
        Me.LBDIV3No_R4.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV3No_R4.TabIndex = 349
        Me.LBDIV3No_R4.Text = "DIV 3"
        Me.LBDIV3No_R4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDIV3No_R4.Visible = False
        '
        'divert3NoTextBox_R4
        '
        Me.divert3NoTextBox_R4.Location = New System.Drawing.Point(258, 430)
        Me.divert3NoTextBox_R4.MaxLength = 32
        Me.divert3NoTextBox_R4.Name = "divert3NoTextBox_R4"
        Me.divert3NoTextBox_R4.Size = New System.Drawing.Size(127, 20)
        Me.divert3NoTextBox_R4.TabIndex = 47
        Me.divert3NoTextBox_R4.Visible = False
        '
        'LBDIV5No_R4
        '
        Me.LBDIV5No_R4.Location = New System.Drawing.Point(209, 472)
        Me.LBDIV5No_R4.Name = "LBDIV5No_R4"
        Me.LBDIV5No_R4.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV5No_R4.TabIndex = 348
        Me.LBDIV5No_R4.Text = "DIV 5"
        Me.LBDIV5No_R4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDIV5No_R4.Visible = False
        '
        'divert5NoTextBox_R4
        '
        Me.divert5NoTextBox_R4.Location = New System.Drawing.Point(258, 470)
        Me.divert5NoTextBox_R4.MaxLength = 32
        Me.divert5NoTextBox_R4.Name = "divert5NoTextBox_R4"
        Me.divert5NoTextBox_R4.Size = New System.Drawing.Size(127, 20)
        Me.divert5NoTextBox_R4.TabIndex = 49
        Me.divert5NoTextBox_R4.Visible = False
        '
        'LBDIV8No_R4
        '
        Me.LBDIV8No_R4.Location = New System.Drawing.Point(386, 470)
        Me.LBDIV8No_R4.Name = "LBDIV8No_R4"
        Me.LBDIV8No_R4.Size = New System.Drawing.Size(44, 19)
        Me.LBDIV8No_R4.TabIndex = 347
        Me.LBDIV8No_R4.Text = "DIV 8"
        Me.LBDIV8No_R4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDIV8No_R4.Visible = False
        '
        'divert8NoTextBox_R4
        '
        Me.divert8NoTextBox_R4.Location = New System.Drawing.Point(436, 470)
        Me.divert8NoTextBox_R4.MaxLength = 32
        Me.divert8NoTextBox_R4.Name = "divert8NoTextBox_R4"
        Me.divert8NoTextBox_R4.Size = New System.Drawing.Size(127, 20)
        Me.divert8NoTextBox_R4.TabIndex = 52
        Me.divert8NoTextBox_R4.Visible = False
        '
        'divert2NoTextBox_R4
        '
        Me.divert2NoTextBox_R4.Location = New System.Drawing.Point(81, 470)
        Me.divert2NoTextBox_R4.MaxLength = 32
        Me.divert2NoTextBox_R4.Name = "divert2NoTextBox_R4"
        Me.divert2NoTextBox_R4.Size = New System.Drawing.Size(127, 20)
        Me.divert2NoTextBox_R4.TabIndex = 46
        Me.divert2NoTextBox_R4.Visible = False
        '
        'LBDIV6No_R4
        '
        Me.LBDIV6No_R4.Location = New System.Drawing.Point(386, 431)
        Me.LBDIV6No_R4.Name = "LBDIV6No_R4"
        Me.LBDIV6No_R4.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV6No_R4.TabIndex = 340
        Me.LBDIV6No_R4.Text = "DIV 6"
        Me.LBDIV6No_R4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDIV6No_R4.Visible = False
        '
        'divert6NoTextBox_R4
        '
        Me.divert6NoTextBox_R4.Location = New System.Drawing.Point(436, 430)
        Me.divert6NoTextBox_R4.MaxLength = 32
        Me.divert6NoTextBox_R4.Name = "divert6NoTextBox_R4"
        Me.divert6NoTextBox_R4.Size = New System.Drawing.Size(127, 20)
        Me.divert6NoTextBox_R4.TabIndex = 50
        Me.divert6NoTextBox_R4.Visible = False
        '
        'LBDIV4No_R4
        '
        Me.LBDIV4No_R4.Location = New System.Drawing.Point(209, 452)
        Me.LBDIV4No_R4.Name = "LBDIV4No_R4"
        Me.LBDIV4No_R4.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV4No_R4.TabIndex = 339
        Me.LBDIV4No_R4.Text = "DIV 4"
        Me.LBDIV4No_R4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDIV4No_R4.Visible = False
        '
        'divert4NoTextBox_R4
        '
        Me.divert4NoTextBox_R4.Location = New System.Drawing.Point(258, 450)
        Me.divert4NoTextBox_R4.MaxLength = 32
        Me.divert4NoTextBox_R4.Name = "divert4NoTextBox_R4"
        Me.divert4NoTextBox_R4.Size = New System.Drawing.Size(127, 20)
        Me.divert4NoTextBox_R4.TabIndex = 48
        Me.divert4NoTextBox_R4.Visible = False
        '
        'LBName_R4
        '
        Me.LBName_R4.Location = New System.Drawing.Point(565, 450)
        Me.LBName_R4.Name = "LBName_R4"
        Me.LBName_R4.Size = New System.Drawing.Size(43, 14)
        Me.LBName_R4.TabIndex = 338
        Me.LBName_R4.Text = "Name"
        Me.LBName_R4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBName_R4.Visible = False
        '
        'LBDIV7No_R4
        '
        Me.LBDIV7No_R4.Location = New System.Drawing.Point(386, 450)
        Me.LBDIV7No_R4.Name = "LBDIV7No_R4"
        Me.LBDIV7No_R4.Size = New System.Drawing.Size(44, 19)
        Me.LBDIV7No_R4.TabIndex = 337
        Me.LBDIV7No_R4.Text = "DIV 7"
        Me.LBDIV7No_R4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDIV7No_R4.Visible = False
        '
        'LBDIV1No_R4
        '
        Me.LBDIV1No_R4.Location = New System.Drawing.Point(18, 451)
        Me.LBDIV1No_R4.Name = "LBDIV1No_R4"
        Me.LBDIV1No_R4.Size = New System.Drawing.Size(44, 16)
        Me.LBDIV1No_R4.TabIndex = 336
        Me.LBDIV1No_R4.Text = "DIV 1"
        Me.LBDIV1No_R4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDIV1No_R4.Visible = False
        '
        'NameTextBox_R4
        '
        Me.NameTextBox_R4.Location = New System.Drawing.Point(614, 450)
        Me.NameTextBox_R4.MaxLength = 16
        Me.NameTextBox_R4.Name = "NameTextBox_R4"
        Me.NameTextBox_R4.Size = New System.Drawing.Size(127, 20)
        Me.NameTextBox_R4.TabIndex = 54
        Me.NameTextBox_R4.Visible = False
        '
        'divert7NoTextBox_R4
        '
        Me.divert7NoTextBox_R4.Location = New System.Drawing.Point(436, 450)
        Me.divert7NoTextBox_R4.MaxLength = 32
        Me.divert7NoTextBox_R4.Name = "divert7NoTextBox_R4"
        Me.divert7NoTextBox_R4.Size = New System.Drawing.Size(127, 20)
        Me.divert7NoTextBox_R4.TabIndex = 51
        Me.divert7NoTextBox_R4.Visible = False
        '
        'divertNoTextBox_R4
        '
        Me.divertNoTextBox_R4.Location = New System.Drawing.Point(81, 450)
        Me.divertNoTextBox_R4.MaxLength = 32
        Me.divertNoTextBox_R4.Name = "divertNoTextBox_R4"
        Me.divertNoTextBox_R4.Size = New System.Drawing.Size(127, 20)
        Me.divertNoTextBox_R4.TabIndex = 45
        Me.divertNoTextBox_R4.Visible = False
        '
        'LaTB_R3
        '
        Me.LaTB_R3.Location = New System.Drawing.Point(18, 390)
        Me.LaTB_R3.Name = "LaTB_R3"
        Me.LaTB_R3.Size = New System.Drawing.Size(62, 26)
        Me.LaTB_R3.TabIndex = 330
        Me.LaTB_R3.Text = "Call TB's"
        Me.LaTB_R3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LaTB9_R3
        '
        Me.LaTB9_R3.AutoSize = True
        Me.LaTB9_R3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB9_R3.Location = New System.Drawing.Point(245, 391)
        Me.LaTB9_R3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB9_R3.Name = "LaTB9_R3"
        Me.LaTB9_R3.Size = New System.Drawing.Size(9, 9)
        Me.LaTB9_R3.TabIndex = 329
        Me.LaTB9_R3.Text = "9"
    End Sub
End Class
