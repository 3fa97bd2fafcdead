Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart18()
        Me.LaTB2_R1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LaTB1_R1.AutoSize = True
        Me.LaTB1_R1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB1_R1.Location = New System.Drawing.Point(101, 182)
        Me.LaTB1_R1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB1_R1.Name = "LaTB1_R1"
        Me.LaTB1_R1.Size = New System.Drawing.Size(9, 9)
        Me.LaTB1_R1.TabIndex = 226
        Me.LaTB1_R1.Text = "1"
        Me.LaTB1_R1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LaTB0_R1.AutoSize = True
        Me.LaTB0_R1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB0_R1.Location = New System.Drawing.Point(83, 182)
        Me.LaTB0_R1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB0_R1.Name = "LaTB0_R1"
        Me.LaTB0_R1.Size = New System.Drawing.Size(9, 9)
        Me.LaTB0_R1.TabIndex = 225
        Me.LaTB0_R1.Text = "0"
        Me.LaTB0_R1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CBTB6_R1.AutoSize = True
        Me.CBTB6_R1.Checked = True
        Me.CBTB6_R1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB6_R1.Location = New System.Drawing.Point(189, 193)
        Me.CBTB6_R1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB6_R1.Name = "CBTB6_R1"
        Me.CBTB6_R1.Size = New System.Drawing.Size(15, 14)
        Me.CBTB6_R1.TabIndex = 224
        Me.CBTB6_R1.UseVisualStyleBackColor = True
        Me.CBTB5_R1.AutoSize = True
        Me.CBTB5_R1.Checked = True
        Me.CBTB5_R1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB5_R1.Location = New System.Drawing.Point(171, 193)
        Me.CBTB5_R1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB5_R1.Name = "CBTB5_R1"
        Me.CBTB5_R1.Size = New System.Drawing.Size(15, 14)
        Me.CBTB5_R1.TabIndex = 223
        Me.CBTB5_R1.UseVisualStyleBackColor = True
        Me.CBTB4_R1.AutoSize = True
        Me.CBTB4_R1.Checked = True
        Me.CBTB4_R1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB4_R1.Location = New System.Drawing.Point(153, 193)
        Me.CBTB4_R1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB4_R1.Name = "CBTB4_R1"
        Me.CBTB4_R1.Size = New System.Drawing.Size(15, 14)
        Me.CBTB4_R1.TabIndex = 222
        Me.CBTB4_R1.UseVisualStyleBackColor = True
        Me.CBTB3_R1.AutoSize = True
        Me.CBTB3_R1.Checked = True
        Me.CBTB3_R1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB3_R1.Location = New System.Drawing.Point(135, 193)
        Me.CBTB3_R1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB3_R1.Name = "CBTB3_R1"
        Me.CBTB3_R1.Size = New System.Drawing.Size(15, 14)
        Me.CBTB3_R1.TabIndex = 221
        Me.CBTB3_R1.UseVisualStyleBackColor = True
        Me.CBTB2_R1.AutoSize = True
        Me.CBTB2_R1.Checked = True
        Me.CBTB2_R1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB2_R1.Location = New System.Drawing.Point(117, 193)
        Me.CBTB2_R1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB2_R1.Name = "CBTB2_R1"
        Me.CBTB2_R1.Size = New System.Drawing.Size(15, 14)
        Me.CBTB2_R1.TabIndex = 220
        Me.CBTB2_R1.UseVisualStyleBackColor = True
        Me.CBTB1_R1.AutoSize = True
        Me.CBTB1_R1.Checked = True
        Me.CBTB1_R1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB1_R1.Location = New System.Drawing.Point(99, 193)
        Me.CBTB1_R1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB1_R1.Name = "CBTB1_R1"
        Me.CBTB1_R1.Size = New System.Drawing.Size(15, 14)
        Me.CBTB1_R1.TabIndex = 219
        Me.CBTB1_R1.UseVisualStyleBackColor = True
        Me.CBTB0_R1.AutoSize = True
        Me.CBTB0_R1.Checked = True
        Me.CBTB0_R1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB0_R1.Location = New System.Drawing.Point(81, 193)
        Me.CBTB0_R1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB0_R1.Name = "CBTB0_R1"
        Me.CBTB0_R1.Size = New System.Drawing.Size(15, 14)
        Me.CBTB0_R1.TabIndex = 218
        Me.CBTB0_R1.UseVisualStyleBackColor = True
        Me.LBID_R1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBID_R1.Location = New System.Drawing.Point(565, 158)
        Me.LBID_R1.Name = "LBID_R1"
        Me.LBID_R1.Size = New System.Drawing.Size(57, 16)
        Me.LBID_R1.TabIndex = 217
        Me.LBID_R1.Text = "Button"
        Me.LBID_R1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.IDTextBox_R1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IDTextBox_R1.Location = New System.Drawing.Point(684, 157)
        Me.IDTextBox_R1.Name = "IDTextBox_R1"
        Me.IDTextBox_R1.ReadOnly = True
        Me.IDTextBox_R1.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox_R1.TabIndex = 216
        Me.IDTextBox_R1.TabStop = False
        Me.LBTele_R1.Location = New System.Drawing.Point(18, 118)
        Me.LBTele_R1.Name = "LBTele_R1"
        Me.LBTele_R1.Size = New System.Drawing.Size(44, 16)
        Me.LBTele_R1.TabIndex = 214
        Me.LBTele_R1.Text = "TEL"
        Me.LBTele_R1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDIV3No_R1.Location = New System.Drawing.Point(209, 119)
        Me.LBDIV3No_R1.Name = "LBDIV3No_R1"
        Me.LBDIV3No_R1.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV3No_R1.TabIndex = 215
        Me.LBDIV3No_R1.Text = "DIV 3"
        Me.LBDIV3No_R1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.divert3NoTextBox_R1.Location = New System.Drawing.Point(258, 117)
        Me.divert3NoTextBox_R1.MaxLength = 32
        Me.divert3NoTextBox_R1.Name = "divert3NoTextBox_R1"
        Me.divert3NoTextBox_R1.Size = New System.Drawing.Size(127, 20)
        Me.divert3NoTextBox_R1.TabIndex = 14
        Me.TeleNoTextBox_R1.Location = New System.Drawing.Point(81, 117)
        Me.TeleNoTextBox_R1.MaxLength = 32
        Me.TeleNoTextBox_R1.Name = "TeleNoTextBox_R1"
        Me.TeleNoTextBox_R1.Size = New System.Drawing.Size(127, 20)
        Me.TeleNoTextBox_R1.TabIndex = 11
        Me.LBDIV2No_R1.Location = New System.Drawing.Point(18, 158)
        Me.LBDIV2No_R1.Name = "LBDIV2No_R1"
        Me.LBDIV2No_R1.Size = New System.Drawing.Size(44, 16)
        Me.LBDIV2No_R1.TabIndex = 208
        Me.LBDIV2No_R1.Text = "DIV 2"
        Me.LBDIV2No_R1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDIV6No_R1.Location = New System.Drawing.Point(386, 119)
        Me.LBDIV6No_R1.Name = "LBDIV6No_R1"
        Me.LBDIV6No_R1.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV6No_R1.TabIndex = 211
        Me.LBDIV6No_R1.Text = "DIV 6"
        Me.LBDIV6No_R1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.divert6NoTextBox_R1.Location = New System.Drawing.Point(436, 117)
        Me.divert6NoTextBox_R1.MaxLength = 32
        Me.divert6NoTextBox_R1.Name = "divert6NoTextBox_R1"
        Me.divert6NoTextBox_R1.Size = New System.Drawing.Size(127, 20)
        Me.divert6NoTextBox_R1.TabIndex = 17
        Me.LBDIV5No_R1.Location = New System.Drawing.Point(209, 158)
        Me.LBDIV5No_R1.Name = "LBDIV5No_R1"
        Me.LBDIV5No_R1.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV5No_R1.TabIndex = 210
        Me.LBDIV5No_R1.Text = "DIV 5"
        Me.LBDIV5No_R1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.divert5NoTextBox_R1.Location = New System.Drawing.Point(258, 157)
        Me.divert5NoTextBox_R1.MaxLength = 32
        Me.divert5NoTextBox_R1.Name = "divert5NoTextBox_R1"
        Me.divert5NoTextBox_R1.Size = New System.Drawing.Size(127, 20)
        Me.divert5NoTextBox_R1.TabIndex = 16
        Me.LBDIV8No_R1.Location = New System.Drawing.Point(386, 157)
        Me.LBDIV8No_R1.Name = "LBDIV8No_R1"
        Me.LBDIV8No_R1.Size = New System.Drawing.Size(44, 19)
        Me.LBDIV8No_R1.TabIndex = 209
        Me.LBDIV8No_R1.Text = "DIV 8"
        Me.LBDIV8No_R1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.divert8NoTextBox_R1.Location = New System.Drawing.Point(436, 157)
        Me.divert8NoTextBox_R1.MaxLength = 32
        Me.divert8NoTextBox_R1.Name = "divert8NoTextBox_R1"
        Me.divert8NoTextBox_R1.Size = New System.Drawing.Size(127, 20)
        Me.divert8NoTextBox_R1.TabIndex = 19
        Me.divert2NoTextBox_R1.Location = New System.Drawing.Point(81, 157)
        Me.divert2NoTextBox_R1.MaxLength = 32
        Me.divert2NoTextBox_R1.Name = "divert2NoTextBox_R1"
        Me.divert2NoTextBox_R1.Size = New System.Drawing.Size(127, 20)
        Me.divert2NoTextBox_R1.TabIndex = 13
        Me.LBDIV9No_R1.Location = New System.Drawing.Point(565, 119)
        Me.LBDIV9No_R1.Name = "LBDIV9No_R1"
        Me.LBDIV9No_R1.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV9No_R1.TabIndex = 202
        Me.LBDIV9No_R1.Text = "DIV 9"
        Me.LBDIV9No_R1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.divert9NoTextBox_R1.Location = New System.Drawing.Point(614, 117)
        Me.divert9NoTextBox_R1.MaxLength = 32
        Me.divert9NoTextBox_R1.Name = "divert9NoTextBox_R1"
        Me.divert9NoTextBox_R1.Size = New System.Drawing.Size(127, 20)
        Me.divert9NoTextBox_R1.TabIndex = 20
        Me.LBDIV4No_R1.Location = New System.Drawing.Point(209, 139)
        Me.LBDIV4No_R1.Name = "LBDIV4No_R1"
        Me.LBDIV4No_R1.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV4No_R1.TabIndex = 201
        Me.LBDIV4No_R1.Text = "DIV 4"
        Me.LBDIV4No_R1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.divert4NoTextBox_R1.Location = New System.Drawing.Point(258, 137)
        Me.divert4NoTextBox_R1.MaxLength = 32
        Me.divert4NoTextBox_R1.Name = "divert4NoTextBox_R1"
        Me.divert4NoTextBox_R1.Size = New System.Drawing.Size(127, 20)
        Me.divert4NoTextBox_R1.TabIndex = 15
        Me.LBName_R1.Location = New System.Drawing.Point(565, 140)
        Me.LBName_R1.Name = "LBName_R1"
        Me.LBName_R1.Size = New System.Drawing.Size(43, 14)
        Me.LBName_R1.TabIndex = 200
        Me.LBName_R1.Text = "Name"
        Me.LBName_R1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDIV7No_R1.Location = New System.Drawing.Point(386, 137)
        Me.LBDIV7No_R1.Name = "LBDIV7No_R1"
        Me.LBDIV7No_R1.Size = New System.Drawing.Size(44, 19)
        Me.LBDIV7No_R1.TabIndex = 199
        Me.LBDIV7No_R1.Text = "DIV 7"
        Me.LBDIV7No_R1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDIV1No_R1.Location = New System.Drawing.Point(18, 138)
        Me.LBDIV1No_R1.Name = "LBDIV1No_R1"
        Me.LBDIV1No_R1.Size = New System.Drawing.Size(44, 16)
        Me.LBDIV1No_R1.TabIndex = 198
        Me.LBDIV1No_R1.Text = "DIV 1"
        Me.LBDIV1No_R1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.NameTextBox_R1.Location = New System.Drawing.Point(614, 137)
        Me.NameTextBox_R1.MaxLength = 16
        Me.NameTextBox_R1.Name = "NameTextBox_R1"
        Me.NameTextBox_R1.Size = New System.Drawing.Size(127, 20)
        Me.NameTextBox_R1.TabIndex = 21
        Me.divert7NoTextBox_R1.Location = New System.Drawing.Point(436, 137)
        Me.divert7NoTextBox_R1.MaxLength = 32
        Me.divert7NoTextBox_R1.Name = "divert7NoTextBox_R1"
        Me.divert7NoTextBox_R1.Size = New System.Drawing.Size(127, 20)
        Me.divert7NoTextBox_R1.TabIndex = 18
        Me.divertNoTextBox_R1.Location = New System.Drawing.Point(81, 137)
        Me.divertNoTextBox_R1.MaxLength = 32
        Me.divertNoTextBox_R1.Name = "divertNoTextBox_R1"
        Me.divertNoTextBox_R1.Size = New System.Drawing.Size(127, 20)
        Me.divertNoTextBox_R1.TabIndex = 12
        Me.callSetup_RVScrollBar.LargeChange = 5
        Me.callSetup_RVScrollBar.Location = New System.Drawing.Point(785, 8)
        Me.callSetup_RVScrollBar.Maximum = 9
        Me.callSetup_RVScrollBar.Minimum = 1
        Me.callSetup_RVScrollBar.Name = "callSetup_RVScrollBar"
        Me.callSetup_RVScrollBar.Size = New System.Drawing.Size(21, 516)
        Me.callSetup_RVScrollBar.TabIndex = 192
        Me.callSetup_RVScrollBar.Value = 1
        Me.callSetup_RVScrollBar.Visible = False
        Me.LaTB_R0.Location = New System.Drawing.Point(18, 77)
        Me.LaTB_R0.Name = "LaTB_R0"
        Me.LaTB_R0.Size = New System.Drawing.Size(62, 26)
        Me.LaTB_R0.TabIndex = 191
        Me.LaTB_R0.Text = "Call TB's"
        Me.LaTB_R0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LaTB9_R0.AutoSize = True
        Me.LaTB9_R0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB9_R0.Location = New System.Drawing.Point(247, 78)
        Me.LaTB9_R0.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB9_R0.Name = "LaTB9_R0"
        Me.LaTB9_R0.Size = New System.Drawing.Size(9, 9)
        Me.LaTB9_R0.TabIndex = 190
        Me.LaTB9_R0.Text = "9"
        Me.LaTB9_R0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CBTB9_R0.AutoSize = True
        Me.CBTB9_R0.Checked = True
        Me.CBTB9_R0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB9_R0.Location = New System.Drawing.Point(245, 89)
        Me.CBTB9_R0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB9_R0.Name = "CBTB9_R0"
        Me.CBTB9_R0.Size = New System.Drawing.Size(15, 14)
        Me.CBTB9_R0.TabIndex = 189
        Me.CBTB9_R0.UseVisualStyleBackColor = True
        Me.LaTB8_R0.AutoSize = True
        Me.LaTB8_R0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB8_R0.Location = New System.Drawing.Point(229, 78)
        Me.LaTB8_R0.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB8_R0.Name = "LaTB8_R0"
        Me.LaTB8_R0.Size = New System.Drawing.Size(9, 9)
        Me.LaTB8_R0.TabIndex = 188
        Me.LaTB8_R0.Text = "8"
        Me.LaTB8_R0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CBTB8_R0.AutoSize = True
        Me.CBTB8_R0.Checked = True
        Me.CBTB8_R0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB8_R0.Location = New System.Drawing.Point(227, 89)
        Me.CBTB8_R0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB8_R0.Name = "CBTB8_R0"
        Me.CBTB8_R0.Size = New System.Drawing.Size(15, 14)
        Me.CBTB8_R0.TabIndex = 187
        Me.CBTB8_R0.UseVisualStyleBackColor = True
        Me.LaTB7_R0.AutoSize = True
        Me.LaTB7_R0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB7_R0.Location = New System.Drawing.Point(211, 78)
        Me.LaTB7_R0.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB7_R0.Name = "LaTB7_R0"
        Me.LaTB7_R0.Size = New System.Drawing.Size(9, 9)
        Me.LaTB7_R0.TabIndex = 186
        Me.LaTB7_R0.Text = "7"
        Me.LaTB7_R0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CBTB7_R0.AutoSize = True
        Me.CBTB7_R0.Checked = True
        Me.CBTB7_R0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB7_R0.Location = New System.Drawing.Point(209, 89)
        Me.CBTB7_R0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB7_R0.Name = "CBTB7_R0"
        Me.CBTB7_R0.Size = New System.Drawing.Size(15, 14)
        Me.CBTB7_R0.TabIndex = 185
        Me.CBTB7_R0.UseVisualStyleBackColor = True
        Me.LaTB6_R0.AutoSize = True
        Me.LaTB6_R0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB6_R0.Location = New System.Drawing.Point(193, 78)
        Me.LaTB6_R0.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB6_R0.Name = "LaTB6_R0"
        Me.LaTB6_R0.Size = New System.Drawing.Size(9, 9)
        Me.LaTB6_R0.TabIndex = 184
        Me.LaTB6_R0.Text = "6"
        Me.LaTB6_R0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LaTB5_R0.AutoSize = True
        Me.LaTB5_R0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB5_R0.Location = New System.Drawing.Point(175, 78)
        Me.LaTB5_R0.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB5_R0.Name = "LaTB5_R0"
        Me.LaTB5_R0.Size = New System.Drawing.Size(9, 9)
        Me.LaTB5_R0.TabIndex = 183
        Me.LaTB5_R0.Text = "5"
        Me.LaTB5_R0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LaTB4_R0.AutoSize = True
        Me.LaTB4_R0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB4_R0.Location = New System.Drawing.Point(157, 78)
        Me.LaTB4_R0.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB4_R0.Name = "LaTB4_R0"
        Me.LaTB4_R0.Size = New System.Drawing.Size(9, 9)
        Me.LaTB4_R0.TabIndex = 182
        Me.LaTB4_R0.Text = "4"
        Me.LaTB4_R0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LaTB3_R0.AutoSize = True
        Me.LaTB3_R0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB3_R0.Location = New System.Drawing.Point(139, 78)
        Me.LaTB3_R0.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB3_R0.Name = "LaTB3_R0"
        Me.LaTB3_R0.Size = New System.Drawing.Size(9, 9)
        Me.LaTB3_R0.TabIndex = 181
        Me.LaTB3_R0.Text = "3"
        Me.LaTB3_R0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LaTB2_R0.AutoSize = True
        Me.LaTB2_R0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB2_R0.Location = New System.Drawing.Point(121, 78)
        Me.LaTB2_R0.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB2_R0.Name = "LaTB2_R0"
        Me.LaTB2_R0.Size = New System.Drawing.Size(9, 9)
        Me.LaTB2_R0.TabIndex = 180
        Me.LaTB2_R0.Text = "2"
        Me.LaTB2_R0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LaTB1_R0.AutoSize = True
        Me.LaTB1_R0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB1_R0.Location = New System.Drawing.Point(103, 78)
        Me.LaTB1_R0.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB1_R0.Name = "LaTB1_R0"
        Me.LaTB1_R0.Size = New System.Drawing.Size(9, 9)
        Me.LaTB1_R0.TabIndex = 179
        Me.LaTB1_R0.Text = "1"
        Me.LaTB1_R0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LaTB0_R0.AutoSize = True
        Me.LaTB0_R0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTB0_R0.Location = New System.Drawing.Point(85, 78)
        Me.LaTB0_R0.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTB0_R0.Name = "LaTB0_R0"
        Me.LaTB0_R0.Size = New System.Drawing.Size(9, 9)
        Me.LaTB0_R0.TabIndex = 178
        Me.LaTB0_R0.Text = "0"
        Me.LaTB0_R0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CBTB6_R0.AutoSize = True
        Me.CBTB6_R0.Checked = True
        Me.CBTB6_R0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB6_R0.Location = New System.Drawing.Point(191, 89)
        Me.CBTB6_R0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB6_R0.Name = "CBTB6_R0"
        Me.CBTB6_R0.Size = New System.Drawing.Size(15, 14)
        Me.CBTB6_R0.TabIndex = 177
        Me.CBTB6_R0.UseVisualStyleBackColor = True
        Me.CBTB5_R0.AutoSize = True
        Me.CBTB5_R0.Checked = True
        Me.CBTB5_R0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB5_R0.Location = New System.Drawing.Point(173, 89)
        Me.CBTB5_R0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB5_R0.Name = "CBTB5_R0"
        Me.CBTB5_R0.Size = New System.Drawing.Size(15, 14)
        Me.CBTB5_R0.TabIndex = 176
        Me.CBTB5_R0.UseVisualStyleBackColor = True
        Me.CBTB4_R0.AutoSize = True
        Me.CBTB4_R0.Checked = True
        Me.CBTB4_R0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB4_R0.Location = New System.Drawing.Point(155, 89)
        Me.CBTB4_R0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB4_R0.Name = "CBTB4_R0"
        Me.CBTB4_R0.Size = New System.Drawing.Size(15, 14)
        Me.CBTB4_R0.TabIndex = 175
        Me.CBTB4_R0.UseVisualStyleBackColor = True
        Me.CBTB3_R0.AutoSize = True
        Me.CBTB3_R0.Checked = True
        Me.CBTB3_R0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB3_R0.Location = New System.Drawing.Point(137, 89)
        Me.CBTB3_R0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB3_R0.Name = "CBTB3_R0"
        Me.CBTB3_R0.Size = New System.Drawing.Size(15, 14)
        Me.CBTB3_R0.TabIndex = 174
        Me.CBTB3_R0.UseVisualStyleBackColor = True
        Me.CBTB2_R0.AutoSize = True
        Me.CBTB2_R0.Checked = True
        Me.CBTB2_R0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB2_R0.Location = New System.Drawing.Point(119, 89)
        Me.CBTB2_R0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB2_R0.Name = "CBTB2_R0"
        Me.CBTB2_R0.Size = New System.Drawing.Size(15, 14)
        Me.CBTB2_R0.TabIndex = 173
        Me.CBTB2_R0.UseVisualStyleBackColor = True
        Me.CBTB1_R0.AutoSize = True
        Me.CBTB1_R0.Checked = True
        Me.CBTB1_R0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB1_R0.Location = New System.Drawing.Point(101, 89)
        Me.CBTB1_R0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB1_R0.Name = "CBTB1_R0"
        Me.CBTB1_R0.Size = New System.Drawing.Size(15, 14)
        Me.CBTB1_R0.TabIndex = 172
        Me.CBTB1_R0.UseVisualStyleBackColor = True
        Me.CBTB0_R0.AutoSize = True
        Me.CBTB0_R0.Checked = True
        Me.CBTB0_R0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB0_R0.Location = New System.Drawing.Point(83, 89)
        Me.CBTB0_R0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB0_R0.Name = "CBTB0_R0"
        Me.CBTB0_R0.Size = New System.Drawing.Size(15, 14)
        Me.CBTB0_R0.TabIndex = 171
        Me.CBTB0_R0.UseVisualStyleBackColor = True
        Me.LBID_R0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBID_R0.Location = New System.Drawing.Point(565, 54)
        Me.LBID_R0.Name = "LBID_R0"
        Me.LBID_R0.Size = New System.Drawing.Size(57, 16)
        Me.LBID_R0.TabIndex = 170
        Me.LBID_R0.Text = "Button"
        Me.LBID_R0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.IDTextBox_R0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IDTextBox_R0.Location = New System.Drawing.Point(684, 53)
        Me.IDTextBox_R0.Name = "IDTextBox_R0"
        Me.IDTextBox_R0.ReadOnly = True
        Me.IDTextBox_R0.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox_R0.TabIndex = 169
        Me.IDTextBox_R0.TabStop = False
        Me.LBTele_R0.Location = New System.Drawing.Point(18, 14)
        Me.LBTele_R0.Name = "LBTele_R0"
        Me.LBTele_R0.Size = New System.Drawing.Size(44, 16)
        Me.LBTele_R0.TabIndex = 167
        Me.LBTele_R0.Text = "TEL"
        Me.LBTele_R0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDIV3No_R0.Location = New System.Drawing.Point(209, 15)
        Me.LBDIV3No_R0.Name = "LBDIV3No_R0"
        Me.LBDIV3No_R0.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV3No_R0.TabIndex = 168
        Me.LBDIV3No_R0.Text = "DIV 3"
        Me.LBDIV3No_R0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.divert3NoTextBox_R0.Location = New System.Drawing.Point(258, 13)
        Me.divert3NoTextBox_R0.MaxLength = 32
        Me.divert3NoTextBox_R0.Name = "divert3NoTextBox_R0"
        Me.divert3NoTextBox_R0.Size = New System.Drawing.Size(127, 20)
        Me.divert3NoTextBox_R0.TabIndex = 3
        Me.TeleNoTextBox_R0.Location = New System.Drawing.Point(81, 13)
        Me.TeleNoTextBox_R0.MaxLength = 32
        Me.TeleNoTextBox_R0.Name = "TeleNoTextBox_R0"
        Me.TeleNoTextBox_R0.Size = New System.Drawing.Size(127, 20)
        Me.TeleNoTextBox_R0.TabIndex = 0
        Me.LBDIV2No_R0.Location = New System.Drawing.Point(18, 54)
        Me.LBDIV2No_R0.Name = "LBDIV2No_R0"
        Me.LBDIV2No_R0.Size = New System.Drawing.Size(44, 16)
        Me.LBDIV2No_R0.TabIndex = 161
        Me.LBDIV2No_R0.Text = "DIV 2"
        Me.LBDIV2No_R0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDIV9No_R0.Location = New System.Drawing.Point(565, 15)
        Me.LBDIV9No_R0.Name = "LBDIV9No_R0"
        Me.LBDIV9No_R0.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV9No_R0.TabIndex = 164
        Me.LBDIV9No_R0.Text = "DIV 9"
        Me.LBDIV9No_R0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.divert9NoTextBox_R0.Location = New System.Drawing.Point(614, 13)
        Me.divert9NoTextBox_R0.MaxLength = 32
        Me.divert9NoTextBox_R0.Name = "divert9NoTextBox_R0"
        Me.divert9NoTextBox_R0.Size = New System.Drawing.Size(127, 20)
        Me.divert9NoTextBox_R0.TabIndex = 9
        Me.LBDIV5No_R0.Location = New System.Drawing.Point(209, 54)
        Me.LBDIV5No_R0.Name = "LBDIV5No_R0"
        Me.LBDIV5No_R0.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV5No_R0.TabIndex = 163
        Me.LBDIV5No_R0.Text = "DIV 5"
        Me.LBDIV5No_R0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.divert5NoTextBox_R0.Location = New System.Drawing.Point(258, 53)
        Me.divert5NoTextBox_R0.MaxLength = 32
        Me.divert5NoTextBox_R0.Name = "divert5NoTextBox_R0"
        Me.divert5NoTextBox_R0.Size = New System.Drawing.Size(127, 20)
        Me.divert5NoTextBox_R0.TabIndex = 5
        Me.LBDIV8No_R0.Location = New System.Drawing.Point(386, 53)
        Me.LBDIV8No_R0.Name = "LBDIV8No_R0"
        Me.LBDIV8No_R0.Size = New System.Drawing.Size(44, 19)
        Me.LBDIV8No_R0.TabIndex = 162
        Me.LBDIV8No_R0.Text = "DIV 8"
        Me.LBDIV8No_R0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.divert8NoTextBox_R0.Location = New System.Drawing.Point(436, 53)
        Me.divert8NoTextBox_R0.MaxLength = 32
        Me.divert8NoTextBox_R0.Name = "divert8NoTextBox_R0"
        Me.divert8NoTextBox_R0.Size = New System.Drawing.Size(127, 20)
        Me.divert8NoTextBox_R0.TabIndex = 8
        Me.divert2NoTextBox_R0.Location = New System.Drawing.Point(81, 53)
        Me.divert2NoTextBox_R0.MaxLength = 32
        Me.divert2NoTextBox_R0.Name = "divert2NoTextBox_R0"
        Me.divert2NoTextBox_R0.Size = New System.Drawing.Size(127, 20)
        Me.divert2NoTextBox_R0.TabIndex = 2
        Me.LBDIV6No_R0.Location = New System.Drawing.Point(386, 15)
        Me.LBDIV6No_R0.Name = "LBDIV6No_R0"
        Me.LBDIV6No_R0.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV6No_R0.TabIndex = 154
        Me.LBDIV6No_R0.Text = "DIV 6"
        Me.LBDIV6No_R0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.divert6NoTextBox_R0.Location = New System.Drawing.Point(436, 13)
        Me.divert6NoTextBox_R0.MaxLength = 32
        Me.divert6NoTextBox_R0.Name = "divert6NoTextBox_R0"
        Me.divert6NoTextBox_R0.Size = New System.Drawing.Size(127, 20)
        Me.divert6NoTextBox_R0.TabIndex = 6
        Me.LBDIV4No_R0.Location = New System.Drawing.Point(209, 35)
        Me.LBDIV4No_R0.Name = "LBDIV4No_R0"
        Me.LBDIV4No_R0.Size = New System.Drawing.Size(44, 15)
        Me.LBDIV4No_R0.TabIndex = 153
        Me.LBDIV4No_R0.Text = "DIV 4"
        Me.LBDIV4No_R0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.divert4NoTextBox_R0.Location = New System.Drawing.Point(258, 33)
        Me.divert4NoTextBox_R0.MaxLength = 32
        Me.divert4NoTextBox_R0.Name = "divert4NoTextBox_R0"
        Me.divert4NoTextBox_R0.Size = New System.Drawing.Size(127, 20)
        Me.divert4NoTextBox_R0.TabIndex = 4
        Me.LBName_R0.Location = New System.Drawing.Point(565, 36)
        Me.LBName_R0.Name = "LBName_R0"
        Me.LBName_R0.Size = New System.Drawing.Size(43, 14)
        Me.LBName_R0.TabIndex = 152
        Me.LBName_R0.Text = "Name"
        Me.LBName_R0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDIV7No_R0.Location = New System.Drawing.Point(386, 33)
        Me.LBDIV7No_R0.Name = "LBDIV7No_R0"
        Me.LBDIV7No_R0.Size = New System.Drawing.Size(44, 19)
        Me.LBDIV7No_R0.TabIndex = 151
        Me.LBDIV7No_R0.Text = "DIV 7"
        Me.LBDIV7No_R0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBDIV1No_R0.Location = New System.Drawing.Point(18, 34)
        Me.LBDIV1No_R0.Name = "LBDIV1No_R0"
        Me.LBDIV1No_R0.Size = New System.Drawing.Size(44, 16)
        Me.LBDIV1No_R0.TabIndex = 150
        Me.LBDIV1No_R0.Text = "DIV 1"
        Me.LBDIV1No_R0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.NameTextBox_R0.Location = New System.Drawing.Point(614, 33)
        Me.NameTextBox_R0.MaxLength = 16
        Me.NameTextBox_R0.Name = "NameTextBox_R0"
        Me.NameTextBox_R0.Size = New System.Drawing.Size(127, 20)
        Me.NameTextBox_R0.TabIndex = 10
        Me.divert7NoTextBox_R0.Location = New System.Drawing.Point(436, 33)
        Me.divert7NoTextBox_R0.MaxLength = 32
        Me.divert7NoTextBox_R0.Name = "divert7NoTextBox_R0"
        Me.divert7NoTextBox_R0.Size = New System.Drawing.Size(127, 20)
        Me.divert7NoTextBox_R0.TabIndex = 7
        Me.divertNoTextBox_R0.Location = New System.Drawing.Point(81, 33)
        Me.divertNoTextBox_R0.MaxLength = 32
        Me.divertNoTextBox_R0.Name = "divertNoTextBox_R0"
        Me.divertNoTextBox_R0.Size = New System.Drawing.Size(127, 20)
        Me.divertNoTextBox_R0.TabIndex = 1
        Me.ShapeContainer6.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer6.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer6.Name = "ShapeContainer6"
        Me.ShapeContainer6.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape15, Me.RectangleShape14, Me.RectangleShape13, Me.RectangleShape12, Me.RectangleShape11})
        Me.ShapeContainer6.Size = New System.Drawing.Size(812, 601)
        Me.ShapeContainer6.TabIndex = 156
        Me.ShapeContainer6.TabStop = False
        Me.RectangleShape15.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RectangleShape15.BorderWidth = 2
        Me.RectangleShape15.Location = New System.Drawing.Point(7, 424)
        Me.RectangleShape15.Name = "RectangleShape15"
        Me.RectangleShape15.Size = New System.Drawing.Size(771, 99)
        Me.RectangleShape15.Visible = False
        Me.RectangleShape14.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RectangleShape14.BorderWidth = 2
        Me.RectangleShape14.Location = New System.Drawing.Point(7, 320)
        Me.RectangleShape14.Name = "RectangleShape14"
        Me.RectangleShape14.Size = New System.Drawing.Size(771, 99)
        Me.RectangleShape13.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RectangleShape13.BorderWidth = 2
        Me.RectangleShape13.Location = New System.Drawing.Point(7, 216)
        Me.RectangleShape13.Name = "RectangleShape13"
        Me.RectangleShape13.Size = New System.Drawing.Size(771, 99)
        Me.RectangleShape12.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RectangleShape12.BorderWidth = 2
        Me.RectangleShape12.Location = New System.Drawing.Point(7, 112)
        Me.RectangleShape12.Name = "RectangleShape12"
        Me.RectangleShape12.Size = New System.Drawing.Size(771, 99)
        Me.RectangleShape11.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RectangleShape11.BorderWidth = 2
        Me.RectangleShape11.Location = New System.Drawing.Point(7, 8)
        Me.RectangleShape11.Name = "RectangleShape11"
        Me.RectangleShape11.Size = New System.Drawing.Size(771, 99)
        Me.dialToOpenTabPage.BackColor = System.Drawing.Color.White
        Me.dialToOpenTabPage.Controls.Add(Me.PictureBox7)
        Me.dialToOpenTabPage.Controls.Add(Me.PictureBox8)
        Me.dialToOpenTabPage.Controls.Add(Me.PictureBox5)
        Me.dialToOpenTabPage.Controls.Add(Me.PictureBox6)
        Me.dialToOpenTabPage.Controls.Add(Me.PictureBox4)
        Me.dialToOpenTabPage.Controls.Add(Me.PictureBox3)
        Me.dialToOpenTabPage.Controls.Add(Me.LaDTOOP3)
        Me.dialToOpenTabPage.Controls.Add(Me.LaDTOOP2)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP1_0)
        Me.dialToOpenTabPage.Controls.Add(Me.LaDTOOP1)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP1_1)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP3_9)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP1_2)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP3_8)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP1_3)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP3_7)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP1_4)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP3_6)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP1_5)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP3_5)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP1_6)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP3_4)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP1_7)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP3_3)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP1_8)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP3_2)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP1_9)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP3_1)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP2_0)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP3_0)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP2_1)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP2_9)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP2_2)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP2_8)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP2_3)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP2_7)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP2_4)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP2_6)
        Me.dialToOpenTabPage.Controls.Add(Me.CBDTOOP2_5)
        Me.dialToOpenTabPage.Controls.Add(Me.BuUpdateDTO9)
        Me.dialToOpenTabPage.Controls.Add(Me.BuUpdateDTO8)
        Me.dialToOpenTabPage.Controls.Add(Me.BuUpdateDTO7)
        Me.dialToOpenTabPage.Controls.Add(Me.BuUpdateDTO6)
        Me.dialToOpenTabPage.Controls.Add(Me.BuUpdateDTO5)
        Me.dialToOpenTabPage.Controls.Add(Me.BuUpdateDTO4)
        Me.dialToOpenTabPage.Controls.Add(Me.BuUpdateDTO3)
        Me.dialToOpenTabPage.Controls.Add(Me.BuUpdateDTO2)
        Me.dialToOpenTabPage.Controls.Add(Me.BuUpdateDTO1)
        Me.dialToOpenTabPage.Controls.Add(Me.BuUpdateDTO0)
        Me.dialToOpenTabPage.Controls.Add(Me.BuUploadDTO)
        Me.dialToOpenTabPage.Controls.Add(Me.GroupBox8)
        Me.dialToOpenTabPage.Controls.Add(Me.GBTempDTOs)
        Me.dialToOpenTabPage.Controls.Add(Me.openALLabel)
        Me.dialToOpenTabPage.Controls.Add(Me.NUDDTOAL9)
        Me.dialToOpenTabPage.Controls.Add(Me.NUDDTOAL8)
        Me.dialToOpenTabPage.Controls.Add(Me.NUDDTOAL7)
        Me.dialToOpenTabPage.Controls.Add(Me.NUDDTOAL6)
        Me.dialToOpenTabPage.Controls.Add(Me.NUDDTOAL5)
        Me.dialToOpenTabPage.Controls.Add(Me.NUDDTOAL4)
        Me.dialToOpenTabPage.Controls.Add(Me.NUDDTOAL3)
        Me.dialToOpenTabPage.Controls.Add(Me.NUDDTOAL2)
        Me.dialToOpenTabPage.Controls.Add(Me.NUDDTOAL1)
        Me.dialToOpenTabPage.Controls.Add(Me.NUDDTOAL0)
        Me.dialToOpenTabPage.Controls.Add(Me.LaNameNote)
        Me.dialToOpenTabPage.Controls.Add(Me.dialToOpenVScrollBar)
        Me.dialToOpenTabPage.Controls.Add(Me.openNameLabel)
        Me.dialToOpenTabPage.Controls.Add(Me.openTeleNoLabel)
        Me.dialToOpenTabPage.Controls.Add(Me.openIDLabel)
        Me.dialToOpenTabPage.Controls.Add(Me.openNameTextBox9)
        Me.dialToOpenTabPage.Controls.Add(Me.openTeleNoTextBox9)
        Me.dialToOpenTabPage.Controls.Add(Me.openIDTextBox9)
        Me.dialToOpenTabPage.Controls.Add(Me.openNameTextBox8)
        Me.dialToOpenTabPage.Controls.Add(Me.openTeleNoTextBox8)
        Me.dialToOpenTabPage.Controls.Add(Me.openIDTextBox8)
        Me.dialToOpenTabPage.Controls.Add(Me.openNameTextBox7)
        Me.dialToOpenTabPage.Controls.Add(Me.openTeleNoTextBox7)
        Me.dialToOpenTabPage.Controls.Add(Me.openIDTextBox7)
        Me.dialToOpenTabPage.Controls.Add(Me.openNameTextBox6)
        Me.dialToOpenTabPage.Controls.Add(Me.openTeleNoTextBox6)
        Me.dialToOpenTabPage.Controls.Add(Me.openIDTextBox6)
        Me.dialToOpenTabPage.Controls.Add(Me.openNameTextBox5)
        Me.dialToOpenTabPage.Controls.Add(Me.openTeleNoTextBox5)
        Me.dialToOpenTabPage.Controls.Add(Me.openIDTextBox5)
        Me.dialToOpenTabPage.Controls.Add(Me.openNameTextBox4)
        Me.dialToOpenTabPage.Controls.Add(Me.openTeleNoTextBox4)
        Me.dialToOpenTabPage.Controls.Add(Me.openIDTextBox4)
        Me.dialToOpenTabPage.Controls.Add(Me.openNameTextBox3)
        Me.dialToOpenTabPage.Controls.Add(Me.openTeleNoTextBox3)
        Me.dialToOpenTabPage.Controls.Add(Me.openIDTextBox3)
        Me.dialToOpenTabPage.Controls.Add(Me.openNameTextBox2)
        Me.dialToOpenTabPage.Controls.Add(Me.openTeleNoTextBox2)
        Me.dialToOpenTabPage.Controls.Add(Me.openIDTextBox2)
        Me.dialToOpenTabPage.Controls.Add(Me.openNameTextBox1)
        Me.dialToOpenTabPage.Controls.Add(Me.openTeleNoTextBox1)
        Me.dialToOpenTabPage.Controls.Add(Me.openIDTextBox1)
        Me.dialToOpenTabPage.Controls.Add(Me.openNameTextBox0)
        Me.dialToOpenTabPage.Controls.Add(Me.openTeleNoTextBox0)
        Me.dialToOpenTabPage.Controls.Add(Me.openIDTextBox0)
        Me.dialToOpenTabPage.Location = New System.Drawing.Point(4, 22)
        Me.dialToOpenTabPage.Name = "dialToOpenTabPage"
        Me.dialToOpenTabPage.Size = New System.Drawing.Size(812, 601)
        Me.dialToOpenTabPage.TabIndex = 3
        Me.dialToOpenTabPage.Text = "DIAL TO OPEN"
        Me.PictureBox7.Enabled = False
        Me.PictureBox7.Image = My.Resources.Resources.Clearl16
        Me.PictureBox7.Location = New System.Drawing.Point(530, 11)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox7.TabIndex = 663
        Me.PictureBox7.TabStop = False
        Me.PictureBox8.Enabled = False
        Me.PictureBox8.Image = My.Resources.Resources.Online16
        Me.PictureBox8.Location = New System.Drawing.Point(513, 11)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox8.TabIndex = 662
        Me.PictureBox8.TabStop = False
        Me.PictureBox5.Image = My.Resources.Resources.Clearl16
        Me.PictureBox5.Location = New System.Drawing.Point(489, 11)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox5.TabIndex = 661
        Me.PictureBox5.TabStop = False
        Me.PictureBox6.Image = My.Resources.Resources.Online16
    End Sub
End Class
