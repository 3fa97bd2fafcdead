Partial Class mainForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Me.generalSettingsGroupBox.Controls.Add(Me.CBDTMFD1)
        Me.generalSettingsGroupBox.Controls.Add(Me.CBDTMFP1)
        Me.generalSettingsGroupBox.Controls.Add(Me.LaDTMFD1)
        Me.generalSettingsGroupBox.Controls.Add(Me.LaDTMFP1)
        Me.generalSettingsGroupBox.Controls.Add(Me.MicNumericUpDown)
        Me.generalSettingsGroupBox.Controls.Add(Me.MicVolumeLabel)
        Me.generalSettingsGroupBox.Controls.Add(Me.SpeakerNumericUpDown)
        Me.generalSettingsGroupBox.Controls.Add(Me.SpeakerVolumeLabel)
        Me.generalSettingsGroupBox.Controls.Add(Me.SpeechBoardModeComboBox)
        Me.generalSettingsGroupBox.Controls.Add(Me.SpeechBoardVolumeNumericUpDown)
        Me.generalSettingsGroupBox.Controls.Add(Me.SpeechBoardModeLabel)
        Me.generalSettingsGroupBox.Controls.Add(Me.SpeechBoardVolumeLabel)
        Me.generalSettingsGroupBox.Controls.Add(Me.masterNumberTextBox)
        Me.generalSettingsGroupBox.Controls.Add(Me.masterNumberLabel)
        Me.generalSettingsGroupBox.Controls.Add(Me.balanceCheckTextBox)
        Me.generalSettingsGroupBox.Controls.Add(Me.balanceCheckLabel)
        Me.generalSettingsGroupBox.Controls.Add(Me.aux2MessageTextBox)
        Me.generalSettingsGroupBox.Controls.Add(Me.aux2MessageLabel)
        Me.generalSettingsGroupBox.Controls.Add(Me.masterCodeTextBox)
        Me.generalSettingsGroupBox.Controls.Add(Me.masterCodeLabel)
        Me.generalSettingsGroupBox.Location = New System.Drawing.Point(406, 6)
        Me.generalSettingsGroupBox.Name = "generalSettingsGroupBox"
        Me.generalSettingsGroupBox.Size = New System.Drawing.Size(402, 453)
        Me.generalSettingsGroupBox.TabIndex = 16
        Me.generalSettingsGroupBox.TabStop = False
        Me.generalSettingsGroupBox.Text = "General Settings"
        '
        'CBSPKDoorGateBarrier
        '
        Me.CBSPKDoorGateBarrier.FormattingEnabled = True
        Me.CBSPKDoorGateBarrier.Location = New System.Drawing.Point(188, 53)
        Me.CBSPKDoorGateBarrier.Name = "CBSPKDoorGateBarrier"
        Me.CBSPKDoorGateBarrier.Size = New System.Drawing.Size(122, 21)
        Me.CBSPKDoorGateBarrier.TabIndex = 55
        '
        'LaSpkDoorGateBarrier
        '
        Me.LaSpkDoorGateBarrier.AutoSize = True
        Me.LaSpkDoorGateBarrier.Location = New System.Drawing.Point(9, 56)
        Me.LaSpkDoorGateBarrier.Name = "LaSpkDoorGateBarrier"
        Me.LaSpkDoorGateBarrier.Size = New System.Drawing.Size(38, 13)
        Me.LaSpkDoorGateBarrier.TabIndex = 54
        Me.LaSpkDoorGateBarrier.Text = "Speak"
        '
        'CBBackLight
        '
        Me.CBBackLight.FormattingEnabled = True
        Me.CBBackLight.Location = New System.Drawing.Point(186, 29)
        Me.CBBackLight.Name = "CBBackLight"
        Me.CBBackLight.Size = New System.Drawing.Size(122, 21)
        Me.CBBackLight.TabIndex = 53
        '
        'LaBackLight
        '
        Me.LaBackLight.AutoSize = True
        Me.LaBackLight.Location = New System.Drawing.Point(7, 32)
        Me.LaBackLight.Name = "LaBackLight"
        Me.LaBackLight.Size = New System.Drawing.Size(51, 13)
        Me.LaBackLight.TabIndex = 52
        Me.LaBackLight.Text = "Backlight"
        '
        'CBFWDSMS
        '
        Me.CBFWDSMS.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CBFWDSMS.Location = New System.Drawing.Point(6, 368)
        Me.CBFWDSMS.Name = "CBFWDSMS"
        Me.CBFWDSMS.Size = New System.Drawing.Size(275, 16)
        Me.CBFWDSMS.TabIndex = 51
        Me.CBFWDSMS.Text = "Forward SMS"
        Me.CBFWDSMS.UseVisualStyleBackColor = True
        '
        'CBLockSpeechVol
        '
        Me.CBLockSpeechVol.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CBLockSpeechVol.Location = New System.Drawing.Point(6, 390)
        Me.CBLockSpeechVol.Name = "CBLockSpeechVol"
        Me.CBLockSpeechVol.Size = New System.Drawing.Size(275, 16)
        Me.CBLockSpeechVol.TabIndex = 50
        Me.CBLockSpeechVol.Text = "Lock Speech volumes"
        Me.CBLockSpeechVol.UseVisualStyleBackColor = True
        '
        'NUDDoorID
        '
        Me.NUDDoorID.Location = New System.Drawing.Point(189, 337)
        Me.NUDDoorID.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUDDoorID.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDDoorID.Name = "NUDDoorID"
        Me.NUDDoorID.Size = New System.Drawing.Size(55, 20)
        Me.NUDDoorID.TabIndex = 49
        Me.NUDDoorID.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDDoorID.Visible = False
        '
        'LaDoorID
        '
        Me.LaDoorID.Location = New System.Drawing.Point(7, 339)
        Me.LaDoorID.Name = "LaDoorID"
        Me.LaDoorID.Size = New System.Drawing.Size(125, 18)
        Me.LaDoorID.TabIndex = 48
        Me.LaDoorID.Text = "Entrance ID"
        Me.LaDoorID.Visible = False
        '
        'NUDEID
        '
        Me.NUDEID.Location = New System.Drawing.Point(189, 324)
        Me.NUDEID.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.NUDEID.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDEID.Name = "NUDEID"
        Me.NUDEID.Size = New System.Drawing.Size(55, 20)
        Me.NUDEID.TabIndex = 47
        Me.NUDEID.Value = New Decimal(New Integer() {150, 0, 0, 0})
        Me.NUDEID.Visible = False
        '
        'LaEID
        '
        Me.LaEID.Location = New System.Drawing.Point(7, 326)
        Me.LaEID.Name = "LaEID"
        Me.LaEID.Size = New System.Drawing.Size(125, 18)
        Me.LaEID.TabIndex = 46
        Me.LaEID.Text = "End Phone ID"
        Me.LaEID.Visible = False
        '
        'NUDSID
        '
        Me.NUDSID.Location = New System.Drawing.Point(189, 306)
        Me.NUDSID.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.NUDSID.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDSID.Name = "NUDSID"
        Me.NUDSID.Size = New System.Drawing.Size(55, 20)
        Me.NUDSID.TabIndex = 45
        Me.NUDSID.Value = New Decimal(New Integer() {150, 0, 0, 0})
        Me.NUDSID.Visible = False
        '
        'LaSID
        '
        Me.LaSID.Location = New System.Drawing.Point(7, 308)
        Me.LaSID.Name = "LaSID"
        Me.LaSID.Size = New System.Drawing.Size(125, 18)
        Me.LaSID.TabIndex = 44
        Me.LaSID.Text = "Start Phone ID"
        Me.LaSID.Visible = False
        '
        'aux3MessageTextBox
        '
        Me.aux3MessageTextBox.Location = New System.Drawing.Point(187, 147)
        Me.aux3MessageTextBox.MaxLength = 32
        Me.aux3MessageTextBox.Name = "aux3MessageTextBox"
        Me.aux3MessageTextBox.Size = New System.Drawing.Size(121, 20)
        Me.aux3MessageTextBox.TabIndex = 43
        Me.aux3MessageTextBox.Text = "Aux 3 Triggered"
        '
        'aux3MessageLabel
        '
        Me.aux3MessageLabel.AutoSize = True
        Me.aux3MessageLabel.Location = New System.Drawing.Point(7, 147)
        Me.aux3MessageLabel.Name = "aux3MessageLabel"
        Me.aux3MessageLabel.Size = New System.Drawing.Size(84, 13)
        Me.aux3MessageLabel.TabIndex = 42
        Me.aux3MessageLabel.Text = "AUX3 Message:"
        '
        'aux1MessageTextBox
        '
        Me.aux1MessageTextBox.Location = New System.Drawing.Point(186, 468)
        Me.aux1MessageTextBox.MaxLength = 32
        Me.aux1MessageTextBox.Name = "aux1MessageTextBox"
        Me.aux1MessageTextBox.Size = New System.Drawing.Size(121, 20)
        Me.aux1MessageTextBox.TabIndex = 41
        Me.aux1MessageTextBox.Text = "AuxTriggered"
        '
        'aux1MessageLabel
        '
        Me.aux1MessageLabel.AutoSize = True
        Me.aux1MessageLabel.Location = New System.Drawing.Point(7, 470)
        Me.aux1MessageLabel.Name = "aux1MessageLabel"
        Me.aux1MessageLabel.Size = New System.Drawing.Size(84, 13)
        Me.aux1MessageLabel.TabIndex = 40
        Me.aux1MessageLabel.Text = "AUX1 Message:"
        '
        'tradeCodeTextBox
        '
        Me.tradeCodeTextBox.Location = New System.Drawing.Point(188, 61)
        Me.tradeCodeTextBox.MaxLength = 4
        Me.tradeCodeTextBox.Name = "tradeCodeTextBox"
        Me.tradeCodeTextBox.Size = New System.Drawing.Size(53, 20)
        Me.tradeCodeTextBox.TabIndex = 39
        Me.tradeCodeTextBox.Text = "0000"
        '
        'tradeCodeLabel
        '
        Me.tradeCodeLabel.AutoSize = True
        Me.tradeCodeLabel.Location = New System.Drawing.Point(6, 71)
        Me.tradeCodeLabel.Name = "tradeCodeLabel"
        Me.tradeCodeLabel.Size = New System.Drawing.Size(66, 13)
        Me.tradeCodeLabel.TabIndex = 38
        Me.tradeCodeLabel.Text = "Trade Code:"
        '
        'adminCodeTextBox
        '
        Me.adminCodeTextBox.Location = New System.Drawing.Point(188, 38)
        Me.adminCodeTextBox.MaxLength = 4
        Me.adminCodeTextBox.Name = "adminCodeTextBox"
        Me.adminCodeTextBox.Size = New System.Drawing.Size(53, 20)
        Me.adminCodeTextBox.TabIndex = 37
        Me.adminCodeTextBox.Text = "2222"
        '
        'adminCodeLabel
        '
        Me.adminCodeLabel.Location = New System.Drawing.Point(6, 45)
        Me.adminCodeLabel.Name = "adminCodeLabel"
        Me.adminCodeLabel.Size = New System.Drawing.Size(176, 26)
        Me.adminCodeLabel.TabIndex = 36
        Me.adminCodeLabel.Text = "Admin Code:"
        '
        'LaDisplaySwitch
        '
        Me.LaDisplaySwitch.AutoSize = True
        Me.LaDisplaySwitch.Location = New System.Drawing.Point(6, 457)
        Me.LaDisplaySwitch.Name = "LaDisplaySwitch"
        Me.LaDisplaySwitch.Size = New System.Drawing.Size(73, 13)
        Me.LaDisplaySwitch.TabIndex = 35
        Me.LaDisplaySwitch.Text = "DisplaySwitch"
        '
        'NUDDisplaySwitch
        '
        Me.NUDDisplaySwitch.Location = New System.Drawing.Point(186, 455)
        Me.NUDDisplaySwitch.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDDisplaySwitch.Name = "NUDDisplaySwitch"
        Me.NUDDisplaySwitch.Size = New System.Drawing.Size(55, 20)
        Me.NUDDisplaySwitch.TabIndex = 34
        Me.NUDDisplaySwitch.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'LaProxBytes
        '
        Me.LaProxBytes.Location = New System.Drawing.Point(6, 443)
        Me.LaProxBytes.Name = "LaProxBytes"
        Me.LaProxBytes.Size = New System.Drawing.Size(125, 18)
        Me.LaProxBytes.TabIndex = 33
        Me.LaProxBytes.Text = "Prox bytes"
        Me.LaProxBytes.Visible = False
        '
        'CBProxBytes
        '
        Me.CBProxBytes.BackColor = System.Drawing.SystemColors.Window
        Me.CBProxBytes.FormattingEnabled = True
        Me.CBProxBytes.Items.AddRange(New Object() {"None", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.CBProxBytes.Location = New System.Drawing.Point(186, 441)
        Me.CBProxBytes.Name = "CBProxBytes"
        Me.CBProxBytes.Size = New System.Drawing.Size(121, 21)
        Me.CBProxBytes.TabIndex = 32
        Me.CBProxBytes.Visible = False
        '
        'CBEnableProx
        '
        Me.CBEnableProx.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CBEnableProx.Location = New System.Drawing.Point(6, 424)
        Me.CBEnableProx.Name = "CBEnableProx"
        Me.CBEnableProx.Size = New System.Drawing.Size(275, 16)
        Me.CBEnableProx.TabIndex = 31
        Me.CBEnableProx.Text = "Prox enable"
        Me.CBEnableProx.UseVisualStyleBackColor = True
        '
        'TBSwitchedDisplay
        '
        Me.TBSwitchedDisplay.Location = New System.Drawing.Point(186, 402)
        Me.TBSwitchedDisplay.MaxLength = 16
        Me.TBSwitchedDisplay.Name = "TBSwitchedDisplay"
        Me.TBSwitchedDisplay.Size = New System.Drawing.Size(121, 20)
        Me.TBSwitchedDisplay.TabIndex = 30
        '
        'LaSwitchedDisplay
        '
        Me.LaSwitchedDisplay.AutoSize = True
        Me.LaSwitchedDisplay.Location = New System.Drawing.Point(6, 409)
        Me.LaSwitchedDisplay.Name = "LaSwitchedDisplay"
        Me.LaSwitchedDisplay.Size = New System.Drawing.Size(134, 13)
        Me.LaSwitchedDisplay.TabIndex = 29
        Me.LaSwitchedDisplay.Text = "Switched display message:"
        '
        'TBDisplay
        '
        Me.TBDisplay.Location = New System.Drawing.Point(186, 376)
        Me.TBDisplay.MaxLength = 16
        Me.TBDisplay.Name = "TBDisplay"
        Me.TBDisplay.Size = New System.Drawing.Size(121, 20)
        Me.TBDisplay.TabIndex = 28
        Me.TBDisplay.Text = "  ENTER NUMBER"
        '
        'LaDisplay
        '
        Me.LaDisplay.AutoSize = True
        Me.LaDisplay.Location = New System.Drawing.Point(6, 383)
        Me.LaDisplay.Name = "LaDisplay"
        Me.LaDisplay.Size = New System.Drawing.Size(72, 13)
        Me.LaDisplay.TabIndex = 27
        Me.LaDisplay.Text = "Display line 1:"
        '
        'CBLanguage
        '
        Me.CBLanguage.FormattingEnabled = True
        Me.CBLanguage.Items.AddRange(New Object() {"English", "italiano", "Español", "Português", "français", "Deutsche", "čeština", "hrvatski", "Nederlands", "Polskie", "Slovenščina", "dansk", "norsk", "עִברִית"})
        Me.CBLanguage.Location = New System.Drawing.Point(186, 349)
        Me.CBLanguage.Name = "CBLanguage"
        Me.CBLanguage.Size = New System.Drawing.Size(121, 21)
        Me.CBLanguage.TabIndex = 26
        Me.CBLanguage.Visible = False
        '
        'LaLanguage
        '
        Me.LaLanguage.Location = New System.Drawing.Point(6, 352)
        Me.LaLanguage.Name = "LaLanguage"
        Me.LaLanguage.Size = New System.Drawing.Size(125, 13)
        Me.LaLanguage.TabIndex = 25
        Me.LaLanguage.Text = "Language:"
        Me.LaLanguage.Visible = False
        '
        'NUDDTMFTime
        '
        Me.NUDDTMFTime.Location = New System.Drawing.Point(188, 282)
        Me.NUDDTMFTime.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.NUDDTMFTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDDTMFTime.Name = "NUDDTMFTime"
        Me.NUDDTMFTime.Size = New System.Drawing.Size(55, 20)
        Me.NUDDTMFTime.TabIndex = 24
        Me.NUDDTMFTime.Value = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NUDDTMFTime.Visible = False
        '
        'LaDTMFTime
        '
        Me.LaDTMFTime.Location = New System.Drawing.Point(6, 284)
        Me.LaDTMFTime.Name = "LaDTMFTime"
        Me.LaDTMFTime.Size = New System.Drawing.Size(265, 19)
        Me.LaDTMFTime.TabIndex = 23
        Me.LaDTMFTime.Text = "DTMF tone after answer delay"
        Me.LaDTMFTime.Visible = False
        '
        'CBDTMFD1
        '
        Me.CBDTMFD1.FormattingEnabled = True
        Me.CBDTMFD1.Items.AddRange(New Object() {"None", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "*", "#"})
        Me.CBDTMFD1.Location = New System.Drawing.Point(186, 261)
        Me.CBDTMFD1.Name = "CBDTMFD1"
        Me.CBDTMFD1.Size = New System.Drawing.Size(121, 21)
        Me.CBDTMFD1.TabIndex = 22
        Me.CBDTMFD1.Visible = False
        '
        'CBDTMFP1
        '
        Me.CBDTMFP1.FormattingEnabled = True
        Me.CBDTMFP1.Items.AddRange(New Object() {"None", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "*", "#"})
        Me.CBDTMFP1.Location = New System.Drawing.Point(186, 244)
        Me.CBDTMFP1.Name = "CBDTMFP1"
        Me.CBDTMFP1.Size = New System.Drawing.Size(121, 21)
        Me.CBDTMFP1.TabIndex = 21
        Me.CBDTMFP1.Visible = False
        '
        'LaDTMFD1
        '
        Me.LaDTMFD1.Location = New System.Drawing.Point(6, 260)
        Me.LaDTMFD1.Name = "LaDTMFD1"
        Me.LaDTMFD1.Size = New System.Drawing.Size(265, 17)
        Me.LaDTMFD1.TabIndex = 20
        Me.LaDTMFD1.Text = "DTMF tone after answer button 1 divert"
        Me.LaDTMFD1.Visible = False
        '
        'LaDTMFP1
        '
        Me.LaDTMFP1.Location = New System.Drawing.Point(6, 231)
        Me.LaDTMFP1.Name = "LaDTMFP1"
        Me.LaDTMFP1.Size = New System.Drawing.Size(265, 14)
        Me.LaDTMFP1.TabIndex = 19
        Me.LaDTMFP1.Text = "DTMF tone after answer button 1 primary"
        Me.LaDTMFP1.Visible = False
        '
        'MicNumericUpDown
        '
        Me.MicNumericUpDown.Location = New System.Drawing.Point(187, 225)
        Me.MicNumericUpDown.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.MicNumericUpDown.Name = "MicNumericUpDown"
        Me.MicNumericUpDown.Size = New System.Drawing.Size(55, 20)
        Me.MicNumericUpDown.TabIndex = 18
        Me.MicNumericUpDown.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'MicVolumeLabel
        '
        Me.MicVolumeLabel.AutoSize = True
        Me.MicVolumeLabel.Location = New System.Drawing.Point(6, 213)
        Me.MicVolumeLabel.Name = "MicVolumeLabel"
        Me.MicVolumeLabel.Size = New System.Drawing.Size(101, 13)
        Me.MicVolumeLabel.TabIndex = 17
        Me.MicVolumeLabel.Text = "Microphone Volume"
        '
        'SpeakerNumericUpDown
        '
        Me.SpeakerNumericUpDown.Location = New System.Drawing.Point(186, 206)
        Me.SpeakerNumericUpDown.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.SpeakerNumericUpDown.Name = "SpeakerNumericUpDown"
        Me.SpeakerNumericUpDown.Size = New System.Drawing.Size(55, 20)
        Me.SpeakerNumericUpDown.TabIndex = 16
        Me.SpeakerNumericUpDown.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'SpeakerVolumeLabel
        '
        Me.SpeakerVolumeLabel.AutoSize = True
        Me.SpeakerVolumeLabel.Location = New System.Drawing.Point(6, 200)
        Me.SpeakerVolumeLabel.Name = "SpeakerVolumeLabel"
        Me.SpeakerVolumeLabel.Size = New System.Drawing.Size(85, 13)
        Me.SpeakerVolumeLabel.TabIndex = 15
        Me.SpeakerVolumeLabel.Text = "Speaker Volume"
        '
        'SpeechBoardModeComboBox
        '
        Me.SpeechBoardModeComboBox.FormattingEnabled = True
        Me.SpeechBoardModeComboBox.Items.AddRange(New Object() {"No Speech playback", "Speak individual numbers", "Speak whole numbers"})
        Me.SpeechBoardModeComboBox.Location = New System.Drawing.Point(186, 184)
        Me.SpeechBoardModeComboBox.Name = "SpeechBoardModeComboBox"
        Me.SpeechBoardModeComboBox.Size = New System.Drawing.Size(122, 21)
        Me.SpeechBoardModeComboBox.TabIndex = 14
        '
        'SpeechBoardVolumeNumericUpDown
        '
        Me.SpeechBoardVolumeNumericUpDown.Location = New System.Drawing.Point(186, 165)
        Me.SpeechBoardVolumeNumericUpDown.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.SpeechBoardVolumeNumericUpDown.Name = "SpeechBoardVolumeNumericUpDown"
        Me.SpeechBoardVolumeNumericUpDown.Size = New System.Drawing.Size(55, 20)
        Me.SpeechBoardVolumeNumericUpDown.TabIndex = 10
        Me.SpeechBoardVolumeNumericUpDown.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'SpeechBoardModeLabel
        '
        Me.SpeechBoardModeLabel.AutoSize = True
        Me.SpeechBoardModeLabel.Location = New System.Drawing.Point(7, 187)
        Me.SpeechBoardModeLabel.Name = "SpeechBoardModeLabel"
        Me.SpeechBoardModeLabel.Size = New System.Drawing.Size(108, 13)
        Me.SpeechBoardModeLabel.TabIndex = 9
        Me.SpeechBoardModeLabel.Text = "Speech Board Mode:"
        '
        'SpeechBoardVolumeLabel
        '
        Me.SpeechBoardVolumeLabel.AutoSize = True
        Me.SpeechBoardVolumeLabel.Location = New System.Drawing.Point(6, 167)
        Me.SpeechBoardVolumeLabel.Name = "SpeechBoardVolumeLabel"
        Me.SpeechBoardVolumeLabel.Size = New System.Drawing.Size(116, 13)
        Me.SpeechBoardVolumeLabel.TabIndex = 8
        Me.SpeechBoardVolumeLabel.Text = "Speech Board Volume:"
        '
        'masterNumberTextBox
        '
        Me.masterNumberTextBox.Location = New System.Drawing.Point(186, 108)
        Me.masterNumberTextBox.MaxLength = 32
        Me.masterNumberTextBox.Name = "masterNumberTextBox"
        Me.masterNumberTextBox.Size = New System.Drawing.Size(121, 20)
        Me.masterNumberTextBox.TabIndex = 7
        '
        'masterNumberLabel
        '
        Me.masterNumberLabel.AutoSize = True
        Me.masterNumberLabel.Location = New System.Drawing.Point(6, 115)
        Me.masterNumberLabel.Name = "masterNumberLabel"
        Me.masterNumberLabel.Size = New System.Drawing.Size(113, 13)
        Me.masterNumberLabel.TabIndex = 6
        Me.masterNumberLabel.Text = "Master Telephone No:"
        '
        'balanceCheckTextBox
        '
        Me.balanceCheckTextBox.Location = New System.Drawing.Point(186, 82)
        Me.balanceCheckTextBox.MaxLength = 16
        Me.balanceCheckTextBox.Name = "balanceCheckTextBox"
        Me.balanceCheckTextBox.Size = New System.Drawing.Size(121, 20)
        Me.balanceCheckTextBox.TabIndex = 5
        '
        'balanceCheckLabel
        '
        Me.balanceCheckLabel.Location = New System.Drawing.Point(6, 92)
        Me.balanceCheckLabel.Name = "balanceCheckLabel"
        Me.balanceCheckLabel.Size = New System.Drawing.Size(174, 23)
        Me.balanceCheckLabel.TabIndex = 4
        Me.balanceCheckLabel.Text = "Balance Check String:"
        '
        'aux2MessageTextBox
        '
        Me.aux2MessageTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.aux2MessageTextBox.Location = New System.Drawing.Point(186, 132)
        Me.aux2MessageTextBox.MaxLength = 32
        Me.aux2MessageTextBox.Name = "aux2MessageTextBox"
        Me.aux2MessageTextBox.Size = New System.Drawing.Size(121, 20)
        Me.aux2MessageTextBox.TabIndex = 3
        Me.aux2MessageTextBox.Text = "AuxTriggered"
        '
        'aux2MessageLabel
        '
        Me.aux2MessageLabel.AutoSize = True
        Me.aux2MessageLabel.BackColor = System.Drawing.SystemColors.Window
        Me.aux2MessageLabel.Location = New System.Drawing.Point(6, 132)
        Me.aux2MessageLabel.Name = "aux2MessageLabel"
        Me.aux2MessageLabel.Size = New System.Drawing.Size(84, 13)
        Me.aux2MessageLabel.TabIndex = 2
        Me.aux2MessageLabel.Text = "AUX2 Message:"
        '
        'masterCodeTextBox
        '
        Me.masterCodeTextBox.Location = New System.Drawing.Point(342, 14)
        Me.masterCodeTextBox.MaxLength = 4
        Me.masterCodeTextBox.Name = "masterCodeTextBox"
        Me.masterCodeTextBox.Size = New System.Drawing.Size(53, 20)
        Me.masterCodeTextBox.TabIndex = 1
        Me.masterCodeTextBox.Text = "1111"
        '
        'masterCodeLabel
        '
        Me.masterCodeLabel.AutoSize = True
        Me.masterCodeLabel.Location = New System.Drawing.Point(6, 21)
        Me.masterCodeLabel.Name = "masterCodeLabel"
        Me.masterCodeLabel.Size = New System.Drawing.Size(70, 13)
        Me.masterCodeLabel.TabIndex = 0
        Me.masterCodeLabel.Text = "Master Code:"
        '
        'modesGroupBox
        '
        Me.modesGroupBox.Controls.Add(Me.CB2200Isolation)
        Me.modesGroupBox.Controls.Add(Me.CBDisableLatchDuringCall)
        Me.modesGroupBox.Controls.Add(Me.CBUnlatchProtection)
        Me.modesGroupBox.Controls.Add(Me.CBEndOnDivert)
        Me.modesGroupBox.Controls.Add(Me.aux3ModeComboBox)
        Me.modesGroupBox.Controls.Add(Me.aux3ModeLabel)
        Me.modesGroupBox.Controls.Add(Me.aux2ModeComboBox)
        Me.modesGroupBox.Controls.Add(Me.aux2ModeLabel)
        Me.modesGroupBox.Controls.Add(Me.CBDSHARP)
        Me.modesGroupBox.Controls.Add(Me.CBSpkDoor)
        Me.modesGroupBox.Controls.Add(Me.CBSpkGate)
        Me.modesGroupBox.Controls.Add(Me.CBD0)
        Me.modesGroupBox.Controls.Add(Me.CheckBoxSilentDialling)
        Me.modesGroupBox.Controls.Add(Me.auxModeComboBox)
        Me.modesGroupBox.Controls.Add(Me.auxModeLabel)
        Me.modesGroupBox.Location = New System.Drawing.Point(8, 106)
        Me.modesGroupBox.Name = "modesGroupBox"
        Me.modesGroupBox.Size = New System.Drawing.Size(392, 140)
        Me.modesGroupBox.TabIndex = 15
        Me.modesGroupBox.TabStop = False
        Me.modesGroupBox.Text = "Modes"
        '
        'CB2200Isolation
        '
        Me.CB2200Isolation.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CB2200Isolation.Location = New System.Drawing.Point(206, 65)
        Me.CB2200Isolation.Name = "CB2200Isolation"
        Me.CB2200Isolation.Size = New System.Drawing.Size(181, 18)
        Me.CB2200Isolation.TabIndex = 28
        Me.CB2200Isolation.Text = "VX2200 WITH ISOLATION"
        Me.CB2200Isolation.UseVisualStyleBackColor = True
        '
        'CBDisableLatchDuringCall
        '
        Me.CBDisableLatchDuringCall.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CBDisableLatchDuringCall.Location = New System.Drawing.Point(9, 82)
        Me.CBDisableLatchDuringCall.Name = "CBDisableLatchDuringCall"
        Me.CBDisableLatchDuringCall.Size = New System.Drawing.Size(181, 18)
        Me.CBDisableLatchDuringCall.TabIndex = 27
        Me.CBDisableLatchDuringCall.Text = "Disable latch during call"
        Me.CBDisableLatchDuringCall.UseVisualStyleBackColor = True
        '
        'CBUnlatchProtection
        '
        Me.CBUnlatchProtection.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CBUnlatchProtection.Location = New System.Drawing.Point(196, 72)
        Me.CBUnlatchProtection.Name = "CBUnlatchProtection"
        Me.CBUnlatchProtection.Size = New System.Drawing.Size(181, 18)
        Me.CBUnlatchProtection.TabIndex = 26
        Me.CBUnlatchProtection.Text = "Unlatch protection"
        Me.CBUnlatchProtection.UseVisualStyleBackColor = True
        '
        'CBEndOnDivert
        '
        Me.CBEndOnDivert.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CBEndOnDivert.Location = New System.Drawing.Point(6, 91)
        Me.CBEndOnDivert.Name = "CBEndOnDivert"
        Me.CBEndOnDivert.Size = New System.Drawing.Size(181, 18)
        Me.CBEndOnDivert.TabIndex = 25
        Me.CBEndOnDivert.Text = "End On Last Divert"
        Me.CBEndOnDivert.UseVisualStyleBackColor = True
        '
        'aux3ModeComboBox
        '
        Me.aux3ModeComboBox.FormattingEnabled = True
        Me.aux3ModeComboBox.Items.AddRange(New Object() {"On During Call", "On when triggered"})
        Me.aux3ModeComboBox.Location = New System.Drawing.Point(151, 24)
        Me.aux3ModeComboBox.Name = "aux3ModeComboBox"
        Me.aux3ModeComboBox.Size = New System.Drawing.Size(224, 21)
        Me.aux3ModeComboBox.TabIndex = 23
        '
        'aux3ModeLabel
        '
        Me.aux3ModeLabel.AutoSize = True
        Me.aux3ModeLabel.Location = New System.Drawing.Point(8, 27)
        Me.aux3ModeLabel.Name = "aux3ModeLabel"
        Me.aux3ModeLabel.Size = New System.Drawing.Size(58, 13)
        Me.aux3ModeLabel.TabIndex = 22
        Me.aux3ModeLabel.Text = "Aux Mode:"
        '
        'aux2ModeComboBox
        '
        Me.aux2ModeComboBox.FormattingEnabled = True
        Me.aux2ModeComboBox.Items.AddRange(New Object() {"On During Call", "On when triggered"})
        Me.aux2ModeComboBox.Location = New System.Drawing.Point(151, 95)
        Me.aux2ModeComboBox.Name = "aux2ModeComboBox"
        Me.aux2ModeComboBox.Size = New System.Drawing.Size(224, 21)
        Me.aux2ModeComboBox.TabIndex = 21
        '
        'aux2ModeLabel
        '
        Me.aux2ModeLabel.AutoSize = True
        Me.aux2ModeLabel.Location = New System.Drawing.Point(6, 103)
        Me.aux2ModeLabel.Name = "aux2ModeLabel"
        Me.aux2ModeLabel.Size = New System.Drawing.Size(58, 13)
        Me.aux2ModeLabel.TabIndex = 20
        Me.aux2ModeLabel.Text = "Aux Mode:"
        '
        'CBDSHARP
        '
        Me.CBDSHARP.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CBDSHARP.Location = New System.Drawing.Point(6, 72)
        Me.CBDSHARP.Name = "CBDSHARP"
        Me.CBDSHARP.Size = New System.Drawing.Size(181, 18)
        Me.CBDSHARP.TabIndex = 19
        Me.CBDSHARP.Text = "Enable D#"
        Me.CBDSHARP.UseVisualStyleBackColor = True
        '
        'CBSpkDoor
        '
        Me.CBSpkDoor.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CBSpkDoor.Location = New System.Drawing.Point(196, 55)
        Me.CBSpkDoor.Name = "CBSpkDoor"
        Me.CBSpkDoor.Size = New System.Drawing.Size(181, 18)
        Me.CBSpkDoor.TabIndex = 18
        Me.CBSpkDoor.Text = "Speak 'Door Open'"
        Me.CBSpkDoor.UseVisualStyleBackColor = True
        '
        'CBSpkGate
        '
        Me.CBSpkGate.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CBSpkGate.Location = New System.Drawing.Point(196, 38)
        Me.CBSpkGate.Name = "CBSpkGate"
        Me.CBSpkGate.Size = New System.Drawing.Size(181, 18)
        Me.CBSpkGate.TabIndex = 17
        Me.CBSpkGate.Text = "Speak 'Gate Open'"
        Me.CBSpkGate.UseVisualStyleBackColor = True
        '
        'CBD0
        '
        Me.CBD0.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CBD0.Location = New System.Drawing.Point(6, 38)
        Me.CBD0.Name = "CBD0"
        Me.CBD0.Size = New System.Drawing.Size(181, 18)
        Me.CBD0.TabIndex = 16
        Me.CBD0.Text = "Enable D0"
        Me.CBD0.UseVisualStyleBackColor = True
        '
        'CheckBoxSilentDialling
        '
        Me.CheckBoxSilentDialling.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxSilentDialling.Location = New System.Drawing.Point(6, 55)
        Me.CheckBoxSilentDialling.Name = "CheckBoxSilentDialling"
        Me.CheckBoxSilentDialling.Size = New System.Drawing.Size(181, 17)
        Me.CheckBoxSilentDialling.TabIndex = 15
        Me.CheckBoxSilentDialling.Text = "Enabled silent dialling"
        Me.CheckBoxSilentDialling.UseVisualStyleBackColor = True
        '
        'auxModeComboBox
        '
        Me.auxModeComboBox.FormattingEnabled = True
        Me.auxModeComboBox.Items.AddRange(New Object() {"On During Call", "On when triggered"})
        Me.auxModeComboBox.Location = New System.Drawing.Point(151, 12)
        Me.auxModeComboBox.Name = "auxModeComboBox"
        Me.auxModeComboBox.Size = New System.Drawing.Size(224, 21)
        Me.auxModeComboBox.TabIndex = 13
        '
        'auxModeLabel
        '
        Me.auxModeLabel.AutoSize = True
        Me.auxModeLabel.Location = New System.Drawing.Point(8, 14)
        Me.auxModeLabel.Name = "auxModeLabel"
        Me.auxModeLabel.Size = New System.Drawing.Size(58, 13)
        Me.auxModeLabel.TabIndex = 12
        Me.auxModeLabel.Text = "Aux Mode:"
        '
        'timesGroupBox
        '
        Me.timesGroupBox.Controls.Add(Me.CBExtCallTime)
        Me.timesGroupBox.Controls.Add(Me.LaExtendOutputTimes)
        Me.timesGroupBox.Controls.Add(Me.CBExtTime3)
        Me.timesGroupBox.Controls.Add(Me.CBExtTime2)
        Me.timesGroupBox.Controls.Add(Me.CBExtTime1)
        Me.timesGroupBox.Controls.Add(Me.NUDDelayCall)
        Me.timesGroupBox.Controls.Add(Me.LaDelayCall)
        Me.timesGroupBox.Controls.Add(Me.auxTime2Label)
        Me.timesGroupBox.Controls.Add(Me.auxTime2NumericUpDown)
        Me.timesGroupBox.Controls.Add(Me.relayTimeNumericUpDown)
        Me.timesGroupBox.Controls.Add(Me.callTimeLabel)
        Me.timesGroupBox.Controls.Add(Me.callTimeNumericUpDown)
        Me.timesGroupBox.Controls.Add(Me.autoDialNumericUpDown)
        Me.timesGroupBox.Controls.Add(Me.relayTimeLabel)
        Me.timesGroupBox.Controls.Add(Me.autoDialLabel)
        Me.timesGroupBox.Controls.Add(Me.divertTimeNumericUpDown)
        Me.timesGroupBox.Controls.Add(Me.auxTimeLabel)
        Me.timesGroupBox.Controls.Add(Me.divertTimeLabel)
        Me.timesGroupBox.Controls.Add(Me.auxTimeNumericUpDown)
        Me.timesGroupBox.Location = New System.Drawing.Point(8, 3)
        Me.timesGroupBox.Name = "timesGroupBox"
        Me.timesGroupBox.Size = New System.Drawing.Size(392, 103)
        Me.timesGroupBox.TabIndex = 14
        Me.timesGroupBox.TabStop = False
        Me.timesGroupBox.Text = "Times"
        '
        'CBExtCallTime
        '
        Me.CBExtCallTime.AutoSize = True
        Me.CBExtCallTime.Location = New System.Drawing.Point(185, 22)
        Me.CBExtCallTime.Margin = New System.Windows.Forms.Padding(2)
        Me.CBExtCallTime.Name = "CBExtCallTime"
        Me.CBExtCallTime.Size = New System.Drawing.Size(15, 14)
        Me.CBExtCallTime.TabIndex = 21
        Me.CBExtCallTime.UseVisualStyleBackColor = True
        '
        'LaExtendOutputTimes
        '
        Me.LaExtendOutputTimes.AutoSize = True
        Me.LaExtendOutputTimes.Location = New System.Drawing.Point(180, 8)
        Me.LaExtendOutputTimes.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaExtendOutputTimes.Name = "LaExtendOutputTimes"
        Me.LaExtendOutputTimes.Size = New System.Drawing.Size(25, 13)
        Me.LaExtendOutputTimes.TabIndex = 20
        Me.LaExtendOutputTimes.Text = "Ext."
        '
        'CBExtTime3
        '
        Me.CBExtTime3.AutoSize = True
        Me.CBExtTime3.Location = New System.Drawing.Point(185, 82)
        Me.CBExtTime3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBExtTime3.Name = "CBExtTime3"
        Me.CBExtTime3.Size = New System.Drawing.Size(15, 14)
        Me.CBExtTime3.TabIndex = 18
        Me.CBExtTime3.UseVisualStyleBackColor = True
        '
        'CBExtTime2
        '
        Me.CBExtTime2.AutoSize = True
        Me.CBExtTime2.Location = New System.Drawing.Point(185, 62)
        Me.CBExtTime2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBExtTime2.Name = "CBExtTime2"
        Me.CBExtTime2.Size = New System.Drawing.Size(15, 14)
        Me.CBExtTime2.TabIndex = 17
        Me.CBExtTime2.UseVisualStyleBackColor = True
        '
        'CBExtTime1
        '
        Me.CBExtTime1.AutoSize = True
        Me.CBExtTime1.Location = New System.Drawing.Point(185, 42)
        Me.CBExtTime1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBExtTime1.Name = "CBExtTime1"
        Me.CBExtTime1.Size = New System.Drawing.Size(15, 14)
        Me.CBExtTime1.TabIndex = 16
        Me.CBExtTime1.UseVisualStyleBackColor = True
        '
        'NUDDelayCall
        '
        Me.NUDDelayCall.Location = New System.Drawing.Point(332, 56)
        Me.NUDDelayCall.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDDelayCall.Name = "NUDDelayCall"
        Me.NUDDelayCall.Size = New System.Drawing.Size(55, 20)
        Me.NUDDelayCall.TabIndex = 15
        '
        'LaDelayCall
        '
        Me.LaDelayCall.Location = New System.Drawing.Point(205, 59)
        Me.LaDelayCall.Name = "LaDelayCall"
        Me.LaDelayCall.Size = New System.Drawing.Size(120, 15)
        Me.LaDelayCall.TabIndex = 14
        Me.LaDelayCall.Text = "Delay Call:"
        '
        'auxTime2Label
        '
        Me.auxTime2Label.AutoSize = True
        Me.auxTime2Label.Location = New System.Drawing.Point(2, 78)
        Me.auxTime2Label.Name = "auxTime2Label"
        Me.auxTime2Label.Size = New System.Drawing.Size(83, 13)
        Me.auxTime2Label.TabIndex = 12
        Me.auxTime2Label.Text = "Aux 2 Out Time:"
        '
        'auxTime2NumericUpDown
        '
        Me.auxTime2NumericUpDown.Location = New System.Drawing.Point(125, 76)
        Me.auxTime2NumericUpDown.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.auxTime2NumericUpDown.Name = "auxTime2NumericUpDown"
        Me.auxTime2NumericUpDown.Size = New System.Drawing.Size(55, 20)
        Me.auxTime2NumericUpDown.TabIndex = 13
        Me.auxTime2NumericUpDown.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'relayTimeNumericUpDown
        '
        Me.relayTimeNumericUpDown.Location = New System.Drawing.Point(125, 36)
        Me.relayTimeNumericUpDown.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.relayTimeNumericUpDown.Name = "relayTimeNumericUpDown"
        Me.relayTimeNumericUpDown.Size = New System.Drawing.Size(55, 20)
        Me.relayTimeNumericUpDown.TabIndex = 5
        Me.relayTimeNumericUpDown.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'callTimeLabel
        '
        Me.callTimeLabel.Location = New System.Drawing.Point(2, 17)
        Me.callTimeLabel.Name = "callTimeLabel"
        Me.callTimeLabel.Size = New System.Drawing.Size(122, 19)
        Me.callTimeLabel.TabIndex = 2
        Me.callTimeLabel.Text = "Call Time:"
        '
        'callTimeNumericUpDown
        '
        Me.callTimeNumericUpDown.Increment = New Decimal(New Integer() {20, 0, 0, 0})
        Me.callTimeNumericUpDown.Location = New System.Drawing.Point(125, 16)
        Me.callTimeNumericUpDown.Maximum = New Decimal(New Integer() {240, 0, 0, 0})
        Me.callTimeNumericUpDown.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.callTimeNumericUpDown.Name = "callTimeNumericUpDown"
        Me.callTimeNumericUpDown.Size = New System.Drawing.Size(55, 20)
        Me.callTimeNumericUpDown.TabIndex = 3
        Me.callTimeNumericUpDown.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'autoDialNumericUpDown
        '
        Me.autoDialNumericUpDown.Location = New System.Drawing.Point(332, 36)
        Me.autoDialNumericUpDown.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.autoDialNumericUpDown.Name = "autoDialNumericUpDown"
        Me.autoDialNumericUpDown.Size = New System.Drawing.Size(55, 20)
        Me.autoDialNumericUpDown.TabIndex = 11
        Me.autoDialNumericUpDown.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'relayTimeLabel
        '
        Me.relayTimeLabel.Location = New System.Drawing.Point(2, 38)
        Me.relayTimeLabel.Name = "relayTimeLabel"
        Me.relayTimeLabel.Size = New System.Drawing.Size(110, 15)
        Me.relayTimeLabel.TabIndex = 4
        Me.relayTimeLabel.Text = "Relay Time:"
        '
        'autoDialLabel
        '
        Me.autoDialLabel.Location = New System.Drawing.Point(205, 38)
        Me.autoDialLabel.Name = "autoDialLabel"
        Me.autoDialLabel.Size = New System.Drawing.Size(120, 15)
        Me.autoDialLabel.TabIndex = 10
        Me.autoDialLabel.Text = "Auto Dial (Days):"
        '
        'divertTimeNumericUpDown
        '
        Me.divertTimeNumericUpDown.Location = New System.Drawing.Point(332, 16)
        Me.divertTimeNumericUpDown.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.divertTimeNumericUpDown.Name = "divertTimeNumericUpDown"
        Me.divertTimeNumericUpDown.Size = New System.Drawing.Size(55, 20)
        Me.divertTimeNumericUpDown.TabIndex = 9
        Me.divertTimeNumericUpDown.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'auxTimeLabel
        '
        Me.auxTimeLabel.AutoSize = True
        Me.auxTimeLabel.Location = New System.Drawing.Point(2, 59)
        Me.auxTimeLabel.Name = "auxTimeLabel"
        Me.auxTimeLabel.Size = New System.Drawing.Size(74, 13)
        Me.auxTimeLabel.TabIndex = 6
        Me.auxTimeLabel.Text = "Aux Out Time:"
        '
        'divertTimeLabel
        '
        Me.divertTimeLabel.Location = New System.Drawing.Point(205, 17)
        Me.divertTimeLabel.Name = "divertTimeLabel"
        Me.divertTimeLabel.Size = New System.Drawing.Size(128, 15)
        Me.divertTimeLabel.TabIndex = 8
        Me.divertTimeLabel.Text = "Divert Time:"
        '
        'auxTimeNumericUpDown
        '
        Me.auxTimeNumericUpDown.Location = New System.Drawing.Point(125, 56)
        Me.auxTimeNumericUpDown.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.auxTimeNumericUpDown.Name = "auxTimeNumericUpDown"
        Me.auxTimeNumericUpDown.Size = New System.Drawing.Size(55, 20)
        Me.auxTimeNumericUpDown.TabIndex = 7
        Me.auxTimeNumericUpDown.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'timebandsTabPage
        '
        Me.timebandsTabPage.Controls.Add(Me.GBAccessLevels)
        Me.timebandsTabPage.Controls.Add(Me.GBACCESS)
        Me.timebandsTabPage.Controls.Add(Me.GBFATB)
        Me.timebandsTabPage.Location = New System.Drawing.Point(4, 22)
        Me.timebandsTabPage.Margin = New System.Windows.Forms.Padding(2)
        Me.timebandsTabPage.Name = "timebandsTabPage"
        Me.timebandsTabPage.Size = New System.Drawing.Size(812, 601)
        Me.timebandsTabPage.TabIndex = 10
        Me.timebandsTabPage.Text = "ACCESS TIME BANDS"
        Me.timebandsTabPage.UseVisualStyleBackColor = True
        '
        'GBAccessLevels
        '
        Me.GBAccessLevels.Controls.Add(Me.BuUnchkAll)
        Me.GBAccessLevels.Controls.Add(Me.BuAccAll)
        Me.GBAccessLevels.Controls.Add(Me.GBACcessLevelNames)
        Me.GBAccessLevels.Controls.Add(Me.LaTimeband)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE8_9)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE7_9)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE6_9)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE5_9)
        Me.GBAccessLevels.Controls.Add(Me.CBALTRE4_9)
    End Sub

End Class
