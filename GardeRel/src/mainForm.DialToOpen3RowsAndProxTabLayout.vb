Option Compare Text

Imports System.IO.Ports
Imports System.ComponentModel
Imports VB = Microsoft.VisualBasic
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices.Marshal
Imports System.Security.Cryptography
Imports System.Drawing.Imaging
Imports System.Math
Imports Newtonsoft.Json.Linq

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart22()
        '
        'NUDDTO3AL1
        '
        Me.NUDDTO3AL1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTO3AL1.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NUDDTO3AL0
        '
        Me.NUDDTO3AL0.Enabled = False
        Me.NUDDTO3AL0.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDTO3AL0.Location = New System.Drawing.Point(201, 27)
        Me.NUDDTO3AL0.Margin = New System.Windows.Forms.Padding(2)
        Me.NUDDTO3AL0.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDDTO3AL0.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NUDDTO3AL0.Name = "NUDDTO3AL0"
        Me.NUDDTO3AL0.Size = New System.Drawing.Size(68, 19)
        Me.NUDDTO3AL0.TabIndex = 205
        Me.NUDDTO3AL0.TabStop = False
        Me.NUDDTO3AL0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDDTO3AL0.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'dialToOpen3VScrollBar
        '
        Me.dialToOpen3VScrollBar.Location = New System.Drawing.Point(451, 27)
        Me.dialToOpen3VScrollBar.Maximum = 999
        Me.dialToOpen3VScrollBar.Name = "dialToOpen3VScrollBar"
        Me.dialToOpen3VScrollBar.Size = New System.Drawing.Size(33, 254)
        Me.dialToOpen3VScrollBar.TabIndex = 204
        '
        'LaNameNote3
        '
        Me.LaNameNote3.AutoSize = True
        Me.LaNameNote3.Location = New System.Drawing.Point(206, 284)
        Me.LaNameNote3.Name = "LaNameNote3"
        Me.LaNameNote3.Size = New System.Drawing.Size(212, 13)
        Me.LaNameNote3.TabIndex = 203
        Me.LaNameNote3.Text = "Note: Name is not uploaded to the intercom"
        '
        'openID3Label
        '
        Me.openID3Label.Location = New System.Drawing.Point(8, 8)
        Me.openID3Label.Name = "openID3Label"
        Me.openID3Label.Size = New System.Drawing.Size(57, 16)
        Me.openID3Label.TabIndex = 200
        Me.openID3Label.Text = "Location"
        Me.openID3Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'openID3TextBox0
        '
        Me.openID3TextBox0.Location = New System.Drawing.Point(8, 27)
        Me.openID3TextBox0.Name = "openID3TextBox0"
        Me.openID3TextBox0.ReadOnly = True
        Me.openID3TextBox0.Size = New System.Drawing.Size(57, 20)
        Me.openID3TextBox0.TabIndex = 170
        Me.openID3TextBox0.TabStop = False
        '
        'openName3Label
        '
        Me.openName3Label.Location = New System.Drawing.Point(275, 9)
        Me.openName3Label.Name = "openName3Label"
        Me.openName3Label.Size = New System.Drawing.Size(143, 15)
        Me.openName3Label.TabIndex = 202
        Me.openName3Label.Text = "Name"
        Me.openName3Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'openTeleNo3TextBox0
        '
        Me.openTeleNo3TextBox0.Location = New System.Drawing.Point(71, 27)
        Me.openTeleNo3TextBox0.MaxLength = 32
        Me.openTeleNo3TextBox0.Name = "openTeleNo3TextBox0"
        Me.openTeleNo3TextBox0.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNo3TextBox0.TabIndex = 0
        '
        'openTeleNo3Label
        '
        Me.openTeleNo3Label.Location = New System.Drawing.Point(71, 8)
        Me.openTeleNo3Label.Name = "openTeleNo3Label"
        Me.openTeleNo3Label.Size = New System.Drawing.Size(124, 16)
        Me.openTeleNo3Label.TabIndex = 201
        Me.openTeleNo3Label.Text = "Telephone No."
        Me.openTeleNo3Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'openName3TextBox0
        '
        Me.openName3TextBox0.Location = New System.Drawing.Point(276, 27)
        Me.openName3TextBox0.MaxLength = 16
        Me.openName3TextBox0.Name = "openName3TextBox0"
        Me.openName3TextBox0.Size = New System.Drawing.Size(142, 20)
        Me.openName3TextBox0.TabIndex = 1
        '
        'openID3TextBox1
        '
        Me.openID3TextBox1.Location = New System.Drawing.Point(8, 53)
        Me.openID3TextBox1.Name = "openID3TextBox1"
        Me.openID3TextBox1.ReadOnly = True
        Me.openID3TextBox1.Size = New System.Drawing.Size(57, 20)
        Me.openID3TextBox1.TabIndex = 173
        Me.openID3TextBox1.TabStop = False
        '
        'openName3TextBox9
        '
        Me.openName3TextBox9.Location = New System.Drawing.Point(276, 261)
        Me.openName3TextBox9.MaxLength = 16
        Me.openName3TextBox9.Name = "openName3TextBox9"
        Me.openName3TextBox9.Size = New System.Drawing.Size(142, 20)
        Me.openName3TextBox9.TabIndex = 20
        '
        'openTeleNo3TextBox1
        '
        Me.openTeleNo3TextBox1.Location = New System.Drawing.Point(71, 53)
        Me.openTeleNo3TextBox1.MaxLength = 32
        Me.openTeleNo3TextBox1.Name = "openTeleNo3TextBox1"
        Me.openTeleNo3TextBox1.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNo3TextBox1.TabIndex = 3
        '
        'openTeleNo3TextBox9
        '
        Me.openTeleNo3TextBox9.Location = New System.Drawing.Point(71, 261)
        Me.openTeleNo3TextBox9.MaxLength = 32
        Me.openTeleNo3TextBox9.Name = "openTeleNo3TextBox9"
        Me.openTeleNo3TextBox9.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNo3TextBox9.TabIndex = 19
        '
        'openName3TextBox1
        '
        Me.openName3TextBox1.Location = New System.Drawing.Point(276, 53)
        Me.openName3TextBox1.MaxLength = 16
        Me.openName3TextBox1.Name = "openName3TextBox1"
        Me.openName3TextBox1.Size = New System.Drawing.Size(142, 20)
        Me.openName3TextBox1.TabIndex = 4
        '
        'openID3TextBox9
        '
        Me.openID3TextBox9.Location = New System.Drawing.Point(8, 261)
        Me.openID3TextBox9.Name = "openID3TextBox9"
        Me.openID3TextBox9.ReadOnly = True
        Me.openID3TextBox9.Size = New System.Drawing.Size(57, 20)
        Me.openID3TextBox9.TabIndex = 197
        Me.openID3TextBox9.TabStop = False
        '
        'openID3TextBox2
        '
        Me.openID3TextBox2.Location = New System.Drawing.Point(8, 79)
        Me.openID3TextBox2.Name = "openID3TextBox2"
        Me.openID3TextBox2.ReadOnly = True
        Me.openID3TextBox2.Size = New System.Drawing.Size(57, 20)
        Me.openID3TextBox2.TabIndex = 176
        Me.openID3TextBox2.TabStop = False
        '
        'openName3TextBox8
        '
        Me.openName3TextBox8.Location = New System.Drawing.Point(276, 235)
        Me.openName3TextBox8.MaxLength = 16
        Me.openName3TextBox8.Name = "openName3TextBox8"
        Me.openName3TextBox8.Size = New System.Drawing.Size(142, 20)
        Me.openName3TextBox8.TabIndex = 18
        '
        'openTeleNo3TextBox2
        '
        Me.openTeleNo3TextBox2.Location = New System.Drawing.Point(71, 79)
        Me.openTeleNo3TextBox2.MaxLength = 32
        Me.openTeleNo3TextBox2.Name = "openTeleNo3TextBox2"
        Me.openTeleNo3TextBox2.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNo3TextBox2.TabIndex = 5
        '
        'openTeleNo3TextBox8
        '
        Me.openTeleNo3TextBox8.Location = New System.Drawing.Point(71, 235)
        Me.openTeleNo3TextBox8.MaxLength = 32
        Me.openTeleNo3TextBox8.Name = "openTeleNo3TextBox8"
        Me.openTeleNo3TextBox8.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNo3TextBox8.TabIndex = 17
        '
        'openName3TextBox2
        '
        Me.openName3TextBox2.Location = New System.Drawing.Point(276, 79)
        Me.openName3TextBox2.MaxLength = 16
        Me.openName3TextBox2.Name = "openName3TextBox2"
        Me.openName3TextBox2.Size = New System.Drawing.Size(142, 20)
        Me.openName3TextBox2.TabIndex = 6
        '
        'openID3TextBox8
        '
        Me.openID3TextBox8.Location = New System.Drawing.Point(8, 235)
        Me.openID3TextBox8.Name = "openID3TextBox8"
        Me.openID3TextBox8.ReadOnly = True
        Me.openID3TextBox8.Size = New System.Drawing.Size(57, 20)
        Me.openID3TextBox8.TabIndex = 194
        Me.openID3TextBox8.TabStop = False
        '
        'openID3TextBox3
        '
        Me.openID3TextBox3.Location = New System.Drawing.Point(8, 105)
        Me.openID3TextBox3.Name = "openID3TextBox3"
        Me.openID3TextBox3.ReadOnly = True
        Me.openID3TextBox3.Size = New System.Drawing.Size(57, 20)
        Me.openID3TextBox3.TabIndex = 179
        Me.openID3TextBox3.TabStop = False
        '
        'openName3TextBox7
        '
        Me.openName3TextBox7.Location = New System.Drawing.Point(276, 209)
        Me.openName3TextBox7.MaxLength = 16
        Me.openName3TextBox7.Name = "openName3TextBox7"
        Me.openName3TextBox7.Size = New System.Drawing.Size(142, 20)
        Me.openName3TextBox7.TabIndex = 16
        '
        'openTeleNo3TextBox3
        '
        Me.openTeleNo3TextBox3.Location = New System.Drawing.Point(71, 105)
        Me.openTeleNo3TextBox3.MaxLength = 32
        Me.openTeleNo3TextBox3.Name = "openTeleNo3TextBox3"
        Me.openTeleNo3TextBox3.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNo3TextBox3.TabIndex = 7
        '
        'openTeleNo3TextBox7
        '
        Me.openTeleNo3TextBox7.Location = New System.Drawing.Point(71, 209)
        Me.openTeleNo3TextBox7.MaxLength = 32
        Me.openTeleNo3TextBox7.Name = "openTeleNo3TextBox7"
        Me.openTeleNo3TextBox7.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNo3TextBox7.TabIndex = 15
        '
        'openName3TextBox3
        '
        Me.openName3TextBox3.Location = New System.Drawing.Point(276, 105)
        Me.openName3TextBox3.MaxLength = 16
        Me.openName3TextBox3.Name = "openName3TextBox3"
        Me.openName3TextBox3.Size = New System.Drawing.Size(142, 20)
        Me.openName3TextBox3.TabIndex = 8
        '
        'openID3TextBox7
        '
        Me.openID3TextBox7.Location = New System.Drawing.Point(8, 209)
        Me.openID3TextBox7.Name = "openID3TextBox7"
        Me.openID3TextBox7.ReadOnly = True
        Me.openID3TextBox7.Size = New System.Drawing.Size(57, 20)
        Me.openID3TextBox7.TabIndex = 191
        Me.openID3TextBox7.TabStop = False
        '
        'openID3TextBox4
        '
        Me.openID3TextBox4.Location = New System.Drawing.Point(8, 131)
        Me.openID3TextBox4.Name = "openID3TextBox4"
        Me.openID3TextBox4.ReadOnly = True
        Me.openID3TextBox4.Size = New System.Drawing.Size(57, 20)
        Me.openID3TextBox4.TabIndex = 182
        Me.openID3TextBox4.TabStop = False
        '
        'openName3TextBox6
        '
        Me.openName3TextBox6.Location = New System.Drawing.Point(276, 183)
        Me.openName3TextBox6.MaxLength = 16
        Me.openName3TextBox6.Name = "openName3TextBox6"
        Me.openName3TextBox6.Size = New System.Drawing.Size(142, 20)
        Me.openName3TextBox6.TabIndex = 14
        '
        'openTeleNo3TextBox4
        '
        Me.openTeleNo3TextBox4.Location = New System.Drawing.Point(71, 131)
        Me.openTeleNo3TextBox4.MaxLength = 32
        Me.openTeleNo3TextBox4.Name = "openTeleNo3TextBox4"
        Me.openTeleNo3TextBox4.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNo3TextBox4.TabIndex = 9
        '
        'openTeleNo3TextBox6
        '
        Me.openTeleNo3TextBox6.Location = New System.Drawing.Point(71, 183)
        Me.openTeleNo3TextBox6.MaxLength = 32
        Me.openTeleNo3TextBox6.Name = "openTeleNo3TextBox6"
        Me.openTeleNo3TextBox6.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNo3TextBox6.TabIndex = 13
        '
        'openName3TextBox4
        '
        Me.openName3TextBox4.Location = New System.Drawing.Point(276, 131)
        Me.openName3TextBox4.MaxLength = 16
        Me.openName3TextBox4.Name = "openName3TextBox4"
        Me.openName3TextBox4.Size = New System.Drawing.Size(142, 20)
        Me.openName3TextBox4.TabIndex = 10
        '
        'openID3TextBox6
        '
        Me.openID3TextBox6.Location = New System.Drawing.Point(8, 183)
        Me.openID3TextBox6.Name = "openID3TextBox6"
        Me.openID3TextBox6.ReadOnly = True
        Me.openID3TextBox6.Size = New System.Drawing.Size(57, 20)
        Me.openID3TextBox6.TabIndex = 188
        Me.openID3TextBox6.TabStop = False
        '
        'openID3TextBox5
        '
        Me.openID3TextBox5.Location = New System.Drawing.Point(8, 157)
        Me.openID3TextBox5.Name = "openID3TextBox5"
        Me.openID3TextBox5.ReadOnly = True
        Me.openID3TextBox5.Size = New System.Drawing.Size(57, 20)
        Me.openID3TextBox5.TabIndex = 185
        Me.openID3TextBox5.TabStop = False
        '
        'openName3TextBox5
        '
        Me.openName3TextBox5.Location = New System.Drawing.Point(276, 157)
        Me.openName3TextBox5.MaxLength = 16
        Me.openName3TextBox5.Name = "openName3TextBox5"
        Me.openName3TextBox5.Size = New System.Drawing.Size(142, 20)
        Me.openName3TextBox5.TabIndex = 12
        '
        'openTeleNo3TextBox5
        '
        Me.openTeleNo3TextBox5.Location = New System.Drawing.Point(71, 157)
        Me.openTeleNo3TextBox5.MaxLength = 32
        Me.openTeleNo3TextBox5.Name = "openTeleNo3TextBox5"
        Me.openTeleNo3TextBox5.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNo3TextBox5.TabIndex = 11
        '
        'ProxTabPage
        '
        Me.ProxTabPage.BackColor = System.Drawing.Color.White
        Me.ProxTabPage.Controls.Add(Me.PictureBox15)
        Me.ProxTabPage.Controls.Add(Me.PictureBox16)
        Me.ProxTabPage.Controls.Add(Me.PictureBox17)
        Me.ProxTabPage.Controls.Add(Me.PictureBox18)
        Me.ProxTabPage.Controls.Add(Me.PictureBox19)
        Me.ProxTabPage.Controls.Add(Me.PictureBox20)
        Me.ProxTabPage.Controls.Add(Me.Label54)
        Me.ProxTabPage.Controls.Add(Me.Label53)
        Me.ProxTabPage.Controls.Add(Me.Label52)
        Me.ProxTabPage.Controls.Add(Me.LaproxOutput)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP2_9)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP2_8)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP2_7)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP2_6)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP2_5)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP2_4)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP2_3)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP2_2)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP2_1)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP2_0)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP3_9)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP3_8)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP3_7)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP3_6)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP3_5)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP3_4)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP3_3)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP3_2)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP3_1)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP3_0)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP1_9)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP1_8)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP1_7)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP1_6)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP1_5)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP1_4)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP1_3)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP1_2)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP1_1)
        Me.ProxTabPage.Controls.Add(Me.CBProxOP1_0)
        Me.ProxTabPage.Controls.Add(Me.LaANPR)
        Me.ProxTabPage.Controls.Add(Me.CBANPR9)
        Me.ProxTabPage.Controls.Add(Me.TeReg9)
        Me.ProxTabPage.Controls.Add(Me.CBANPR8)
        Me.ProxTabPage.Controls.Add(Me.TeReg8)
        Me.ProxTabPage.Controls.Add(Me.CBANPR7)
        Me.ProxTabPage.Controls.Add(Me.TeReg7)
        Me.ProxTabPage.Controls.Add(Me.CBANPR6)
        Me.ProxTabPage.Controls.Add(Me.TeReg6)
        Me.ProxTabPage.Controls.Add(Me.CBANPR5)
        Me.ProxTabPage.Controls.Add(Me.TeReg5)
        Me.ProxTabPage.Controls.Add(Me.CBANPR4)
        Me.ProxTabPage.Controls.Add(Me.TeReg4)
        Me.ProxTabPage.Controls.Add(Me.CBANPR3)
        Me.ProxTabPage.Controls.Add(Me.TeReg3)
        Me.ProxTabPage.Controls.Add(Me.CBANPR2)
        Me.ProxTabPage.Controls.Add(Me.TeReg2)
        Me.ProxTabPage.Controls.Add(Me.CBANPR1)
        Me.ProxTabPage.Controls.Add(Me.TeReg1)
        Me.ProxTabPage.Controls.Add(Me.CBANPR0)
        Me.ProxTabPage.Controls.Add(Me.TeReg0)
        Me.ProxTabPage.Controls.Add(Me.GBBatchFobs)
        Me.ProxTabPage.Controls.Add(Me.LaCardNo9)
        Me.ProxTabPage.Controls.Add(Me.LaCardNo8)
        Me.ProxTabPage.Controls.Add(Me.LaCardNo7)
        Me.ProxTabPage.Controls.Add(Me.LaCardNo6)
        Me.ProxTabPage.Controls.Add(Me.LaCardNo5)
        Me.ProxTabPage.Controls.Add(Me.LaCardNo4)
        Me.ProxTabPage.Controls.Add(Me.LaCardNo3)
        Me.ProxTabPage.Controls.Add(Me.LaCardNo2)
        Me.ProxTabPage.Controls.Add(Me.LaCardNo1)
        Me.ProxTabPage.Controls.Add(Me.LaCardNo0)
        Me.ProxTabPage.Controls.Add(Me.TBProxName0)
        Me.ProxTabPage.Controls.Add(Me.FobALLabel)
        Me.ProxTabPage.Controls.Add(Me.NUDFOBAL9)
        Me.ProxTabPage.Controls.Add(Me.NUDFOBAL8)
        Me.ProxTabPage.Controls.Add(Me.NUDFOBAL7)
        Me.ProxTabPage.Controls.Add(Me.NUDFOBAL6)
        Me.ProxTabPage.Controls.Add(Me.NUDFOBAL5)
        Me.ProxTabPage.Controls.Add(Me.NUDFOBAL4)
        Me.ProxTabPage.Controls.Add(Me.NUDFOBAL3)
        Me.ProxTabPage.Controls.Add(Me.NUDFOBAL2)
        Me.ProxTabPage.Controls.Add(Me.NUDFOBAL1)
        Me.ProxTabPage.Controls.Add(Me.NUDFOBAL0)
        Me.ProxTabPage.Controls.Add(Me.LaProxUserName)
        Me.ProxTabPage.Controls.Add(Me.LaLSBytes)
        Me.ProxTabPage.Controls.Add(Me.LaMSBytes)
        Me.ProxTabPage.Controls.Add(Me.LaCardNo)
        Me.ProxTabPage.Controls.Add(Me.LaWiegand26)
        Me.ProxTabPage.Controls.Add(Me.LaProxCode)
        Me.ProxTabPage.Controls.Add(Me.TBProxName9)
        Me.ProxTabPage.Controls.Add(Me.TBProxName8)
        Me.ProxTabPage.Controls.Add(Me.TBProxName7)
        Me.ProxTabPage.Controls.Add(Me.TBProxName6)
        Me.ProxTabPage.Controls.Add(Me.TBProxName5)
        Me.ProxTabPage.Controls.Add(Me.TBProxName4)
        Me.ProxTabPage.Controls.Add(Me.TBProxName3)
        Me.ProxTabPage.Controls.Add(Me.TBProxName2)
        Me.ProxTabPage.Controls.Add(Me.TBProxName1)
        Me.ProxTabPage.Controls.Add(Me.VScrollBarProx)
        Me.ProxTabPage.Controls.Add(Me.TBProxID9)
        Me.ProxTabPage.Controls.Add(Me.TBProxID8)
        Me.ProxTabPage.Controls.Add(Me.TBProxID7)
        Me.ProxTabPage.Controls.Add(Me.TBProxID6)
        Me.ProxTabPage.Controls.Add(Me.TBProxID5)
        Me.ProxTabPage.Controls.Add(Me.TBProxID4)
        Me.ProxTabPage.Controls.Add(Me.TBProxID3)
        Me.ProxTabPage.Controls.Add(Me.TBProxID2)
        Me.ProxTabPage.Controls.Add(Me.TBProxID1)
        Me.ProxTabPage.Controls.Add(Me.LaProxMem)
        Me.ProxTabPage.Controls.Add(Me.TBProxID0)
        Me.ProxTabPage.Controls.Add(Me.La26Wiegand9)
        Me.ProxTabPage.Controls.Add(Me.La26Wiegand8)
        Me.ProxTabPage.Controls.Add(Me.La26Wiegand7)
        Me.ProxTabPage.Controls.Add(Me.La26Wiegand6)
        Me.ProxTabPage.Controls.Add(Me.La26Wiegand5)
        Me.ProxTabPage.Controls.Add(Me.La26Wiegand4)
        Me.ProxTabPage.Controls.Add(Me.La26Wiegand3)
        Me.ProxTabPage.Controls.Add(Me.La26Wiegand2)
        Me.ProxTabPage.Controls.Add(Me.La26Wiegand1)
        Me.ProxTabPage.Controls.Add(Me.La26Wiegand0)
        Me.ProxTabPage.Controls.Add(Me.TBProxCodeL9)
        Me.ProxTabPage.Controls.Add(Me.TBProxCodeL8)
        Me.ProxTabPage.Controls.Add(Me.TBProxCodeL7)
        Me.ProxTabPage.Controls.Add(Me.TBProxCodeL6)
        Me.ProxTabPage.Controls.Add(Me.TBProxCodeL5)
        Me.ProxTabPage.Controls.Add(Me.TBProxCodeL4)
        Me.ProxTabPage.Controls.Add(Me.TBProxCodeL3)
        Me.ProxTabPage.Controls.Add(Me.TBProxCodeL2)
        Me.ProxTabPage.Controls.Add(Me.TBProxCodeL1)
        Me.ProxTabPage.Controls.Add(Me.TBProxCodeL0)
        Me.ProxTabPage.Controls.Add(Me.TBProxCodeU9)
        Me.ProxTabPage.Controls.Add(Me.TBProxCodeU8)
        Me.ProxTabPage.Controls.Add(Me.TBProxCodeU7)
        Me.ProxTabPage.Controls.Add(Me.TBProxCodeU6)
        Me.ProxTabPage.Controls.Add(Me.TBProxCodeU5)
        Me.ProxTabPage.Controls.Add(Me.TBProxCodeU4)
        Me.ProxTabPage.Controls.Add(Me.TBProxCodeU3)
        Me.ProxTabPage.Controls.Add(Me.TBProxCodeU2)
        Me.ProxTabPage.Controls.Add(Me.TBProxCodeU1)
        Me.ProxTabPage.Controls.Add(Me.TBProxCodeU0)
        Me.ProxTabPage.Controls.Add(Me.GroupBox3)
        Me.ProxTabPage.Controls.Add(Me.LaPresentCard)
        Me.ProxTabPage.Controls.Add(Me.BuUpdateProx9)
        Me.ProxTabPage.Controls.Add(Me.BuUpdateProx8)
        Me.ProxTabPage.Controls.Add(Me.BuUpdateProx7)
        Me.ProxTabPage.Controls.Add(Me.BuUpdateProx6)
        Me.ProxTabPage.Controls.Add(Me.BuUpdateProx5)
        Me.ProxTabPage.Controls.Add(Me.BuUpdateProx4)
        Me.ProxTabPage.Controls.Add(Me.BuUpdateProx3)
        Me.ProxTabPage.Controls.Add(Me.BuUpdateProx2)
        Me.ProxTabPage.Controls.Add(Me.BuUpdateProx1)
        Me.ProxTabPage.Controls.Add(Me.BuUpdateProx0)
        Me.ProxTabPage.Controls.Add(Me.BuUploadProx)
        Me.ProxTabPage.Controls.Add(Me.BUFobRead9)
        Me.ProxTabPage.Controls.Add(Me.BUFobRead8)
        Me.ProxTabPage.Controls.Add(Me.BUFobRead7)
        Me.ProxTabPage.Controls.Add(Me.BUFobRead6)
        Me.ProxTabPage.Controls.Add(Me.BUFobRead5)
        Me.ProxTabPage.Controls.Add(Me.BUFobRead4)
        Me.ProxTabPage.Controls.Add(Me.BUFobRead3)
        Me.ProxTabPage.Controls.Add(Me.BUFobRead2)
        Me.ProxTabPage.Controls.Add(Me.BUFobRead1)
        Me.ProxTabPage.Controls.Add(Me.BUFobRead0)
        Me.ProxTabPage.Location = New System.Drawing.Point(4, 22)
        Me.ProxTabPage.Name = "ProxTabPage"
        Me.ProxTabPage.Size = New System.Drawing.Size(812, 601)
        Me.ProxTabPage.TabIndex = 4
        Me.ProxTabPage.Text = "PROX"
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = My.Resources.Resources.Clearl16
        Me.PictureBox15.Location = New System.Drawing.Point(766, 78)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox15.TabIndex = 669
        Me.PictureBox15.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = My.Resources.Resources.Online16
        Me.PictureBox16.Location = New System.Drawing.Point(749, 78)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox16.TabIndex = 668
        Me.PictureBox16.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.Image = My.Resources.Resources.Clearl16
        Me.PictureBox17.Location = New System.Drawing.Point(730, 78)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox17.TabIndex = 667
        Me.PictureBox17.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.Image = My.Resources.Resources.Online16
        Me.PictureBox18.Location = New System.Drawing.Point(713, 78)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox18.TabIndex = 666
        Me.PictureBox18.TabStop = False
        '
        'PictureBox19
        '
        Me.PictureBox19.Image = My.Resources.Resources.Clearl16
        Me.PictureBox19.Location = New System.Drawing.Point(693, 78)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox19.TabIndex = 665
        Me.PictureBox19.TabStop = False
        '
        'PictureBox20
        '
        Me.PictureBox20.Image = My.Resources.Resources.Online16
        Me.PictureBox20.Location = New System.Drawing.Point(676, 78)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox20.TabIndex = 664
        Me.PictureBox20.TabStop = False
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(745, 114)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(15, 17)
        Me.Label54.TabIndex = 647
        Me.Label54.Text = "3"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(725, 114)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(15, 17)
        Me.Label53.TabIndex = 646
        Me.Label53.Text = "2"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(705, 114)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(15, 17)
        Me.Label52.TabIndex = 645
        Me.Label52.Text = "1"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LaproxOutput
        '
        Me.LaproxOutput.Location = New System.Drawing.Point(705, 94)
        Me.LaproxOutput.Name = "LaproxOutput"
        Me.LaproxOutput.Size = New System.Drawing.Size(55, 19)
        Me.LaproxOutput.TabIndex = 644
        Me.LaproxOutput.Text = "Output"
        Me.LaproxOutput.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CBProxOP2_9
        '
        Me.CBProxOP2_9.AutoSize = True
        Me.CBProxOP2_9.Location = New System.Drawing.Point(725, 426)
        Me.CBProxOP2_9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP2_9.Name = "CBProxOP2_9"
        Me.CBProxOP2_9.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP2_9.TabIndex = 643
        Me.CBProxOP2_9.TabStop = False
        Me.CBProxOP2_9.UseVisualStyleBackColor = True
        '
        'CBProxOP2_8
        '
        Me.CBProxOP2_8.AutoSize = True
        Me.CBProxOP2_8.Location = New System.Drawing.Point(725, 395)
        Me.CBProxOP2_8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP2_8.Name = "CBProxOP2_8"
        Me.CBProxOP2_8.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP2_8.TabIndex = 642
        Me.CBProxOP2_8.TabStop = False
        Me.CBProxOP2_8.UseVisualStyleBackColor = True
        '
        'CBProxOP2_7
        '
        Me.CBProxOP2_7.AutoSize = True
        Me.CBProxOP2_7.Location = New System.Drawing.Point(725, 362)
        Me.CBProxOP2_7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP2_7.Name = "CBProxOP2_7"
        Me.CBProxOP2_7.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP2_7.TabIndex = 641
        Me.CBProxOP2_7.TabStop = False
        Me.CBProxOP2_7.UseVisualStyleBackColor = True
        '
        'CBProxOP2_6
        '
        Me.CBProxOP2_6.AutoSize = True
        Me.CBProxOP2_6.Location = New System.Drawing.Point(725, 330)
        Me.CBProxOP2_6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP2_6.Name = "CBProxOP2_6"
        Me.CBProxOP2_6.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP2_6.TabIndex = 640
        Me.CBProxOP2_6.TabStop = False
        Me.CBProxOP2_6.UseVisualStyleBackColor = True
        '
        'CBProxOP2_5
        '
        Me.CBProxOP2_5.AutoSize = True
        Me.CBProxOP2_5.Location = New System.Drawing.Point(725, 299)
        Me.CBProxOP2_5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP2_5.Name = "CBProxOP2_5"
        Me.CBProxOP2_5.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP2_5.TabIndex = 639
        Me.CBProxOP2_5.TabStop = False
        Me.CBProxOP2_5.UseVisualStyleBackColor = True
        '
        'CBProxOP2_4
        '
        Me.CBProxOP2_4.AutoSize = True
        Me.CBProxOP2_4.Location = New System.Drawing.Point(725, 266)
        Me.CBProxOP2_4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP2_4.Name = "CBProxOP2_4"
        Me.CBProxOP2_4.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP2_4.TabIndex = 638
        Me.CBProxOP2_4.TabStop = False
        Me.CBProxOP2_4.UseVisualStyleBackColor = True
        '
        'CBProxOP2_3
        '
        Me.CBProxOP2_3.AutoSize = True
        Me.CBProxOP2_3.Location = New System.Drawing.Point(725, 235)
        Me.CBProxOP2_3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP2_3.Name = "CBProxOP2_3"
        Me.CBProxOP2_3.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP2_3.TabIndex = 637
        Me.CBProxOP2_3.TabStop = False
        Me.CBProxOP2_3.UseVisualStyleBackColor = True
        '
        'CBProxOP2_2
        '
        Me.CBProxOP2_2.AutoSize = True
        Me.CBProxOP2_2.Location = New System.Drawing.Point(725, 202)
        Me.CBProxOP2_2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP2_2.Name = "CBProxOP2_2"
        Me.CBProxOP2_2.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP2_2.TabIndex = 636
        Me.CBProxOP2_2.TabStop = False
        Me.CBProxOP2_2.UseVisualStyleBackColor = True
        '
        'CBProxOP2_1
        '
        Me.CBProxOP2_1.AutoSize = True
        Me.CBProxOP2_1.Location = New System.Drawing.Point(725, 170)
        Me.CBProxOP2_1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP2_1.Name = "CBProxOP2_1"
        Me.CBProxOP2_1.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP2_1.TabIndex = 635
        Me.CBProxOP2_1.TabStop = False
        Me.CBProxOP2_1.UseVisualStyleBackColor = True
        '
        'CBProxOP2_0
        '
        Me.CBProxOP2_0.AutoSize = True
        Me.CBProxOP2_0.Location = New System.Drawing.Point(725, 139)
        Me.CBProxOP2_0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP2_0.Name = "CBProxOP2_0"
        Me.CBProxOP2_0.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP2_0.TabIndex = 634
        Me.CBProxOP2_0.TabStop = False
        Me.CBProxOP2_0.UseVisualStyleBackColor = True
        '
        'CBProxOP3_9
        '
        Me.CBProxOP3_9.AutoSize = True
        Me.CBProxOP3_9.Location = New System.Drawing.Point(745, 426)
        Me.CBProxOP3_9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP3_9.Name = "CBProxOP3_9"
        Me.CBProxOP3_9.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP3_9.TabIndex = 633
        Me.CBProxOP3_9.TabStop = False
        Me.CBProxOP3_9.UseVisualStyleBackColor = True
        '
        'CBProxOP3_8
        '
        Me.CBProxOP3_8.AutoSize = True
        Me.CBProxOP3_8.Location = New System.Drawing.Point(745, 395)
        Me.CBProxOP3_8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP3_8.Name = "CBProxOP3_8"
        Me.CBProxOP3_8.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP3_8.TabIndex = 632
        Me.CBProxOP3_8.TabStop = False
        Me.CBProxOP3_8.UseVisualStyleBackColor = True
        '
        'CBProxOP3_7
        '
        Me.CBProxOP3_7.AutoSize = True
        Me.CBProxOP3_7.Location = New System.Drawing.Point(745, 362)
        Me.CBProxOP3_7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP3_7.Name = "CBProxOP3_7"
        Me.CBProxOP3_7.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP3_7.TabIndex = 631
        Me.CBProxOP3_7.TabStop = False
        Me.CBProxOP3_7.UseVisualStyleBackColor = True
        '
        'CBProxOP3_6
        '
        Me.CBProxOP3_6.AutoSize = True
        Me.CBProxOP3_6.Location = New System.Drawing.Point(745, 330)
        Me.CBProxOP3_6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP3_6.Name = "CBProxOP3_6"
        Me.CBProxOP3_6.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP3_6.TabIndex = 630
        Me.CBProxOP3_6.TabStop = False
        Me.CBProxOP3_6.UseVisualStyleBackColor = True
        '
        'CBProxOP3_5
        '
        Me.CBProxOP3_5.AutoSize = True
        Me.CBProxOP3_5.Location = New System.Drawing.Point(745, 299)
        Me.CBProxOP3_5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP3_5.Name = "CBProxOP3_5"
        Me.CBProxOP3_5.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP3_5.TabIndex = 629
        Me.CBProxOP3_5.TabStop = False
        Me.CBProxOP3_5.UseVisualStyleBackColor = True
        '
        'CBProxOP3_4
        '
        Me.CBProxOP3_4.AutoSize = True
        Me.CBProxOP3_4.Location = New System.Drawing.Point(745, 266)
        Me.CBProxOP3_4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP3_4.Name = "CBProxOP3_4"
        Me.CBProxOP3_4.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP3_4.TabIndex = 628
        Me.CBProxOP3_4.TabStop = False
        Me.CBProxOP3_4.UseVisualStyleBackColor = True
        '
        'CBProxOP3_3
        '
        Me.CBProxOP3_3.AutoSize = True
        Me.CBProxOP3_3.Location = New System.Drawing.Point(745, 235)
        Me.CBProxOP3_3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP3_3.Name = "CBProxOP3_3"
        Me.CBProxOP3_3.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP3_3.TabIndex = 627
        Me.CBProxOP3_3.TabStop = False
        Me.CBProxOP3_3.UseVisualStyleBackColor = True
        '
        'CBProxOP3_2
        '
        Me.CBProxOP3_2.AutoSize = True
        Me.CBProxOP3_2.Location = New System.Drawing.Point(745, 202)
        Me.CBProxOP3_2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP3_2.Name = "CBProxOP3_2"
        Me.CBProxOP3_2.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP3_2.TabIndex = 626
        Me.CBProxOP3_2.TabStop = False
        Me.CBProxOP3_2.UseVisualStyleBackColor = True
        '
        'CBProxOP3_1
        '
        Me.CBProxOP3_1.AutoSize = True
        Me.CBProxOP3_1.Location = New System.Drawing.Point(745, 170)
        Me.CBProxOP3_1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP3_1.Name = "CBProxOP3_1"
        Me.CBProxOP3_1.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP3_1.TabIndex = 625
        Me.CBProxOP3_1.TabStop = False
        Me.CBProxOP3_1.UseVisualStyleBackColor = True
        '
        'CBProxOP3_0
        '
        Me.CBProxOP3_0.AutoSize = True
        Me.CBProxOP3_0.Location = New System.Drawing.Point(745, 139)
        Me.CBProxOP3_0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP3_0.Name = "CBProxOP3_0"
        Me.CBProxOP3_0.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP3_0.TabIndex = 624
        Me.CBProxOP3_0.TabStop = False
        Me.CBProxOP3_0.UseVisualStyleBackColor = True
        '
        'CBProxOP1_9
        '
        Me.CBProxOP1_9.AutoSize = True
        Me.CBProxOP1_9.Checked = True
        Me.CBProxOP1_9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBProxOP1_9.Location = New System.Drawing.Point(705, 426)
        Me.CBProxOP1_9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP1_9.Name = "CBProxOP1_9"
        Me.CBProxOP1_9.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP1_9.TabIndex = 623
        Me.CBProxOP1_9.TabStop = False
        Me.CBProxOP1_9.UseVisualStyleBackColor = True
        '
        'CBProxOP1_8
        '
        Me.CBProxOP1_8.AutoSize = True
        Me.CBProxOP1_8.Checked = True
        Me.CBProxOP1_8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBProxOP1_8.Location = New System.Drawing.Point(705, 395)
        Me.CBProxOP1_8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP1_8.Name = "CBProxOP1_8"
        Me.CBProxOP1_8.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP1_8.TabIndex = 622
        Me.CBProxOP1_8.TabStop = False
        Me.CBProxOP1_8.UseVisualStyleBackColor = True
        '
        'CBProxOP1_7
        '
        Me.CBProxOP1_7.AutoSize = True
        Me.CBProxOP1_7.Checked = True
        Me.CBProxOP1_7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBProxOP1_7.Location = New System.Drawing.Point(705, 362)
        Me.CBProxOP1_7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP1_7.Name = "CBProxOP1_7"
        Me.CBProxOP1_7.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP1_7.TabIndex = 621
        Me.CBProxOP1_7.TabStop = False
        Me.CBProxOP1_7.UseVisualStyleBackColor = True
        '
        'CBProxOP1_6
        '
        Me.CBProxOP1_6.AutoSize = True
        Me.CBProxOP1_6.Checked = True
        Me.CBProxOP1_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBProxOP1_6.Location = New System.Drawing.Point(705, 330)
        Me.CBProxOP1_6.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP1_6.Name = "CBProxOP1_6"
        Me.CBProxOP1_6.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP1_6.TabIndex = 620
        Me.CBProxOP1_6.TabStop = False
        Me.CBProxOP1_6.UseVisualStyleBackColor = True
        '
        'CBProxOP1_5
        '
        Me.CBProxOP1_5.AutoSize = True
        Me.CBProxOP1_5.Checked = True
        Me.CBProxOP1_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBProxOP1_5.Location = New System.Drawing.Point(705, 299)
        Me.CBProxOP1_5.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP1_5.Name = "CBProxOP1_5"
        Me.CBProxOP1_5.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP1_5.TabIndex = 619
        Me.CBProxOP1_5.TabStop = False
        Me.CBProxOP1_5.UseVisualStyleBackColor = True
        '
        'CBProxOP1_4
        '
        Me.CBProxOP1_4.AutoSize = True
        Me.CBProxOP1_4.Checked = True
        Me.CBProxOP1_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBProxOP1_4.Location = New System.Drawing.Point(705, 266)
        Me.CBProxOP1_4.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP1_4.Name = "CBProxOP1_4"
        Me.CBProxOP1_4.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP1_4.TabIndex = 618
        Me.CBProxOP1_4.TabStop = False
        Me.CBProxOP1_4.UseVisualStyleBackColor = True
        '
        'CBProxOP1_3
        '
        Me.CBProxOP1_3.AutoSize = True
        Me.CBProxOP1_3.Checked = True
        Me.CBProxOP1_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBProxOP1_3.Location = New System.Drawing.Point(705, 235)
        Me.CBProxOP1_3.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP1_3.Name = "CBProxOP1_3"
        Me.CBProxOP1_3.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP1_3.TabIndex = 617
        Me.CBProxOP1_3.TabStop = False
        Me.CBProxOP1_3.UseVisualStyleBackColor = True
        '
        'CBProxOP1_2
        '
        Me.CBProxOP1_2.AutoSize = True
        Me.CBProxOP1_2.Checked = True
        Me.CBProxOP1_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBProxOP1_2.Location = New System.Drawing.Point(705, 202)
        Me.CBProxOP1_2.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP1_2.Name = "CBProxOP1_2"
        Me.CBProxOP1_2.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP1_2.TabIndex = 616
        Me.CBProxOP1_2.TabStop = False
        Me.CBProxOP1_2.UseVisualStyleBackColor = True
        '
        'CBProxOP1_1
        '
        Me.CBProxOP1_1.AutoSize = True
        Me.CBProxOP1_1.Checked = True
        Me.CBProxOP1_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBProxOP1_1.Location = New System.Drawing.Point(705, 170)
        Me.CBProxOP1_1.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP1_1.Name = "CBProxOP1_1"
        Me.CBProxOP1_1.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP1_1.TabIndex = 615
        Me.CBProxOP1_1.TabStop = False
        Me.CBProxOP1_1.UseVisualStyleBackColor = True
        '
        'CBProxOP1_0
        '
        Me.CBProxOP1_0.AutoSize = True
        Me.CBProxOP1_0.Checked = True
        Me.CBProxOP1_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBProxOP1_0.Location = New System.Drawing.Point(705, 139)
        Me.CBProxOP1_0.Margin = New System.Windows.Forms.Padding(2)
        Me.CBProxOP1_0.Name = "CBProxOP1_0"
        Me.CBProxOP1_0.Size = New System.Drawing.Size(15, 14)
        Me.CBProxOP1_0.TabIndex = 614
        Me.CBProxOP1_0.TabStop = False
        Me.CBProxOP1_0.UseVisualStyleBackColor = True
        '
        'LaANPR
        '
        Me.LaANPR.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LaANPR.Location = New System.Drawing.Point(410, 114)
        Me.LaANPR.Name = "LaANPR"
        Me.LaANPR.Size = New System.Drawing.Size(106, 20)
        Me.LaANPR.TabIndex = 613
        Me.LaANPR.Text = "ANPR (SHA-1)"
        Me.LaANPR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CBANPR9
        '
        Me.CBANPR9.AutoSize = True
        Me.CBANPR9.Location = New System.Drawing.Point(492, 430)
        Me.CBANPR9.Margin = New System.Windows.Forms.Padding(2)
        Me.CBANPR9.Name = "CBANPR9"
        Me.CBANPR9.Size = New System.Drawing.Size(15, 14)
        Me.CBANPR9.TabIndex = 612
        Me.CBANPR9.UseVisualStyleBackColor = True
        '
        'TeReg9
        '
        Me.TeReg9.BackColor = System.Drawing.Color.Yellow
        Me.TeReg9.Enabled = False
        Me.TeReg9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TeReg9.Location = New System.Drawing.Point(400, 424)
        Me.TeReg9.MaxLength = 10
        Me.TeReg9.Name = "TeReg9"
        Me.TeReg9.Size = New System.Drawing.Size(93, 26)
        Me.TeReg9.TabIndex = 611
        Me.TeReg9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CBANPR8
        '
        Me.CBANPR8.AutoSize = True
        Me.CBANPR8.Location = New System.Drawing.Point(492, 398)
        Me.CBANPR8.Margin = New System.Windows.Forms.Padding(2)
        Me.CBANPR8.Name = "CBANPR8"
        Me.CBANPR8.Size = New System.Drawing.Size(15, 14)
        Me.CBANPR8.TabIndex = 610
        Me.CBANPR8.UseVisualStyleBackColor = True
        '
        'TeReg8
        '
        Me.TeReg8.BackColor = System.Drawing.Color.Yellow
        Me.TeReg8.Enabled = False
        Me.TeReg8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TeReg8.Location = New System.Drawing.Point(400, 392)
        Me.TeReg8.MaxLength = 10
        Me.TeReg8.Name = "TeReg8"
        Me.TeReg8.Size = New System.Drawing.Size(93, 26)
        Me.TeReg8.TabIndex = 609
        Me.TeReg8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CBANPR7
        '
        Me.CBANPR7.AutoSize = True
        Me.CBANPR7.Location = New System.Drawing.Point(492, 365)
        Me.CBANPR7.Margin = New System.Windows.Forms.Padding(2)
        Me.CBANPR7.Name = "CBANPR7"
        Me.CBANPR7.Size = New System.Drawing.Size(15, 14)
        Me.CBANPR7.TabIndex = 608
        Me.CBANPR7.UseVisualStyleBackColor = True
        '
        'TeReg7
        '
        Me.TeReg7.BackColor = System.Drawing.Color.Yellow
        Me.TeReg7.Enabled = False
        Me.TeReg7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TeReg7.Location = New System.Drawing.Point(400, 360)
        Me.TeReg7.MaxLength = 10
        Me.TeReg7.Name = "TeReg7"
    End Sub
End Class
