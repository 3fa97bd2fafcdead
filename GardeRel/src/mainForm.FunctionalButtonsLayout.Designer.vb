Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Me.LaACOFF.Text = "OFF"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(6, 32)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(13, 13)
        Me.Label46.TabIndex = 9
        Me.Label46.Text = "0"
        '
        'LaACON
        '
        Me.LaACON.AutoSize = True
        Me.LaACON.Location = New System.Drawing.Point(34, 16)
        Me.LaACON.Name = "LaACON"
        Me.LaACON.Size = New System.Drawing.Size(23, 13)
        Me.LaACON.TabIndex = 12
        Me.LaACON.Text = "ON"
        '
        'TimeACOFF0
        '
        Me.TimeACOFF0.CustomFormat = "HH:mm"
        Me.TimeACOFF0.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeACOFF0.Location = New System.Drawing.Point(93, 29)
        Me.TimeACOFF0.Name = "TimeACOFF0"
        Me.TimeACOFF0.ShowUpDown = True
        Me.TimeACOFF0.Size = New System.Drawing.Size(50, 20)
        Me.TimeACOFF0.TabIndex = 11
        Me.TimeACOFF0.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'GBFATB
        '
        Me.GBFATB.Controls.Add(Me.CBFA_Ho9)
        Me.GBFATB.Controls.Add(Me.CBFA_Ho8)
        Me.GBFATB.Controls.Add(Me.CBFA_Ho7)
        Me.GBFATB.Controls.Add(Me.CBFA_Ho6)
        Me.GBFATB.Controls.Add(Me.CBFA_Ho5)
        Me.GBFATB.Controls.Add(Me.CBFA_Ho4)
        Me.GBFATB.Controls.Add(Me.CBFA_Ho3)
        Me.GBFATB.Controls.Add(Me.CBFA_Ho2)
        Me.GBFATB.Controls.Add(Me.CBFA_Ho1)
        Me.GBFATB.Controls.Add(Me.LaFAHo)
        Me.GBFATB.Controls.Add(Me.CBFA_Ho0)
        Me.GBFATB.Controls.Add(Me.CBButNo9)
        Me.GBFATB.Controls.Add(Me.CBButNo8)
        Me.GBFATB.Controls.Add(Me.CBButNo7)
        Me.GBFATB.Controls.Add(Me.CBButNo6)
        Me.GBFATB.Controls.Add(Me.CBButNo5)
        Me.GBFATB.Controls.Add(Me.CBButNo4)
        Me.GBFATB.Controls.Add(Me.CBButNo3)
        Me.GBFATB.Controls.Add(Me.CBButNo2)
        Me.GBFATB.Controls.Add(Me.CBButNo1)
        Me.GBFATB.Controls.Add(Me.CBButNo0)
        Me.GBFATB.Controls.Add(Me.CBFA_But9)
        Me.GBFATB.Controls.Add(Me.CBFA_But8)
        Me.GBFATB.Controls.Add(Me.CBFA_But7)
        Me.GBFATB.Controls.Add(Me.CBFA_But6)
        Me.GBFATB.Controls.Add(Me.CBFA_But5)
        Me.GBFATB.Controls.Add(Me.CBFA_But4)
        Me.GBFATB.Controls.Add(Me.CBFA_But3)
        Me.GBFATB.Controls.Add(Me.CBFA_But2)
        Me.GBFATB.Controls.Add(Me.CBFA_But1)
        Me.GBFATB.Controls.Add(Me.CBFA_But0)
        Me.GBFATB.Controls.Add(Me.LaFAButton)
        Me.GBFATB.Controls.Add(Me.CBFA_Mom9)
        Me.GBFATB.Controls.Add(Me.CBFA_Mom8)
        Me.GBFATB.Controls.Add(Me.CBFA_Mom7)
        Me.GBFATB.Controls.Add(Me.CBFA_Mom6)
        Me.GBFATB.Controls.Add(Me.CBFA_Mom5)
        Me.GBFATB.Controls.Add(Me.CBFA_Mom4)
        Me.GBFATB.Controls.Add(Me.CBFA_Mom3)
        Me.GBFATB.Controls.Add(Me.CBFA_Mom2)
        Me.GBFATB.Controls.Add(Me.CBFA_Mom1)
        Me.GBFATB.Controls.Add(Me.CBFA_Mom0)
        Me.GBFATB.Controls.Add(Me.CBFA_Latch9)
        Me.GBFATB.Controls.Add(Me.CBFA_Latch8)
        Me.GBFATB.Controls.Add(Me.CBFA_Latch7)
        Me.GBFATB.Controls.Add(Me.CBFA_Latch6)
        Me.GBFATB.Controls.Add(Me.CBFA_Latch5)
        Me.GBFATB.Controls.Add(Me.CBFA_Latch4)
        Me.GBFATB.Controls.Add(Me.CBFA_Latch3)
        Me.GBFATB.Controls.Add(Me.CBFA_Latch2)
        Me.GBFATB.Controls.Add(Me.CBFA_Latch1)
        Me.GBFATB.Controls.Add(Me.CBFA_Latch0)
        Me.GBFATB.Controls.Add(Me.CBFAOutput9)
        Me.GBFATB.Controls.Add(Me.CBFA_Sa9)
        Me.GBFATB.Controls.Add(Me.CBFA_Fr9)
        Me.GBFATB.Controls.Add(Me.CBFA_Th9)
        Me.GBFATB.Controls.Add(Me.CBFA_We9)
        Me.GBFATB.Controls.Add(Me.CBFA_Tu9)
        Me.GBFATB.Controls.Add(Me.CBFA_Mo9)
        Me.GBFATB.Controls.Add(Me.CBFA_Su9)
        Me.GBFATB.Controls.Add(Me.TimeFAON9)
        Me.GBFATB.Controls.Add(Me.Label18)
        Me.GBFATB.Controls.Add(Me.TimeFAOFF9)
        Me.GBFATB.Controls.Add(Me.CBFAOutput8)
        Me.GBFATB.Controls.Add(Me.CBFA_Sa8)
        Me.GBFATB.Controls.Add(Me.CBFA_Fr8)
        Me.GBFATB.Controls.Add(Me.CBFA_Th8)
        Me.GBFATB.Controls.Add(Me.CBFA_We8)
        Me.GBFATB.Controls.Add(Me.CBFA_Tu8)
        Me.GBFATB.Controls.Add(Me.CBFA_Mo8)
        Me.GBFATB.Controls.Add(Me.CBFA_Su8)
        Me.GBFATB.Controls.Add(Me.TimeFAON8)
        Me.GBFATB.Controls.Add(Me.Label19)
        Me.GBFATB.Controls.Add(Me.TimeFAOFF8)
        Me.GBFATB.Controls.Add(Me.CBFAOutput7)
        Me.GBFATB.Controls.Add(Me.CBFA_Sa7)
        Me.GBFATB.Controls.Add(Me.CBFA_Fr7)
        Me.GBFATB.Controls.Add(Me.CBFA_Th7)
        Me.GBFATB.Controls.Add(Me.CBFA_We7)
        Me.GBFATB.Controls.Add(Me.CBFA_Tu7)
        Me.GBFATB.Controls.Add(Me.CBFA_Mo7)
        Me.GBFATB.Controls.Add(Me.CBFA_Su7)
        Me.GBFATB.Controls.Add(Me.TimeFAON7)
        Me.GBFATB.Controls.Add(Me.Label20)
        Me.GBFATB.Controls.Add(Me.TimeFAOFF7)
        Me.GBFATB.Controls.Add(Me.CBFAOutput6)
        Me.GBFATB.Controls.Add(Me.CBFA_Sa6)
        Me.GBFATB.Controls.Add(Me.CBFA_Fr6)
        Me.GBFATB.Controls.Add(Me.CBFA_Th6)
        Me.GBFATB.Controls.Add(Me.CBFA_We6)
        Me.GBFATB.Controls.Add(Me.CBFA_Tu6)
        Me.GBFATB.Controls.Add(Me.CBFA_Mo6)
        Me.GBFATB.Controls.Add(Me.CBFA_Su6)
        Me.GBFATB.Controls.Add(Me.TimeFAON6)
        Me.GBFATB.Controls.Add(Me.Label21)
        Me.GBFATB.Controls.Add(Me.TimeFAOFF6)
        Me.GBFATB.Controls.Add(Me.CBFAOutput5)
        Me.GBFATB.Controls.Add(Me.CBFA_Sa5)
        Me.GBFATB.Controls.Add(Me.CBFA_Fr5)
        Me.GBFATB.Controls.Add(Me.CBFA_Th5)
        Me.GBFATB.Controls.Add(Me.CBFA_We5)
        Me.GBFATB.Controls.Add(Me.CBFA_Tu5)
        Me.GBFATB.Controls.Add(Me.CBFA_Mo5)
        Me.GBFATB.Controls.Add(Me.CBFA_Su5)
        Me.GBFATB.Controls.Add(Me.TimeFAON5)
        Me.GBFATB.Controls.Add(Me.Label15)
        Me.GBFATB.Controls.Add(Me.TimeFAOFF5)
        Me.GBFATB.Controls.Add(Me.CBFAOutput4)
        Me.GBFATB.Controls.Add(Me.CBFA_Sa4)
        Me.GBFATB.Controls.Add(Me.CBFA_Fr4)
        Me.GBFATB.Controls.Add(Me.CBFA_Th4)
        Me.GBFATB.Controls.Add(Me.CBFA_We4)
        Me.GBFATB.Controls.Add(Me.CBFA_Tu4)
        Me.GBFATB.Controls.Add(Me.CBFA_Mo4)
        Me.GBFATB.Controls.Add(Me.CBFA_Su4)
        Me.GBFATB.Controls.Add(Me.TimeFAON4)
        Me.GBFATB.Controls.Add(Me.Label16)
        Me.GBFATB.Controls.Add(Me.TimeFAOFF4)
        Me.GBFATB.Controls.Add(Me.CBFAOutput3)
        Me.GBFATB.Controls.Add(Me.CBFA_Sa3)
        Me.GBFATB.Controls.Add(Me.CBFA_Fr3)
        Me.GBFATB.Controls.Add(Me.CBFA_Th3)
        Me.GBFATB.Controls.Add(Me.CBFA_We3)
        Me.GBFATB.Controls.Add(Me.CBFA_Tu3)
        Me.GBFATB.Controls.Add(Me.CBFA_Mo3)
        Me.GBFATB.Controls.Add(Me.CBFA_Su3)
        Me.GBFATB.Controls.Add(Me.TimeFAON3)
        Me.GBFATB.Controls.Add(Me.Label17)
        Me.GBFATB.Controls.Add(Me.TimeFAOFF3)
        Me.GBFATB.Controls.Add(Me.CBFAOutput2)
        Me.GBFATB.Controls.Add(Me.CBFA_Sa2)
        Me.GBFATB.Controls.Add(Me.CBFA_Fr2)
        Me.GBFATB.Controls.Add(Me.CBFA_Th2)
        Me.GBFATB.Controls.Add(Me.CBFA_We2)
        Me.GBFATB.Controls.Add(Me.CBFA_Tu2)
        Me.GBFATB.Controls.Add(Me.CBFA_Mo2)
        Me.GBFATB.Controls.Add(Me.CBFA_Su2)
        Me.GBFATB.Controls.Add(Me.TimeFAON2)
        Me.GBFATB.Controls.Add(Me.Label14)
        Me.GBFATB.Controls.Add(Me.TimeFAOFF2)
        Me.GBFATB.Controls.Add(Me.CBFAOutput1)
        Me.GBFATB.Controls.Add(Me.CBFA_Sa1)
        Me.GBFATB.Controls.Add(Me.CBFA_Fr1)
        Me.GBFATB.Controls.Add(Me.CBFA_Th1)
        Me.GBFATB.Controls.Add(Me.CBFA_We1)
        Me.GBFATB.Controls.Add(Me.CBFA_Tu1)
        Me.GBFATB.Controls.Add(Me.CBFA_Mo1)
        Me.GBFATB.Controls.Add(Me.CBFA_Su1)
        Me.GBFATB.Controls.Add(Me.TimeFAON1)
        Me.GBFATB.Controls.Add(Me.Label13)
        Me.GBFATB.Controls.Add(Me.TimeFAOFF1)
        Me.GBFATB.Controls.Add(Me.LaFAMom)
        Me.GBFATB.Controls.Add(Me.LaFALatch)
        Me.GBFATB.Controls.Add(Me.LaFAOutput)
        Me.GBFATB.Controls.Add(Me.CBFAOutput0)
        Me.GBFATB.Controls.Add(Me.LaFASa)
        Me.GBFATB.Controls.Add(Me.LaFAFr)
        Me.GBFATB.Controls.Add(Me.LaFATh)
        Me.GBFATB.Controls.Add(Me.LaFAWe)
        Me.GBFATB.Controls.Add(Me.LaFATu)
        Me.GBFATB.Controls.Add(Me.LaFAMo)
        Me.GBFATB.Controls.Add(Me.LaFASu)
        Me.GBFATB.Controls.Add(Me.CBFA_Sa0)
        Me.GBFATB.Controls.Add(Me.CBFA_Fr0)
        Me.GBFATB.Controls.Add(Me.CBFA_Th0)
        Me.GBFATB.Controls.Add(Me.CBFA_We0)
        Me.GBFATB.Controls.Add(Me.CBFA_Tu0)
        Me.GBFATB.Controls.Add(Me.CBFA_Mo0)
        Me.GBFATB.Controls.Add(Me.CBFA_Su0)
        Me.GBFATB.Controls.Add(Me.TimeFAON0)
        Me.GBFATB.Controls.Add(Me.LaFAOFF)
        Me.GBFATB.Controls.Add(Me.Label12)
        Me.GBFATB.Controls.Add(Me.LaFAON)
        Me.GBFATB.Controls.Add(Me.TimeFAOFF0)
        Me.GBFATB.Location = New System.Drawing.Point(6, 12)
        Me.GBFATB.Margin = New System.Windows.Forms.Padding(2)
        Me.GBFATB.Name = "GBFATB"
        Me.GBFATB.Padding = New System.Windows.Forms.Padding(2)
        Me.GBFATB.Size = New System.Drawing.Size(776, 233)
        Me.GBFATB.TabIndex = 14
        Me.GBFATB.TabStop = False
        Me.GBFATB.Text = "FREE ACCESS TIME BANDS"
        '
        'CBFA_Ho9
        '
        Me.CBFA_Ho9.AutoSize = True
        Me.CBFA_Ho9.Checked = True
        Me.CBFA_Ho9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Ho9.Location = New System.Drawing.Point(338, 208)
        Me.CBFA_Ho9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Ho9.Name = "CBFA_Ho9"
        Me.CBFA_Ho9.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Ho9.TabIndex = 213
        Me.CBFA_Ho9.UseVisualStyleBackColor = True
        '
        'CBFA_Ho8
        '
        Me.CBFA_Ho8.AutoSize = True
        Me.CBFA_Ho8.Checked = True
        Me.CBFA_Ho8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Ho8.Location = New System.Drawing.Point(338, 189)
        Me.CBFA_Ho8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Ho8.Name = "CBFA_Ho8"
        Me.CBFA_Ho8.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Ho8.TabIndex = 212
        Me.CBFA_Ho8.UseVisualStyleBackColor = True
        '
        'CBFA_Ho7
        '
        Me.CBFA_Ho7.AutoSize = True
        Me.CBFA_Ho7.Checked = True
        Me.CBFA_Ho7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Ho7.Location = New System.Drawing.Point(338, 169)
        Me.CBFA_Ho7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Ho7.Name = "CBFA_Ho7"
        Me.CBFA_Ho7.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Ho7.TabIndex = 211
        Me.CBFA_Ho7.UseVisualStyleBackColor = True
        '
        'CBFA_Ho6
        '
        Me.CBFA_Ho6.AutoSize = True
        Me.CBFA_Ho6.Checked = True
        Me.CBFA_Ho6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Ho6.Location = New System.Drawing.Point(338, 150)
        Me.CBFA_Ho6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Ho6.Name = "CBFA_Ho6"
        Me.CBFA_Ho6.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Ho6.TabIndex = 210
        Me.CBFA_Ho6.UseVisualStyleBackColor = True
        '
        'CBFA_Ho5
        '
        Me.CBFA_Ho5.AutoSize = True
        Me.CBFA_Ho5.Checked = True
        Me.CBFA_Ho5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Ho5.Location = New System.Drawing.Point(338, 130)
        Me.CBFA_Ho5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Ho5.Name = "CBFA_Ho5"
        Me.CBFA_Ho5.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Ho5.TabIndex = 209
        Me.CBFA_Ho5.UseVisualStyleBackColor = True
        '
        'CBFA_Ho4
        '
        Me.CBFA_Ho4.AutoSize = True
        Me.CBFA_Ho4.Checked = True
        Me.CBFA_Ho4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Ho4.Location = New System.Drawing.Point(338, 111)
        Me.CBFA_Ho4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Ho4.Name = "CBFA_Ho4"
        Me.CBFA_Ho4.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Ho4.TabIndex = 208
        Me.CBFA_Ho4.UseVisualStyleBackColor = True
        '
        'CBFA_Ho3
        '
        Me.CBFA_Ho3.AutoSize = True
        Me.CBFA_Ho3.Checked = True
        Me.CBFA_Ho3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Ho3.Location = New System.Drawing.Point(338, 91)
        Me.CBFA_Ho3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Ho3.Name = "CBFA_Ho3"
        Me.CBFA_Ho3.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Ho3.TabIndex = 207
        Me.CBFA_Ho3.UseVisualStyleBackColor = True
        '
        'CBFA_Ho2
        '
        Me.CBFA_Ho2.AutoSize = True
        Me.CBFA_Ho2.Checked = True
        Me.CBFA_Ho2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Ho2.Location = New System.Drawing.Point(338, 72)
        Me.CBFA_Ho2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Ho2.Name = "CBFA_Ho2"
        Me.CBFA_Ho2.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Ho2.TabIndex = 206
        Me.CBFA_Ho2.UseVisualStyleBackColor = True
        '
        'CBFA_Ho1
        '
        Me.CBFA_Ho1.AutoSize = True
        Me.CBFA_Ho1.Checked = True
        Me.CBFA_Ho1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Ho1.Location = New System.Drawing.Point(338, 52)
        Me.CBFA_Ho1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Ho1.Name = "CBFA_Ho1"
        Me.CBFA_Ho1.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Ho1.TabIndex = 205
        Me.CBFA_Ho1.UseVisualStyleBackColor = True
        '
        'LaFAHo
        '
        Me.LaFAHo.AutoSize = True
        Me.LaFAHo.Location = New System.Drawing.Point(335, 15)
        Me.LaFAHo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaFAHo.Name = "LaFAHo"
        Me.LaFAHo.Size = New System.Drawing.Size(21, 13)
        Me.LaFAHo.TabIndex = 204
        Me.LaFAHo.Text = "Ho"
        Me.LaFAHo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBFA_Ho0
        '
        Me.CBFA_Ho0.AutoSize = True
        Me.CBFA_Ho0.Checked = True
        Me.CBFA_Ho0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Ho0.Location = New System.Drawing.Point(338, 33)
        Me.CBFA_Ho0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Ho0.Name = "CBFA_Ho0"
        Me.CBFA_Ho0.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Ho0.TabIndex = 203
        Me.CBFA_Ho0.UseVisualStyleBackColor = True
        '
        'CBButNo9
        '
        Me.CBButNo9.Enabled = False
        Me.CBButNo9.FormattingEnabled = True
        Me.CBButNo9.Items.AddRange(New Object() {"ALL", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50"})
        Me.CBButNo9.Location = New System.Drawing.Point(686, 203)
        Me.CBButNo9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBButNo9.Name = "CBButNo9"
        Me.CBButNo9.Size = New System.Drawing.Size(42, 21)
        Me.CBButNo9.TabIndex = 202
        '
        'CBButNo8
        '
        Me.CBButNo8.Enabled = False
        Me.CBButNo8.FormattingEnabled = True
        Me.CBButNo8.Items.AddRange(New Object() {"ALL", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50"})
        Me.CBButNo8.Location = New System.Drawing.Point(686, 184)
        Me.CBButNo8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBButNo8.Name = "CBButNo8"
        Me.CBButNo8.Size = New System.Drawing.Size(42, 21)
        Me.CBButNo8.TabIndex = 201
        '
        'CBButNo7
        '
        Me.CBButNo7.Enabled = False
        Me.CBButNo7.FormattingEnabled = True
        Me.CBButNo7.Items.AddRange(New Object() {"ALL", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50"})
        Me.CBButNo7.Location = New System.Drawing.Point(686, 164)
        Me.CBButNo7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBButNo7.Name = "CBButNo7"
        Me.CBButNo7.Size = New System.Drawing.Size(42, 21)
        Me.CBButNo7.TabIndex = 200
        '
        'CBButNo6
        '
        Me.CBButNo6.Enabled = False
        Me.CBButNo6.FormattingEnabled = True
        Me.CBButNo6.Items.AddRange(New Object() {"ALL", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50"})
        Me.CBButNo6.Location = New System.Drawing.Point(686, 145)
        Me.CBButNo6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBButNo6.Name = "CBButNo6"
        Me.CBButNo6.Size = New System.Drawing.Size(42, 21)
        Me.CBButNo6.TabIndex = 199
        '
        'CBButNo5
        '
        Me.CBButNo5.Enabled = False
        Me.CBButNo5.FormattingEnabled = True
        Me.CBButNo5.Items.AddRange(New Object() {"ALL", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50"})
        Me.CBButNo5.Location = New System.Drawing.Point(686, 125)
        Me.CBButNo5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBButNo5.Name = "CBButNo5"
        Me.CBButNo5.Size = New System.Drawing.Size(42, 21)
        Me.CBButNo5.TabIndex = 198
        '
        'CBButNo4
        '
        Me.CBButNo4.Enabled = False
        Me.CBButNo4.FormattingEnabled = True
        Me.CBButNo4.Items.AddRange(New Object() {"ALL", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50"})
        Me.CBButNo4.Location = New System.Drawing.Point(686, 106)
        Me.CBButNo4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBButNo4.Name = "CBButNo4"
        Me.CBButNo4.Size = New System.Drawing.Size(42, 21)
        Me.CBButNo4.TabIndex = 197
        '
        'CBButNo3
        '
        Me.CBButNo3.Enabled = False
        Me.CBButNo3.FormattingEnabled = True
        Me.CBButNo3.Items.AddRange(New Object() {"ALL", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50"})
        Me.CBButNo3.Location = New System.Drawing.Point(686, 86)
        Me.CBButNo3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBButNo3.Name = "CBButNo3"
        Me.CBButNo3.Size = New System.Drawing.Size(42, 21)
        Me.CBButNo3.TabIndex = 196
        '
        'CBButNo2
        '
        Me.CBButNo2.Enabled = False
        Me.CBButNo2.FormattingEnabled = True
        Me.CBButNo2.Items.AddRange(New Object() {"ALL", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50"})
        Me.CBButNo2.Location = New System.Drawing.Point(686, 67)
        Me.CBButNo2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBButNo2.Name = "CBButNo2"
        Me.CBButNo2.Size = New System.Drawing.Size(42, 21)
        Me.CBButNo2.TabIndex = 195
        '
        'CBButNo1
        '
        Me.CBButNo1.Enabled = False
        Me.CBButNo1.FormattingEnabled = True
        Me.CBButNo1.Items.AddRange(New Object() {"ALL", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50"})
        Me.CBButNo1.Location = New System.Drawing.Point(686, 47)
        Me.CBButNo1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBButNo1.Name = "CBButNo1"
        Me.CBButNo1.Size = New System.Drawing.Size(42, 21)
        Me.CBButNo1.TabIndex = 194
        '
        'CBButNo0
        '
        Me.CBButNo0.Enabled = False
        Me.CBButNo0.FormattingEnabled = True
        Me.CBButNo0.Items.AddRange(New Object() {"ALL", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50"})
        Me.CBButNo0.Location = New System.Drawing.Point(686, 28)
        Me.CBButNo0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBButNo0.Name = "CBButNo0"
        Me.CBButNo0.Size = New System.Drawing.Size(42, 21)
        Me.CBButNo0.TabIndex = 193
        '
        'CBFA_But9
        '
        Me.CBFA_But9.AutoSize = True
        Me.CBFA_But9.Location = New System.Drawing.Point(667, 206)
        Me.CBFA_But9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_But9.Name = "CBFA_But9"
        Me.CBFA_But9.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_But9.TabIndex = 192
        Me.CBFA_But9.UseVisualStyleBackColor = True
        '
        'CBFA_But8
        '
        Me.CBFA_But8.AutoSize = True
        Me.CBFA_But8.Location = New System.Drawing.Point(667, 187)
        Me.CBFA_But8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_But8.Name = "CBFA_But8"
        Me.CBFA_But8.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_But8.TabIndex = 191
        Me.CBFA_But8.UseVisualStyleBackColor = True
        '
        'CBFA_But7
        '
        Me.CBFA_But7.AutoSize = True
        Me.CBFA_But7.Location = New System.Drawing.Point(667, 167)
        Me.CBFA_But7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_But7.Name = "CBFA_But7"
        Me.CBFA_But7.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_But7.TabIndex = 190
        Me.CBFA_But7.UseVisualStyleBackColor = True
        '
        'CBFA_But6
        '
        Me.CBFA_But6.AutoSize = True
        Me.CBFA_But6.Location = New System.Drawing.Point(667, 148)
        Me.CBFA_But6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_But6.Name = "CBFA_But6"
        Me.CBFA_But6.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_But6.TabIndex = 189
        Me.CBFA_But6.UseVisualStyleBackColor = True
        '
        'CBFA_But5
        '
        Me.CBFA_But5.AutoSize = True
        Me.CBFA_But5.Location = New System.Drawing.Point(667, 128)
        Me.CBFA_But5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_But5.Name = "CBFA_But5"
        Me.CBFA_But5.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_But5.TabIndex = 188
        Me.CBFA_But5.UseVisualStyleBackColor = True
        '
        'CBFA_But4
        '
        Me.CBFA_But4.AutoSize = True
        Me.CBFA_But4.Location = New System.Drawing.Point(667, 109)
        Me.CBFA_But4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_But4.Name = "CBFA_But4"
        Me.CBFA_But4.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_But4.TabIndex = 187
        Me.CBFA_But4.UseVisualStyleBackColor = True
        '
        'CBFA_But3
        '
        Me.CBFA_But3.AutoSize = True
        Me.CBFA_But3.Location = New System.Drawing.Point(667, 89)
        Me.CBFA_But3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_But3.Name = "CBFA_But3"
        Me.CBFA_But3.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_But3.TabIndex = 186
        Me.CBFA_But3.UseVisualStyleBackColor = True
        '
        'CBFA_But2
        '
        Me.CBFA_But2.AutoSize = True
        Me.CBFA_But2.Location = New System.Drawing.Point(667, 70)
        Me.CBFA_But2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_But2.Name = "CBFA_But2"
        Me.CBFA_But2.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_But2.TabIndex = 185
        Me.CBFA_But2.UseVisualStyleBackColor = True
        '
        'CBFA_But1
        '
        Me.CBFA_But1.AutoSize = True
        Me.CBFA_But1.Location = New System.Drawing.Point(667, 50)
        Me.CBFA_But1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_But1.Name = "CBFA_But1"
        Me.CBFA_But1.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_But1.TabIndex = 184
        Me.CBFA_But1.UseVisualStyleBackColor = True
        '
        'CBFA_But0
        '
        Me.CBFA_But0.AutoSize = True
        Me.CBFA_But0.Location = New System.Drawing.Point(667, 32)
        Me.CBFA_But0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_But0.Name = "CBFA_But0"
        Me.CBFA_But0.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_But0.TabIndex = 183
        Me.CBFA_But0.UseVisualStyleBackColor = True
        '
        'LaFAButton
        '
        Me.LaFAButton.Location = New System.Drawing.Point(649, 15)
        Me.LaFAButton.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaFAButton.Name = "LaFAButton"
        Me.LaFAButton.Size = New System.Drawing.Size(91, 14)
        Me.LaFAButton.TabIndex = 182
        Me.LaFAButton.Text = "BUTTON"
        Me.LaFAButton.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBFA_Mom9
        '
        Me.CBFA_Mom9.AutoSize = True
        Me.CBFA_Mom9.Location = New System.Drawing.Point(584, 206)
        Me.CBFA_Mom9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Mom9.Name = "CBFA_Mom9"
        Me.CBFA_Mom9.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Mom9.TabIndex = 181
        Me.CBFA_Mom9.UseVisualStyleBackColor = True
        '
        'CBFA_Mom8
        '
        Me.CBFA_Mom8.AutoSize = True
        Me.CBFA_Mom8.Location = New System.Drawing.Point(584, 187)
        Me.CBFA_Mom8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Mom8.Name = "CBFA_Mom8"
        Me.CBFA_Mom8.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Mom8.TabIndex = 180
        Me.CBFA_Mom8.UseVisualStyleBackColor = True
        '
        'CBFA_Mom7
        '
        Me.CBFA_Mom7.AutoSize = True
        Me.CBFA_Mom7.Location = New System.Drawing.Point(584, 167)
        Me.CBFA_Mom7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Mom7.Name = "CBFA_Mom7"
        Me.CBFA_Mom7.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Mom7.TabIndex = 179
        Me.CBFA_Mom7.UseVisualStyleBackColor = True
        '
        'CBFA_Mom6
        '
        Me.CBFA_Mom6.AutoSize = True
        Me.CBFA_Mom6.Location = New System.Drawing.Point(584, 148)
        Me.CBFA_Mom6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Mom6.Name = "CBFA_Mom6"
        Me.CBFA_Mom6.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Mom6.TabIndex = 178
        Me.CBFA_Mom6.UseVisualStyleBackColor = True
        '
        'CBFA_Mom5
        '
        Me.CBFA_Mom5.AutoSize = True
        Me.CBFA_Mom5.Location = New System.Drawing.Point(584, 128)
        Me.CBFA_Mom5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Mom5.Name = "CBFA_Mom5"
        Me.CBFA_Mom5.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Mom5.TabIndex = 177
        Me.CBFA_Mom5.UseVisualStyleBackColor = True
        '
        'CBFA_Mom4
        '
        Me.CBFA_Mom4.AutoSize = True
        Me.CBFA_Mom4.Location = New System.Drawing.Point(584, 109)
        Me.CBFA_Mom4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Mom4.Name = "CBFA_Mom4"
        Me.CBFA_Mom4.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Mom4.TabIndex = 176
        Me.CBFA_Mom4.UseVisualStyleBackColor = True
        '
        'CBFA_Mom3
        '
        Me.CBFA_Mom3.AutoSize = True
        Me.CBFA_Mom3.Location = New System.Drawing.Point(584, 89)
        Me.CBFA_Mom3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Mom3.Name = "CBFA_Mom3"
        Me.CBFA_Mom3.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Mom3.TabIndex = 175
        Me.CBFA_Mom3.UseVisualStyleBackColor = True
        '
        'CBFA_Mom2
        '
        Me.CBFA_Mom2.AutoSize = True
        Me.CBFA_Mom2.Location = New System.Drawing.Point(584, 70)
        Me.CBFA_Mom2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Mom2.Name = "CBFA_Mom2"
        Me.CBFA_Mom2.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Mom2.TabIndex = 174
        Me.CBFA_Mom2.UseVisualStyleBackColor = True
        '
        'CBFA_Mom1
        '
        Me.CBFA_Mom1.AutoSize = True
        Me.CBFA_Mom1.Location = New System.Drawing.Point(584, 50)
        Me.CBFA_Mom1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Mom1.Name = "CBFA_Mom1"
        Me.CBFA_Mom1.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Mom1.TabIndex = 173
        Me.CBFA_Mom1.UseVisualStyleBackColor = True
        '
        'CBFA_Mom0
        '
        Me.CBFA_Mom0.AutoSize = True
        Me.CBFA_Mom0.Location = New System.Drawing.Point(584, 32)
        Me.CBFA_Mom0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Mom0.Name = "CBFA_Mom0"
        Me.CBFA_Mom0.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Mom0.TabIndex = 172
        Me.CBFA_Mom0.UseVisualStyleBackColor = True
        '
        'CBFA_Latch9
        '
        Me.CBFA_Latch9.AutoSize = True
        Me.CBFA_Latch9.Checked = True
        Me.CBFA_Latch9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Latch9.Location = New System.Drawing.Point(501, 206)
        Me.CBFA_Latch9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Latch9.Name = "CBFA_Latch9"
        Me.CBFA_Latch9.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Latch9.TabIndex = 171
        Me.CBFA_Latch9.UseVisualStyleBackColor = True
        '
        'CBFA_Latch8
        '
        Me.CBFA_Latch8.AutoSize = True
        Me.CBFA_Latch8.Checked = True
        Me.CBFA_Latch8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Latch8.Location = New System.Drawing.Point(501, 187)
        Me.CBFA_Latch8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Latch8.Name = "CBFA_Latch8"
        Me.CBFA_Latch8.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Latch8.TabIndex = 170
        Me.CBFA_Latch8.UseVisualStyleBackColor = True
        '
        'CBFA_Latch7
        '
        Me.CBFA_Latch7.AutoSize = True
        Me.CBFA_Latch7.Checked = True
        Me.CBFA_Latch7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Latch7.Location = New System.Drawing.Point(501, 167)
        Me.CBFA_Latch7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Latch7.Name = "CBFA_Latch7"
        Me.CBFA_Latch7.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Latch7.TabIndex = 169
        Me.CBFA_Latch7.UseVisualStyleBackColor = True
        '
        'CBFA_Latch6
        '
        Me.CBFA_Latch6.AutoSize = True
        Me.CBFA_Latch6.Checked = True
        Me.CBFA_Latch6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Latch6.Location = New System.Drawing.Point(501, 148)
        Me.CBFA_Latch6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Latch6.Name = "CBFA_Latch6"
        Me.CBFA_Latch6.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Latch6.TabIndex = 168
        Me.CBFA_Latch6.UseVisualStyleBackColor = True
        '
        'CBFA_Latch5
        '
        Me.CBFA_Latch5.AutoSize = True
        Me.CBFA_Latch5.Checked = True
        Me.CBFA_Latch5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Latch5.Location = New System.Drawing.Point(501, 128)
        Me.CBFA_Latch5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Latch5.Name = "CBFA_Latch5"
        Me.CBFA_Latch5.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Latch5.TabIndex = 167
        Me.CBFA_Latch5.UseVisualStyleBackColor = True
        '
        'CBFA_Latch4
        '
        Me.CBFA_Latch4.AutoSize = True
        Me.CBFA_Latch4.Checked = True
        Me.CBFA_Latch4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Latch4.Location = New System.Drawing.Point(501, 109)
        Me.CBFA_Latch4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Latch4.Name = "CBFA_Latch4"
        Me.CBFA_Latch4.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Latch4.TabIndex = 166
        Me.CBFA_Latch4.UseVisualStyleBackColor = True
        '
        'CBFA_Latch3
        '
        Me.CBFA_Latch3.AutoSize = True
        Me.CBFA_Latch3.Checked = True
        Me.CBFA_Latch3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Latch3.Location = New System.Drawing.Point(501, 89)
        Me.CBFA_Latch3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Latch3.Name = "CBFA_Latch3"
        Me.CBFA_Latch3.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Latch3.TabIndex = 165
        Me.CBFA_Latch3.UseVisualStyleBackColor = True
        '
        'CBFA_Latch2
        '
        Me.CBFA_Latch2.AutoSize = True
        Me.CBFA_Latch2.Checked = True
        Me.CBFA_Latch2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFA_Latch2.Location = New System.Drawing.Point(501, 70)
        Me.CBFA_Latch2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBFA_Latch2.Name = "CBFA_Latch2"
        Me.CBFA_Latch2.Size = New System.Drawing.Size(15, 14)
        Me.CBFA_Latch2.TabIndex = 164
        Me.CBFA_Latch2.UseVisualStyleBackColor = True
        '
        'CBFA_Latch1
        '
        Me.CBFA_Latch1.AutoSize = True
    End Sub
End Class
