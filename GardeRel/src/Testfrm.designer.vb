Partial Class Testfrm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Testfrm))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.testPortsComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TestConnect485 = New System.Windows.Forms.Button()
        Me.testConnectPB1 = New System.Windows.Forms.PictureBox()
        Me.testPortsComboBox = New System.Windows.Forms.ComboBox()
        Me.testConnectionPB = New System.Windows.Forms.PictureBox()
        Me.testConnect = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ISDPB1 = New System.Windows.Forms.PictureBox()
        Me.ISDPB = New System.Windows.Forms.PictureBox()
        Me.ISDProgCB = New System.Windows.Forms.CheckBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.a8Shape = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.g7Shape = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.f6Shape = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.e5Shape = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.d4Shape = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.c3Shape = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.b2Shape = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.a1Shape = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.M3Shape = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.M2Shape = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.M1Shape = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.BuTEST = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BuDisconnect = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TBTestTeleNo = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.BuNetworkTest = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.LaSig = New System.Windows.Forms.Label()
        Me.BuSignal = New System.Windows.Forms.Button()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.SigRec9 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SigRec10 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SigRec12 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SigRec11 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SigRec13 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SigRec14 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SigRec15 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SigRec16 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SigRec8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SigRec7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SigRec6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SigRec5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SigRec3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SigRec4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SigRec2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SigRec1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TBFobCode = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.LaClockOK = New System.Windows.Forms.Label()
        Me.LaTestClock = New System.Windows.Forms.Label()
        Me.BuTestClock = New System.Windows.Forms.Button()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.TestClockShape = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RB4K = New System.Windows.Forms.RadioButton()
        Me.RBDIG = New System.Windows.Forms.RadioButton()
        Me.RBVR = New System.Windows.Forms.RadioButton()
        Me.RB2200 = New System.Windows.Forms.RadioButton()
        Me.RTBDIAGNOSTIC = New System.Windows.Forms.RichTextBox()
        Me.BuDiagnostics = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.RBResolute = New System.Windows.Forms.RadioButton()
        Me.RB2870 = New System.Windows.Forms.RadioButton()
        Me.TBATCOMMAND = New System.Windows.Forms.TextBox()
        Me.BuCR = New System.Windows.Forms.Button()
        Me.BuClearCDiag = New System.Windows.Forms.Button()
        Me.BuSelfDiag = New System.Windows.Forms.Button()
        Me.BuExitDiag = New System.Windows.Forms.Button()
        Me.CBg3Mode = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.CBUpdateComsDiag = New System.Windows.Forms.ComboBox()
        Me.BuSSLCert = New System.Windows.Forms.Button()
        Me.SSLOpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.BuCtrlZ = New System.Windows.Forms.Button()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Bu4903Comm = New System.Windows.Forms.Button()
        Me.La4903PTE1 = New System.Windows.Forms.Label()
        Me.La4903PTE2 = New System.Windows.Forms.Label()
        Me.Bu4903RLY2 = New System.Windows.Forms.Button()
        Me.Bu4903RLY1 = New System.Windows.Forms.Button()
        Me.LaKeypadC = New System.Windows.Forms.Label()
        Me.LaKeypad0 = New System.Windows.Forms.Label()
        Me.LaKeypadE = New System.Windows.Forms.Label()
        Me.LaKeypad9 = New System.Windows.Forms.Label()
        Me.LaKeypad8 = New System.Windows.Forms.Label()
        Me.LaKeypad7 = New System.Windows.Forms.Label()
        Me.LaKeypad6 = New System.Windows.Forms.Label()
        Me.LaKeypad5 = New System.Windows.Forms.Label()
        Me.LaKeypad4 = New System.Windows.Forms.Label()
        Me.LaKeypad3 = New System.Windows.Forms.Label()
        Me.LaKeypad2 = New System.Windows.Forms.Label()
        Me.LaKeypad1 = New System.Windows.Forms.Label()
        Me.BuNoATorCR = New System.Windows.Forms.Button()
        Me.TBNoATorCR = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.BuRec = New System.Windows.Forms.Button()
        Me.BuStopRec = New System.Windows.Forms.Button()
        Me.BuPlay = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.BuSIM = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.testConnectPB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.testConnectionPB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.ISDPB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ISDPB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.testPortsComboBox1)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.TestConnect485)
        Me.GroupBox1.Controls.Add(Me.testConnectPB1)
        Me.GroupBox1.Controls.Add(Me.testPortsComboBox)
        Me.GroupBox1.Controls.Add(Me.testConnectionPB)
        Me.GroupBox1.Controls.Add(Me.testConnect)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 147)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(192, 139)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'testPortsComboBox1
        '
        Me.testPortsComboBox1.FormattingEnabled = True
        Me.testPortsComboBox1.Location = New System.Drawing.Point(6, 108)
        Me.testPortsComboBox1.Name = "testPortsComboBox1"
        Me.testPortsComboBox1.Size = New System.Drawing.Size(68, 21)
        Me.testPortsComboBox1.TabIndex = 11
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Location = New System.Drawing.Point(79, 45)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(107, 25)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "UPDATE COMMS"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'TestConnect485
        '
        Me.TestConnect485.BackColor = System.Drawing.SystemColors.Control
        Me.TestConnect485.Location = New System.Drawing.Point(79, 108)
        Me.TestConnect485.Name = "TestConnect485"
        Me.TestConnect485.Size = New System.Drawing.Size(107, 25)
        Me.TestConnect485.TabIndex = 9
        Me.TestConnect485.Text = "485 CONNECT"
        Me.TestConnect485.UseVisualStyleBackColor = False
        '
        'testConnectPB1
        '
        Me.testConnectPB1.Image = CType(resources.GetObject("testConnectPB1.Image"), System.Drawing.Image)
        Me.testConnectPB1.Location = New System.Drawing.Point(20, 45)
        Me.testConnectPB1.Name = "testConnectPB1"
        Me.testConnectPB1.Size = New System.Drawing.Size(48, 48)
        Me.testConnectPB1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.testConnectPB1.TabIndex = 8
        Me.testConnectPB1.TabStop = False
        Me.testConnectPB1.Visible = False
        '
        'testPortsComboBox
        '
        Me.testPortsComboBox.FormattingEnabled = True
        Me.testPortsComboBox.Location = New System.Drawing.Point(6, 18)
        Me.testPortsComboBox.Name = "testPortsComboBox"
        Me.testPortsComboBox.Size = New System.Drawing.Size(180, 21)
        Me.testPortsComboBox.TabIndex = 7
        '
        'testConnectionPB
        '
        Me.testConnectionPB.Image = CType(resources.GetObject("testConnectionPB.Image"), System.Drawing.Image)
        Me.testConnectionPB.Location = New System.Drawing.Point(19, 45)
        Me.testConnectionPB.Name = "testConnectionPB"
        Me.testConnectionPB.Size = New System.Drawing.Size(48, 48)
        Me.testConnectionPB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.testConnectionPB.TabIndex = 6
        Me.testConnectionPB.TabStop = False
        '
        'testConnect
        '
        Me.testConnect.BackColor = System.Drawing.SystemColors.Control
        Me.testConnect.Location = New System.Drawing.Point(79, 76)
        Me.testConnect.Name = "testConnect"
        Me.testConnect.Size = New System.Drawing.Size(107, 25)
        Me.testConnect.TabIndex = 0
        Me.testConnect.Text = "USB CONNECT"
        Me.testConnect.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ISDPB1)
        Me.GroupBox2.Controls.Add(Me.ISDPB)
        Me.GroupBox2.Controls.Add(Me.ISDProgCB)
        Me.GroupBox2.Location = New System.Drawing.Point(211, 147)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(189, 67)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'ISDPB1
        '
        Me.ISDPB1.Image = CType(resources.GetObject("ISDPB1.Image"), System.Drawing.Image)
        Me.ISDPB1.Location = New System.Drawing.Point(6, 11)
        Me.ISDPB1.Name = "ISDPB1"
        Me.ISDPB1.Size = New System.Drawing.Size(48, 48)
        Me.ISDPB1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ISDPB1.TabIndex = 9
        Me.ISDPB1.TabStop = False
        Me.ISDPB1.Visible = False
        '
        'ISDPB
        '
        Me.ISDPB.Image = CType(resources.GetObject("ISDPB.Image"), System.Drawing.Image)
        Me.ISDPB.Location = New System.Drawing.Point(6, 11)
        Me.ISDPB.Name = "ISDPB"
        Me.ISDPB.Size = New System.Drawing.Size(48, 48)
        Me.ISDPB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ISDPB.TabIndex = 10
        Me.ISDPB.TabStop = False
        '
        'ISDProgCB
        '
        Me.ISDProgCB.Appearance = System.Windows.Forms.Appearance.Button
        Me.ISDProgCB.BackColor = System.Drawing.SystemColors.Control
        Me.ISDProgCB.Location = New System.Drawing.Point(60, 14)
        Me.ISDProgCB.Name = "ISDProgCB"
        Me.ISDProgCB.Size = New System.Drawing.Size(124, 45)
        Me.ISDProgCB.TabIndex = 2
        Me.ISDProgCB.Text = "PROGRAM ISD"
        Me.ISDProgCB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ISDProgCB.UseVisualStyleBackColor = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.a8Shape, Me.g7Shape, Me.f6Shape, Me.e5Shape, Me.d4Shape, Me.c3Shape, Me.b2Shape, Me.a1Shape, Me.M3Shape, Me.M2Shape, Me.M1Shape})
        Me.ShapeContainer1.Size = New System.Drawing.Size(381, 76)
        Me.ShapeContainer1.TabIndex = 1
        Me.ShapeContainer1.TabStop = False
        '
        'a8Shape
        '
        Me.a8Shape.BackColor = System.Drawing.Color.Red
        Me.a8Shape.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.a8Shape.BorderColor = System.Drawing.Color.Transparent
        Me.a8Shape.Location = New System.Drawing.Point(348, 56)
        Me.a8Shape.Name = "a8Shape"
        Me.a8Shape.Size = New System.Drawing.Size(16, 17)
        '
        'g7Shape
        '
        Me.g7Shape.BackColor = System.Drawing.Color.Red
        Me.g7Shape.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.g7Shape.BorderColor = System.Drawing.Color.Transparent
        Me.g7Shape.Location = New System.Drawing.Point(315, 56)
        Me.g7Shape.Name = "g7Shape"
        Me.g7Shape.Size = New System.Drawing.Size(16, 17)
        '
        'f6Shape
        '
        Me.f6Shape.BackColor = System.Drawing.Color.Red
        Me.f6Shape.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.f6Shape.BorderColor = System.Drawing.Color.Transparent
        Me.f6Shape.Location = New System.Drawing.Point(282, 56)
        Me.f6Shape.Name = "f6Shape"
        Me.f6Shape.Size = New System.Drawing.Size(16, 17)
        '
        'e5Shape
        '
        Me.e5Shape.BackColor = System.Drawing.Color.Red
        Me.e5Shape.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.e5Shape.BorderColor = System.Drawing.Color.Transparent
        Me.e5Shape.Location = New System.Drawing.Point(249, 56)
        Me.e5Shape.Name = "e5Shape"
        Me.e5Shape.Size = New System.Drawing.Size(16, 17)
        '
        'd4Shape
        '
        Me.d4Shape.BackColor = System.Drawing.Color.Red
        Me.d4Shape.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.d4Shape.BorderColor = System.Drawing.Color.Transparent
        Me.d4Shape.Location = New System.Drawing.Point(216, 56)
        Me.d4Shape.Name = "d4Shape"
        Me.d4Shape.Size = New System.Drawing.Size(16, 17)
        '
        'c3Shape
        '
        Me.c3Shape.BackColor = System.Drawing.Color.Red
        Me.c3Shape.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.c3Shape.BorderColor = System.Drawing.Color.Transparent
        Me.c3Shape.Location = New System.Drawing.Point(183, 56)
        Me.c3Shape.Name = "c3Shape"
        Me.c3Shape.Size = New System.Drawing.Size(16, 17)
        '
        'b2Shape
        '
        Me.b2Shape.BackColor = System.Drawing.Color.Red
        Me.b2Shape.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.b2Shape.BorderColor = System.Drawing.Color.Transparent
        Me.b2Shape.Location = New System.Drawing.Point(150, 56)
        Me.b2Shape.Name = "b2Shape"
        Me.b2Shape.Size = New System.Drawing.Size(16, 17)
        '
        'a1Shape
        '
        Me.a1Shape.BackColor = System.Drawing.Color.Red
        Me.a1Shape.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.a1Shape.BorderColor = System.Drawing.Color.Transparent
        Me.a1Shape.Location = New System.Drawing.Point(117, 56)
        Me.a1Shape.Name = "a1Shape"
        Me.a1Shape.Size = New System.Drawing.Size(16, 17)
        '
        'M3Shape
        '
        Me.M3Shape.BackColor = System.Drawing.Color.Red
        Me.M3Shape.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.M3Shape.BorderColor = System.Drawing.Color.Transparent
        Me.M3Shape.Location = New System.Drawing.Point(84, 56)
        Me.M3Shape.Name = "M3Shape"
        Me.M3Shape.Size = New System.Drawing.Size(16, 17)
        '
        'M2Shape
        '
        Me.M2Shape.BackColor = System.Drawing.Color.Red
        Me.M2Shape.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.M2Shape.BorderColor = System.Drawing.Color.Transparent
        Me.M2Shape.Location = New System.Drawing.Point(51, 56)
        Me.M2Shape.Name = "M2Shape"
        Me.M2Shape.Size = New System.Drawing.Size(16, 17)
        '
        'M1Shape
        '
        Me.M1Shape.BackColor = System.Drawing.Color.Red
        Me.M1Shape.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.M1Shape.BorderColor = System.Drawing.Color.Transparent
        Me.M1Shape.Location = New System.Drawing.Point(18, 56)
        Me.M1Shape.Name = "M1Shape"
        Me.M1Shape.Size = New System.Drawing.Size(16, 17)
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.BuTEST)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.ShapeContainer1)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 336)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(387, 95)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(348, 55)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(19, 13)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "a8"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(315, 55)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 13)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "g7"
        '
        'BuTEST
        '
        Me.BuTEST.Appearance = System.Windows.Forms.Appearance.Button
        Me.BuTEST.BackColor = System.Drawing.Color.LightGray
        Me.BuTEST.Location = New System.Drawing.Point(21, 16)
        Me.BuTEST.Name = "BuTEST"
        Me.BuTEST.Size = New System.Drawing.Size(349, 36)
        Me.BuTEST.TabIndex = 11
        Me.BuTEST.Text = "TEST I/O"
        Me.BuTEST.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BuTEST.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(285, 55)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 13)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "f6"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(250, 55)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 13)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "e5"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(217, 55)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "d4"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(184, 55)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(19, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "c3"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(151, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "b2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(118, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "a1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(88, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "M3"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(52, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "M2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(22, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "M1"
        '
        'BuDisconnect
        '
        Me.BuDisconnect.BackColor = System.Drawing.SystemColors.Control
        Me.BuDisconnect.Location = New System.Drawing.Point(28, 574)
        Me.BuDisconnect.Name = "BuDisconnect"
        Me.BuDisconnect.Size = New System.Drawing.Size(352, 23)
        Me.BuDisconnect.TabIndex = 12
        Me.BuDisconnect.Text = "FORMAT && DISCONNECT"
        Me.BuDisconnect.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TBTestTeleNo)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.BuNetworkTest)
        Me.GroupBox4.Location = New System.Drawing.Point(11, 431)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(388, 66)
        Me.GroupBox4.TabIndex = 13
        Me.GroupBox4.TabStop = False
        '
        'TBTestTeleNo
        '
        Me.TBTestTeleNo.Location = New System.Drawing.Point(105, 10)
        Me.TBTestTeleNo.Name = "TBTestTeleNo"
        Me.TBTestTeleNo.Size = New System.Drawing.Size(265, 20)
        Me.TBTestTeleNo.TabIndex = 15
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(21, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 13)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "TEST TEL NO."
        '
        'BuNetworkTest
        '
        Me.BuNetworkTest.BackColor = System.Drawing.SystemColors.Control
        Me.BuNetworkTest.Enabled = False
        Me.BuNetworkTest.Location = New System.Drawing.Point(19, 37)
        Me.BuNetworkTest.Name = "BuNetworkTest"
        Me.BuNetworkTest.Size = New System.Drawing.Size(352, 23)
        Me.BuNetworkTest.TabIndex = 13
        Me.BuNetworkTest.Text = "NETWORK TEST"
        Me.BuNetworkTest.UseVisualStyleBackColor = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.LaSig)
        Me.GroupBox6.Controls.Add(Me.BuSignal)
        Me.GroupBox6.Controls.Add(Me.ShapeContainer2)
        Me.GroupBox6.Location = New System.Drawing.Point(211, 220)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(189, 66)
        Me.GroupBox6.TabIndex = 15
        Me.GroupBox6.TabStop = False
        '
        'LaSig
        '
        Me.LaSig.Location = New System.Drawing.Point(142, 11)
        Me.LaSig.Name = "LaSig"
        Me.LaSig.Size = New System.Drawing.Size(38, 22)
        Me.LaSig.TabIndex = 2
        '
        'BuSignal
        '
        Me.BuSignal.BackColor = System.Drawing.SystemColors.Control
        Me.BuSignal.Enabled = False
        Me.BuSignal.Location = New System.Drawing.Point(8, 36)
        Me.BuSignal.Name = "BuSignal"
        Me.BuSignal.Size = New System.Drawing.Size(174, 23)
        Me.BuSignal.TabIndex = 1
        Me.BuSignal.Text = "SIGNAL"
        Me.BuSignal.UseVisualStyleBackColor = False
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.SigRec9, Me.SigRec10, Me.SigRec12, Me.SigRec11, Me.SigRec13, Me.SigRec14, Me.SigRec15, Me.SigRec16, Me.SigRec8, Me.SigRec7, Me.SigRec6, Me.SigRec5, Me.SigRec3, Me.SigRec4, Me.SigRec2, Me.SigRec1})
        Me.ShapeContainer2.Size = New System.Drawing.Size(183, 47)
        Me.ShapeContainer2.TabIndex = 0
        Me.ShapeContainer2.TabStop = False
        '
        'SigRec9
        '
        Me.SigRec9.BackColor = System.Drawing.Color.Gray
        Me.SigRec9.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.SigRec9.BorderColor = System.Drawing.Color.Transparent
        Me.SigRec9.Location = New System.Drawing.Point(70, 0)
        Me.SigRec9.Name = "SigRec9"
        Me.SigRec9.Size = New System.Drawing.Size(8, 8)
        '
        'SigRec10
        '
        Me.SigRec10.BackColor = System.Drawing.Color.Gray
        Me.SigRec10.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.SigRec10.BorderColor = System.Drawing.Color.Transparent
        Me.SigRec10.Location = New System.Drawing.Point(78, 0)
        Me.SigRec10.Name = "SigRec10"
        Me.SigRec10.Size = New System.Drawing.Size(8, 8)
        '
        'SigRec12
        '
        Me.SigRec12.BackColor = System.Drawing.Color.Gray
        Me.SigRec12.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.SigRec12.BorderColor = System.Drawing.Color.Transparent
        Me.SigRec12.Location = New System.Drawing.Point(94, 0)
        Me.SigRec12.Name = "SigRec12"
        Me.SigRec12.Size = New System.Drawing.Size(8, 8)
        '
        'SigRec11
        '
        Me.SigRec11.BackColor = System.Drawing.Color.Gray
        Me.SigRec11.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.SigRec11.BorderColor = System.Drawing.Color.Transparent
        Me.SigRec11.Location = New System.Drawing.Point(86, 0)
        Me.SigRec11.Name = "SigRec11"
        Me.SigRec11.Size = New System.Drawing.Size(8, 8)
        '
        'SigRec13
        '
        Me.SigRec13.BackColor = System.Drawing.Color.Gray
        Me.SigRec13.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.SigRec13.BorderColor = System.Drawing.Color.Transparent
        Me.SigRec13.Location = New System.Drawing.Point(102, 0)
        Me.SigRec13.Name = "SigRec13"
        Me.SigRec13.Size = New System.Drawing.Size(8, 8)
        '
        'SigRec14
        '
        Me.SigRec14.BackColor = System.Drawing.Color.Gray
        Me.SigRec14.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.SigRec14.BorderColor = System.Drawing.Color.Transparent
        Me.SigRec14.Location = New System.Drawing.Point(110, 0)
        Me.SigRec14.Name = "SigRec14"
        Me.SigRec14.Size = New System.Drawing.Size(8, 8)
        '
        'SigRec15
        '
        Me.SigRec15.BackColor = System.Drawing.Color.Gray
        Me.SigRec15.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.SigRec15.BorderColor = System.Drawing.Color.Transparent
        Me.SigRec15.Location = New System.Drawing.Point(118, 0)
        Me.SigRec15.Name = "SigRec15"
        Me.SigRec15.Size = New System.Drawing.Size(8, 8)
        '
        'SigRec16
        '
        Me.SigRec16.BackColor = System.Drawing.Color.Gray
        Me.SigRec16.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.SigRec16.BorderColor = System.Drawing.Color.Transparent
        Me.SigRec16.Location = New System.Drawing.Point(126, 0)
        Me.SigRec16.Name = "SigRec16"
        Me.SigRec16.Size = New System.Drawing.Size(8, 8)
        '
        'SigRec8
        '
        Me.SigRec8.BackColor = System.Drawing.Color.Gray
        Me.SigRec8.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.SigRec8.BorderColor = System.Drawing.Color.Transparent
        Me.SigRec8.Location = New System.Drawing.Point(62, 0)
        Me.SigRec8.Name = "SigRec8"
        Me.SigRec8.Size = New System.Drawing.Size(8, 8)
        '
        'SigRec7
        '
        Me.SigRec7.BackColor = System.Drawing.Color.Gray
        Me.SigRec7.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.SigRec7.BorderColor = System.Drawing.Color.Transparent
        Me.SigRec7.Location = New System.Drawing.Point(54, 0)
        Me.SigRec7.Name = "SigRec7"
        Me.SigRec7.Size = New System.Drawing.Size(8, 8)
        '
        'SigRec6
        '
        Me.SigRec6.BackColor = System.Drawing.Color.Gray
        Me.SigRec6.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.SigRec6.BorderColor = System.Drawing.Color.Transparent
        Me.SigRec6.Location = New System.Drawing.Point(46, 0)
        Me.SigRec6.Name = "SigRec6"
        Me.SigRec6.Size = New System.Drawing.Size(8, 8)
        '
        'SigRec5
        '
        Me.SigRec5.BackColor = System.Drawing.Color.Gray
        Me.SigRec5.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.SigRec5.BorderColor = System.Drawing.Color.Transparent
        Me.SigRec5.Location = New System.Drawing.Point(38, 0)
        Me.SigRec5.Name = "SigRec5"
        Me.SigRec5.Size = New System.Drawing.Size(8, 8)
        '
        'SigRec3
        '
        Me.SigRec3.BackColor = System.Drawing.Color.Gray
        Me.SigRec3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.SigRec3.BorderColor = System.Drawing.Color.Transparent
        Me.SigRec3.Location = New System.Drawing.Point(22, 0)
        Me.SigRec3.Name = "SigRec3"
        Me.SigRec3.Size = New System.Drawing.Size(8, 8)
        '
        'SigRec4
        '
        Me.SigRec4.BackColor = System.Drawing.Color.Gray
        Me.SigRec4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.SigRec4.BorderColor = System.Drawing.Color.Transparent
        Me.SigRec4.Location = New System.Drawing.Point(30, 0)
        Me.SigRec4.Name = "SigRec4"
        Me.SigRec4.Size = New System.Drawing.Size(8, 8)
        '
        'SigRec2
        '
        Me.SigRec2.BackColor = System.Drawing.Color.Gray
        Me.SigRec2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.SigRec2.BorderColor = System.Drawing.Color.Transparent
        Me.SigRec2.Location = New System.Drawing.Point(14, 0)
        Me.SigRec2.Name = "SigRec2"
        Me.SigRec2.Size = New System.Drawing.Size(8, 8)
        '
        'SigRec1
        '
        Me.SigRec1.BackColor = System.Drawing.Color.Gray
        Me.SigRec1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.SigRec1.BorderColor = System.Drawing.Color.Transparent
        Me.SigRec1.Location = New System.Drawing.Point(6, 0)
        Me.SigRec1.Name = "SigRec1"
        Me.SigRec1.Size = New System.Drawing.Size(8, 8)
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 3000
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.GardeRel.My.Resources.Resources.ZENNONIA
        Me.PictureBox1.Location = New System.Drawing.Point(11, 9)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(185, 85)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.TBFobCode)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 286)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(388, 49)
        Me.GroupBox5.TabIndex = 17
        Me.GroupBox5.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(181, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "5 DIGIT PROXIMITY FOB NUMBER"
        '
        'TBFobCode
        '
        Me.TBFobCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBFobCode.Location = New System.Drawing.Point(249, 9)
        Me.TBFobCode.MaxLength = 10
        Me.TBFobCode.Name = "TBFobCode"
        Me.TBFobCode.Size = New System.Drawing.Size(122, 29)
        Me.TBFobCode.TabIndex = 0
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.LaClockOK)
        Me.GroupBox7.Controls.Add(Me.LaTestClock)
        Me.GroupBox7.Controls.Add(Me.BuTestClock)
        Me.GroupBox7.Controls.Add(Me.ShapeContainer3)
        Me.GroupBox7.Location = New System.Drawing.Point(11, 532)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(388, 36)
        Me.GroupBox7.TabIndex = 18
        Me.GroupBox7.TabStop = False
        '
        'LaClockOK
        '
        Me.LaClockOK.Location = New System.Drawing.Point(264, 11)
        Me.LaClockOK.Name = "LaClockOK"
        Me.LaClockOK.Size = New System.Drawing.Size(95, 16)
        Me.LaClockOK.TabIndex = 3
        '
        'LaTestClock
        '
        Me.LaTestClock.Location = New System.Drawing.Point(150, 11)
        Me.LaTestClock.Name = "LaTestClock"
        Me.LaTestClock.Size = New System.Drawing.Size(108, 16)
        Me.LaTestClock.TabIndex = 1
        '
        'BuTestClock
        '
        Me.BuTestClock.Enabled = False
        Me.BuTestClock.Location = New System.Drawing.Point(6, 9)
        Me.BuTestClock.Name = "BuTestClock"
        Me.BuTestClock.Size = New System.Drawing.Size(138, 23)
        Me.BuTestClock.TabIndex = 0
        Me.BuTestClock.Text = "CHECK CLOCK"
        Me.BuTestClock.UseVisualStyleBackColor = True
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.TestClockShape})
        Me.ShapeContainer3.Size = New System.Drawing.Size(382, 17)
        Me.ShapeContainer3.TabIndex = 2
        Me.ShapeContainer3.TabStop = False
        '
        'TestClockShape
        '
        Me.TestClockShape.BackColor = System.Drawing.Color.Red
        Me.TestClockShape.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.TestClockShape.BorderColor = System.Drawing.Color.Transparent
        Me.TestClockShape.Location = New System.Drawing.Point(360, -4)
        Me.TestClockShape.Name = "TestClockShape"
        Me.TestClockShape.Size = New System.Drawing.Size(16, 17)
        '
        'RB4K
        '
        Me.RB4K.AutoSize = True
        Me.RB4K.Checked = True
        Me.RB4K.Location = New System.Drawing.Point(9, 19)
        Me.RB4K.Name = "RB4K"
        Me.RB4K.Size = New System.Drawing.Size(49, 17)
        Me.RB4K.TabIndex = 19
        Me.RB4K.TabStop = True
        Me.RB4K.Text = "4810"
        Me.RB4K.UseVisualStyleBackColor = True
        '
        'RBDIG
        '
        Me.RBDIG.AutoSize = True
        Me.RBDIG.Location = New System.Drawing.Point(68, 19)
        Me.RBDIG.Name = "RBDIG"
        Me.RBDIG.Size = New System.Drawing.Size(49, 17)
        Me.RBDIG.TabIndex = 20
        Me.RBDIG.Text = "4812"
        Me.RBDIG.UseVisualStyleBackColor = True
        '
        'RBVR
        '
        Me.RBVR.AutoSize = True
        Me.RBVR.Location = New System.Drawing.Point(127, 19)
        Me.RBVR.Name = "RBVR"
        Me.RBVR.Size = New System.Drawing.Size(43, 17)
        Me.RBVR.TabIndex = 21
        Me.RBVR.Text = "150"
        Me.RBVR.UseVisualStyleBackColor = True
        '
        'RB2200
        '
        Me.RB2200.AutoSize = True
        Me.RB2200.Location = New System.Drawing.Point(180, 18)
        Me.RB2200.Name = "RB2200"
        Me.RB2200.Size = New System.Drawing.Size(49, 17)
        Me.RB2200.TabIndex = 22
        Me.RB2200.Text = "2270"
        Me.RB2200.UseVisualStyleBackColor = True
        '
        'RTBDIAGNOSTIC
        '
        Me.RTBDIAGNOSTIC.Location = New System.Drawing.Point(422, 261)
        Me.RTBDIAGNOSTIC.Name = "RTBDIAGNOSTIC"
        Me.RTBDIAGNOSTIC.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RTBDIAGNOSTIC.Size = New System.Drawing.Size(360, 295)
        Me.RTBDIAGNOSTIC.TabIndex = 23
        Me.RTBDIAGNOSTIC.Text = Global.GardeRel.My.Resources.LangRes.String1
        '
        'BuDiagnostics
        '
        Me.BuDiagnostics.Location = New System.Drawing.Point(422, 192)
        Me.BuDiagnostics.Name = "BuDiagnostics"
        Me.BuDiagnostics.Size = New System.Drawing.Size(90, 63)
        Me.BuDiagnostics.TabIndex = 24
        Me.BuDiagnostics.Text = "START DIAGNOSTICS"
        Me.BuDiagnostics.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RBResolute)
        Me.GroupBox8.Controls.Add(Me.RB2870)
        Me.GroupBox8.Controls.Add(Me.RB4K)
        Me.GroupBox8.Controls.Add(Me.RBDIG)
        Me.GroupBox8.Controls.Add(Me.RBVR)
        Me.GroupBox8.Controls.Add(Me.RB2200)
        Me.GroupBox8.Location = New System.Drawing.Point(11, 102)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(389, 45)
        Me.GroupBox8.TabIndex = 27
        Me.GroupBox8.TabStop = False
        '
        'RBResolute
        '
        Me.RBResolute.AutoSize = True
        Me.RBResolute.Location = New System.Drawing.Point(298, 18)
        Me.RBResolute.Name = "RBResolute"
        Me.RBResolute.Size = New System.Drawing.Size(47, 17)
        Me.RBResolute.TabIndex = 24
        Me.RBResolute.Text = "ERA"
        Me.RBResolute.UseVisualStyleBackColor = True
        '
        'RB2870
        '
        Me.RB2870.AutoSize = True
        Me.RB2870.Location = New System.Drawing.Point(239, 18)
        Me.RB2870.Name = "RB2870"
        Me.RB2870.Size = New System.Drawing.Size(49, 17)
        Me.RB2870.TabIndex = 23
        Me.RB2870.Text = "2870"
        Me.RB2870.UseVisualStyleBackColor = True
        '
        'TBATCOMMAND
        '
        Me.TBATCOMMAND.Location = New System.Drawing.Point(422, 562)
        Me.TBATCOMMAND.MaxLength = 15
        Me.TBATCOMMAND.Name = "TBATCOMMAND"
        Me.TBATCOMMAND.Size = New System.Drawing.Size(324, 20)
        Me.TBATCOMMAND.TabIndex = 29
        '
        'BuCR
        '
        Me.BuCR.Location = New System.Drawing.Point(752, 561)
        Me.BuCR.Name = "BuCR"
        Me.BuCR.Size = New System.Drawing.Size(30, 23)
        Me.BuCR.TabIndex = 30
        Me.BuCR.Text = "CR"
        Me.BuCR.UseVisualStyleBackColor = True
        '
        'BuClearCDiag
        '
        Me.BuClearCDiag.Location = New System.Drawing.Point(706, 192)
        Me.BuClearCDiag.Name = "BuClearCDiag"
        Me.BuClearCDiag.Size = New System.Drawing.Size(75, 63)
        Me.BuClearCDiag.TabIndex = 31
        Me.BuClearCDiag.Text = "CLEAR"
        Me.BuClearCDiag.UseVisualStyleBackColor = True
        '
        'BuSelfDiag
        '
        Me.BuSelfDiag.Location = New System.Drawing.Point(518, 192)
        Me.BuSelfDiag.Name = "BuSelfDiag"
        Me.BuSelfDiag.Size = New System.Drawing.Size(87, 63)
        Me.BuSelfDiag.TabIndex = 32
        Me.BuSelfDiag.Text = "RUN TEST ROUTINE"
        Me.BuSelfDiag.UseVisualStyleBackColor = True
        '
        'BuExitDiag
        '
        Me.BuExitDiag.Location = New System.Drawing.Point(610, 192)
        Me.BuExitDiag.Name = "BuExitDiag"
        Me.BuExitDiag.Size = New System.Drawing.Size(90, 63)
        Me.BuExitDiag.TabIndex = 33
        Me.BuExitDiag.Text = "EXIT DIAGNOSTICS"
        Me.BuExitDiag.UseVisualStyleBackColor = True
        '
        'CBg3Mode
        '
        Me.CBg3Mode.AutoSize = True
        Me.CBg3Mode.Location = New System.Drawing.Point(422, 589)
        Me.CBg3Mode.Name = "CBg3Mode"
        Me.CBg3Mode.Size = New System.Drawing.Size(68, 17)
        Me.CBg3Mode.TabIndex = 34
        Me.CBg3Mode.Text = "g3 Mode"
        Me.CBg3Mode.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Location = New System.Drawing.Point(575, 11)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(204, 25)
        Me.Button2.TabIndex = 36
        Me.Button2.Text = "UPDATE COMMS"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'CBUpdateComsDiag
        '
        Me.CBUpdateComsDiag.FormattingEnabled = True
        Me.CBUpdateComsDiag.Location = New System.Drawing.Point(575, 42)
        Me.CBUpdateComsDiag.Name = "CBUpdateComsDiag"
        Me.CBUpdateComsDiag.Size = New System.Drawing.Size(205, 21)
        Me.CBUpdateComsDiag.TabIndex = 35
        '
        'BuSSLCert
        '
        Me.BuSSLCert.Enabled = False
        Me.BuSSLCert.Location = New System.Drawing.Point(575, 158)
        Me.BuSSLCert.Name = "BuSSLCert"
        Me.BuSSLCert.Size = New System.Drawing.Size(204, 23)
        Me.BuSSLCert.TabIndex = 37
        Me.BuSSLCert.Text = "LOAD SSL CERTIFICATE"
        Me.BuSSLCert.UseVisualStyleBackColor = True
        Me.BuSSLCert.Visible = False
        '
        'SSLOpenFileDialog1
        '
        Me.SSLOpenFileDialog1.Filter = "SSL Files|*.crt"
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'BuCtrlZ
        '
        Me.BuCtrlZ.Location = New System.Drawing.Point(752, 585)
        Me.BuCtrlZ.Name = "BuCtrlZ"
        Me.BuCtrlZ.Size = New System.Drawing.Size(30, 23)
        Me.BuCtrlZ.TabIndex = 38
        Me.BuCtrlZ.Text = "^Z"
        Me.BuCtrlZ.UseVisualStyleBackColor = True
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Bu4903Comm)
        Me.GroupBox9.Controls.Add(Me.La4903PTE1)
        Me.GroupBox9.Controls.Add(Me.La4903PTE2)
        Me.GroupBox9.Controls.Add(Me.Bu4903RLY2)
        Me.GroupBox9.Controls.Add(Me.Bu4903RLY1)
        Me.GroupBox9.Controls.Add(Me.LaKeypadC)
        Me.GroupBox9.Controls.Add(Me.LaKeypad0)
        Me.GroupBox9.Controls.Add(Me.LaKeypadE)
        Me.GroupBox9.Controls.Add(Me.LaKeypad9)
        Me.GroupBox9.Controls.Add(Me.LaKeypad8)
        Me.GroupBox9.Controls.Add(Me.LaKeypad7)
        Me.GroupBox9.Controls.Add(Me.LaKeypad6)
        Me.GroupBox9.Controls.Add(Me.LaKeypad5)
        Me.GroupBox9.Controls.Add(Me.LaKeypad4)
        Me.GroupBox9.Controls.Add(Me.LaKeypad3)
        Me.GroupBox9.Controls.Add(Me.LaKeypad2)
        Me.GroupBox9.Controls.Add(Me.LaKeypad1)
        Me.GroupBox9.Location = New System.Drawing.Point(424, 10)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox9.Size = New System.Drawing.Size(146, 171)
        Me.GroupBox9.TabIndex = 63
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "4903 TEST"
        '
        'Bu4903Comm
        '
        Me.Bu4903Comm.Location = New System.Drawing.Point(8, 32)
        Me.Bu4903Comm.Margin = New System.Windows.Forms.Padding(2)
        Me.Bu4903Comm.Name = "Bu4903Comm"
        Me.Bu4903Comm.Size = New System.Drawing.Size(130, 19)
        Me.Bu4903Comm.TabIndex = 79
        Me.Bu4903Comm.Text = "OPEN COM"
        Me.Bu4903Comm.UseVisualStyleBackColor = True
        '
        'La4903PTE1
        '
        Me.La4903PTE1.BackColor = System.Drawing.Color.LightGray
        Me.La4903PTE1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.La4903PTE1.Location = New System.Drawing.Point(8, 114)
        Me.La4903PTE1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.La4903PTE1.Name = "La4903PTE1"
        Me.La4903PTE1.Size = New System.Drawing.Size(57, 22)
        Me.La4903PTE1.TabIndex = 78
        Me.La4903PTE1.Text = "PTE1"
        Me.La4903PTE1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'La4903PTE2
        '
        Me.La4903PTE2.BackColor = System.Drawing.Color.LightGray
        Me.La4903PTE2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.La4903PTE2.Location = New System.Drawing.Point(8, 139)
        Me.La4903PTE2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.La4903PTE2.Name = "La4903PTE2"
        Me.La4903PTE2.Size = New System.Drawing.Size(57, 22)
        Me.La4903PTE2.TabIndex = 77
        Me.La4903PTE2.Text = "PTE2"
        Me.La4903PTE2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu4903RLY2
        '
        Me.Bu4903RLY2.Location = New System.Drawing.Point(8, 89)
        Me.Bu4903RLY2.Margin = New System.Windows.Forms.Padding(2)
        Me.Bu4903RLY2.Name = "Bu4903RLY2"
        Me.Bu4903RLY2.Size = New System.Drawing.Size(56, 19)
        Me.Bu4903RLY2.TabIndex = 76
        Me.Bu4903RLY2.Text = "RELAY 2"
        Me.Bu4903RLY2.UseVisualStyleBackColor = True
        '
        'Bu4903RLY1
        '
        Me.Bu4903RLY1.Location = New System.Drawing.Point(8, 66)
        Me.Bu4903RLY1.Margin = New System.Windows.Forms.Padding(2)
        Me.Bu4903RLY1.Name = "Bu4903RLY1"
        Me.Bu4903RLY1.Size = New System.Drawing.Size(56, 19)
        Me.Bu4903RLY1.TabIndex = 75
        Me.Bu4903RLY1.Text = "RELAY 1"
        Me.Bu4903RLY1.UseVisualStyleBackColor = True
        '
        'LaKeypadC
        '
        Me.LaKeypadC.BackColor = System.Drawing.Color.LightGray
        Me.LaKeypadC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LaKeypadC.Location = New System.Drawing.Point(118, 139)
        Me.LaKeypadC.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaKeypadC.Name = "LaKeypadC"
        Me.LaKeypadC.Size = New System.Drawing.Size(20, 22)
        Me.LaKeypadC.TabIndex = 74
        Me.LaKeypadC.Text = "C"
        Me.LaKeypadC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LaKeypad0
        '
        Me.LaKeypad0.BackColor = System.Drawing.Color.LightGray
        Me.LaKeypad0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LaKeypad0.Location = New System.Drawing.Point(94, 139)
        Me.LaKeypad0.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaKeypad0.Name = "LaKeypad0"
        Me.LaKeypad0.Size = New System.Drawing.Size(20, 22)
        Me.LaKeypad0.TabIndex = 73
        Me.LaKeypad0.Text = "0"
        Me.LaKeypad0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LaKeypadE
        '
        Me.LaKeypadE.BackColor = System.Drawing.Color.LightGray
        Me.LaKeypadE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LaKeypadE.Location = New System.Drawing.Point(70, 139)
        Me.LaKeypadE.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaKeypadE.Name = "LaKeypadE"
        Me.LaKeypadE.Size = New System.Drawing.Size(20, 22)
        Me.LaKeypadE.TabIndex = 72
        Me.LaKeypadE.Text = "E"
        Me.LaKeypadE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LaKeypad9
        '
        Me.LaKeypad9.BackColor = System.Drawing.Color.LightGray
        Me.LaKeypad9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LaKeypad9.Location = New System.Drawing.Point(118, 115)
        Me.LaKeypad9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaKeypad9.Name = "LaKeypad9"
        Me.LaKeypad9.Size = New System.Drawing.Size(20, 22)
        Me.LaKeypad9.TabIndex = 71
        Me.LaKeypad9.Text = "9"
        Me.LaKeypad9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LaKeypad8
        '
        Me.LaKeypad8.BackColor = System.Drawing.Color.LightGray
        Me.LaKeypad8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LaKeypad8.Location = New System.Drawing.Point(94, 115)
        Me.LaKeypad8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaKeypad8.Name = "LaKeypad8"
        Me.LaKeypad8.Size = New System.Drawing.Size(20, 22)
        Me.LaKeypad8.TabIndex = 70
        Me.LaKeypad8.Text = "8"
        Me.LaKeypad8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LaKeypad7
        '
        Me.LaKeypad7.BackColor = System.Drawing.Color.LightGray
        Me.LaKeypad7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LaKeypad7.Location = New System.Drawing.Point(70, 115)
        Me.LaKeypad7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaKeypad7.Name = "LaKeypad7"
        Me.LaKeypad7.Size = New System.Drawing.Size(20, 22)
        Me.LaKeypad7.TabIndex = 69
        Me.LaKeypad7.Text = "7"
        Me.LaKeypad7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LaKeypad6
        '
        Me.LaKeypad6.BackColor = System.Drawing.Color.LightGray
        Me.LaKeypad6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LaKeypad6.Location = New System.Drawing.Point(118, 90)
        Me.LaKeypad6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaKeypad6.Name = "LaKeypad6"
        Me.LaKeypad6.Size = New System.Drawing.Size(20, 22)
        Me.LaKeypad6.TabIndex = 68
        Me.LaKeypad6.Text = "6"
        Me.LaKeypad6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LaKeypad5
        '
        Me.LaKeypad5.BackColor = System.Drawing.Color.LightGray
        Me.LaKeypad5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LaKeypad5.Location = New System.Drawing.Point(94, 90)
        Me.LaKeypad5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaKeypad5.Name = "LaKeypad5"
        Me.LaKeypad5.Size = New System.Drawing.Size(20, 22)
        Me.LaKeypad5.TabIndex = 67
        Me.LaKeypad5.Text = "5"
        Me.LaKeypad5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LaKeypad4
        '
        Me.LaKeypad4.BackColor = System.Drawing.Color.LightGray
        Me.LaKeypad4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LaKeypad4.Location = New System.Drawing.Point(70, 90)
        Me.LaKeypad4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaKeypad4.Name = "LaKeypad4"
        Me.LaKeypad4.Size = New System.Drawing.Size(20, 22)
        Me.LaKeypad4.TabIndex = 66
        Me.LaKeypad4.Text = "4"
        Me.LaKeypad4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LaKeypad3
        '
        Me.LaKeypad3.BackColor = System.Drawing.Color.LightGray
        Me.LaKeypad3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LaKeypad3.Location = New System.Drawing.Point(118, 66)
        Me.LaKeypad3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaKeypad3.Name = "LaKeypad3"
        Me.LaKeypad3.Size = New System.Drawing.Size(20, 22)
        Me.LaKeypad3.TabIndex = 65
        Me.LaKeypad3.Text = "3"
        Me.LaKeypad3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LaKeypad2
        '
        Me.LaKeypad2.BackColor = System.Drawing.Color.LightGray
        Me.LaKeypad2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LaKeypad2.Location = New System.Drawing.Point(94, 66)
        Me.LaKeypad2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaKeypad2.Name = "LaKeypad2"
        Me.LaKeypad2.Size = New System.Drawing.Size(20, 22)
        Me.LaKeypad2.TabIndex = 64
        Me.LaKeypad2.Text = "2"
        Me.LaKeypad2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LaKeypad1
        '
        Me.LaKeypad1.BackColor = System.Drawing.Color.LightGray
        Me.LaKeypad1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LaKeypad1.Location = New System.Drawing.Point(70, 66)
        Me.LaKeypad1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaKeypad1.Name = "LaKeypad1"
        Me.LaKeypad1.Size = New System.Drawing.Size(20, 22)
        Me.LaKeypad1.TabIndex = 63
        Me.LaKeypad1.Text = "1"
        Me.LaKeypad1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BuNoATorCR
        '
        Me.BuNoATorCR.Location = New System.Drawing.Point(706, 585)
        Me.BuNoATorCR.Name = "BuNoATorCR"
        Me.BuNoATorCR.Size = New System.Drawing.Size(39, 23)
        Me.BuNoATorCR.TabIndex = 65
        Me.BuNoATorCR.Text = "SND"
        Me.BuNoATorCR.UseVisualStyleBackColor = True
        '
        'TBNoATorCR
        '
        Me.TBNoATorCR.Location = New System.Drawing.Point(545, 587)
        Me.TBNoATorCR.MaxLength = 17
        Me.TBNoATorCR.Name = "TBNoATorCR"
        Me.TBNoATorCR.Size = New System.Drawing.Size(156, 20)
        Me.TBNoATorCR.TabIndex = 64
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(706, 110)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(73, 36)
        Me.Button3.TabIndex = 66
        Me.Button3.Text = "2270 Recall"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(706, 67)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(73, 36)
        Me.Button4.TabIndex = 67
        Me.Button4.Text = "Call End"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'BuRec
        '
        Me.BuRec.Location = New System.Drawing.Point(628, 67)
        Me.BuRec.Name = "BuRec"
        Me.BuRec.Size = New System.Drawing.Size(73, 19)
        Me.BuRec.TabIndex = 68
        Me.BuRec.Text = "Record"
        Me.BuRec.UseVisualStyleBackColor = True
        '
        'BuStopRec
        '
        Me.BuStopRec.Location = New System.Drawing.Point(628, 99)
        Me.BuStopRec.Name = "BuStopRec"
        Me.BuStopRec.Size = New System.Drawing.Size(73, 19)
        Me.BuStopRec.TabIndex = 69
        Me.BuStopRec.Text = "Stop Rec"
        Me.BuStopRec.UseVisualStyleBackColor = True
        '
        'BuPlay
        '
        Me.BuPlay.Location = New System.Drawing.Point(628, 128)
        Me.BuPlay.Name = "BuPlay"
        Me.BuPlay.Size = New System.Drawing.Size(73, 19)
        Me.BuPlay.TabIndex = 70
        Me.BuPlay.Text = "Play"
        Me.BuPlay.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Button6)
        Me.GroupBox10.Controls.Add(Me.BuSIM)
        Me.GroupBox10.Location = New System.Drawing.Point(11, 496)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(388, 38)
        Me.GroupBox10.TabIndex = 71
        Me.GroupBox10.TabStop = False
        '
        'BuSIM
        '
        Me.BuSIM.Location = New System.Drawing.Point(10, 9)
        Me.BuSIM.Name = "BuSIM"
        Me.BuSIM.Size = New System.Drawing.Size(134, 23)
        Me.BuSIM.TabIndex = 0
        Me.BuSIM.Text = "CHECK SIM"
        Me.BuSIM.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(260, 9)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(112, 23)
        Me.Button6.TabIndex = 1
        Me.Button6.Text = "CRESET"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Testfrm
        '
        Me.AcceptButton = Me.BuCR
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(789, 612)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.BuPlay)
        Me.Controls.Add(Me.BuStopRec)
        Me.Controls.Add(Me.BuRec)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.BuNoATorCR)
        Me.Controls.Add(Me.TBNoATorCR)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.BuCtrlZ)
        Me.Controls.Add(Me.BuSSLCert)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.CBUpdateComsDiag)
        Me.Controls.Add(Me.CBg3Mode)
        Me.Controls.Add(Me.BuExitDiag)
        Me.Controls.Add(Me.BuSelfDiag)
        Me.Controls.Add(Me.BuClearCDiag)
        Me.Controls.Add(Me.BuCR)
        Me.Controls.Add(Me.TBATCOMMAND)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.BuDiagnostics)
        Me.Controls.Add(Me.RTBDIAGNOSTIC)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.BuDisconnect)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Testfrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FENMENEX GSM TEST"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.testConnectPB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.testConnectionPB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.ISDPB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ISDPB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
