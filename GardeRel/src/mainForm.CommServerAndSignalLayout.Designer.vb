Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'Do not modify the contents of this method with the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mainForm))
        '
        'offlinePictureBox
        '
        Me.offlinePictureBox.Name = "offlinePictureBox"
        Me.offlinePictureBox.Size = New System.Drawing.Size(48, 48)
        Me.offlinePictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.offlinePictureBox.TabIndex = 5
        Me.offlinePictureBox.TabStop = False
        '
        'onlinePictureBox
        '
        Me.onlinePictureBox.Image = CType(resources.GetObject("onlinePictureBox.Image"), System.Drawing.Image)
        Me.onlinePictureBox.Location = New System.Drawing.Point(296, 28)
        Me.onlinePictureBox.Name = "onlinePictureBox"
        Me.onlinePictureBox.Size = New System.Drawing.Size(48, 48)
        Me.onlinePictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.onlinePictureBox.TabIndex = 4
        Me.onlinePictureBox.TabStop = False
        Me.onlinePictureBox.Visible = False
        '
        'commStatusLabel
        '
        Me.commStatusLabel.Location = New System.Drawing.Point(296, 10)
        Me.commStatusLabel.Name = "commStatusLabel"
        Me.commStatusLabel.Size = New System.Drawing.Size(48, 13)
        Me.commStatusLabel.TabIndex = 3
        Me.commStatusLabel.Text = "Status"
        Me.commStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'commDetectButton
        '
        Me.commDetectButton.Location = New System.Drawing.Point(159, 48)
        Me.commDetectButton.Name = "commDetectButton"
        Me.commDetectButton.Size = New System.Drawing.Size(122, 23)
        Me.commDetectButton.TabIndex = 2
        Me.commDetectButton.Text = "Auto Detect"
        Me.commDetectButton.UseVisualStyleBackColor = True
        '
        'commRefreshButton
        '
        Me.commRefreshButton.Location = New System.Drawing.Point(159, 18)
        Me.commRefreshButton.Name = "commRefreshButton"
        Me.commRefreshButton.Size = New System.Drawing.Size(122, 23)
        Me.commRefreshButton.TabIndex = 1
        Me.commRefreshButton.Text = "Refresh List"
        Me.commRefreshButton.UseVisualStyleBackColor = True
        '
        'portsComboBox
        '
        Me.portsComboBox.FormattingEnabled = True
        Me.portsComboBox.Location = New System.Drawing.Point(6, 18)
        Me.portsComboBox.Name = "portsComboBox"
        Me.portsComboBox.Size = New System.Drawing.Size(104, 21)
        Me.portsComboBox.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.BuCheckTime)
        Me.GroupBox2.Controls.Add(Me.BuSetTime)
        Me.GroupBox2.Location = New System.Drawing.Point(116, 141)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(265, 54)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        '
        'BuCheckTime
        '
        Me.BuCheckTime.Location = New System.Drawing.Point(136, 19)
        Me.BuCheckTime.Name = "BuCheckTime"
        Me.BuCheckTime.Size = New System.Drawing.Size(115, 23)
        Me.BuCheckTime.TabIndex = 6
        Me.BuCheckTime.Text = "Check time"
        Me.BuCheckTime.UseVisualStyleBackColor = True
        '
        'BuSetTime
        '
        Me.BuSetTime.Location = New System.Drawing.Point(9, 19)
        Me.BuSetTime.Name = "BuSetTime"
        Me.BuSetTime.Size = New System.Drawing.Size(115, 23)
        Me.BuSetTime.TabIndex = 5
        Me.BuSetTime.Text = "Set time"
        Me.BuSetTime.UseVisualStyleBackColor = True
        '
        'GBBER
        '
        Me.GBBER.Controls.Add(Me.LaBER)
        Me.GBBER.Controls.Add(Me.ShapeContainer2)
        Me.GBBER.Location = New System.Drawing.Point(116, 23)
        Me.GBBER.Name = "GBBER"
        Me.GBBER.Size = New System.Drawing.Size(124, 117)
        Me.GBBER.TabIndex = 22
        Me.GBBER.TabStop = False
        Me.GBBER.Text = "Bit Error Rate (BER)"
        '
        'LaBER
        '
        Me.LaBER.Location = New System.Drawing.Point(6, 88)
        Me.LaBER.Name = "LaBER"
        Me.LaBER.Size = New System.Drawing.Size(112, 26)
        Me.LaBER.TabIndex = 2
        Me.LaBER.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.BER8, Me.BER7, Me.BER6, Me.BER5, Me.BER4, Me.BER3, Me.BER2, Me.BER1})
        Me.ShapeContainer2.Size = New System.Drawing.Size(118, 98)
        Me.ShapeContainer2.TabIndex = 0
        Me.ShapeContainer2.TabStop = False
        '
        'BER8
        '
        Me.BER8.FillColor = System.Drawing.SystemColors.ScrollBar
        Me.BER8.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.BER8.Location = New System.Drawing.Point(78, 0)
        Me.BER8.Name = "BER8"
        Me.BER8.Size = New System.Drawing.Size(8, 72)
        '
        'BER7
        '
        Me.BER7.FillColor = System.Drawing.SystemColors.ScrollBar
        Me.BER7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.BER7.Location = New System.Drawing.Point(70, 8)
        Me.BER7.Name = "BER7"
        Me.BER7.Size = New System.Drawing.Size(8, 64)
        '
        'BER6
        '
        Me.BER6.FillColor = System.Drawing.SystemColors.ScrollBar
        Me.BER6.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.BER6.Location = New System.Drawing.Point(62, 16)
        Me.BER6.Name = "BER6"
        Me.BER6.Size = New System.Drawing.Size(8, 56)
        '
        'BER5
        '
        Me.BER5.FillColor = System.Drawing.SystemColors.ScrollBar
        Me.BER5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.BER5.Location = New System.Drawing.Point(54, 24)
        Me.BER5.Name = "BER5"
        Me.BER5.Size = New System.Drawing.Size(8, 48)
        '
        'BER4
        '
        Me.BER4.FillColor = System.Drawing.SystemColors.ScrollBar
        Me.BER4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.BER4.Location = New System.Drawing.Point(46, 32)
        Me.BER4.Name = "BER4"
        Me.BER4.Size = New System.Drawing.Size(8, 40)
        '
        'BER3
        '
        Me.BER3.FillColor = System.Drawing.SystemColors.ScrollBar
        Me.BER3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.BER3.Location = New System.Drawing.Point(38, 40)
        Me.BER3.Name = "BER3"
        Me.BER3.Size = New System.Drawing.Size(8, 32)
        '
        'BER2
        '
        Me.BER2.FillColor = System.Drawing.SystemColors.ScrollBar
        Me.BER2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.BER2.Location = New System.Drawing.Point(30, 48)
        Me.BER2.Name = "BER2"
        Me.BER2.Size = New System.Drawing.Size(8, 24)
        '
        'BER1
        '
        Me.BER1.FillColor = System.Drawing.SystemColors.ScrollBar
        Me.BER1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.BER1.Location = New System.Drawing.Point(22, 56)
        Me.BER1.Name = "BER1"
        Me.BER1.Size = New System.Drawing.Size(8, 16)
        '
        'GBServer
        '
        Me.GBServer.Controls.Add(Me.Label3)
        Me.GBServer.Controls.Add(Me.CBInterfaces)
        Me.GBServer.Controls.Add(Me.BuSPN)
        Me.GBServer.Controls.Add(Me.BuATTest)
        Me.GBServer.Controls.Add(Me.BuClearPending)
        Me.GBServer.Controls.Add(Me.Button4)
        Me.GBServer.Controls.Add(Me.BuIMEI)
        Me.GBServer.Controls.Add(Me.LaPrimNICRefresh)
        Me.GBServer.Controls.Add(Me.LaLocalIP)
        Me.GBServer.Controls.Add(Me.LaServer)
        Me.GBServer.Controls.Add(Me.BuDisconnect)
        Me.GBServer.Controls.Add(Me.BUConnectAsServer)
        Me.GBServer.Controls.Add(Me.LaLANIP)
        Me.GBServer.Controls.Add(Me.LaPublicIP)
        Me.GBServer.Controls.Add(Me.LaPubIp)
        Me.GBServer.Controls.Add(Me.LaPort)
        Me.GBServer.Controls.Add(Me.TBPort)
        Me.GBServer.Controls.Add(Me.ShapeContainer4)
        Me.GBServer.Location = New System.Drawing.Point(10, 299)
        Me.GBServer.Name = "GBServer"
        Me.GBServer.Size = New System.Drawing.Size(371, 170)
        Me.GBServer.TabIndex = 21
        Me.GBServer.TabStop = False
        Me.GBServer.Text = "Server Setup (Port forwarding required on the router)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(27, 27)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "NETWORK:"
        '
        'CBInterfaces
        '
        Me.CBInterfaces.FormattingEnabled = True
        Me.CBInterfaces.Location = New System.Drawing.Point(111, 19)
        Me.CBInterfaces.Name = "CBInterfaces"
        Me.CBInterfaces.Size = New System.Drawing.Size(147, 21)
        Me.CBInterfaces.TabIndex = 32
        '
        'BuSPN
        '
        Me.BuSPN.Enabled = False
        Me.BuSPN.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuSPN.Location = New System.Drawing.Point(248, 107)
        Me.BuSPN.Margin = New System.Windows.Forms.Padding(2)
        Me.BuSPN.Name = "BuSPN"
        Me.BuSPN.Size = New System.Drawing.Size(41, 26)
        Me.BuSPN.TabIndex = 31
        Me.BuSPN.Text = "SPN"
        Me.BuSPN.UseVisualStyleBackColor = True
        '
        'BuATTest
        '
        Me.BuATTest.Enabled = False
        Me.BuATTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuATTest.Location = New System.Drawing.Point(333, 107)
        Me.BuATTest.Margin = New System.Windows.Forms.Padding(2)
        Me.BuATTest.Name = "BuATTest"
        Me.BuATTest.Size = New System.Drawing.Size(33, 26)
        Me.BuATTest.TabIndex = 30
        Me.BuATTest.Text = "AT"
        Me.BuATTest.UseVisualStyleBackColor = True
        '
        'BuClearPending
        '
        Me.BuClearPending.BackColor = System.Drawing.Color.White
        Me.BuClearPending.Location = New System.Drawing.Point(128, 137)
        Me.BuClearPending.Margin = New System.Windows.Forms.Padding(2)
        Me.BuClearPending.Name = "BuClearPending"
        Me.BuClearPending.Size = New System.Drawing.Size(117, 28)
        Me.BuClearPending.TabIndex = 29
        Me.BuClearPending.Text = "CLEAR PENDING"
        Me.BuClearPending.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(348, 12)
        Me.Button4.Margin = New System.Windows.Forms.Padding(2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(18, 21)
        Me.Button4.TabIndex = 28
        Me.Button4.Text = "?"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'BuIMEI
        '
        Me.BuIMEI.Enabled = False
        Me.BuIMEI.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuIMEI.Location = New System.Drawing.Point(293, 107)
        Me.BuIMEI.Margin = New System.Windows.Forms.Padding(2)
        Me.BuIMEI.Name = "BuIMEI"
        Me.BuIMEI.Size = New System.Drawing.Size(36, 26)
        Me.BuIMEI.TabIndex = 27
        Me.BuIMEI.Text = "IMEI"
        Me.BuIMEI.UseVisualStyleBackColor = True
        '
        'LaPrimNICRefresh
        '
        Me.LaPrimNICRefresh.BackColor = System.Drawing.Color.White
        Me.LaPrimNICRefresh.Location = New System.Drawing.Point(278, 83)
        Me.LaPrimNICRefresh.Margin = New System.Windows.Forms.Padding(2)
        Me.LaPrimNICRefresh.Name = "LaPrimNICRefresh"
        Me.LaPrimNICRefresh.Size = New System.Drawing.Size(87, 20)
        Me.LaPrimNICRefresh.TabIndex = 26
        Me.LaPrimNICRefresh.Text = "REFRESH"
        Me.LaPrimNICRefresh.UseVisualStyleBackColor = True
        Me.LaPrimNICRefresh.Visible = False
        '
        'LaLocalIP
        '
        Me.LaLocalIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaLocalIP.Location = New System.Drawing.Point(111, 44)
        Me.LaLocalIP.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaLocalIP.Name = "LaLocalIP"
        Me.LaLocalIP.Size = New System.Drawing.Size(134, 19)
        Me.LaLocalIP.TabIndex = 25
        '
        'LaServer
        '
        Me.LaServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaServer.ForeColor = System.Drawing.Color.Green
        Me.LaServer.Location = New System.Drawing.Point(12, 116)
        Me.LaServer.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaServer.Name = "LaServer"
        Me.LaServer.Size = New System.Drawing.Size(212, 19)
        Me.LaServer.TabIndex = 23
        Me.LaServer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BuDisconnect
        '
        Me.BuDisconnect.BackColor = System.Drawing.Color.White
        Me.BuDisconnect.Enabled = False
        Me.BuDisconnect.Location = New System.Drawing.Point(248, 137)
        Me.BuDisconnect.Margin = New System.Windows.Forms.Padding(2)
        Me.BuDisconnect.Name = "BuDisconnect"
        Me.BuDisconnect.Size = New System.Drawing.Size(117, 28)
        Me.BuDisconnect.TabIndex = 22
        Me.BuDisconnect.Text = "STOP SERVER"
        Me.BuDisconnect.UseVisualStyleBackColor = True
        '
        'BUConnectAsServer
        '
        Me.BUConnectAsServer.BackColor = System.Drawing.Color.White
        Me.BUConnectAsServer.Location = New System.Drawing.Point(7, 137)
        Me.BUConnectAsServer.Margin = New System.Windows.Forms.Padding(2)
        Me.BUConnectAsServer.Name = "BUConnectAsServer"
        Me.BUConnectAsServer.Size = New System.Drawing.Size(117, 28)
        Me.BUConnectAsServer.TabIndex = 21
        Me.BUConnectAsServer.Text = "RUN SERVER"
        Me.BUConnectAsServer.UseVisualStyleBackColor = True
        '
        'LaLANIP
        '
        Me.LaLANIP.AutoSize = True
        Me.LaLANIP.Location = New System.Drawing.Point(27, 50)
        Me.LaLANIP.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaLANIP.Name = "LaLANIP"
        Me.LaLANIP.Size = New System.Drawing.Size(44, 13)
        Me.LaLANIP.TabIndex = 19
        Me.LaLANIP.Text = "LAN IP:"
        '
        'LaPublicIP
        '
        Me.LaPublicIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaPublicIP.Location = New System.Drawing.Point(111, 67)
        Me.LaPublicIP.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaPublicIP.Name = "LaPublicIP"
        Me.LaPublicIP.Size = New System.Drawing.Size(134, 19)
        Me.LaPublicIP.TabIndex = 18
        '
        'LaPubIp
        '
        Me.LaPubIp.AutoSize = True
        Me.LaPubIp.Location = New System.Drawing.Point(27, 73)
        Me.LaPubIp.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaPubIp.Name = "LaPubIp"
        Me.LaPubIp.Size = New System.Drawing.Size(61, 13)
        Me.LaPubIp.TabIndex = 17
        Me.LaPubIp.Text = "PUBLIC IP:"
        '
        'LaPort
        '
        Me.LaPort.AutoSize = True
        Me.LaPort.Location = New System.Drawing.Point(27, 96)
        Me.LaPort.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaPort.Name = "LaPort"
        Me.LaPort.Size = New System.Drawing.Size(40, 13)
        Me.LaPort.TabIndex = 16
        Me.LaPort.Text = "PORT:"
        '
        'TBPort
        '
        Me.TBPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBPort.Location = New System.Drawing.Point(111, 90)
        Me.TBPort.Margin = New System.Windows.Forms.Padding(2)
        Me.TBPort.Name = "TBPort"
        Me.TBPort.Size = New System.Drawing.Size(134, 23)
        Me.TBPort.TabIndex = 15
        Me.TBPort.Text = "8888"
        '
        'ShapeContainer4
        '
        Me.ShapeContainer4.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.SHServerRec})
        Me.ShapeContainer4.Size = New System.Drawing.Size(365, 151)
        Me.ShapeContainer4.TabIndex = 24
        Me.ShapeContainer4.TabStop = False
        '
        'SHServerRec
        '
        Me.SHServerRec.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHServerRec.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.SHServerRec.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHServerRec.Location = New System.Drawing.Point(4, 11)
        Me.SHServerRec.Name = "SHServerRec"
        Me.SHServerRec.Size = New System.Drawing.Size(10, 10)
        Me.SHServerRec.Visible = False
        '
        'InfoGroupBox
        '
        Me.InfoGroupBox.Controls.Add(Me.firmwareButton)
        Me.InfoGroupBox.Controls.Add(Me.FirmwareLabel)
        Me.InfoGroupBox.Controls.Add(Me.BalanceLabel)
        Me.InfoGroupBox.Controls.Add(Me.BalanceButton)
        Me.InfoGroupBox.Location = New System.Drawing.Point(246, 23)
        Me.InfoGroupBox.Name = "InfoGroupBox"
        Me.InfoGroupBox.Size = New System.Drawing.Size(135, 117)
        Me.InfoGroupBox.TabIndex = 18
        Me.InfoGroupBox.TabStop = False
        '
        'firmwareButton
        '
        Me.firmwareButton.Location = New System.Drawing.Point(6, 88)
        Me.firmwareButton.Name = "firmwareButton"
        Me.firmwareButton.Size = New System.Drawing.Size(116, 23)
        Me.firmwareButton.TabIndex = 3
        Me.firmwareButton.Text = "Check Firmware"
        Me.firmwareButton.UseVisualStyleBackColor = True
        '
        'FirmwareLabel
        '
        Me.FirmwareLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FirmwareLabel.Location = New System.Drawing.Point(6, 64)
        Me.FirmwareLabel.Name = "FirmwareLabel"
        Me.FirmwareLabel.Size = New System.Drawing.Size(116, 21)
        Me.FirmwareLabel.TabIndex = 2
        '
        'BalanceLabel
        '
        Me.BalanceLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BalanceLabel.Location = New System.Drawing.Point(6, 10)
        Me.BalanceLabel.Name = "BalanceLabel"
        Me.BalanceLabel.Size = New System.Drawing.Size(116, 21)
        Me.BalanceLabel.TabIndex = 1
        '
        'BalanceButton
        '
        Me.BalanceButton.Location = New System.Drawing.Point(6, 34)
        Me.BalanceButton.Name = "BalanceButton"
        Me.BalanceButton.Size = New System.Drawing.Size(116, 23)
        Me.BalanceButton.TabIndex = 0
        Me.BalanceButton.Text = "Check Balance"
        Me.BalanceButton.UseVisualStyleBackColor = True
        '
        'signalStrengthGroupBox
        '
        Me.signalStrengthGroupBox.Controls.Add(Me.LaConnectionLabel)
        Me.signalStrengthGroupBox.Controls.Add(Me.SignalLabel)
        Me.signalStrengthGroupBox.Controls.Add(Me.SigButton)
        Me.signalStrengthGroupBox.Controls.Add(Me.ShapeContainer1)
        Me.signalStrengthGroupBox.Location = New System.Drawing.Point(9, 23)
        Me.signalStrengthGroupBox.Name = "signalStrengthGroupBox"
        Me.signalStrengthGroupBox.Size = New System.Drawing.Size(101, 172)
        Me.signalStrengthGroupBox.TabIndex = 17
        Me.signalStrengthGroupBox.TabStop = False
        Me.signalStrengthGroupBox.Text = "Signal Strength"
        '
        'LaConnectionLabel
        '
        Me.LaConnectionLabel.Location = New System.Drawing.Point(6, 115)
        Me.LaConnectionLabel.Name = "LaConnectionLabel"
        Me.LaConnectionLabel.Size = New System.Drawing.Size(89, 20)
        Me.LaConnectionLabel.TabIndex = 3
        Me.LaConnectionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SignalLabel
        '
        Me.SignalLabel.Location = New System.Drawing.Point(7, 88)
        Me.SignalLabel.Name = "SignalLabel"
        Me.SignalLabel.Size = New System.Drawing.Size(89, 20)
        Me.SignalLabel.TabIndex = 2
        Me.SignalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SigButton
        '
        Me.SigButton.Location = New System.Drawing.Point(8, 137)
        Me.SigButton.Name = "SigButton"
        Me.SigButton.Size = New System.Drawing.Size(88, 23)
        Me.SigButton.TabIndex = 1
        Me.SigButton.Text = "Update"
        Me.SigButton.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.SigRec7, Me.SigRec6, Me.SigRec5, Me.SigRec4, Me.SigRec3, Me.SigRec2, Me.SigRec1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(95, 153)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'SigRec7
        '
        Me.SigRec7.FillColor = System.Drawing.SystemColors.ScrollBar
        Me.SigRec7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SigRec7.Location = New System.Drawing.Point(68, 7)
        Me.SigRec7.Name = "SigRec7"
        Me.SigRec7.Size = New System.Drawing.Size(8, 64)
        '
        'SigRec6
        '
        Me.SigRec6.FillColor = System.Drawing.SystemColors.ScrollBar
        Me.SigRec6.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SigRec6.Location = New System.Drawing.Point(60, 15)
        Me.SigRec6.Name = "SigRec6"
        Me.SigRec6.Size = New System.Drawing.Size(8, 56)
        '
        'SigRec5
        '
        Me.SigRec5.FillColor = System.Drawing.SystemColors.ScrollBar
        Me.SigRec5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SigRec5.Location = New System.Drawing.Point(52, 23)
        Me.SigRec5.Name = "RectangleShape4"
        Me.SigRec5.Size = New System.Drawing.Size(8, 48)
        '
        'SigRec4
        '
        Me.SigRec4.FillColor = System.Drawing.SystemColors.ScrollBar
        Me.SigRec4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SigRec4.Location = New System.Drawing.Point(44, 31)
        Me.SigRec4.Name = "SigRec4"
        Me.SigRec4.Size = New System.Drawing.Size(8, 40)
        '
        'SigRec3
        '
        Me.SigRec3.FillColor = System.Drawing.SystemColors.ScrollBar
        Me.SigRec3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SigRec3.Location = New System.Drawing.Point(36, 39)
        Me.SigRec3.Name = "RectangleShape2"
        Me.SigRec3.Size = New System.Drawing.Size(8, 32)
        '
        'SigRec2
        '
        Me.SigRec2.FillColor = System.Drawing.SystemColors.ScrollBar
        Me.SigRec2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SigRec2.Location = New System.Drawing.Point(28, 47)
        Me.SigRec2.Name = "SigRec2"
        Me.SigRec2.Size = New System.Drawing.Size(8, 24)
        '
        'SigRec1
        '
        Me.SigRec1.FillColor = System.Drawing.SystemColors.ScrollBar
        Me.SigRec1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SigRec1.Location = New System.Drawing.Point(20, 55)
        Me.SigRec1.Name = "SigRec1"
        Me.SigRec1.Size = New System.Drawing.Size(8, 16)
        '
        'mobileDisplayTextBox
        '
        Me.mobileDisplayTextBox.BackColor = System.Drawing.Color.White
        Me.mobileDisplayTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDisplayTextBox.Location = New System.Drawing.Point(526, 49)
        Me.mobileDisplayTextBox.Multiline = True
        Me.mobileDisplayTextBox.Name = "mobileDisplayTextBox"
        Me.mobileDisplayTextBox.ReadOnly = True
        Me.mobileDisplayTextBox.Size = New System.Drawing.Size(151, 212)
        Me.mobileDisplayTextBox.TabIndex = 16
        '
        'mobileDigLabelE
        '
        Me.mobileDigLabelE.BackColor = System.Drawing.Color.Transparent
        Me.mobileDigLabelE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabelE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabelE.ForeColor = System.Drawing.Color.Red
        Me.mobileDigLabelE.Location = New System.Drawing.Point(652, 314)
        Me.mobileDigLabelE.Name = "mobileDigLabelE"
        Me.mobileDigLabelE.Size = New System.Drawing.Size(21, 13)
        Me.mobileDigLabelE.TabIndex = 15
        Me.mobileDigLabelE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabelD
        '
        Me.mobileDigLabelD.BackColor = System.Drawing.Color.Transparent
        Me.mobileDigLabelD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabelD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabelD.ForeColor = System.Drawing.Color.Red
        Me.mobileDigLabelD.Location = New System.Drawing.Point(533, 314)
        Me.mobileDigLabelD.Name = "mobileDigLabelD"
        Me.mobileDigLabelD.Size = New System.Drawing.Size(21, 13)
        Me.mobileDigLabelD.TabIndex = 14
        Me.mobileDigLabelD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabelC
        '
        Me.mobileDigLabelC.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabelC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabelC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabelC.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabelC.Location = New System.Drawing.Point(652, 299)
        Me.mobileDigLabelC.Name = "mobileDigLabelC"
        Me.mobileDigLabelC.Size = New System.Drawing.Size(11, 11)
        Me.mobileDigLabelC.TabIndex = 13
        Me.mobileDigLabelC.Text = "C"
        Me.mobileDigLabelC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabelB
        '
        Me.mobileDigLabelB.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabelB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabelB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabelB.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabelB.Location = New System.Drawing.Point(628, 412)
        Me.mobileDigLabelB.Name = "mobileDigLabelB"
        Me.mobileDigLabelB.Size = New System.Drawing.Size(44, 13)
        Me.mobileDigLabelB.TabIndex = 12
        Me.mobileDigLabelB.Text = "#"
        Me.mobileDigLabelB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabel0
        '
        Me.mobileDigLabel0.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabel0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabel0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabel0.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabel0.Location = New System.Drawing.Point(580, 412)
        Me.mobileDigLabel0.Name = "mobileDigLabel0"
        Me.mobileDigLabel0.Size = New System.Drawing.Size(44, 13)
        Me.mobileDigLabel0.TabIndex = 11
        Me.mobileDigLabel0.Text = "0"
        Me.mobileDigLabel0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabelA
        '
        Me.mobileDigLabelA.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabelA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabelA.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabelA.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabelA.Location = New System.Drawing.Point(533, 412)
        Me.mobileDigLabelA.Name = "mobileDigLabelA"
        Me.mobileDigLabelA.Size = New System.Drawing.Size(44, 13)
        Me.mobileDigLabelA.TabIndex = 10
        Me.mobileDigLabelA.Text = "*"
        Me.mobileDigLabelA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabel9
        '
        Me.mobileDigLabel9.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabel9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabel9.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabel9.Location = New System.Drawing.Point(628, 389)
        Me.mobileDigLabel9.Name = "mobileDigLabel9"
        Me.mobileDigLabel9.Size = New System.Drawing.Size(44, 13)
        Me.mobileDigLabel9.TabIndex = 9
        Me.mobileDigLabel9.Text = "9"
        Me.mobileDigLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabel8
        '
        Me.mobileDigLabel8.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabel8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabel8.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabel8.Location = New System.Drawing.Point(580, 389)
        Me.mobileDigLabel8.Name = "mobileDigLabel8"
        Me.mobileDigLabel8.Size = New System.Drawing.Size(44, 13)
        Me.mobileDigLabel8.TabIndex = 8
        Me.mobileDigLabel8.Text = "8"
        Me.mobileDigLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabel7
        '
        Me.mobileDigLabel7.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabel7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabel7.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabel7.Location = New System.Drawing.Point(533, 389)
        Me.mobileDigLabel7.Name = "mobileDigLabel7"
        Me.mobileDigLabel7.Size = New System.Drawing.Size(44, 13)
        Me.mobileDigLabel7.TabIndex = 7
        Me.mobileDigLabel7.Text = "7"
        Me.mobileDigLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabel6
        '
        Me.mobileDigLabel6.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabel6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabel6.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabel6.Location = New System.Drawing.Point(628, 367)
        Me.mobileDigLabel6.Name = "mobileDigLabel6"
        Me.mobileDigLabel6.Size = New System.Drawing.Size(44, 13)
        Me.mobileDigLabel6.TabIndex = 6
        Me.mobileDigLabel6.Text = "6"
        Me.mobileDigLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabel5
        '
        Me.mobileDigLabel5.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabel5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabel5.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabel5.Location = New System.Drawing.Point(580, 367)
        Me.mobileDigLabel5.Name = "mobileDigLabel5"
        Me.mobileDigLabel5.Size = New System.Drawing.Size(44, 13)
        Me.mobileDigLabel5.TabIndex = 5
        Me.mobileDigLabel5.Text = "5"
        Me.mobileDigLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabel4
        '
        Me.mobileDigLabel4.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabel4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabel4.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabel4.Location = New System.Drawing.Point(533, 367)
        Me.mobileDigLabel4.Name = "mobileDigLabel4"
        Me.mobileDigLabel4.Size = New System.Drawing.Size(44, 13)
        Me.mobileDigLabel4.TabIndex = 4
        Me.mobileDigLabel4.Text = "4"
        Me.mobileDigLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabel3
        '
        Me.mobileDigLabel3.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabel3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabel3.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabel3.Location = New System.Drawing.Point(628, 344)
        Me.mobileDigLabel3.Name = "mobileDigLabel3"
        Me.mobileDigLabel3.Size = New System.Drawing.Size(44, 13)
        Me.mobileDigLabel3.TabIndex = 3
        Me.mobileDigLabel3.Text = "3"
        Me.mobileDigLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabel2
        '
        Me.mobileDigLabel2.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabel2.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabel2.Location = New System.Drawing.Point(580, 344)
        Me.mobileDigLabel2.Name = "mobileDigLabel2"
        Me.mobileDigLabel2.Size = New System.Drawing.Size(44, 13)
        Me.mobileDigLabel2.TabIndex = 2
        Me.mobileDigLabel2.Text = "2"
        Me.mobileDigLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabel1
        '
        Me.mobileDigLabel1.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabel1.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabel1.Location = New System.Drawing.Point(533, 344)
        Me.mobileDigLabel1.Name = "mobileDigLabel1"
        Me.mobileDigLabel1.Size = New System.Drawing.Size(44, 13)
        Me.mobileDigLabel1.TabIndex = 1
        Me.mobileDigLabel1.Text = "1"
        Me.mobileDigLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobilePictureBox
        '
        Me.mobilePictureBox.BackColor = System.Drawing.Color.White
        Me.mobilePictureBox.BackgroundImage = Global.GardeRel.My.Resources.Resources.Mobile600
        Me.mobilePictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mobilePictureBox.Location = New System.Drawing.Point(427, 7)
        Me.mobilePictureBox.Name = "mobilePictureBox"
        Me.mobilePictureBox.Size = New System.Drawing.Size(351, 458)
        Me.mobilePictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.mobilePictureBox.TabIndex = 0
        Me.mobilePictureBox.TabStop = False
        '
        'settingsTabPage
        '
        Me.settingsTabPage.BackColor = System.Drawing.Color.White
        Me.settingsTabPage.Controls.Add(Me.GBAutoTime)
        Me.settingsTabPage.Controls.Add(Me.GroupBox1)
        Me.settingsTabPage.Controls.Add(Me.GroupBox7)
        Me.settingsTabPage.Controls.Add(Me.GroupBox4)
        Me.settingsTabPage.Controls.Add(Me.TBGroupBox)
        Me.settingsTabPage.Controls.Add(Me.generalSettingsGroupBox)
        Me.settingsTabPage.Controls.Add(Me.modesGroupBox)
        Me.settingsTabPage.Controls.Add(Me.timesGroupBox)
        Me.settingsTabPage.Location = New System.Drawing.Point(4, 22)
        Me.settingsTabPage.Name = "settingsTabPage"
        Me.settingsTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.settingsTabPage.Size = New System.Drawing.Size(812, 601)
        Me.settingsTabPage.TabIndex = 1
        Me.settingsTabPage.Text = "SETTINGS"
        '
        'GBAutoTime
        '
        Me.GBAutoTime.Controls.Add(Me.LaTimeZoneInc)
        Me.GBAutoTime.Controls.Add(Me.LaTimezone)
        Me.GBAutoTime.Controls.Add(Me.NUDTimeZone)
        Me.GBAutoTime.Controls.Add(Me.CBDST)
        Me.GBAutoTime.Controls.Add(Me.RBRTCAutoNone)
        Me.GBAutoTime.Controls.Add(Me.RBNTC)
        Me.GBAutoTime.Controls.Add(Me.RBNITZ)
        Me.GBAutoTime.Location = New System.Drawing.Point(8, 413)
        Me.GBAutoTime.Margin = New System.Windows.Forms.Padding(2)
        Me.GBAutoTime.Name = "GBAutoTime"
        Me.GBAutoTime.Padding = New System.Windows.Forms.Padding(2)
        Me.GBAutoTime.Size = New System.Drawing.Size(392, 46)
        Me.GBAutoTime.TabIndex = 21
        Me.GBAutoTime.TabStop = False
        Me.GBAutoTime.Text = "Auto time correction"
        '
        'LaTimeZoneInc
        '
        Me.LaTimeZoneInc.AutoSize = True
        Me.LaTimeZoneInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTimeZoneInc.Location = New System.Drawing.Point(263, 7)
        Me.LaTimeZoneInc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTimeZoneInc.Name = "LaTimeZoneInc"
        Me.LaTimeZoneInc.Size = New System.Drawing.Size(78, 9)
        Me.LaTimeZoneInc.TabIndex = 6
        Me.LaTimeZoneInc.Text = "15 minute increments"
        '
        'LaTimezone
        '
        Me.LaTimezone.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTimezone.Location = New System.Drawing.Point(180, 20)
        Me.LaTimezone.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTimezone.Name = "LaTimezone"
        Me.LaTimezone.Size = New System.Drawing.Size(113, 18)
        Me.LaTimezone.TabIndex = 5
        Me.LaTimezone.Text = "Time Zone"
        Me.LaTimezone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NUDTimeZone
        '
        Me.NUDTimeZone.Location = New System.Drawing.Point(297, 21)
        Me.NUDTimeZone.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDTimeZone.Maximum = New Decimal(New Integer() {48, 0, 0, 0})
        Me.NUDTimeZone.Minimum = New Decimal(New Integer() {48, 0, 0, -2147483648})
        Me.NUDTimeZone.Name = "NUDTimeZone"
        Me.NUDTimeZone.Size = New System.Drawing.Size(40, 20)
        Me.NUDTimeZone.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.NUDTimeZone, "Time Zone in 15 minute intervals, UK =0, Europe = 4 etc")
        '
        'CBDST
        '
        Me.CBDST.AutoSize = True
        Me.CBDST.Location = New System.Drawing.Point(341, 22)
        Me.CBDST.Margin = New System.Windows.Forms.Padding(2)
        Me.CBDST.Name = "CBDST"
        Me.CBDST.Size = New System.Drawing.Size(48, 17)
        Me.CBDST.TabIndex = 3
        Me.CBDST.Text = "DST"
        Me.CBDST.UseVisualStyleBackColor = True
        '
        'RBRTCAutoNone
        '
        Me.RBRTCAutoNone.AutoSize = True
        Me.RBRTCAutoNone.Location = New System.Drawing.Point(8, 22)
        Me.RBRTCAutoNone.Margin = New System.Windows.Forms.Padding(2)
        Me.RBRTCAutoNone.Name = "RBRTCAutoNone"
        Me.RBRTCAutoNone.Size = New System.Drawing.Size(51, 17)
        Me.RBRTCAutoNone.TabIndex = 2
        Me.RBRTCAutoNone.Text = "None"
        Me.RBRTCAutoNone.UseVisualStyleBackColor = True
        '
        'RBNTC
        '
        Me.RBNTC.AutoSize = True
        Me.RBNTC.Location = New System.Drawing.Point(135, 22)
        Me.RBNTC.Margin = New System.Windows.Forms.Padding(2)
        Me.RBNTC.Name = "RBNTC"
        Me.RBNTC.Size = New System.Drawing.Size(47, 17)
        Me.RBNTC.TabIndex = 1
        Me.RBNTC.Text = "NTC"
        Me.RBNTC.UseVisualStyleBackColor = True
        '
        'RBNITZ
        '
        Me.RBNITZ.AutoSize = True
        Me.RBNITZ.Checked = True
        Me.RBNITZ.Location = New System.Drawing.Point(74, 22)
        Me.RBNITZ.Margin = New System.Windows.Forms.Padding(2)
        Me.RBNITZ.Name = "RBNITZ"
        Me.RBNITZ.Size = New System.Drawing.Size(50, 17)
        Me.RBNITZ.TabIndex = 0
        Me.RBNITZ.TabStop = True
        Me.RBNITZ.Text = "NITZ"
        Me.RBNITZ.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TBAPNPW)
    End Sub
End Class
