Imports Newtonsoft.Json.Linq
Imports System.IO.Ports
Imports HidLibrary


Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.GroupBox1.Controls.Add(Me.LaAPNPW)
        Me.GroupBox1.Controls.Add(Me.TBAPNUser)
        Me.GroupBox1.Controls.Add(Me.LaAPNUser)
        Me.GroupBox1.Controls.Add(Me.TBAPN)
        Me.GroupBox1.Controls.Add(Me.LaAPN)
        Me.GroupBox1.Location = New System.Drawing.Point(195, 343)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(206, 71)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        '
        'TBAPNPW
        '
        Me.TBAPNPW.Location = New System.Drawing.Point(62, 45)
        Me.TBAPNPW.MaxLength = 16
        Me.TBAPNPW.Name = "TBAPNPW"
        Me.TBAPNPW.Size = New System.Drawing.Size(139, 20)
        Me.TBAPNPW.TabIndex = 19
        '
        'LaAPNPW
        '
        Me.LaAPNPW.AutoSize = True
        Me.LaAPNPW.Location = New System.Drawing.Point(2, 47)
        Me.LaAPNPW.Name = "LaAPNPW"
        Me.LaAPNPW.Size = New System.Drawing.Size(50, 13)
        Me.LaAPNPW.TabIndex = 18
        Me.LaAPNPW.Text = "APN PW"
        '
        'TBAPNUser
        '
        Me.TBAPNUser.Location = New System.Drawing.Point(62, 27)
        Me.TBAPNUser.MaxLength = 16
        Me.TBAPNUser.Name = "TBAPNUser"
        Me.TBAPNUser.Size = New System.Drawing.Size(139, 20)
        Me.TBAPNUser.TabIndex = 17
        '
        'LaAPNUser
        '
        Me.LaAPNUser.AutoSize = True
        Me.LaAPNUser.Location = New System.Drawing.Point(2, 31)
        Me.LaAPNUser.Name = "LaAPNUser"
        Me.LaAPNUser.Size = New System.Drawing.Size(54, 13)
        Me.LaAPNUser.TabIndex = 16
        Me.LaAPNUser.Text = "APN User"
        '
        'TBAPN
        '
        Me.TBAPN.Location = New System.Drawing.Point(62, 9)
        Me.TBAPN.MaxLength = 32
        Me.TBAPN.Name = "TBAPN"
        Me.TBAPN.Size = New System.Drawing.Size(139, 20)
        Me.TBAPN.TabIndex = 15
        '
        'LaAPN
        '
        Me.LaAPN.AutoSize = True
        Me.LaAPN.Location = New System.Drawing.Point(2, 11)
        Me.LaAPN.Name = "LaAPN"
        Me.LaAPN.Size = New System.Drawing.Size(29, 13)
        Me.LaAPN.TabIndex = 14
        Me.LaAPN.Text = "APN"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.BuWebEvents)
        Me.GroupBox7.Controls.Add(Me.CBEnableEventsUpload)
        Me.GroupBox7.Controls.Add(Me.TBEventsPW)
        Me.GroupBox7.Controls.Add(Me.LaEventsPW)
        Me.GroupBox7.Controls.Add(Me.TBEventsUser)
        Me.GroupBox7.Controls.Add(Me.LaEventUser)
        Me.GroupBox7.Controls.Add(Me.ShapeContainer5)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 343)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox7.Size = New System.Drawing.Size(182, 71)
        Me.GroupBox7.TabIndex = 19
        Me.GroupBox7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox7, "Enable remote event logging @ www.remotelog.example")
        '
        'BuWebEvents
        '
        Me.BuWebEvents.Image = My.Resources.Resources.Websm1
        Me.BuWebEvents.Location = New System.Drawing.Point(130, 10)
        Me.BuWebEvents.Margin = New System.Windows.Forms.Padding(2)
        Me.BuWebEvents.Name = "BuWebEvents"
        Me.BuWebEvents.Size = New System.Drawing.Size(46, 52)
        Me.BuWebEvents.TabIndex = 20
        Me.BuWebEvents.UseVisualStyleBackColor = True
        '
        'CBEnableEventsUpload
        '
        Me.CBEnableEventsUpload.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CBEnableEventsUpload.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEnableEventsUpload.Location = New System.Drawing.Point(6, 9)
        Me.CBEnableEventsUpload.Name = "CBEnableEventsUpload"
        Me.CBEnableEventsUpload.Size = New System.Drawing.Size(120, 15)
        Me.CBEnableEventsUpload.TabIndex = 19
        Me.CBEnableEventsUpload.Text = "Enable Events"
        Me.CBEnableEventsUpload.UseVisualStyleBackColor = True
        '
        'TBEventsPW
        '
        Me.TBEventsPW.Location = New System.Drawing.Point(49, 43)
        Me.TBEventsPW.MaxLength = 16
        Me.TBEventsPW.Name = "TBEventsPW"
        Me.TBEventsPW.Size = New System.Drawing.Size(78, 20)
        Me.TBEventsPW.TabIndex = 17
        '
        'LaEventsPW
        '
        Me.LaEventsPW.AutoSize = True
        Me.LaEventsPW.Location = New System.Drawing.Point(2, 47)
        Me.LaEventsPW.Name = "LaEventsPW"
        Me.LaEventsPW.Size = New System.Drawing.Size(25, 13)
        Me.LaEventsPW.TabIndex = 16
        Me.LaEventsPW.Text = "PW"
        '
        'TBEventsUser
        '
        Me.TBEventsUser.Location = New System.Drawing.Point(49, 25)
        Me.TBEventsUser.MaxLength = 16
        Me.TBEventsUser.Name = "TBEventsUser"
        Me.TBEventsUser.Size = New System.Drawing.Size(78, 20)
        Me.TBEventsUser.TabIndex = 15
        '
        'LaEventUser
        '
        Me.LaEventUser.AutoSize = True
        Me.LaEventUser.Location = New System.Drawing.Point(2, 29)
        Me.LaEventUser.Name = "LaEventUser"
        Me.LaEventUser.Size = New System.Drawing.Size(29, 13)
        Me.LaEventUser.TabIndex = 14
        Me.LaEventUser.Text = "User"
        '
        'ShapeContainer5
        '
        Me.ShapeContainer5.Location = New System.Drawing.Point(2, 15)
        Me.ShapeContainer5.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer5.Name = "ShapeContainer5"
        Me.ShapeContainer5.Size = New System.Drawing.Size(178, 54)
        Me.ShapeContainer5.TabIndex = 21
        Me.ShapeContainer5.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TBServiceNumber)
        Me.GroupBox4.Controls.Add(Me.LaServiceNumber)
        Me.GroupBox4.Controls.Add(Me.TBServiceText)
        Me.GroupBox4.Controls.Add(Me.LaServiceMessage)
        Me.GroupBox4.Controls.Add(Me.LaNextService)
        Me.GroupBox4.Controls.Add(Me.ServiceDateTimePicker)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 246)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(392, 98)
        Me.GroupBox4.TabIndex = 18
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Service Interval SMS"
        '
        'TBServiceNumber
        '
        Me.TBServiceNumber.Location = New System.Drawing.Point(119, 72)
        Me.TBServiceNumber.MaxLength = 32
        Me.TBServiceNumber.Name = "TBServiceNumber"
        Me.TBServiceNumber.Size = New System.Drawing.Size(266, 20)
        Me.TBServiceNumber.TabIndex = 9
        '
        'LaServiceNumber
        '
        Me.LaServiceNumber.AutoSize = True
        Me.LaServiceNumber.Location = New System.Drawing.Point(8, 75)
        Me.LaServiceNumber.Name = "LaServiceNumber"
        Me.LaServiceNumber.Size = New System.Drawing.Size(48, 13)
        Me.LaServiceNumber.TabIndex = 8
        Me.LaServiceNumber.Text = "Tele No."
        '
        'TBServiceText
        '
        Me.TBServiceText.Location = New System.Drawing.Point(119, 35)
        Me.TBServiceText.MaxLength = 96
        Me.TBServiceText.Multiline = True
        Me.TBServiceText.Name = "TBServiceText"
        Me.TBServiceText.Size = New System.Drawing.Size(266, 37)
        Me.TBServiceText.TabIndex = 4
        '
        'LaServiceMessage
        '
        Me.LaServiceMessage.AutoSize = True
        Me.LaServiceMessage.Location = New System.Drawing.Point(8, 38)
        Me.LaServiceMessage.Name = "LaServiceMessage"
        Me.LaServiceMessage.Size = New System.Drawing.Size(53, 13)
        Me.LaServiceMessage.TabIndex = 2
        Me.LaServiceMessage.Text = "Message:"
        '
        'LaNextService
        '
        Me.LaNextService.AutoSize = True
        Me.LaNextService.Location = New System.Drawing.Point(8, 16)
        Me.LaNextService.Name = "LaNextService"
        Me.LaNextService.Size = New System.Drawing.Size(95, 13)
        Me.LaNextService.TabIndex = 1
        Me.LaNextService.Text = "Next Service date:"
        '
        'ServiceDateTimePicker
        '
        Me.ServiceDateTimePicker.CustomFormat = "dd/MM/yy"
        Me.ServiceDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ServiceDateTimePicker.Location = New System.Drawing.Point(291, 14)
        Me.ServiceDateTimePicker.Name = "ServiceDateTimePicker"
        Me.ServiceDateTimePicker.Size = New System.Drawing.Size(94, 20)
        Me.ServiceDateTimePicker.TabIndex = 0
        Me.ServiceDateTimePicker.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'TBGroupBox
        '
        Me.TBGroupBox.Controls.Add(Me.CBTB_Ho2)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Ho1)
        Me.TBGroupBox.Controls.Add(Me.LaTBHo)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Ho0)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Ho6)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Ho5)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Ho4)
        Me.TBGroupBox.Controls.Add(Me.LaTBHo1)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Ho3)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Ho9)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Ho8)
        Me.TBGroupBox.Controls.Add(Me.LaTBHo2)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Ho7)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Sa9)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Fr9)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Th9)
        Me.TBGroupBox.Controls.Add(Me.CBTB_We9)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Tu9)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Mo9)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Su9)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Sa8)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Fr8)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Th8)
        Me.TBGroupBox.Controls.Add(Me.CBTB_We8)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Tu8)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Mo8)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Su8)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Sa6)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Fr6)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Th6)
        Me.TBGroupBox.Controls.Add(Me.CBTB_We6)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Tu6)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Mo6)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Su6)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Sa5)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Fr5)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Th5)
        Me.TBGroupBox.Controls.Add(Me.CBTB_We5)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Tu5)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Mo5)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Su5)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Sa4)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Fr4)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Th4)
        Me.TBGroupBox.Controls.Add(Me.CBTB_We4)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Tu4)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Mo4)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Su4)
        Me.TBGroupBox.Controls.Add(Me.LaTBSa2)
        Me.TBGroupBox.Controls.Add(Me.LaTBFr2)
        Me.TBGroupBox.Controls.Add(Me.LaTBTh2)
        Me.TBGroupBox.Controls.Add(Me.LaTBWe2)
        Me.TBGroupBox.Controls.Add(Me.LaTBTu2)
        Me.TBGroupBox.Controls.Add(Me.LaTBMo2)
        Me.TBGroupBox.Controls.Add(Me.LaTBSu2)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Sa7)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Fr7)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Th7)
        Me.TBGroupBox.Controls.Add(Me.CBTB_We7)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Tu7)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Mo7)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Su7)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Sa2)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Fr2)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Th2)
        Me.TBGroupBox.Controls.Add(Me.CBTB_We2)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Tu2)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Mo2)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Su2)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Sa1)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Fr1)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Th1)
        Me.TBGroupBox.Controls.Add(Me.CBTB_We1)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Tu1)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Mo1)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Su1)
        Me.TBGroupBox.Controls.Add(Me.LaTBSa1)
        Me.TBGroupBox.Controls.Add(Me.LaTBFr1)
        Me.TBGroupBox.Controls.Add(Me.LaTBTh1)
        Me.TBGroupBox.Controls.Add(Me.LaTBWe1)
        Me.TBGroupBox.Controls.Add(Me.LaTBTu1)
        Me.TBGroupBox.Controls.Add(Me.LaTBMo1)
        Me.TBGroupBox.Controls.Add(Me.LaTBSu1)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Sa3)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Fr3)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Th3)
        Me.TBGroupBox.Controls.Add(Me.CBTB_We3)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Tu3)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Mo3)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Su3)
        Me.TBGroupBox.Controls.Add(Me.LaTBSa)
        Me.TBGroupBox.Controls.Add(Me.LaTBFr)
        Me.TBGroupBox.Controls.Add(Me.LaTBTh)
        Me.TBGroupBox.Controls.Add(Me.LaTBWe)
        Me.TBGroupBox.Controls.Add(Me.LaTBTu)
        Me.TBGroupBox.Controls.Add(Me.LaTBMo)
        Me.TBGroupBox.Controls.Add(Me.LaTBSu)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Sa0)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Fr0)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Th0)
        Me.TBGroupBox.Controls.Add(Me.CBTB_We0)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Tu0)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Mo0)
        Me.TBGroupBox.Controls.Add(Me.CBTB_Su0)
        Me.TBGroupBox.Controls.Add(Me.TBTimeOFF2)
        Me.TBGroupBox.Controls.Add(Me.TBTimeON2)
        Me.TBGroupBox.Controls.Add(Me.TBOFFLabel2)
        Me.TBGroupBox.Controls.Add(Me.TBONLabel2)
        Me.TBGroupBox.Controls.Add(Me.TBTimeOFF9)
        Me.TBGroupBox.Controls.Add(Me.TBTimeON9)
        Me.TBGroupBox.Controls.Add(Me.TBTimeOFF8)
        Me.TBGroupBox.Controls.Add(Me.TBTimeON8)
        Me.TBGroupBox.Controls.Add(Me.TBTimeOFF7)
        Me.TBGroupBox.Controls.Add(Me.TBTimeON7)
        Me.TBGroupBox.Controls.Add(Me.TBTimeOFF6)
        Me.TBGroupBox.Controls.Add(Me.TBTimeON6)
        Me.TBGroupBox.Controls.Add(Me.TBOFFLabel1)
        Me.TBGroupBox.Controls.Add(Me.TBONLabel1)
        Me.TBGroupBox.Controls.Add(Me.TBTimeOFF5)
        Me.TBGroupBox.Controls.Add(Me.TBTimeON5)
        Me.TBGroupBox.Controls.Add(Me.TBLabel9)
        Me.TBGroupBox.Controls.Add(Me.TBLabel8)
        Me.TBGroupBox.Controls.Add(Me.TBLabel7)
        Me.TBGroupBox.Controls.Add(Me.TBLabel6)
        Me.TBGroupBox.Controls.Add(Me.TBLabel5)
        Me.TBGroupBox.Controls.Add(Me.TBTimeOFF4)
        Me.TBGroupBox.Controls.Add(Me.TBTimeON4)
        Me.TBGroupBox.Controls.Add(Me.TBTimeOFF3)
        Me.TBGroupBox.Controls.Add(Me.TBTimeON3)
        Me.TBGroupBox.Controls.Add(Me.TBTimeOFF1)
        Me.TBGroupBox.Controls.Add(Me.TBTimeON1)
        Me.TBGroupBox.Controls.Add(Me.TBOFFLabel0)
        Me.TBGroupBox.Controls.Add(Me.TBONLabel0)
        Me.TBGroupBox.Controls.Add(Me.TBTimeOFF0)
        Me.TBGroupBox.Controls.Add(Me.TBTimeON0)
        Me.TBGroupBox.Controls.Add(Me.TBLabel4)
        Me.TBGroupBox.Controls.Add(Me.TBLabel3)
        Me.TBGroupBox.Controls.Add(Me.TBLabel2)
        Me.TBGroupBox.Controls.Add(Me.TBLabel1)
        Me.TBGroupBox.Controls.Add(Me.TBLabel0)
        Me.TBGroupBox.Location = New System.Drawing.Point(8, 458)
        Me.TBGroupBox.Name = "TBGroupBox"
        Me.TBGroupBox.Size = New System.Drawing.Size(800, 109)
        Me.TBGroupBox.TabIndex = 17
        Me.TBGroupBox.TabStop = False
        Me.TBGroupBox.Text = "Time Bands"
        '
        'CBTB_Ho2
        '
        Me.CBTB_Ho2.AutoSize = True
        Me.CBTB_Ho2.Checked = True
        Me.CBTB_Ho2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Ho2.Location = New System.Drawing.Point(252, 83)
        Me.CBTB_Ho2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Ho2.Name = "CBTB_Ho2"
        Me.CBTB_Ho2.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Ho2.TabIndex = 146
        Me.CBTB_Ho2.UseVisualStyleBackColor = True
        '
        'CBTB_Ho1
        '
        Me.CBTB_Ho1.AutoSize = True
        Me.CBTB_Ho1.Checked = True
        Me.CBTB_Ho1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Ho1.Location = New System.Drawing.Point(252, 65)
        Me.CBTB_Ho1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Ho1.Name = "CBTB_Ho1"
        Me.CBTB_Ho1.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Ho1.TabIndex = 145
        Me.CBTB_Ho1.UseVisualStyleBackColor = True
        '
        'LaTBHo
        '
        Me.LaTBHo.AutoSize = True
        Me.LaTBHo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTBHo.Location = New System.Drawing.Point(251, 29)
        Me.LaTBHo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTBHo.Name = "LaTBHo"
        Me.LaTBHo.Size = New System.Drawing.Size(15, 9)
        Me.LaTBHo.TabIndex = 144
        Me.LaTBHo.Text = "Ho"
        Me.LaTBHo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBTB_Ho0
        '
        Me.CBTB_Ho0.AutoSize = True
        Me.CBTB_Ho0.Checked = True
        Me.CBTB_Ho0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Ho0.Location = New System.Drawing.Point(252, 45)
        Me.CBTB_Ho0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Ho0.Name = "CBTB_Ho0"
        Me.CBTB_Ho0.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Ho0.TabIndex = 143
        Me.CBTB_Ho0.UseVisualStyleBackColor = True
        '
        'CBTB_Ho6
        '
        Me.CBTB_Ho6.AutoSize = True
        Me.CBTB_Ho6.Checked = True
        Me.CBTB_Ho6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Ho6.Location = New System.Drawing.Point(516, 83)
        Me.CBTB_Ho6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Ho6.Name = "CBTB_Ho6"
        Me.CBTB_Ho6.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Ho6.TabIndex = 142
        Me.CBTB_Ho6.UseVisualStyleBackColor = True
        '
        'CBTB_Ho5
        '
        Me.CBTB_Ho5.AutoSize = True
        Me.CBTB_Ho5.Checked = True
        Me.CBTB_Ho5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Ho5.Location = New System.Drawing.Point(516, 64)
        Me.CBTB_Ho5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Ho5.Name = "CBTB_Ho5"
        Me.CBTB_Ho5.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Ho5.TabIndex = 141
        Me.CBTB_Ho5.UseVisualStyleBackColor = True
        '
        'CBTB_Ho4
        '
        Me.CBTB_Ho4.AutoSize = True
        Me.CBTB_Ho4.Checked = True
        Me.CBTB_Ho4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Ho4.Location = New System.Drawing.Point(516, 45)
        Me.CBTB_Ho4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Ho4.Name = "CBTB_Ho4"
        Me.CBTB_Ho4.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Ho4.TabIndex = 140
        Me.CBTB_Ho4.UseVisualStyleBackColor = True
        '
        'LaTBHo1
        '
        Me.LaTBHo1.AutoSize = True
        Me.LaTBHo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTBHo1.Location = New System.Drawing.Point(515, 9)
        Me.LaTBHo1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTBHo1.Name = "LaTBHo1"
        Me.LaTBHo1.Size = New System.Drawing.Size(15, 9)
        Me.LaTBHo1.TabIndex = 139
        Me.LaTBHo1.Text = "Ho"
        Me.LaTBHo1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBTB_Ho3
        '
        Me.CBTB_Ho3.AutoSize = True
        Me.CBTB_Ho3.Checked = True
        Me.CBTB_Ho3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Ho3.Location = New System.Drawing.Point(516, 25)
        Me.CBTB_Ho3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Ho3.Name = "CBTB_Ho3"
        Me.CBTB_Ho3.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Ho3.TabIndex = 138
        Me.CBTB_Ho3.UseVisualStyleBackColor = True
        '
        'CBTB_Ho9
        '
        Me.CBTB_Ho9.AutoSize = True
        Me.CBTB_Ho9.Checked = True
        Me.CBTB_Ho9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Ho9.Location = New System.Drawing.Point(780, 63)
        Me.CBTB_Ho9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Ho9.Name = "CBTB_Ho9"
        Me.CBTB_Ho9.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Ho9.TabIndex = 137
        Me.CBTB_Ho9.UseVisualStyleBackColor = True
        '
        'CBTB_Ho8
        '
        Me.CBTB_Ho8.AutoSize = True
        Me.CBTB_Ho8.Checked = True
        Me.CBTB_Ho8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Ho8.Location = New System.Drawing.Point(780, 44)
        Me.CBTB_Ho8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Ho8.Name = "CBTB_Ho8"
        Me.CBTB_Ho8.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Ho8.TabIndex = 136
        Me.CBTB_Ho8.UseVisualStyleBackColor = True
        '
        'LaTBHo2
        '
        Me.LaTBHo2.AutoSize = True
        Me.LaTBHo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTBHo2.Location = New System.Drawing.Point(779, 9)
        Me.LaTBHo2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTBHo2.Name = "LaTBHo2"
        Me.LaTBHo2.Size = New System.Drawing.Size(15, 9)
        Me.LaTBHo2.TabIndex = 135
        Me.LaTBHo2.Text = "Ho"
        Me.LaTBHo2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBTB_Ho7
        '
        Me.CBTB_Ho7.AutoSize = True
        Me.CBTB_Ho7.Checked = True
        Me.CBTB_Ho7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Ho7.Location = New System.Drawing.Point(780, 25)
        Me.CBTB_Ho7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Ho7.Name = "CBTB_Ho7"
        Me.CBTB_Ho7.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Ho7.TabIndex = 134
        Me.CBTB_Ho7.UseVisualStyleBackColor = True
        '
        'CBTB_Sa9
        '
        Me.CBTB_Sa9.AutoSize = True
        Me.CBTB_Sa9.Checked = True
        Me.CBTB_Sa9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Sa9.Location = New System.Drawing.Point(762, 63)
        Me.CBTB_Sa9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Sa9.Name = "CBTB_Sa9"
        Me.CBTB_Sa9.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Sa9.TabIndex = 133
        Me.CBTB_Sa9.UseVisualStyleBackColor = True
        '
        'CBTB_Fr9
        '
        Me.CBTB_Fr9.AutoSize = True
        Me.CBTB_Fr9.Checked = True
        Me.CBTB_Fr9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Fr9.Location = New System.Drawing.Point(744, 63)
        Me.CBTB_Fr9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Fr9.Name = "CBTB_Fr9"
        Me.CBTB_Fr9.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Fr9.TabIndex = 132
        Me.CBTB_Fr9.UseVisualStyleBackColor = True
        '
        'CBTB_Th9
        '
        Me.CBTB_Th9.AutoSize = True
        Me.CBTB_Th9.Checked = True
        Me.CBTB_Th9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Th9.Location = New System.Drawing.Point(726, 63)
        Me.CBTB_Th9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Th9.Name = "CBTB_Th9"
        Me.CBTB_Th9.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Th9.TabIndex = 131
        Me.CBTB_Th9.UseVisualStyleBackColor = True
        '
        'CBTB_We9
        '
        Me.CBTB_We9.AutoSize = True
        Me.CBTB_We9.Checked = True
        Me.CBTB_We9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_We9.Location = New System.Drawing.Point(708, 63)
        Me.CBTB_We9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_We9.Name = "CBTB_We9"
        Me.CBTB_We9.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_We9.TabIndex = 130
        Me.CBTB_We9.UseVisualStyleBackColor = True
        '
        'CBTB_Tu9
        '
        Me.CBTB_Tu9.AutoSize = True
        Me.CBTB_Tu9.Checked = True
        Me.CBTB_Tu9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Tu9.Location = New System.Drawing.Point(690, 63)
        Me.CBTB_Tu9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Tu9.Name = "CBTB_Tu9"
        Me.CBTB_Tu9.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Tu9.TabIndex = 129
        Me.CBTB_Tu9.UseVisualStyleBackColor = True
        '
        'CBTB_Mo9
        '
        Me.CBTB_Mo9.AutoSize = True
        Me.CBTB_Mo9.Checked = True
        Me.CBTB_Mo9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Mo9.Location = New System.Drawing.Point(672, 63)
        Me.CBTB_Mo9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Mo9.Name = "CBTB_Mo9"
        Me.CBTB_Mo9.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Mo9.TabIndex = 128
        Me.CBTB_Mo9.UseVisualStyleBackColor = True
        '
        'CBTB_Su9
        '
        Me.CBTB_Su9.AutoSize = True
        Me.CBTB_Su9.Checked = True
        Me.CBTB_Su9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Su9.Location = New System.Drawing.Point(654, 63)
        Me.CBTB_Su9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Su9.Name = "CBTB_Su9"
        Me.CBTB_Su9.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Su9.TabIndex = 127
        Me.CBTB_Su9.UseVisualStyleBackColor = True
        '
        'CBTB_Sa8
        '
        Me.CBTB_Sa8.AutoSize = True
        Me.CBTB_Sa8.Checked = True
        Me.CBTB_Sa8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Sa8.Location = New System.Drawing.Point(762, 44)
        Me.CBTB_Sa8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Sa8.Name = "CBTB_Sa8"
        Me.CBTB_Sa8.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Sa8.TabIndex = 126
        Me.CBTB_Sa8.UseVisualStyleBackColor = True
        '
        'CBTB_Fr8
        '
        Me.CBTB_Fr8.AutoSize = True
        Me.CBTB_Fr8.Checked = True
        Me.CBTB_Fr8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Fr8.Location = New System.Drawing.Point(744, 44)
        Me.CBTB_Fr8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Fr8.Name = "CBTB_Fr8"
        Me.CBTB_Fr8.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Fr8.TabIndex = 125
        Me.CBTB_Fr8.UseVisualStyleBackColor = True
        '
        'CBTB_Th8
        '
        Me.CBTB_Th8.AutoSize = True
        Me.CBTB_Th8.Checked = True
        Me.CBTB_Th8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Th8.Location = New System.Drawing.Point(726, 44)
        Me.CBTB_Th8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Th8.Name = "CBTB_Th8"
        Me.CBTB_Th8.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Th8.TabIndex = 124
        Me.CBTB_Th8.UseVisualStyleBackColor = True
        '
        'CBTB_We8
        '
        Me.CBTB_We8.AutoSize = True
        Me.CBTB_We8.Checked = True
        Me.CBTB_We8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_We8.Location = New System.Drawing.Point(708, 44)
        Me.CBTB_We8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_We8.Name = "CBTB_We8"
        Me.CBTB_We8.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_We8.TabIndex = 123
        Me.CBTB_We8.UseVisualStyleBackColor = True
        '
        'CBTB_Tu8
        '
        Me.CBTB_Tu8.AutoSize = True
        Me.CBTB_Tu8.Checked = True
        Me.CBTB_Tu8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Tu8.Location = New System.Drawing.Point(690, 44)
        Me.CBTB_Tu8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Tu8.Name = "CBTB_Tu8"
        Me.CBTB_Tu8.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Tu8.TabIndex = 122
        Me.CBTB_Tu8.UseVisualStyleBackColor = True
        '
        'CBTB_Mo8
        '
        Me.CBTB_Mo8.AutoSize = True
        Me.CBTB_Mo8.Checked = True
        Me.CBTB_Mo8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Mo8.Location = New System.Drawing.Point(672, 44)
        Me.CBTB_Mo8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Mo8.Name = "CBTB_Mo8"
        Me.CBTB_Mo8.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Mo8.TabIndex = 121
        Me.CBTB_Mo8.UseVisualStyleBackColor = True
        '
        'CBTB_Su8
        '
        Me.CBTB_Su8.AutoSize = True
        Me.CBTB_Su8.Checked = True
        Me.CBTB_Su8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Su8.Location = New System.Drawing.Point(654, 44)
        Me.CBTB_Su8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Su8.Name = "CBTB_Su8"
        Me.CBTB_Su8.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Su8.TabIndex = 120
        Me.CBTB_Su8.UseVisualStyleBackColor = True
        '
        'CBTB_Sa6
        '
        Me.CBTB_Sa6.AutoSize = True
        Me.CBTB_Sa6.Checked = True
        Me.CBTB_Sa6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Sa6.Location = New System.Drawing.Point(497, 83)
        Me.CBTB_Sa6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Sa6.Name = "CBTB_Sa6"
        Me.CBTB_Sa6.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Sa6.TabIndex = 119
        Me.CBTB_Sa6.UseVisualStyleBackColor = True
        '
        'CBTB_Fr6
        '
        Me.CBTB_Fr6.AutoSize = True
        Me.CBTB_Fr6.Checked = True
        Me.CBTB_Fr6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Fr6.Location = New System.Drawing.Point(479, 83)
        Me.CBTB_Fr6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Fr6.Name = "CBTB_Fr6"
        Me.CBTB_Fr6.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Fr6.TabIndex = 118
        Me.CBTB_Fr6.UseVisualStyleBackColor = True
        '
        'CBTB_Th6
        '
        Me.CBTB_Th6.AutoSize = True
        Me.CBTB_Th6.Checked = True
        Me.CBTB_Th6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Th6.Location = New System.Drawing.Point(461, 83)
        Me.CBTB_Th6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Th6.Name = "CBTB_Th6"
        Me.CBTB_Th6.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Th6.TabIndex = 117
        Me.CBTB_Th6.UseVisualStyleBackColor = True
        '
        'CBTB_We6
        '
        Me.CBTB_We6.AutoSize = True
        Me.CBTB_We6.Checked = True
        Me.CBTB_We6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_We6.Location = New System.Drawing.Point(443, 83)
        Me.CBTB_We6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_We6.Name = "CBTB_We6"
        Me.CBTB_We6.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_We6.TabIndex = 116
        Me.CBTB_We6.UseVisualStyleBackColor = True
        '
        'CBTB_Tu6
        '
        Me.CBTB_Tu6.AutoSize = True
        Me.CBTB_Tu6.Checked = True
        Me.CBTB_Tu6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Tu6.Location = New System.Drawing.Point(425, 83)
        Me.CBTB_Tu6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Tu6.Name = "CBTB_Tu6"
        Me.CBTB_Tu6.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Tu6.TabIndex = 115
        Me.CBTB_Tu6.UseVisualStyleBackColor = True
        '
        'CBTB_Mo6
        '
        Me.CBTB_Mo6.AutoSize = True
        Me.CBTB_Mo6.Checked = True
        Me.CBTB_Mo6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Mo6.Location = New System.Drawing.Point(407, 83)
        Me.CBTB_Mo6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Mo6.Name = "CBTB_Mo6"
        Me.CBTB_Mo6.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Mo6.TabIndex = 114
        Me.CBTB_Mo6.UseVisualStyleBackColor = True
        '
        'CBTB_Su6
        '
        Me.CBTB_Su6.AutoSize = True
        Me.CBTB_Su6.Checked = True
        Me.CBTB_Su6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Su6.Location = New System.Drawing.Point(389, 83)
        Me.CBTB_Su6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Su6.Name = "CBTB_Su6"
        Me.CBTB_Su6.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Su6.TabIndex = 113
        Me.CBTB_Su6.UseVisualStyleBackColor = True
        '
        'CBTB_Sa5
        '
        Me.CBTB_Sa5.AutoSize = True
        Me.CBTB_Sa5.Checked = True
        Me.CBTB_Sa5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Sa5.Location = New System.Drawing.Point(497, 64)
        Me.CBTB_Sa5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Sa5.Name = "CBTB_Sa5"
        Me.CBTB_Sa5.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Sa5.TabIndex = 112
        Me.CBTB_Sa5.UseVisualStyleBackColor = True
        '
        'CBTB_Fr5
        '
        Me.CBTB_Fr5.AutoSize = True
        Me.CBTB_Fr5.Checked = True
        Me.CBTB_Fr5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Fr5.Location = New System.Drawing.Point(479, 64)
        Me.CBTB_Fr5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Fr5.Name = "CBTB_Fr5"
        Me.CBTB_Fr5.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Fr5.TabIndex = 111
        Me.CBTB_Fr5.UseVisualStyleBackColor = True
        '
        'CBTB_Th5
        '
        Me.CBTB_Th5.AutoSize = True
        Me.CBTB_Th5.Checked = True
        Me.CBTB_Th5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Th5.Location = New System.Drawing.Point(461, 64)
        Me.CBTB_Th5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Th5.Name = "CBTB_Th5"
        Me.CBTB_Th5.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Th5.TabIndex = 110
        Me.CBTB_Th5.UseVisualStyleBackColor = True
        '
        'CBTB_We5
        '
        Me.CBTB_We5.AutoSize = True
        Me.CBTB_We5.Checked = True
        Me.CBTB_We5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_We5.Location = New System.Drawing.Point(443, 64)
        Me.CBTB_We5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_We5.Name = "CBTB_We5"
        Me.CBTB_We5.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_We5.TabIndex = 109
        Me.CBTB_We5.UseVisualStyleBackColor = True
        '
        'CBTB_Tu5
        '
        Me.CBTB_Tu5.AutoSize = True
        Me.CBTB_Tu5.Checked = True
        Me.CBTB_Tu5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Tu5.Location = New System.Drawing.Point(425, 64)
        Me.CBTB_Tu5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Tu5.Name = "CBTB_Tu5"
        Me.CBTB_Tu5.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Tu5.TabIndex = 108
        Me.CBTB_Tu5.UseVisualStyleBackColor = True
        '
        'CBTB_Mo5
        '
        Me.CBTB_Mo5.AutoSize = True
        Me.CBTB_Mo5.Checked = True
        Me.CBTB_Mo5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Mo5.Location = New System.Drawing.Point(407, 64)
        Me.CBTB_Mo5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Mo5.Name = "CBTB_Mo5"
        Me.CBTB_Mo5.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Mo5.TabIndex = 107
        Me.CBTB_Mo5.UseVisualStyleBackColor = True
        '
        'CBTB_Su5
        '
        Me.CBTB_Su5.AutoSize = True
        Me.CBTB_Su5.Checked = True
        Me.CBTB_Su5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Su5.Location = New System.Drawing.Point(389, 64)
        Me.CBTB_Su5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Su5.Name = "CBTB_Su5"
        Me.CBTB_Su5.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Su5.TabIndex = 106
        Me.CBTB_Su5.UseVisualStyleBackColor = True
        '
        'CBTB_Sa4
        '
        Me.CBTB_Sa4.AutoSize = True
        Me.CBTB_Sa4.Checked = True
        Me.CBTB_Sa4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Sa4.Location = New System.Drawing.Point(497, 45)
        Me.CBTB_Sa4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Sa4.Name = "CBTB_Sa4"
        Me.CBTB_Sa4.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Sa4.TabIndex = 105
        Me.CBTB_Sa4.UseVisualStyleBackColor = True
        '
        'CBTB_Fr4
        '
        Me.CBTB_Fr4.AutoSize = True
        Me.CBTB_Fr4.Checked = True
        Me.CBTB_Fr4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Fr4.Location = New System.Drawing.Point(479, 45)
        Me.CBTB_Fr4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Fr4.Name = "CBTB_Fr4"
        Me.CBTB_Fr4.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Fr4.TabIndex = 104
        Me.CBTB_Fr4.UseVisualStyleBackColor = True
        '
        'CBTB_Th4
        '
        Me.CBTB_Th4.AutoSize = True
        Me.CBTB_Th4.Checked = True
        Me.CBTB_Th4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Th4.Location = New System.Drawing.Point(461, 45)
        Me.CBTB_Th4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Th4.Name = "CBTB_Th4"
        Me.CBTB_Th4.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Th4.TabIndex = 103
        Me.CBTB_Th4.UseVisualStyleBackColor = True
        '
        'CBTB_We4
        '
        Me.CBTB_We4.AutoSize = True
        Me.CBTB_We4.Checked = True
        Me.CBTB_We4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_We4.Location = New System.Drawing.Point(443, 45)
        Me.CBTB_We4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_We4.Name = "CBTB_We4"
        Me.CBTB_We4.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_We4.TabIndex = 102
        Me.CBTB_We4.UseVisualStyleBackColor = True
        '
        'CBTB_Tu4
        '
        Me.CBTB_Tu4.AutoSize = True
        Me.CBTB_Tu4.Checked = True
        Me.CBTB_Tu4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Tu4.Location = New System.Drawing.Point(425, 45)
        Me.CBTB_Tu4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Tu4.Name = "CBTB_Tu4"
        Me.CBTB_Tu4.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Tu4.TabIndex = 101
        Me.CBTB_Tu4.UseVisualStyleBackColor = True
        '
        'CBTB_Mo4
        '
        Me.CBTB_Mo4.AutoSize = True
        Me.CBTB_Mo4.Checked = True
        Me.CBTB_Mo4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Mo4.Location = New System.Drawing.Point(407, 45)
        Me.CBTB_Mo4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Mo4.Name = "CBTB_Mo4"
        Me.CBTB_Mo4.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Mo4.TabIndex = 100
        Me.CBTB_Mo4.UseVisualStyleBackColor = True
        '
        'CBTB_Su4
        '
        Me.CBTB_Su4.AutoSize = True
        Me.CBTB_Su4.Checked = True
        Me.CBTB_Su4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTB_Su4.Location = New System.Drawing.Point(389, 45)
        Me.CBTB_Su4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBTB_Su4.Name = "CBTB_Su4"
        Me.CBTB_Su4.Size = New System.Drawing.Size(15, 14)
        Me.CBTB_Su4.TabIndex = 99
        Me.CBTB_Su4.UseVisualStyleBackColor = True
        '
        'LaTBSa2
        '
        Me.LaTBSa2.AutoSize = True
        Me.LaTBSa2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTBSa2.Location = New System.Drawing.Point(761, 9)
        Me.LaTBSa2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTBSa2.Name = "LaTBSa2"
        Me.LaTBSa2.Size = New System.Drawing.Size(14, 9)
        Me.LaTBSa2.TabIndex = 98
        Me.LaTBSa2.Text = "Sa"
        Me.LaTBSa2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTBFr2
        '
        Me.LaTBFr2.AutoSize = True
        Me.LaTBFr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTBFr2.Location = New System.Drawing.Point(745, 9)
        Me.LaTBFr2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTBFr2.Name = "LaTBFr2"
        Me.LaTBFr2.Size = New System.Drawing.Size(13, 9)
        Me.LaTBFr2.TabIndex = 97
        Me.LaTBFr2.Text = "Fr"
        Me.LaTBFr2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTBTh2
        '
        Me.LaTBTh2.AutoSize = True
        Me.LaTBTh2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTBTh2.Location = New System.Drawing.Point(728, 9)
        Me.LaTBTh2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTBTh2.Name = "LaTBTh2"
        Me.LaTBTh2.Size = New System.Drawing.Size(14, 9)
        Me.LaTBTh2.TabIndex = 96
        Me.LaTBTh2.Text = "Th"
        Me.LaTBTh2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTBWe2
        '
        Me.LaTBWe2.AutoSize = True
        Me.LaTBWe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTBWe2.Location = New System.Drawing.Point(708, 9)
        Me.LaTBWe2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTBWe2.Name = "LaTBWe2"
        Me.LaTBWe2.Size = New System.Drawing.Size(17, 9)
        Me.LaTBWe2.TabIndex = 95
        Me.LaTBWe2.Text = "We"
        Me.LaTBWe2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTBTu2
        '
        Me.LaTBTu2.AutoSize = True
        Me.LaTBTu2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaTBTu2.Location = New System.Drawing.Point(691, 9)
        Me.LaTBTu2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaTBTu2.Name = "LaTBTu2"
        Me.LaTBTu2.Size = New System.Drawing.Size(14, 9)
        Me.LaTBTu2.TabIndex = 94
        Me.LaTBTu2.Text = "Tu"
        Me.LaTBTu2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LaTBMo2
        '
        Me.LaTBMo2.AutoSize = True
    End Sub

End Class
