Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart26()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'NUDCODEAL1
        '
        Me.NUDCODEAL1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDCODEAL1.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDCODEAL1.Name = "NUDCODEAL1"
        Me.NUDCODEAL1.Size = New System.Drawing.Size(68, 26)
        Me.NUDCODEAL1.TabIndex = 490
        Me.NUDCODEAL1.TabStop = False
        Me.NUDCODEAL1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDCODEAL1.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDCODEAL0
        '
        Me.NUDCODEAL0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDCODEAL0.Location = New System.Drawing.Point(184, 43)
        Me.NUDCODEAL0.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDCODEAL0.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDCODEAL0.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDCODEAL0.Name = "NUDCODEAL0"
        Me.NUDCODEAL0.Size = New System.Drawing.Size(68, 26)
        Me.NUDCODEAL0.TabIndex = 489
        Me.NUDCODEAL0.TabStop = False
        Me.NUDCODEAL0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDCODEAL0.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'LaCodeUserName
        '
        Me.LaCodeUserName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaCodeUserName.Location = New System.Drawing.Point(434, 24)
        Me.LaCodeUserName.Name = "LaCodeUserName"
        Me.LaCodeUserName.Size = New System.Drawing.Size(210, 19)
        Me.LaCodeUserName.TabIndex = 487
        Me.LaCodeUserName.Text = "user name"
        Me.LaCodeUserName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LaCode
        '
        Me.LaCode.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaCode.Location = New System.Drawing.Point(84, 24)
        Me.LaCode.Name = "LaCode"
        Me.LaCode.Size = New System.Drawing.Size(88, 19)
        Me.LaCode.TabIndex = 485
        Me.LaCode.Text = "Code"
        Me.LaCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TBCodeName9
        '
        Me.TBCodeName9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCodeName9.Location = New System.Drawing.Point(405, 277)
        Me.TBCodeName9.MaxLength = 16
        Me.TBCodeName9.Name = "TBCodeName9"
        Me.TBCodeName9.Size = New System.Drawing.Size(239, 26)
        Me.TBCodeName9.TabIndex = 21
        '
        'TBCodeName8
        '
        Me.TBCodeName8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCodeName8.Location = New System.Drawing.Point(405, 251)
        Me.TBCodeName8.MaxLength = 16
        Me.TBCodeName8.Name = "TBCodeName8"
        Me.TBCodeName8.Size = New System.Drawing.Size(239, 26)
        Me.TBCodeName8.TabIndex = 19
        '
        'TBCodeName7
        '
        Me.TBCodeName7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCodeName7.Location = New System.Drawing.Point(405, 225)
        Me.TBCodeName7.MaxLength = 16
        Me.TBCodeName7.Name = "TBCodeName7"
        Me.TBCodeName7.Size = New System.Drawing.Size(239, 26)
        Me.TBCodeName7.TabIndex = 17
        '
        'TBCodeName6
        '
        Me.TBCodeName6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCodeName6.Location = New System.Drawing.Point(405, 199)
        Me.TBCodeName6.MaxLength = 16
        Me.TBCodeName6.Name = "TBCodeName6"
        Me.TBCodeName6.Size = New System.Drawing.Size(239, 26)
        Me.TBCodeName6.TabIndex = 14
        '
        'TBCodeName5
        '
        Me.TBCodeName5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCodeName5.Location = New System.Drawing.Point(405, 173)
        Me.TBCodeName5.MaxLength = 16
        Me.TBCodeName5.Name = "TBCodeName5"
        Me.TBCodeName5.Size = New System.Drawing.Size(239, 26)
        Me.TBCodeName5.TabIndex = 12
        '
        'TBCodeName4
        '
        Me.TBCodeName4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCodeName4.Location = New System.Drawing.Point(405, 147)
        Me.TBCodeName4.MaxLength = 16
        Me.TBCodeName4.Name = "TBCodeName4"
        Me.TBCodeName4.Size = New System.Drawing.Size(239, 26)
        Me.TBCodeName4.TabIndex = 10
        '
        'TBCodeName3
        '
        Me.TBCodeName3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCodeName3.Location = New System.Drawing.Point(405, 121)
        Me.TBCodeName3.MaxLength = 16
        Me.TBCodeName3.Name = "TBCodeName3"
        Me.TBCodeName3.Size = New System.Drawing.Size(239, 26)
        Me.TBCodeName3.TabIndex = 8
        '
        'TBCodeName2
        '
        Me.TBCodeName2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCodeName2.Location = New System.Drawing.Point(405, 95)
        Me.TBCodeName2.MaxLength = 16
        Me.TBCodeName2.Name = "TBCodeName2"
        Me.TBCodeName2.Size = New System.Drawing.Size(239, 26)
        Me.TBCodeName2.TabIndex = 6
        '
        'TBCodeName1
        '
        Me.TBCodeName1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCodeName1.Location = New System.Drawing.Point(405, 69)
        Me.TBCodeName1.MaxLength = 16
        Me.TBCodeName1.Name = "TBCodeName1"
        Me.TBCodeName1.Size = New System.Drawing.Size(239, 26)
        Me.TBCodeName1.TabIndex = 3
        '
        'TBCodeName0
        '
        Me.TBCodeName0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCodeName0.Location = New System.Drawing.Point(405, 43)
        Me.TBCodeName0.MaxLength = 16
        Me.TBCodeName0.Name = "TBCodeName0"
        Me.TBCodeName0.Size = New System.Drawing.Size(239, 26)
        Me.TBCodeName0.TabIndex = 1
        '
        'VScrollBarCode
        '
        Me.VScrollBarCode.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.VScrollBarCode.Location = New System.Drawing.Point(682, 43)
        Me.VScrollBarCode.Maximum = 399
        Me.VScrollBarCode.Name = "VScrollBarCode"
        Me.VScrollBarCode.Size = New System.Drawing.Size(33, 258)
        Me.VScrollBarCode.TabIndex = 471
        '
        'TBCodeID9
        '
        Me.TBCodeID9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCodeID9.Location = New System.Drawing.Point(9, 277)
        Me.TBCodeID9.MaxLength = 3
        Me.TBCodeID9.Name = "TBCodeID9"
        Me.TBCodeID9.ReadOnly = True
        Me.TBCodeID9.Size = New System.Drawing.Size(63, 26)
        Me.TBCodeID9.TabIndex = 470
        Me.TBCodeID9.TabStop = False
        '
        'TBCodeID8
        '
        Me.TBCodeID8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCodeID8.Location = New System.Drawing.Point(9, 251)
        Me.TBCodeID8.MaxLength = 3
        Me.TBCodeID8.Name = "TBCodeID8"
        Me.TBCodeID8.ReadOnly = True
        Me.TBCodeID8.Size = New System.Drawing.Size(63, 26)
        Me.TBCodeID8.TabIndex = 469
        Me.TBCodeID8.TabStop = False
        '
        'TBCodeID7
        '
        Me.TBCodeID7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCodeID7.Location = New System.Drawing.Point(9, 225)
        Me.TBCodeID7.MaxLength = 3
        Me.TBCodeID7.Name = "TBCodeID7"
        Me.TBCodeID7.ReadOnly = True
        Me.TBCodeID7.Size = New System.Drawing.Size(63, 26)
        Me.TBCodeID7.TabIndex = 468
        Me.TBCodeID7.TabStop = False
        '
        'TBCodeID6
        '
        Me.TBCodeID6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCodeID6.Location = New System.Drawing.Point(9, 199)
        Me.TBCodeID6.MaxLength = 3
        Me.TBCodeID6.Name = "TBCodeID6"
        Me.TBCodeID6.ReadOnly = True
        Me.TBCodeID6.Size = New System.Drawing.Size(63, 26)
        Me.TBCodeID6.TabIndex = 467
        Me.TBCodeID6.TabStop = False
        '
        'TBCodeID5
        '
        Me.TBCodeID5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCodeID5.Location = New System.Drawing.Point(9, 173)
        Me.TBCodeID5.MaxLength = 3
        Me.TBCodeID5.Name = "TBCodeID5"
        Me.TBCodeID5.ReadOnly = True
        Me.TBCodeID5.Size = New System.Drawing.Size(63, 26)
        Me.TBCodeID5.TabIndex = 466
        Me.TBCodeID5.TabStop = False
        '
        'TBCodeID4
        '
        Me.TBCodeID4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCodeID4.Location = New System.Drawing.Point(9, 147)
        Me.TBCodeID4.MaxLength = 3
        Me.TBCodeID4.Name = "TBCodeID4"
        Me.TBCodeID4.ReadOnly = True
        Me.TBCodeID4.Size = New System.Drawing.Size(63, 26)
        Me.TBCodeID4.TabIndex = 465
        Me.TBCodeID4.TabStop = False
        '
        'TBCodeID3
        '
        Me.TBCodeID3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCodeID3.Location = New System.Drawing.Point(9, 121)
        Me.TBCodeID3.MaxLength = 3
        Me.TBCodeID3.Name = "TBCodeID3"
        Me.TBCodeID3.ReadOnly = True
        Me.TBCodeID3.Size = New System.Drawing.Size(63, 26)
        Me.TBCodeID3.TabIndex = 464
        Me.TBCodeID3.TabStop = False
        '
        'TBCodeID2
        '
        Me.TBCodeID2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCodeID2.Location = New System.Drawing.Point(9, 95)
        Me.TBCodeID2.MaxLength = 3
        Me.TBCodeID2.Name = "TBCodeID2"
        Me.TBCodeID2.ReadOnly = True
        Me.TBCodeID2.Size = New System.Drawing.Size(63, 26)
        Me.TBCodeID2.TabIndex = 463
        Me.TBCodeID2.TabStop = False
        '
        'TBCodeID1
        '
        Me.TBCodeID1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCodeID1.Location = New System.Drawing.Point(9, 69)
        Me.TBCodeID1.MaxLength = 3
        Me.TBCodeID1.Name = "TBCodeID1"
        Me.TBCodeID1.ReadOnly = True
        Me.TBCodeID1.Size = New System.Drawing.Size(63, 26)
        Me.TBCodeID1.TabIndex = 462
        Me.TBCodeID1.TabStop = False
        '
        'LaCodeMem
        '
        Me.LaCodeMem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaCodeMem.Location = New System.Drawing.Point(9, 24)
        Me.LaCodeMem.Name = "LaCodeMem"
        Me.LaCodeMem.Size = New System.Drawing.Size(63, 19)
        Me.LaCodeMem.TabIndex = 461
        Me.LaCodeMem.Text = "MEM"
        Me.LaCodeMem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TBCodeID0
        '
        Me.TBCodeID0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCodeID0.Location = New System.Drawing.Point(9, 43)
        Me.TBCodeID0.MaxLength = 3
        Me.TBCodeID0.Name = "TBCodeID0"
        Me.TBCodeID0.ReadOnly = True
        Me.TBCodeID0.Size = New System.Drawing.Size(63, 26)
        Me.TBCodeID0.TabIndex = 460
        Me.TBCodeID0.TabStop = False
        '
        'TBCode9
        '
        Me.TBCode9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCode9.Location = New System.Drawing.Point(84, 277)
        Me.TBCode9.MaxLength = 8
        Me.TBCode9.Name = "TBCode9"
        Me.TBCode9.Size = New System.Drawing.Size(89, 26)
        Me.TBCode9.TabIndex = 20
        '
        'TBCode8
        '
        Me.TBCode8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCode8.Location = New System.Drawing.Point(84, 251)
        Me.TBCode8.MaxLength = 8
        Me.TBCode8.Name = "TBCode8"
        Me.TBCode8.Size = New System.Drawing.Size(89, 26)
        Me.TBCode8.TabIndex = 18
        '
        'TBCode7
        '
        Me.TBCode7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCode7.Location = New System.Drawing.Point(84, 225)
        Me.TBCode7.MaxLength = 8
        Me.TBCode7.Name = "TBCode7"
        Me.TBCode7.Size = New System.Drawing.Size(89, 26)
        Me.TBCode7.TabIndex = 16
        '
        'TBCode6
        '
        Me.TBCode6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCode6.Location = New System.Drawing.Point(84, 199)
        Me.TBCode6.MaxLength = 8
        Me.TBCode6.Name = "TBCode6"
        Me.TBCode6.Size = New System.Drawing.Size(89, 26)
        Me.TBCode6.TabIndex = 13
        '
        'TBCode5
        '
        Me.TBCode5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCode5.Location = New System.Drawing.Point(84, 173)
        Me.TBCode5.MaxLength = 8
        Me.TBCode5.Name = "TBCode5"
        Me.TBCode5.Size = New System.Drawing.Size(89, 26)
        Me.TBCode5.TabIndex = 11
        '
        'TBCode4
        '
        Me.TBCode4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCode4.Location = New System.Drawing.Point(84, 147)
        Me.TBCode4.MaxLength = 8
        Me.TBCode4.Name = "TBCode4"
        Me.TBCode4.Size = New System.Drawing.Size(89, 26)
        Me.TBCode4.TabIndex = 9
        '
        'TBCode3
        '
        Me.TBCode3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCode3.Location = New System.Drawing.Point(84, 121)
        Me.TBCode3.MaxLength = 8
        Me.TBCode3.Name = "TBCode3"
        Me.TBCode3.Size = New System.Drawing.Size(89, 26)
        Me.TBCode3.TabIndex = 7
        '
        'TBCode2
        '
        Me.TBCode2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCode2.Location = New System.Drawing.Point(84, 95)
        Me.TBCode2.MaxLength = 8
        Me.TBCode2.Name = "TBCode2"
        Me.TBCode2.Size = New System.Drawing.Size(89, 26)
        Me.TBCode2.TabIndex = 5
        '
        'TBCode1
        '
        Me.TBCode1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCode1.Location = New System.Drawing.Point(84, 69)
        Me.TBCode1.MaxLength = 8
        Me.TBCode1.Name = "TBCode1"
        Me.TBCode1.Size = New System.Drawing.Size(89, 26)
        Me.TBCode1.TabIndex = 2
        '
        'TBCode0
        '
        Me.TBCode0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCode0.Location = New System.Drawing.Point(84, 43)
        Me.TBCode0.MaxLength = 8
        Me.TBCode0.Name = "TBCode0"
        Me.TBCode0.Size = New System.Drawing.Size(89, 26)
        Me.TBCode0.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.DarkGray
        Me.GroupBox5.Controls.Add(Me.LaCode1Name)
        Me.GroupBox5.Controls.Add(Me.BuFind1Name)
        Me.GroupBox5.Controls.Add(Me.TBCode10Name)
        Me.GroupBox5.Controls.Add(Me.LaCodeFound)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.BuFind1)
        Me.GroupBox5.Controls.Add(Me.LaCode1)
        Me.GroupBox5.Controls.Add(Me.TBCode10)
        Me.GroupBox5.Controls.Add(Me.LaFind1)
        Me.GroupBox5.Location = New System.Drawing.Point(515, 408)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(281, 151)
        Me.GroupBox5.TabIndex = 488
        Me.GroupBox5.TabStop = False
        '
        'LaCode1Name
        '
        Me.LaCode1Name.Location = New System.Drawing.Point(6, 57)
        Me.LaCode1Name.Name = "LaCode1Name"
        Me.LaCode1Name.Size = New System.Drawing.Size(70, 15)
        Me.LaCode1Name.TabIndex = 408
        Me.LaCode1Name.Text = "Name"
        Me.LaCode1Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BuFind1Name
        '
        Me.BuFind1Name.Image = My.Resources.Resources.Find16
        Me.BuFind1Name.Location = New System.Drawing.Point(242, 50)
        Me.BuFind1Name.Name = "BuFind1Name"
        Me.BuFind1Name.Size = New System.Drawing.Size(24, 26)
        Me.BuFind1Name.TabIndex = 407
        Me.BuFind1Name.TabStop = False
        Me.BuFind1Name.UseVisualStyleBackColor = True
        '
        'TBCode10Name
        '
        Me.TBCode10Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBCode10Name.Location = New System.Drawing.Point(81, 52)
        Me.TBCode10Name.MaxLength = 16
        Me.TBCode10Name.Name = "TBCode10Name"
        Me.TBCode10Name.Size = New System.Drawing.Size(156, 23)
        Me.TBCode10Name.TabIndex = 406
        Me.TBCode10Name.TabStop = False
        '
        'LaCodeFound
        '
        Me.LaCodeFound.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaCodeFound.ForeColor = System.Drawing.Color.Black
        Me.LaCodeFound.Location = New System.Drawing.Point(5, 111)
        Me.LaCodeFound.Name = "LaCodeFound"
        Me.LaCodeFound.Size = New System.Drawing.Size(270, 28)
        Me.LaCodeFound.TabIndex = 403
        Me.LaCodeFound.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(317, 35)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(285, 26)
        Me.Label31.TabIndex = 402
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BuFind1
        '
        Me.BuFind1.Image = My.Resources.Resources.Find16
        Me.BuFind1.Location = New System.Drawing.Point(242, 80)
        Me.BuFind1.Name = "BuFind1"
        Me.BuFind1.Size = New System.Drawing.Size(24, 26)
        Me.BuFind1.TabIndex = 401
        Me.BuFind1.TabStop = False
        Me.BuFind1.UseVisualStyleBackColor = True
        '
        'LaCode1
        '
        Me.LaCode1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaCode1.Location = New System.Drawing.Point(6, 87)
        Me.LaCode1.Name = "LaCode1"
        Me.LaCode1.Size = New System.Drawing.Size(69, 17)
        Me.LaCode1.TabIndex = 399
        Me.LaCode1.Text = "Code"
        Me.LaCode1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TBCode10
        '
        Me.TBCode10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TBCode10.Location = New System.Drawing.Point(81, 80)
        Me.TBCode10.MaxLength = 8
        Me.TBCode10.Name = "TBCode10"
        Me.TBCode10.Size = New System.Drawing.Size(156, 26)
        Me.TBCode10.TabIndex = 397
        Me.TBCode10.TabStop = False
        '
        'LaFind1
        '
        Me.LaFind1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaFind1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaFind1.Location = New System.Drawing.Point(6, 9)
        Me.LaFind1.Name = "LaFind1"
        Me.LaFind1.Size = New System.Drawing.Size(269, 29)
        Me.LaFind1.TabIndex = 355
        Me.LaFind1.Text = "FIND"
        Me.LaFind1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabEvents
        '
        Me.TabEvents.BackColor = System.Drawing.Color.White
        Me.TabEvents.Controls.Add(Me.TableLayoutPanel1)
        Me.TabEvents.Location = New System.Drawing.Point(4, 22)
        Me.TabEvents.Name = "TabEvents"
        Me.TabEvents.Padding = New System.Windows.Forms.Padding(3)
        Me.TabEvents.Size = New System.Drawing.Size(812, 601)
        Me.TabEvents.TabIndex = 5
        Me.TabEvents.Text = "Events"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.DataGridView1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 90.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(806, 595)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EventView, Me.DataView, Me.DateView, Me.TimeView})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(800, 529)
        Me.DataGridView1.TabIndex = 0
        '
        'EventView
        '
        Me.EventView.DividerWidth = 1
        Me.EventView.HeaderText = "Event"
        Me.EventView.Name = "EventView"
        Me.EventView.ReadOnly = True
        Me.EventView.Width = 400
        '
        'DataView
        '
        Me.DataView.DividerWidth = 1
        Me.DataView.HeaderText = "Data"
        Me.DataView.Name = "DataView"
        Me.DataView.ReadOnly = True
        Me.DataView.Width = 150
        '
        'DateView
        '
        Me.DateView.DividerWidth = 1
        Me.DateView.HeaderText = "Date"
        Me.DateView.Name = "DateView"
        Me.DateView.ReadOnly = True
        Me.DateView.Width = 90
        '
        'TimeView
        '
        Me.TimeView.DividerWidth = 1
        Me.TimeView.HeaderText = "Time"
        Me.TimeView.Name = "TimeView"
        Me.TimeView.ReadOnly = True
        Me.TimeView.Width = 90
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel2.ColumnCount = 7
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.Controls.Add(Me.BuClearSearch, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BuLoadEventXML, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BuEventDownload, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BuEventPrint, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BuEventSearch, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BuExportEvents, 5, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 538)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(800, 54)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'BuClearSearch
        '
        Me.BuClearSearch.Location = New System.Drawing.Point(403, 3)
        Me.BuClearSearch.Name = "BuClearSearch"
        Me.BuClearSearch.Size = New System.Drawing.Size(90, 23)
        Me.BuClearSearch.TabIndex = 5
        Me.BuClearSearch.Text = "RESET"
        Me.BuClearSearch.UseVisualStyleBackColor = True
        '
        'BuLoadEventXML
        '
        Me.BuLoadEventXML.Location = New System.Drawing.Point(3, 3)
        Me.BuLoadEventXML.Name = "BuLoadEventXML"
        Me.BuLoadEventXML.Size = New System.Drawing.Size(90, 23)
        Me.BuLoadEventXML.TabIndex = 0
        Me.BuLoadEventXML.Text = "OPEN"
        Me.BuLoadEventXML.UseVisualStyleBackColor = True
        '
        'BuEventDownload
        '
        Me.BuEventDownload.Location = New System.Drawing.Point(103, 3)
        Me.BuEventDownload.Name = "BuEventDownload"
        Me.BuEventDownload.Size = New System.Drawing.Size(90, 23)
        Me.BuEventDownload.TabIndex = 1
        Me.BuEventDownload.Text = "DOWNLOAD"
        Me.BuEventDownload.UseVisualStyleBackColor = True
        '
        'BuEventPrint
        '
        Me.BuEventPrint.Location = New System.Drawing.Point(203, 3)
        Me.BuEventPrint.Name = "BuEventPrint"
        Me.BuEventPrint.Size = New System.Drawing.Size(90, 23)
        Me.BuEventPrint.TabIndex = 2
        Me.BuEventPrint.Text = "PRINT"
        Me.BuEventPrint.UseVisualStyleBackColor = True
        '
        'BuEventSearch
        '
        Me.BuEventSearch.Location = New System.Drawing.Point(303, 3)
        Me.BuEventSearch.Name = "BuEventSearch"
        Me.BuEventSearch.Size = New System.Drawing.Size(90, 23)
        Me.BuEventSearch.TabIndex = 3
        Me.BuEventSearch.Text = "SEARCH"
        Me.BuEventSearch.UseVisualStyleBackColor = True
        '
        'BuExportEvents
        '
        Me.BuExportEvents.Location = New System.Drawing.Point(503, 3)
        Me.BuExportEvents.Name = "BuExportEvents"
        Me.BuExportEvents.Size = New System.Drawing.Size(90, 23)
        Me.BuExportEvents.TabIndex = 6
        Me.BuExportEvents.Text = "EXPORT"
        Me.BuExportEvents.UseVisualStyleBackColor = True
        '
        'TabEntrances
        '
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP2Name8)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP2Name10)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP2Name9)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP2Name14)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP2Name13)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP2Name12)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP2Name11)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP3Name9)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP3Name10)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP3Name11)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP3Name12)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP3Name13)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP3Name14)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP3Name15)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP2Name15)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP3Name6)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP3Name7)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP3Name8)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP3Name2)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP3Name3)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP3Name4)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP3Name5)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP3Name1)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP2Name5)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP2Name6)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP2Name7)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP2Name2)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP2Name3)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP2Name4)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP1Name1)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP1Name2)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP1Name3)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP1Name4)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP1Name5)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP1Name6)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP1Name7)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP1Name8)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP1Name9)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP1Name10)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP1Name11)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP1Name12)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP1Name13)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP1Name14)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP1Name15)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP2Name1)
        Me.TabEntrances.Controls.Add(Me.LaOutput1Name)
        Me.TabEntrances.Controls.Add(Me.LaOutput2Name)
        Me.TabEntrances.Controls.Add(Me.LaOutput3Name)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP3Name0)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP2Name0)
        Me.TabEntrances.Controls.Add(Me.TBEntranceOP1Name0)
        Me.TabEntrances.Controls.Add(Me.Label50)
        Me.TabEntrances.Controls.Add(Me.Label49)
        Me.TabEntrances.Controls.Add(Me.Label48)
        Me.TabEntrances.Controls.Add(Me.Label47)
        Me.TabEntrances.Controls.Add(Me.Label45)
        Me.TabEntrances.Controls.Add(Me.Label44)
        Me.TabEntrances.Controls.Add(Me.Label43)
        Me.TabEntrances.Controls.Add(Me.Label42)
        Me.TabEntrances.Controls.Add(Me.Label41)
        Me.TabEntrances.Controls.Add(Me.Label40)
        Me.TabEntrances.Controls.Add(Me.Label39)
        Me.TabEntrances.Controls.Add(Me.Label38)
        Me.TabEntrances.Controls.Add(Me.Label37)
        Me.TabEntrances.Controls.Add(Me.Label36)
        Me.TabEntrances.Controls.Add(Me.Label35)
        Me.TabEntrances.Controls.Add(Me.Label34)
        Me.TabEntrances.Controls.Add(Me.TBEntranceName10)
        Me.TabEntrances.Controls.Add(Me.TBEntranceName11)
        Me.TabEntrances.Controls.Add(Me.TBEntranceName12)
        Me.TabEntrances.Controls.Add(Me.TBEntranceName13)
        Me.TabEntrances.Controls.Add(Me.TBEntranceName14)
        Me.TabEntrances.Controls.Add(Me.TBEntranceName15)
        Me.TabEntrances.Controls.Add(Me.LaEntranceNames)
        Me.TabEntrances.Controls.Add(Me.TBEntranceName0)
        Me.TabEntrances.Controls.Add(Me.TBEntranceName9)
        Me.TabEntrances.Controls.Add(Me.TBEntranceName1)
        Me.TabEntrances.Controls.Add(Me.TBEntranceName8)
        Me.TabEntrances.Controls.Add(Me.TBEntranceName2)
        Me.TabEntrances.Controls.Add(Me.TBEntranceName7)
        Me.TabEntrances.Controls.Add(Me.TBEntranceName3)
        Me.TabEntrances.Controls.Add(Me.TBEntranceName6)
        Me.TabEntrances.Controls.Add(Me.TBEntranceName4)
        Me.TabEntrances.Controls.Add(Me.TBEntranceName5)
        Me.TabEntrances.Location = New System.Drawing.Point(4, 22)
        Me.TabEntrances.Margin = New System.Windows.Forms.Padding(2)
        Me.TabEntrances.Name = "TabEntrances"
        Me.TabEntrances.Size = New System.Drawing.Size(812, 601)
        Me.TabEntrances.TabIndex = 11
        Me.TabEntrances.Text = "Entrance Names"
        Me.TabEntrances.UseVisualStyleBackColor = True
        '
        'TBEntranceOP2Name8
        '
        Me.TBEntranceOP2Name8.Location = New System.Drawing.Point(412, 232)
        Me.TBEntranceOP2Name8.MaxLength = 16
        Me.TBEntranceOP2Name8.Name = "TBEntranceOP2Name8"
        Me.TBEntranceOP2Name8.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP2Name8.TabIndex = 35
        '
        'TBEntranceOP2Name10
        '
        Me.TBEntranceOP2Name10.Location = New System.Drawing.Point(412, 280)
        Me.TBEntranceOP2Name10.MaxLength = 16
        Me.TBEntranceOP2Name10.Name = "TBEntranceOP2Name10"
        Me.TBEntranceOP2Name10.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP2Name10.TabIndex = 43
        '
        'TBEntranceOP2Name9
        '
        Me.TBEntranceOP2Name9.Location = New System.Drawing.Point(412, 256)
        Me.TBEntranceOP2Name9.MaxLength = 16
        Me.TBEntranceOP2Name9.Name = "TBEntranceOP2Name9"
        Me.TBEntranceOP2Name9.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP2Name9.TabIndex = 39
        '
        'TBEntranceOP2Name14
        '
        Me.TBEntranceOP2Name14.Location = New System.Drawing.Point(412, 378)
        Me.TBEntranceOP2Name14.MaxLength = 16
        Me.TBEntranceOP2Name14.Name = "TBEntranceOP2Name14"
        Me.TBEntranceOP2Name14.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP2Name14.TabIndex = 60
        '
        'TBEntranceOP2Name13
        '
        Me.TBEntranceOP2Name13.Location = New System.Drawing.Point(412, 353)
        Me.TBEntranceOP2Name13.MaxLength = 16
        Me.TBEntranceOP2Name13.Name = "TBEntranceOP2Name13"
        Me.TBEntranceOP2Name13.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP2Name13.TabIndex = 56
        '
        'TBEntranceOP2Name12
        '
        Me.TBEntranceOP2Name12.Location = New System.Drawing.Point(412, 329)
        Me.TBEntranceOP2Name12.MaxLength = 16
        Me.TBEntranceOP2Name12.Name = "TBEntranceOP2Name12"
        Me.TBEntranceOP2Name12.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP2Name12.TabIndex = 51
        '
        'TBEntranceOP2Name11
        '
        Me.TBEntranceOP2Name11.Location = New System.Drawing.Point(412, 305)
        Me.TBEntranceOP2Name11.MaxLength = 16
        Me.TBEntranceOP2Name11.Name = "TBEntranceOP2Name11"
        Me.TBEntranceOP2Name11.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP2Name11.TabIndex = 47
        '
        'TBEntranceOP3Name9
        '
        Me.TBEntranceOP3Name9.Location = New System.Drawing.Point(600, 256)
        Me.TBEntranceOP3Name9.MaxLength = 16
        Me.TBEntranceOP3Name9.Name = "TBEntranceOP3Name9"
        Me.TBEntranceOP3Name9.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP3Name9.TabIndex = 40
        '
        'TBEntranceOP3Name10
        '
        Me.TBEntranceOP3Name10.Location = New System.Drawing.Point(600, 280)
        Me.TBEntranceOP3Name10.MaxLength = 16
        Me.TBEntranceOP3Name10.Name = "TBEntranceOP3Name10"
        Me.TBEntranceOP3Name10.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP3Name10.TabIndex = 44
        '
        'TBEntranceOP3Name11
        '
        Me.TBEntranceOP3Name11.Location = New System.Drawing.Point(600, 305)
        Me.TBEntranceOP3Name11.MaxLength = 16
        Me.TBEntranceOP3Name11.Name = "TBEntranceOP3Name11"
        Me.TBEntranceOP3Name11.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP3Name11.TabIndex = 48
        '
        'TBEntranceOP3Name12
        '
        Me.TBEntranceOP3Name12.Location = New System.Drawing.Point(600, 329)
        Me.TBEntranceOP3Name12.MaxLength = 16
        Me.TBEntranceOP3Name12.Name = "TBEntranceOP3Name12"
        Me.TBEntranceOP3Name12.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP3Name12.TabIndex = 52
        '
        'TBEntranceOP3Name13
        '
        Me.TBEntranceOP3Name13.Location = New System.Drawing.Point(600, 353)
        Me.TBEntranceOP3Name13.MaxLength = 16
        Me.TBEntranceOP3Name13.Name = "TBEntranceOP3Name13"
        Me.TBEntranceOP3Name13.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP3Name13.TabIndex = 57
        '
        'TBEntranceOP3Name14
        '
        Me.TBEntranceOP3Name14.Location = New System.Drawing.Point(600, 378)
        Me.TBEntranceOP3Name14.MaxLength = 16
        Me.TBEntranceOP3Name14.Name = "TBEntranceOP3Name14"
        Me.TBEntranceOP3Name14.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP3Name14.TabIndex = 61
        '
        'TBEntranceOP3Name15
        '
        Me.TBEntranceOP3Name15.Location = New System.Drawing.Point(600, 402)
        Me.TBEntranceOP3Name15.MaxLength = 16
        Me.TBEntranceOP3Name15.Name = "TBEntranceOP3Name15"
        Me.TBEntranceOP3Name15.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP3Name15.TabIndex = 65
        '
        'TBEntranceOP2Name15
        '
        Me.TBEntranceOP2Name15.Location = New System.Drawing.Point(412, 402)
        Me.TBEntranceOP2Name15.MaxLength = 16
        Me.TBEntranceOP2Name15.Name = "TBEntranceOP2Name15"
        Me.TBEntranceOP2Name15.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP2Name15.TabIndex = 64
        '
        'TBEntranceOP3Name6
        '
        Me.TBEntranceOP3Name6.Location = New System.Drawing.Point(600, 183)
        Me.TBEntranceOP3Name6.MaxLength = 16
        Me.TBEntranceOP3Name6.Name = "TBEntranceOP3Name6"
        Me.TBEntranceOP3Name6.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP3Name6.TabIndex = 28
        '
        'TBEntranceOP3Name7
        '
        Me.TBEntranceOP3Name7.Location = New System.Drawing.Point(600, 207)
        Me.TBEntranceOP3Name7.MaxLength = 16
        Me.TBEntranceOP3Name7.Name = "TBEntranceOP3Name7"
        Me.TBEntranceOP3Name7.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP3Name7.TabIndex = 32
        '
        'TBEntranceOP3Name8
        '
        Me.TBEntranceOP3Name8.Location = New System.Drawing.Point(600, 232)
        Me.TBEntranceOP3Name8.MaxLength = 16
        Me.TBEntranceOP3Name8.Name = "TBEntranceOP3Name8"
        Me.TBEntranceOP3Name8.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP3Name8.TabIndex = 36
        '
        'TBEntranceOP3Name2
        '
        Me.TBEntranceOP3Name2.Location = New System.Drawing.Point(600, 85)
        Me.TBEntranceOP3Name2.MaxLength = 16
        Me.TBEntranceOP3Name2.Name = "TBEntranceOP3Name2"
        Me.TBEntranceOP3Name2.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP3Name2.TabIndex = 12
        '
        'TBEntranceOP3Name3
        '
        Me.TBEntranceOP3Name3.Location = New System.Drawing.Point(600, 110)
        Me.TBEntranceOP3Name3.MaxLength = 16
        Me.TBEntranceOP3Name3.Name = "TBEntranceOP3Name3"
        Me.TBEntranceOP3Name3.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP3Name3.TabIndex = 16
        '
        'TBEntranceOP3Name4
        '
        Me.TBEntranceOP3Name4.Location = New System.Drawing.Point(600, 134)
        Me.TBEntranceOP3Name4.MaxLength = 16
        Me.TBEntranceOP3Name4.Name = "TBEntranceOP3Name4"
        Me.TBEntranceOP3Name4.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP3Name4.TabIndex = 20
        '
        'TBEntranceOP3Name5
        '
        Me.TBEntranceOP3Name5.Location = New System.Drawing.Point(600, 158)
        Me.TBEntranceOP3Name5.MaxLength = 16
        Me.TBEntranceOP3Name5.Name = "TBEntranceOP3Name5"
        Me.TBEntranceOP3Name5.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP3Name5.TabIndex = 24
        '
        'TBEntranceOP3Name1
        '
        Me.TBEntranceOP3Name1.Location = New System.Drawing.Point(600, 61)
        Me.TBEntranceOP3Name1.MaxLength = 16
        Me.TBEntranceOP3Name1.Name = "TBEntranceOP3Name1"
        Me.TBEntranceOP3Name1.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP3Name1.TabIndex = 8
        '
        'TBEntranceOP2Name5
        '
        Me.TBEntranceOP2Name5.Location = New System.Drawing.Point(412, 158)
        Me.TBEntranceOP2Name5.MaxLength = 16
        Me.TBEntranceOP2Name5.Name = "TBEntranceOP2Name5"
        Me.TBEntranceOP2Name5.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP2Name5.TabIndex = 23
        '
        'TBEntranceOP2Name6
        '
        Me.TBEntranceOP2Name6.Location = New System.Drawing.Point(412, 183)
        Me.TBEntranceOP2Name6.MaxLength = 16
        Me.TBEntranceOP2Name6.Name = "TBEntranceOP2Name6"
        Me.TBEntranceOP2Name6.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP2Name6.TabIndex = 27
        '
        'TBEntranceOP2Name7
        '
        Me.TBEntranceOP2Name7.Location = New System.Drawing.Point(412, 207)
        Me.TBEntranceOP2Name7.MaxLength = 16
        Me.TBEntranceOP2Name7.Name = "TBEntranceOP2Name7"
        Me.TBEntranceOP2Name7.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP2Name7.TabIndex = 31
        '
        'TBEntranceOP2Name2
        '
        Me.TBEntranceOP2Name2.Location = New System.Drawing.Point(412, 85)
        Me.TBEntranceOP2Name2.MaxLength = 16
        Me.TBEntranceOP2Name2.Name = "TBEntranceOP2Name2"
        Me.TBEntranceOP2Name2.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP2Name2.TabIndex = 11
        '
        'TBEntranceOP2Name3
        '
        Me.TBEntranceOP2Name3.Location = New System.Drawing.Point(412, 110)
        Me.TBEntranceOP2Name3.MaxLength = 16
        Me.TBEntranceOP2Name3.Name = "TBEntranceOP2Name3"
        Me.TBEntranceOP2Name3.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP2Name3.TabIndex = 15
        '
        'TBEntranceOP2Name4
        '
        Me.TBEntranceOP2Name4.Location = New System.Drawing.Point(412, 134)
        Me.TBEntranceOP2Name4.MaxLength = 16
        Me.TBEntranceOP2Name4.Name = "TBEntranceOP2Name4"
        Me.TBEntranceOP2Name4.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP2Name4.TabIndex = 19
        '
        'TBEntranceOP1Name1
        '
        Me.TBEntranceOP1Name1.Location = New System.Drawing.Point(225, 61)
        Me.TBEntranceOP1Name1.MaxLength = 16
        Me.TBEntranceOP1Name1.Name = "TBEntranceOP1Name1"
        Me.TBEntranceOP1Name1.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP1Name1.TabIndex = 6
        '
        'TBEntranceOP1Name2
        '
        Me.TBEntranceOP1Name2.Location = New System.Drawing.Point(225, 85)
        Me.TBEntranceOP1Name2.MaxLength = 16
        Me.TBEntranceOP1Name2.Name = "TBEntranceOP1Name2"
        Me.TBEntranceOP1Name2.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP1Name2.TabIndex = 10
        '
        'TBEntranceOP1Name3
        '
        Me.TBEntranceOP1Name3.Location = New System.Drawing.Point(225, 110)
        Me.TBEntranceOP1Name3.MaxLength = 16
        Me.TBEntranceOP1Name3.Name = "TBEntranceOP1Name3"
        Me.TBEntranceOP1Name3.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP1Name3.TabIndex = 14
        '
        'TBEntranceOP1Name4
        '
        Me.TBEntranceOP1Name4.Location = New System.Drawing.Point(225, 134)
        Me.TBEntranceOP1Name4.MaxLength = 16
        Me.TBEntranceOP1Name4.Name = "TBEntranceOP1Name4"
        Me.TBEntranceOP1Name4.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP1Name4.TabIndex = 18
        '
        'TBEntranceOP1Name5
        '
        Me.TBEntranceOP1Name5.Location = New System.Drawing.Point(225, 158)
        Me.TBEntranceOP1Name5.MaxLength = 16
        Me.TBEntranceOP1Name5.Name = "TBEntranceOP1Name5"
        Me.TBEntranceOP1Name5.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP1Name5.TabIndex = 22
        '
        'TBEntranceOP1Name6
        '
        Me.TBEntranceOP1Name6.Location = New System.Drawing.Point(225, 183)
        Me.TBEntranceOP1Name6.MaxLength = 16
        Me.TBEntranceOP1Name6.Name = "TBEntranceOP1Name6"
        Me.TBEntranceOP1Name6.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP1Name6.TabIndex = 26
        '
        'TBEntranceOP1Name7
        '
        Me.TBEntranceOP1Name7.Location = New System.Drawing.Point(225, 207)
        Me.TBEntranceOP1Name7.MaxLength = 16
        Me.TBEntranceOP1Name7.Name = "TBEntranceOP1Name7"
        Me.TBEntranceOP1Name7.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP1Name7.TabIndex = 30
        '
        'TBEntranceOP1Name8
        '
        Me.TBEntranceOP1Name8.Location = New System.Drawing.Point(225, 232)
        Me.TBEntranceOP1Name8.MaxLength = 16
        Me.TBEntranceOP1Name8.Name = "TBEntranceOP1Name8"
        Me.TBEntranceOP1Name8.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP1Name8.TabIndex = 34
        '
        'TBEntranceOP1Name9
        '
        Me.TBEntranceOP1Name9.Location = New System.Drawing.Point(225, 256)
        Me.TBEntranceOP1Name9.MaxLength = 16
        Me.TBEntranceOP1Name9.Name = "TBEntranceOP1Name9"
    End Sub

End Class
