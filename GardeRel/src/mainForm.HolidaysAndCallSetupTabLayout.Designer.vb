Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mainForm))
        Me.CBFA_Th1.Location = New System.Drawing.Point(259, 52)
        Me.CBFA_Th1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Th1.Name = "CBFA_Th1"
        Me.CBFA_Th1.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Th1.TabIndex = 43
        Me.CBFA_Th1.UseVisualStyleBackColor = True
        '
        'CBFA_We1
        '
        Me.CBFA_We1.AutoSize = True
        Me.CBFA_We1.Checked = True
        Me.CBFA_We1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_We1.Location = New System.Drawing.Point(234, 52)
        Me.CBFA_We1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_We1.Name = "CBFA_We1"
        Me.CBFA_We1.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_We1.TabIndex = 42
        Me.CBFA_We1.UseVisualStyleBackColor = True
        '
        'CBFA_Tu1
        '
        Me.CBFA_Tu1.AutoSize = True
        Me.CBFA_Tu1.Checked = True
        Me.CBFA_Tu1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Tu1.Location = New System.Drawing.Point(209, 52)
        Me.CBFA_Tu1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Tu1.Name = "CBFA_Tu1"
        Me.CBFA_Tu1.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Tu1.TabIndex = 41
        Me.CBFA_Tu1.UseVisualStyleBackColor = True
        '
        'CBFA_Mo1
        '
        Me.CBFA_Mo1.AutoSize = True
        Me.CBFA_Mo1.Checked = True
        Me.CBFA_Mo1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Mo1.Location = New System.Drawing.Point(183, 52)
        Me.CBFA_Mo1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Mo1.Name = "CBFA_Mo1"
        Me.CBFA_Mo1.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Mo1.TabIndex = 40
        Me.CBFA_Mo1.UseVisualStyleBackColor = True
        '
        'CBFA_Su1
        '
        Me.CBFA_Su1.AutoSize = True
        Me.CBFA_Su1.Checked = True
        Me.CBFA_Su1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Su1.Location = New System.Drawing.Point(157, 52)
        Me.CBFA_Su1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Su1.Name = "CBFA_Su1"
        Me.CBFA_Su1.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Su1.TabIndex = 39
        Me.CBFA_Su1.UseVisualStyleBackColor = True
        '
        'TimeFAON1
        '
        Me.TimeFAON1.CustomFormat = "HH:mm"
        Me.TimeFAON1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeFAON1.Location = New System.Drawing.Point(26, 48)
        Me.TimeFAON1.Name = "TimeFAON1"
        Me.TimeFAON1.ShowUpDown = True
        Me.TimeFAON1.Size = New System.Drawing.Size(50, 20)
        Me.TimeFAON1.TabIndex = 37
        Me.TimeFAON1.Value = New Date(2011, 3, 24, 0, 0, 0, 0)
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 50)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(13, 13)
        Me.Label13.TabIndex = 36
        Me.Label13.Text = "1"
        '
        'TimeFAOFF1
        '
        Me.TimeFAOFF1.CustomFormat = "HH:mm"
        Me.TimeFAOFF1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeFAOFF1.Location = New System.Drawing.Point(93, 48)
        Me.TimeFAOFF1.Name = "TimeFAOFF1"
        Me.TimeFAOFF1.ShowUpDown = True
        Me.TimeFAOFF1.Size = New System.Drawing.Size(50, 20)
        Me.TimeFAOFF1.TabIndex = 38
        Me.TimeFAOFF1.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'LaFAMom
        '
        Me.LaFAMom.Location = New System.Drawing.Point(539, 15)
        Me.LaFAMom.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaFAMom.Name = "LaFAMom"
        Me.LaFAMom.Size = New System.Drawing.Size(91, 14)
        Me.LaFAMom.TabIndex = 33
        Me.LaFAMom.Text = "MOMENTARY"
        Me.LaFAMom.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaFALatch
        '
        Me.LaFALatch.Location = New System.Drawing.Point(462, 15)
        Me.LaFALatch.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaFALatch.Name = "LaFALatch"
        Me.LaFALatch.Size = New System.Drawing.Size(91, 14)
        Me.LaFALatch.TabIndex = 31
        Me.LaFALatch.Text = "LATCH"
        Me.LaFALatch.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaFAOutput
        '
        Me.LaFAOutput.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaFAOutput.Location = New System.Drawing.Point(371, 15)
        Me.LaFAOutput.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaFAOutput.Name = "LaFAOutput"
        Me.LaFAOutput.Size = New System.Drawing.Size(91, 14)
        Me.LaFAOutput.TabIndex = 29
        Me.LaFAOutput.Text = "OUTPUT"
        Me.LaFAOutput.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBFAOutput0
        '
        Me.CBFAOutput0.FormattingEnabled = True
        Me.CBFAOutput0.Location = New System.Drawing.Point(371, 31)
        Me.CBFAOutput0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFAOutput0.Name = "CBFAOutput0"
        Me.CBFAOutput0.Size = New System.Drawing.Size(92, 21)
        Me.CBFAOutput0.TabIndex = 28
        '
        'LaFASa
        '
        Me.LaFASa.AutoSize = True
        Me.LaFASa.Location = New System.Drawing.Point(308, 15)
        Me.LaFASa.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaFASa.Name = "LaFASa"
        Me.LaFASa.Size = New System.Drawing.Size(20, 13)
        Me.LaFASa.TabIndex = 27
        Me.LaFASa.Text = "Sa"
        Me.LaFASa.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaFAFr
        '
        Me.LaFAFr.AutoSize = True
        Me.LaFAFr.Location = New System.Drawing.Point(283, 15)
        Me.LaFAFr.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaFAFr.Name = "LaFAFr"
        Me.LaFAFr.Size = New System.Drawing.Size(16, 13)
        Me.LaFAFr.TabIndex = 26
        Me.LaFAFr.Text = "Fr"
        Me.LaFAFr.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaFATh
        '
        Me.LaFATh.AutoSize = True
        Me.LaFATh.Location = New System.Drawing.Point(257, 15)
        Me.LaFATh.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaFATh.Name = "LaFATh"
        Me.LaFATh.Size = New System.Drawing.Size(20, 13)
        Me.LaFATh.TabIndex = 25
        Me.LaFATh.Text = "Th"
        Me.LaFATh.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaFAWe
        '
        Me.LaFAWe.AutoSize = True
        Me.LaFAWe.Location = New System.Drawing.Point(232, 15)
        Me.LaFAWe.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaFAWe.Name = "LaFAWe"
        Me.LaFAWe.Size = New System.Drawing.Size(24, 13)
        Me.LaFAWe.TabIndex = 24
        Me.LaFAWe.Text = "We"
        Me.LaFAWe.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaFATu
        '
        Me.LaFATu.AutoSize = True
        Me.LaFATu.Location = New System.Drawing.Point(206, 15)
        Me.LaFATu.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaFATu.Name = "LaFATu"
        Me.LaFATu.Size = New System.Drawing.Size(20, 13)
        Me.LaFATu.TabIndex = 23
        Me.LaFATu.Text = "Tu"
        Me.LaFATu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaFAMo
        '
        Me.LaFAMo.AutoSize = True
        Me.LaFAMo.Location = New System.Drawing.Point(179, 15)
        Me.LaFAMo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaFAMo.Name = "LaFAMo"
        Me.LaFAMo.Size = New System.Drawing.Size(22, 13)
        Me.LaFAMo.TabIndex = 22
        Me.LaFAMo.Text = "Mo"
        Me.LaFAMo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaFASu
        '
        Me.LaFASu.AutoSize = True
        Me.LaFASu.Location = New System.Drawing.Point(155, 15)
        Me.LaFASu.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaFASu.Name = "LaFASu"
        Me.LaFASu.Size = New System.Drawing.Size(20, 13)
        Me.LaFASu.TabIndex = 21
        Me.LaFASu.Text = "Su"
        Me.LaFASu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBFA_Sa0
        '
        Me.CBFA_Sa0.AutoSize = True
        Me.CBFA_Sa0.Checked = True
        Me.CBFA_Sa0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Sa0.Location = New System.Drawing.Point(311, 33)
        Me.CBFA_Sa0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Sa0.Name = "CBFA_Sa0"
        Me.CBFA_Sa0.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Sa0.TabIndex = 20
        Me.CBFA_Sa0.UseVisualStyleBackColor = True
        '
        'CBFA_Fr0
        '
        Me.CBFA_Fr0.AutoSize = True
        Me.CBFA_Fr0.Checked = True
        Me.CBFA_Fr0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Fr0.Location = New System.Drawing.Point(285, 33)
        Me.CBFA_Fr0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Fr0.Name = "CBFA_Fr0"
        Me.CBFA_Fr0.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Fr0.TabIndex = 19
        Me.CBFA_Fr0.UseVisualStyleBackColor = True
        '
        'CBFA_Th0
        '
        Me.CBFA_Th0.AutoSize = True
        Me.CBFA_Th0.Checked = True
        Me.CBFA_Th0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Th0.Location = New System.Drawing.Point(259, 33)
        Me.CBFA_Th0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Th0.Name = "CBFA_Th0"
        Me.CBFA_Th0.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Th0.TabIndex = 18
        Me.CBFA_Th0.UseVisualStyleBackColor = True
        '
        'CBFA_We0
        '
        Me.CBFA_We0.AutoSize = True
        Me.CBFA_We0.Checked = True
        Me.CBFA_We0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_We0.Location = New System.Drawing.Point(234, 33)
        Me.CBFA_We0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_We0.Name = "CBFA_We0"
        Me.CBFA_We0.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_We0.TabIndex = 17
        Me.CBFA_We0.UseVisualStyleBackColor = True
        '
        'CBFA_Tu0
        '
        Me.CBFA_Tu0.AutoSize = True
        Me.CBFA_Tu0.Checked = True
        Me.CBFA_Tu0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Tu0.Location = New System.Drawing.Point(209, 33)
        Me.CBFA_Tu0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Tu0.Name = "CBFA_Tu0"
        Me.CBFA_Tu0.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Tu0.TabIndex = 16
        Me.CBFA_Tu0.UseVisualStyleBackColor = True
        '
        'CBFA_Mo0
        '
        Me.CBFA_Mo0.AutoSize = True
        Me.CBFA_Mo0.Checked = True
        Me.CBFA_Mo0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Mo0.Location = New System.Drawing.Point(183, 33)
        Me.CBFA_Mo0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Mo0.Name = "CBFA_Mo0"
        Me.CBFA_Mo0.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Mo0.TabIndex = 15
        Me.CBFA_Mo0.UseVisualStyleBackColor = True
        '
        'CBFA_Su0
        '
        Me.CBFA_Su0.AutoSize = True
        Me.CBFA_Su0.Checked = True
        Me.CBFA_Su0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Su0.Location = New System.Drawing.Point(157, 33)
        Me.CBFA_Su0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Su0.Name = "CBFA_Su0"
        Me.CBFA_Su0.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Su0.TabIndex = 14
        Me.CBFA_Su0.UseVisualStyleBackColor = True
        '
        'TimeFAON0
        '
        Me.TimeFAON0.CustomFormat = "HH:mm"
        Me.TimeFAON0.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeFAON0.Location = New System.Drawing.Point(26, 28)
        Me.TimeFAON0.Name = "TimeFAON0"
        Me.TimeFAON0.ShowUpDown = True
        Me.TimeFAON0.Size = New System.Drawing.Size(50, 20)
        Me.TimeFAON0.TabIndex = 10
        Me.TimeFAON0.Value = New Date(2011, 3, 24, 0, 0, 0, 0)
        '
        'LaFAOFF
        '
        Me.LaFAOFF.AutoSize = True
        Me.LaFAOFF.Location = New System.Drawing.Point(101, 15)
        Me.LaFAOFF.Name = "LaFAOFF"
        Me.LaFAOFF.Size = New System.Drawing.Size(27, 13)
        Me.LaFAOFF.TabIndex = 13
        Me.LaFAOFF.Text = "OFF"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 31)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(13, 13)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "0"
        '
        'LaFAON
        '
        Me.LaFAON.AutoSize = True
        Me.LaFAON.Location = New System.Drawing.Point(34, 15)
        Me.LaFAON.Name = "LaFAON"
        Me.LaFAON.Size = New System.Drawing.Size(23, 13)
        Me.LaFAON.TabIndex = 12
        Me.LaFAON.Text = "ON"
        '
        'TimeFAOFF0
        '
        Me.TimeFAOFF0.CustomFormat = "HH:mm"
        Me.TimeFAOFF0.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeFAOFF0.Location = New System.Drawing.Point(93, 28)
        Me.TimeFAOFF0.Name = "TimeFAOFF0"
        Me.TimeFAOFF0.ShowUpDown = True
        Me.TimeFAOFF0.Size = New System.Drawing.Size(50, 20)
        Me.TimeFAOFF0.TabIndex = 11
        Me.TimeFAOFF0.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'TBHolidays
        '
        Me.TBHolidays.Controls.Add(Me.LaHolidays)
        Me.TBHolidays.Controls.Add(Me.BuRemoveOldHolidays)
        Me.TBHolidays.Controls.Add(Me.LBHolidays)
        Me.TBHolidays.Controls.Add(Me.MCHolidays)
        Me.TBHolidays.Location = New System.Drawing.Point(4, 22)
        Me.TBHolidays.Name = "TBHolidays"
        Me.TBHolidays.Size = New System.Drawing.Size(812, 601)
        Me.TBHolidays.TabIndex = 12
        Me.TBHolidays.Text = "Holidays"
        Me.TBHolidays.UseVisualStyleBackColor = True
        '
        'LaHolidays
        '
        Me.LaHolidays.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaHolidays.ForeColor = System.Drawing.Color.Gray
        Me.LaHolidays.Location = New System.Drawing.Point(268, 120)
        Me.LaHolidays.Name = "LaHolidays"
        Me.LaHolidays.Size = New System.Drawing.Size(227, 66)
        Me.LaHolidays.TabIndex = 22
        Me.LaHolidays.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BuRemoveOldHolidays
        '
        Me.BuRemoveOldHolidays.Location = New System.Drawing.Point(269, 375)
        Me.BuRemoveOldHolidays.Name = "BuRemoveOldHolidays"
        Me.BuRemoveOldHolidays.Size = New System.Drawing.Size(227, 23)
        Me.BuRemoveOldHolidays.TabIndex = 21
        Me.BuRemoveOldHolidays.Text = "RemoveOldHolidays"
        Me.BuRemoveOldHolidays.UseVisualStyleBackColor = True
        '
        'LBHolidays
        '
        Me.LBHolidays.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBHolidays.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LBHolidays.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBHolidays.ForeColor = System.Drawing.Color.Gray
        Me.LBHolidays.FormattingEnabled = True
        Me.LBHolidays.ItemHeight = 16
        Me.LBHolidays.Location = New System.Drawing.Point(671, 17)
        Me.LBHolidays.Name = "LBHolidays"
        Me.LBHolidays.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.LBHolidays.Size = New System.Drawing.Size(133, 464)
        Me.LBHolidays.TabIndex = 20
        '
        'MCHolidays
        '
        Me.MCHolidays.FirstDayOfWeek = System.Windows.Forms.Day.Sunday
        Me.MCHolidays.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MCHolidays.Location = New System.Drawing.Point(268, 201)
        Me.MCHolidays.MaxDate = New Date(2098, 12, 31, 0, 0, 0, 0)
        Me.MCHolidays.MaxSelectionCount = 1
        Me.MCHolidays.MinDate = New Date(2023, 1, 1, 0, 0, 0, 0)
        Me.MCHolidays.Name = "MCHolidays"
        Me.MCHolidays.TabIndex = 18
        '
        'callSetupTabPage
        '
        Me.callSetupTabPage.BackColor = System.Drawing.Color.White
        Me.callSetupTabPage.Controls.Add(Me.BuUpdateApt9)
        Me.callSetupTabPage.Controls.Add(Me.BuUpdateApt8)
        Me.callSetupTabPage.Controls.Add(Me.BuUpdateApt7)
        Me.callSetupTabPage.Controls.Add(Me.BuUpdateApt6)
        Me.callSetupTabPage.Controls.Add(Me.BuUpdateApt5)
        Me.callSetupTabPage.Controls.Add(Me.BuUpdateApt4)
        Me.callSetupTabPage.Controls.Add(Me.BuUpdateApt3)
        Me.callSetupTabPage.Controls.Add(Me.BuUpdateApt2)
        Me.callSetupTabPage.Controls.Add(Me.BuUpdateApt1)
        Me.callSetupTabPage.Controls.Add(Me.BuUpdateApt0)
        Me.callSetupTabPage.Controls.Add(Me.DTNumericUpDown9)
        Me.callSetupTabPage.Controls.Add(Me.LaDT9)
        Me.callSetupTabPage.Controls.Add(Me.DTNumericUpDown8)
        Me.callSetupTabPage.Controls.Add(Me.LaDT8)
        Me.callSetupTabPage.Controls.Add(Me.DTNumericUpDown7)
        Me.callSetupTabPage.Controls.Add(Me.LaDT7)
        Me.callSetupTabPage.Controls.Add(Me.DTNumericUpDown6)
        Me.callSetupTabPage.Controls.Add(Me.LaDT6)
        Me.callSetupTabPage.Controls.Add(Me.DTNumericUpDown5)
        Me.callSetupTabPage.Controls.Add(Me.LaDT5)
        Me.callSetupTabPage.Controls.Add(Me.DTNumericUpDown4)
        Me.callSetupTabPage.Controls.Add(Me.LaDT4)
        Me.callSetupTabPage.Controls.Add(Me.DTNumericUpDown3)
        Me.callSetupTabPage.Controls.Add(Me.LaDT3)
        Me.callSetupTabPage.Controls.Add(Me.DTNumericUpDown2)
        Me.callSetupTabPage.Controls.Add(Me.LaDT2)
        Me.callSetupTabPage.Controls.Add(Me.DTNumericUpDown1)
        Me.callSetupTabPage.Controls.Add(Me.LaDT1)
        Me.callSetupTabPage.Controls.Add(Me.DTNumericUpDown0)
        Me.callSetupTabPage.Controls.Add(Me.LaDT0)
        Me.callSetupTabPage.Controls.Add(Me.GroupBox6)
        Me.callSetupTabPage.Controls.Add(Me.La2270ENNote)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV3No9)
        Me.callSetupTabPage.Controls.Add(Me.LBTELE9)
        Me.callSetupTabPage.Controls.Add(Me.LBNAME9)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV2No9)
        Me.callSetupTabPage.Controls.Add(Me.LBCODE9)
        Me.callSetupTabPage.Controls.Add(Me.LBID9)
        Me.callSetupTabPage.Controls.Add(Me.LBAPT9)
        Me.callSetupTabPage.Controls.Add(Me.LBTimeBand9)
        Me.callSetupTabPage.Controls.Add(Me.LBDTO9)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV1No9)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV3No8)
        Me.callSetupTabPage.Controls.Add(Me.LBTELE8)
        Me.callSetupTabPage.Controls.Add(Me.LBNAME8)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV2No8)
        Me.callSetupTabPage.Controls.Add(Me.LBCODE8)
        Me.callSetupTabPage.Controls.Add(Me.LBID8)
        Me.callSetupTabPage.Controls.Add(Me.LBAPT8)
        Me.callSetupTabPage.Controls.Add(Me.LBTimeBand8)
        Me.callSetupTabPage.Controls.Add(Me.LBDTO8)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV1No8)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV3No7)
        Me.callSetupTabPage.Controls.Add(Me.LBTELE7)
        Me.callSetupTabPage.Controls.Add(Me.LBNAME7)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV2No7)
        Me.callSetupTabPage.Controls.Add(Me.LBCODE7)
        Me.callSetupTabPage.Controls.Add(Me.LBID7)
        Me.callSetupTabPage.Controls.Add(Me.LBAPT7)
        Me.callSetupTabPage.Controls.Add(Me.LBTimeBand7)
        Me.callSetupTabPage.Controls.Add(Me.LBDTO7)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV1No7)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV3No6)
        Me.callSetupTabPage.Controls.Add(Me.LBTELE6)
        Me.callSetupTabPage.Controls.Add(Me.LBNAME6)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV2No6)
        Me.callSetupTabPage.Controls.Add(Me.LBCODE6)
        Me.callSetupTabPage.Controls.Add(Me.LBID6)
        Me.callSetupTabPage.Controls.Add(Me.LBAPT6)
        Me.callSetupTabPage.Controls.Add(Me.LBTimeBand6)
        Me.callSetupTabPage.Controls.Add(Me.LBDTO6)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV1No6)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV3No5)
        Me.callSetupTabPage.Controls.Add(Me.LBTELE5)
        Me.callSetupTabPage.Controls.Add(Me.LBNAME5)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV2No5)
        Me.callSetupTabPage.Controls.Add(Me.LBCODE5)
        Me.callSetupTabPage.Controls.Add(Me.LBID5)
        Me.callSetupTabPage.Controls.Add(Me.LBAPT5)
        Me.callSetupTabPage.Controls.Add(Me.LBTimeBand5)
        Me.callSetupTabPage.Controls.Add(Me.LBDTO5)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV1No5)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV3No4)
        Me.callSetupTabPage.Controls.Add(Me.LBTELE4)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV2No4)
        Me.callSetupTabPage.Controls.Add(Me.LBID4)
        Me.callSetupTabPage.Controls.Add(Me.LBTimeBand4)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV1No4)
        Me.callSetupTabPage.Controls.Add(Me.LBDTO4)
        Me.callSetupTabPage.Controls.Add(Me.LBAPT4)
        Me.callSetupTabPage.Controls.Add(Me.LBCODE4)
        Me.callSetupTabPage.Controls.Add(Me.LBNAME4)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV3No3)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV1No3)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV2No3)
        Me.callSetupTabPage.Controls.Add(Me.LBID3)
        Me.callSetupTabPage.Controls.Add(Me.LBTimeBand3)
        Me.callSetupTabPage.Controls.Add(Me.LBTELE3)
        Me.callSetupTabPage.Controls.Add(Me.LBDTO3)
        Me.callSetupTabPage.Controls.Add(Me.LBAPT3)
        Me.callSetupTabPage.Controls.Add(Me.LBCODE3)
        Me.callSetupTabPage.Controls.Add(Me.LBNAME3)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV3No2)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV1No2)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV2No2)
        Me.callSetupTabPage.Controls.Add(Me.LBID2)
        Me.callSetupTabPage.Controls.Add(Me.LBTimeBand2)
        Me.callSetupTabPage.Controls.Add(Me.LBTELE2)
        Me.callSetupTabPage.Controls.Add(Me.LBDTO2)
        Me.callSetupTabPage.Controls.Add(Me.LBAPT2)
        Me.callSetupTabPage.Controls.Add(Me.LBCODE2)
        Me.callSetupTabPage.Controls.Add(Me.LBNAME2)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV3No1)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV1No1)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV2No1)
        Me.callSetupTabPage.Controls.Add(Me.LBID1)
        Me.callSetupTabPage.Controls.Add(Me.LBTimeBand1)
        Me.callSetupTabPage.Controls.Add(Me.LBTELE1)
        Me.callSetupTabPage.Controls.Add(Me.LBDTO1)
        Me.callSetupTabPage.Controls.Add(Me.LBAPT1)
        Me.callSetupTabPage.Controls.Add(Me.LBCODE1)
        Me.callSetupTabPage.Controls.Add(Me.LBNAME1)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV3No0)
        Me.callSetupTabPage.Controls.Add(Me.divert3NoTextBox9)
        Me.callSetupTabPage.Controls.Add(Me.divert3NoTextBox8)
        Me.callSetupTabPage.Controls.Add(Me.divert3NoTextBox7)
        Me.callSetupTabPage.Controls.Add(Me.divert3NoTextBox6)
        Me.callSetupTabPage.Controls.Add(Me.divert3NoTextBox5)
        Me.callSetupTabPage.Controls.Add(Me.divert3NoTextBox4)
        Me.callSetupTabPage.Controls.Add(Me.divert3NoTextBox3)
        Me.callSetupTabPage.Controls.Add(Me.divert3NoTextBox2)
        Me.callSetupTabPage.Controls.Add(Me.divert3NoTextBox1)
        Me.callSetupTabPage.Controls.Add(Me.divert3NoTextBox0)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV2No0)
        Me.callSetupTabPage.Controls.Add(Me.divert2NoTextBox9)
        Me.callSetupTabPage.Controls.Add(Me.divert2NoTextBox8)
        Me.callSetupTabPage.Controls.Add(Me.divert2NoTextBox7)
        Me.callSetupTabPage.Controls.Add(Me.divert2NoTextBox6)
        Me.callSetupTabPage.Controls.Add(Me.divert2NoTextBox5)
        Me.callSetupTabPage.Controls.Add(Me.divert2NoTextBox4)
        Me.callSetupTabPage.Controls.Add(Me.divert2NoTextBox3)
        Me.callSetupTabPage.Controls.Add(Me.divert2NoTextBox2)
        Me.callSetupTabPage.Controls.Add(Me.divert2NoTextBox1)
        Me.callSetupTabPage.Controls.Add(Me.divert2NoTextBox0)
        Me.callSetupTabPage.Controls.Add(Me.TBNumericUpDown9)
        Me.callSetupTabPage.Controls.Add(Me.TBNumericUpDown8)
        Me.callSetupTabPage.Controls.Add(Me.TBNumericUpDown7)
        Me.callSetupTabPage.Controls.Add(Me.TBNumericUpDown6)
        Me.callSetupTabPage.Controls.Add(Me.TBNumericUpDown5)
        Me.callSetupTabPage.Controls.Add(Me.TBNumericUpDown4)
        Me.callSetupTabPage.Controls.Add(Me.TBNumericUpDown3)
        Me.callSetupTabPage.Controls.Add(Me.TBNumericUpDown2)
        Me.callSetupTabPage.Controls.Add(Me.TBNumericUpDown1)
        Me.callSetupTabPage.Controls.Add(Me.TBNumericUpDown0)
        Me.callSetupTabPage.Controls.Add(Me.LBTimeBand0)
        Me.callSetupTabPage.Controls.Add(Me.LBDTO0)
        Me.callSetupTabPage.Controls.Add(Me.OpenIDCheck9)
        Me.callSetupTabPage.Controls.Add(Me.OpenIDCheck8)
        Me.callSetupTabPage.Controls.Add(Me.OpenIDCheck7)
        Me.callSetupTabPage.Controls.Add(Me.OpenIDCheck6)
        Me.callSetupTabPage.Controls.Add(Me.OpenIDCheck5)
        Me.callSetupTabPage.Controls.Add(Me.OpenIDCheck4)
        Me.callSetupTabPage.Controls.Add(Me.OpenIDCheck3)
        Me.callSetupTabPage.Controls.Add(Me.OpenIDCheck2)
        Me.callSetupTabPage.Controls.Add(Me.OpenIDCheck1)
        Me.callSetupTabPage.Controls.Add(Me.OpenIDCheck0)
        Me.callSetupTabPage.Controls.Add(Me.LBCODE0)
        Me.callSetupTabPage.Controls.Add(Me.LBNAME0)
        Me.callSetupTabPage.Controls.Add(Me.LBAPT0)
        Me.callSetupTabPage.Controls.Add(Me.LBDIV1No0)
        Me.callSetupTabPage.Controls.Add(Me.LBTELE0)
        Me.callSetupTabPage.Controls.Add(Me.LBID0)
        Me.callSetupTabPage.Controls.Add(Me.callSetupVScrollBar)
        Me.callSetupTabPage.Controls.Add(Me.accessCodeTextBox9)
        Me.callSetupTabPage.Controls.Add(Me.nameTextBox9)
        Me.callSetupTabPage.Controls.Add(Me.aptNoTextBox9)
        Me.callSetupTabPage.Controls.Add(Me.divertNoTextBox9)
        Me.callSetupTabPage.Controls.Add(Me.teleNoTextBox9)
        Me.callSetupTabPage.Controls.Add(Me.IDTextBox9)
        Me.callSetupTabPage.Controls.Add(Me.accessCodeTextBox8)
        Me.callSetupTabPage.Controls.Add(Me.nameTextBox8)
        Me.callSetupTabPage.Controls.Add(Me.aptNoTextBox8)
        Me.callSetupTabPage.Controls.Add(Me.divertNoTextBox8)
        Me.callSetupTabPage.Controls.Add(Me.teleNoTextBox8)
        Me.callSetupTabPage.Controls.Add(Me.IDTextBox8)
        Me.callSetupTabPage.Controls.Add(Me.accessCodeTextBox7)
        Me.callSetupTabPage.Controls.Add(Me.nameTextBox7)
        Me.callSetupTabPage.Controls.Add(Me.aptNoTextBox7)
        Me.callSetupTabPage.Controls.Add(Me.divertNoTextBox7)
        Me.callSetupTabPage.Controls.Add(Me.teleNoTextBox7)
        Me.callSetupTabPage.Controls.Add(Me.IDTextBox7)
        Me.callSetupTabPage.Controls.Add(Me.accessCodeTextBox6)
        Me.callSetupTabPage.Controls.Add(Me.nameTextBox6)
        Me.callSetupTabPage.Controls.Add(Me.aptNoTextBox6)
        Me.callSetupTabPage.Controls.Add(Me.divertNoTextBox6)
        Me.callSetupTabPage.Controls.Add(Me.teleNoTextBox6)
        Me.callSetupTabPage.Controls.Add(Me.IDTextBox6)
        Me.callSetupTabPage.Controls.Add(Me.accessCodeTextBox5)
        Me.callSetupTabPage.Controls.Add(Me.nameTextBox5)
        Me.callSetupTabPage.Controls.Add(Me.aptNoTextBox5)
        Me.callSetupTabPage.Controls.Add(Me.divertNoTextBox5)
        Me.callSetupTabPage.Controls.Add(Me.teleNoTextBox5)
        Me.callSetupTabPage.Controls.Add(Me.IDTextBox5)
        Me.callSetupTabPage.Controls.Add(Me.accessCodeTextBox4)
        Me.callSetupTabPage.Controls.Add(Me.nameTextBox4)
        Me.callSetupTabPage.Controls.Add(Me.aptNoTextBox4)
        Me.callSetupTabPage.Controls.Add(Me.divertNoTextBox4)
        Me.callSetupTabPage.Controls.Add(Me.teleNoTextBox4)
        Me.callSetupTabPage.Controls.Add(Me.IDTextBox4)
        Me.callSetupTabPage.Controls.Add(Me.accessCodeTextBox3)
        Me.callSetupTabPage.Controls.Add(Me.nameTextBox3)
        Me.callSetupTabPage.Controls.Add(Me.aptNoTextBox3)
        Me.callSetupTabPage.Controls.Add(Me.divertNoTextBox3)
        Me.callSetupTabPage.Controls.Add(Me.teleNoTextBox3)
        Me.callSetupTabPage.Controls.Add(Me.IDTextBox3)
        Me.callSetupTabPage.Controls.Add(Me.accessCodeTextBox2)
        Me.callSetupTabPage.Controls.Add(Me.nameTextBox2)
        Me.callSetupTabPage.Controls.Add(Me.aptNoTextBox2)
        Me.callSetupTabPage.Controls.Add(Me.divertNoTextBox2)
        Me.callSetupTabPage.Controls.Add(Me.teleNoTextBox2)
        Me.callSetupTabPage.Controls.Add(Me.IDTextBox2)
        Me.callSetupTabPage.Controls.Add(Me.accessCodeTextBox1)
        Me.callSetupTabPage.Controls.Add(Me.nameTextBox1)
        Me.callSetupTabPage.Controls.Add(Me.aptNoTextBox1)
        Me.callSetupTabPage.Controls.Add(Me.divertNoTextBox1)
        Me.callSetupTabPage.Controls.Add(Me.teleNoTextBox1)
        Me.callSetupTabPage.Controls.Add(Me.IDTextBox1)
        Me.callSetupTabPage.Controls.Add(Me.accessCodeTextBox0)
        Me.callSetupTabPage.Controls.Add(Me.nameTextBox0)
        Me.callSetupTabPage.Controls.Add(Me.aptNoTextBox0)
        Me.callSetupTabPage.Controls.Add(Me.divertNoTextBox0)
        Me.callSetupTabPage.Controls.Add(Me.teleNoTextBox0)
        Me.callSetupTabPage.Controls.Add(Me.IDTextBox0)
        Me.callSetupTabPage.Controls.Add(Me.ShapeContainer3)
        Me.callSetupTabPage.Location = New System.Drawing.Point(4, 22)
        Me.callSetupTabPage.Name = "callSetupTabPage"
        Me.callSetupTabPage.Size = New System.Drawing.Size(812, 601)
        Me.callSetupTabPage.TabIndex = 2
        Me.callSetupTabPage.Text = "CALL SETUP"
        '
        'BuUpdateApt9
        '
        Me.BuUpdateApt9.Image = CType(resources.GetObject("BuUpdateApt9.Image"), System.Drawing.Image)
        Me.BuUpdateApt9.Location = New System.Drawing.Point(758, 438)
        Me.BuUpdateApt9.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateApt9.Name = "BuUpdateApt9"
        Me.BuUpdateApt9.Size = New System.Drawing.Size(30, 32)
        Me.BuUpdateApt9.TabIndex = 151
        Me.BuUpdateApt9.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateApt9, "Upload to device")
        Me.BuUpdateApt9.UseVisualStyleBackColor = True
        '
        'BuUpdateApt8
        '
        Me.BuUpdateApt8.Image = CType(resources.GetObject("BuUpdateApt8.Image"), System.Drawing.Image)
        Me.BuUpdateApt8.Location = New System.Drawing.Point(758, 388)
        Me.BuUpdateApt8.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateApt8.Name = "BuUpdateApt8"
        Me.BuUpdateApt8.Size = New System.Drawing.Size(30, 32)
        Me.BuUpdateApt8.TabIndex = 150
        Me.BuUpdateApt8.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateApt8, "Upload to device")
        Me.BuUpdateApt8.UseVisualStyleBackColor = True
        '
        'BuUpdateApt7
        '
        Me.BuUpdateApt7.Image = CType(resources.GetObject("BuUpdateApt7.Image"), System.Drawing.Image)
        Me.BuUpdateApt7.Location = New System.Drawing.Point(758, 340)
        Me.BuUpdateApt7.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateApt7.Name = "BuUpdateApt7"
        Me.BuUpdateApt7.Size = New System.Drawing.Size(30, 32)
        Me.BuUpdateApt7.TabIndex = 149
        Me.BuUpdateApt7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateApt7, "Upload to device")
        Me.BuUpdateApt7.UseVisualStyleBackColor = True
        '
        'BuUpdateApt6
        '
        Me.BuUpdateApt6.Image = CType(resources.GetObject("BuUpdateApt6.Image"), System.Drawing.Image)
        Me.BuUpdateApt6.Location = New System.Drawing.Point(758, 292)
        Me.BuUpdateApt6.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateApt6.Name = "BuUpdateApt6"
        Me.BuUpdateApt6.Size = New System.Drawing.Size(30, 32)
        Me.BuUpdateApt6.TabIndex = 148
        Me.BuUpdateApt6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateApt6, "Upload to device")
        Me.BuUpdateApt6.UseVisualStyleBackColor = True
        '
        'BuUpdateApt5
        '
        Me.BuUpdateApt5.Image = CType(resources.GetObject("BuUpdateApt5.Image"), System.Drawing.Image)
        Me.BuUpdateApt5.Location = New System.Drawing.Point(758, 245)
        Me.BuUpdateApt5.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateApt5.Name = "BuUpdateApt5"
        Me.BuUpdateApt5.Size = New System.Drawing.Size(30, 32)
        Me.BuUpdateApt5.TabIndex = 147
        Me.BuUpdateApt5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateApt5, "Upload to device")
        Me.BuUpdateApt5.UseVisualStyleBackColor = True
        '
        'BuUpdateApt4
        '
        Me.BuUpdateApt4.Image = CType(resources.GetObject("BuUpdateApt4.Image"), System.Drawing.Image)
        Me.BuUpdateApt4.Location = New System.Drawing.Point(758, 196)
        Me.BuUpdateApt4.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateApt4.Name = "BuUpdateApt4"
        Me.BuUpdateApt4.Size = New System.Drawing.Size(30, 32)
        Me.BuUpdateApt4.TabIndex = 146
        Me.BuUpdateApt4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateApt4, "Upload to device")
        Me.BuUpdateApt4.UseVisualStyleBackColor = True
        '
        'BuUpdateApt3
        '
        Me.BuUpdateApt3.Image = CType(resources.GetObject("BuUpdateApt3.Image"), System.Drawing.Image)
        Me.BuUpdateApt3.Location = New System.Drawing.Point(758, 149)
        Me.BuUpdateApt3.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateApt3.Name = "BuUpdateApt3"
        Me.BuUpdateApt3.Size = New System.Drawing.Size(30, 32)
        Me.BuUpdateApt3.TabIndex = 145
        Me.BuUpdateApt3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateApt3, "Upload to device")
        Me.BuUpdateApt3.UseVisualStyleBackColor = True
        '
        'BuUpdateApt2
        '
        Me.BuUpdateApt2.Image = CType(resources.GetObject("BuUpdateApt2.Image"), System.Drawing.Image)
        Me.BuUpdateApt2.Location = New System.Drawing.Point(758, 101)
        Me.BuUpdateApt2.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateApt2.Name = "BuUpdateApt2"
        Me.BuUpdateApt2.Size = New System.Drawing.Size(30, 32)
        Me.BuUpdateApt2.TabIndex = 144
        Me.BuUpdateApt2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateApt2, "Upload to device")
        Me.BuUpdateApt2.UseVisualStyleBackColor = True
        '
        'BuUpdateApt1
        '
        Me.BuUpdateApt1.Image = CType(resources.GetObject("BuUpdateApt1.Image"), System.Drawing.Image)
        Me.BuUpdateApt1.Location = New System.Drawing.Point(758, 54)
        Me.BuUpdateApt1.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateApt1.Name = "BuUpdateApt1"
        Me.BuUpdateApt1.Size = New System.Drawing.Size(30, 32)
        Me.BuUpdateApt1.TabIndex = 143
        Me.BuUpdateApt1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateApt1, "Upload to device")
        Me.BuUpdateApt1.UseVisualStyleBackColor = True
        '
        'BuUpdateApt0
        '
        Me.BuUpdateApt0.Image = My.Resources.Resources.uploadSmall
        Me.BuUpdateApt0.Location = New System.Drawing.Point(758, 8)
        Me.BuUpdateApt0.Margin = New System.Windows.Forms.Padding(2)
        Me.BuUpdateApt0.Name = "BuUpdateApt0"
        Me.BuUpdateApt0.Size = New System.Drawing.Size(30, 32)
        Me.BuUpdateApt0.TabIndex = 142
        Me.BuUpdateApt0.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuUpdateApt0, "Upload to device")
        Me.BuUpdateApt0.UseVisualStyleBackColor = True
        '
        'DTNumericUpDown9
        '
        Me.DTNumericUpDown9.Location = New System.Drawing.Point(630, 458)
        Me.DTNumericUpDown9.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.DTNumericUpDown9.Name = "DTNumericUpDown9"
        Me.DTNumericUpDown9.Size = New System.Drawing.Size(32, 20)
        Me.DTNumericUpDown9.TabIndex = 91
        Me.DTNumericUpDown9.TabStop = False
        Me.DTNumericUpDown9.Visible = False
        '
        'LaDT9
        '
        Me.LaDT9.Location = New System.Drawing.Point(546, 461)
        Me.LaDT9.Name = "LaDT9"
        Me.LaDT9.Size = New System.Drawing.Size(78, 15)
        Me.LaDT9.TabIndex = 92
        Me.LaDT9.Text = "Delay Call"
        Me.LaDT9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LaDT9.Visible = False
        '
        'DTNumericUpDown8
        '
        Me.DTNumericUpDown8.Location = New System.Drawing.Point(630, 410)
        Me.DTNumericUpDown8.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.DTNumericUpDown8.Name = "DTNumericUpDown8"
        Me.DTNumericUpDown8.Size = New System.Drawing.Size(32, 20)
        Me.DTNumericUpDown8.TabIndex = 91
        Me.DTNumericUpDown8.TabStop = False
        Me.DTNumericUpDown8.Visible = False
        '
        'LaDT8
        '
        Me.LaDT8.Location = New System.Drawing.Point(546, 413)
        Me.LaDT8.Name = "LaDT8"
        Me.LaDT8.Size = New System.Drawing.Size(78, 15)
        Me.LaDT8.TabIndex = 92
        Me.LaDT8.Text = "Delay Call"
        Me.LaDT8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LaDT8.Visible = False
        '
        'DTNumericUpDown7
        '
        Me.DTNumericUpDown7.Location = New System.Drawing.Point(632, 362)
        Me.DTNumericUpDown7.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.DTNumericUpDown7.Name = "DTNumericUpDown7"
        Me.DTNumericUpDown7.Size = New System.Drawing.Size(32, 20)
        Me.DTNumericUpDown7.TabIndex = 91
        Me.DTNumericUpDown7.TabStop = False
        Me.DTNumericUpDown7.Visible = False
        '
        'LaDT7
        '
        Me.LaDT7.Location = New System.Drawing.Point(548, 365)
        Me.LaDT7.Name = "LaDT7"
        Me.LaDT7.Size = New System.Drawing.Size(78, 15)
        Me.LaDT7.TabIndex = 92
        Me.LaDT7.Text = "Delay Call"
        Me.LaDT7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LaDT7.Visible = False
        '
        'DTNumericUpDown6
        '
        Me.DTNumericUpDown6.Location = New System.Drawing.Point(630, 313)
        Me.DTNumericUpDown6.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.DTNumericUpDown6.Name = "DTNumericUpDown6"
        Me.DTNumericUpDown6.Size = New System.Drawing.Size(32, 20)
        Me.DTNumericUpDown6.TabIndex = 91
        Me.DTNumericUpDown6.TabStop = False
        Me.DTNumericUpDown6.Visible = False
        '
        'LaDT6
        '
        Me.LaDT6.Location = New System.Drawing.Point(546, 316)
        Me.LaDT6.Name = "LaDT6"
        Me.LaDT6.Size = New System.Drawing.Size(78, 15)
        Me.LaDT6.TabIndex = 92
        Me.LaDT6.Text = "Delay Call"
        Me.LaDT6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LaDT6.Visible = False
        '
        'DTNumericUpDown5
        '
        Me.DTNumericUpDown5.Location = New System.Drawing.Point(633, 266)
        Me.DTNumericUpDown5.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.DTNumericUpDown5.Name = "DTNumericUpDown5"
        Me.DTNumericUpDown5.Size = New System.Drawing.Size(32, 20)
        Me.DTNumericUpDown5.TabIndex = 91
        Me.DTNumericUpDown5.TabStop = False
        Me.DTNumericUpDown5.Visible = False
        '
        'LaDT5
        '
        Me.LaDT5.Location = New System.Drawing.Point(549, 269)
        Me.LaDT5.Name = "LaDT5"
        Me.LaDT5.Size = New System.Drawing.Size(78, 15)
        Me.LaDT5.TabIndex = 92
        Me.LaDT5.Text = "Delay Call"
        Me.LaDT5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LaDT5.Visible = False
        '
        'DTNumericUpDown4
        '
        Me.DTNumericUpDown4.Location = New System.Drawing.Point(633, 218)
        Me.DTNumericUpDown4.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.DTNumericUpDown4.Name = "DTNumericUpDown4"
        Me.DTNumericUpDown4.Size = New System.Drawing.Size(32, 20)
        Me.DTNumericUpDown4.TabIndex = 91
        Me.DTNumericUpDown4.TabStop = False
        Me.DTNumericUpDown4.Visible = False
        '
        'LaDT4
        '
        Me.LaDT4.Location = New System.Drawing.Point(549, 221)
        Me.LaDT4.Name = "LaDT4"
        Me.LaDT4.Size = New System.Drawing.Size(78, 15)
        Me.LaDT4.TabIndex = 92
        Me.LaDT4.Text = "Delay Call"
        Me.LaDT4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LaDT4.Visible = False
        '
        'DTNumericUpDown3
        '
        Me.DTNumericUpDown3.Location = New System.Drawing.Point(633, 170)
        Me.DTNumericUpDown3.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.DTNumericUpDown3.Name = "DTNumericUpDown3"
        Me.DTNumericUpDown3.Size = New System.Drawing.Size(32, 20)
        Me.DTNumericUpDown3.TabIndex = 91
        Me.DTNumericUpDown3.TabStop = False
        Me.DTNumericUpDown3.Visible = False
        '
        'LaDT3
        '
        Me.LaDT3.Location = New System.Drawing.Point(549, 173)
        Me.LaDT3.Name = "LaDT3"
        Me.LaDT3.Size = New System.Drawing.Size(78, 15)
        Me.LaDT3.TabIndex = 92
        Me.LaDT3.Text = "Delay Call"
        Me.LaDT3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LaDT3.Visible = False
        '
        'DTNumericUpDown2
        '
        Me.DTNumericUpDown2.Location = New System.Drawing.Point(633, 122)
        Me.DTNumericUpDown2.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.DTNumericUpDown2.Name = "DTNumericUpDown2"
        Me.DTNumericUpDown2.Size = New System.Drawing.Size(32, 20)
        Me.DTNumericUpDown2.TabIndex = 91
        Me.DTNumericUpDown2.TabStop = False
        Me.DTNumericUpDown2.Visible = False
    End Sub

End Class
