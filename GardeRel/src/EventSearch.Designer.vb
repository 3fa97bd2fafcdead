<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EventSearch
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EventSearch))
        Me.DateTimePickerFrom = New System.Windows.Forms.DateTimePicker
        Me.DateTimePickerTo = New System.Windows.Forms.DateTimePicker
        Me.GBEvents = New System.Windows.Forms.GroupBox
        Me.CBEvent31 = New System.Windows.Forms.CheckBox
        Me.CBEvent30 = New System.Windows.Forms.CheckBox
        Me.CBEvent29 = New System.Windows.Forms.CheckBox
        Me.CBEvent28 = New System.Windows.Forms.CheckBox
        Me.CBEvent27 = New System.Windows.Forms.CheckBox
        Me.CBEvent26 = New System.Windows.Forms.CheckBox
        Me.CBEvent25 = New System.Windows.Forms.CheckBox
        Me.CBEvent24 = New System.Windows.Forms.CheckBox
        Me.CBEvent23 = New System.Windows.Forms.CheckBox
        Me.CBEvent22 = New System.Windows.Forms.CheckBox
        Me.CBEvent21 = New System.Windows.Forms.CheckBox
        Me.CBEvent20 = New System.Windows.Forms.CheckBox
        Me.CBEvent19 = New System.Windows.Forms.CheckBox
        Me.CBEvent18 = New System.Windows.Forms.CheckBox
        Me.CBEvent17 = New System.Windows.Forms.CheckBox
        Me.CBEvent16 = New System.Windows.Forms.CheckBox
        Me.CBEvent15 = New System.Windows.Forms.CheckBox
        Me.CBEvent14 = New System.Windows.Forms.CheckBox
        Me.CBEvent13 = New System.Windows.Forms.CheckBox
        Me.CBEvent12 = New System.Windows.Forms.CheckBox
        Me.CBEvent11 = New System.Windows.Forms.CheckBox
        Me.CBEvent10 = New System.Windows.Forms.CheckBox
        Me.CBEvent9 = New System.Windows.Forms.CheckBox
        Me.CBEvent8 = New System.Windows.Forms.CheckBox
        Me.CBEvent7 = New System.Windows.Forms.CheckBox
        Me.CBEvent6 = New System.Windows.Forms.CheckBox
        Me.CBEvent5 = New System.Windows.Forms.CheckBox
        Me.CBEvent4 = New System.Windows.Forms.CheckBox
        Me.CBEvent3 = New System.Windows.Forms.CheckBox
        Me.CBEvent2 = New System.Windows.Forms.CheckBox
        Me.CBEvent1 = New System.Windows.Forms.CheckBox
        Me.CBEvent0 = New System.Windows.Forms.CheckBox
        Me.CBEvent99 = New System.Windows.Forms.CheckBox
        Me.LaEventFrom = New System.Windows.Forms.Label
        Me.LaEventTo = New System.Windows.Forms.Label
        Me.BuEventFind = New System.Windows.Forms.Button
        Me.BuCancel = New System.Windows.Forms.Button
        Me.GBEvents.SuspendLayout()
        Me.SuspendLayout()
        '
        'DateTimePickerFrom
        '
        Me.DateTimePickerFrom.CustomFormat = "dd/MM/yy HH:mm:ss"
        Me.DateTimePickerFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerFrom.Location = New System.Drawing.Point(3, 48)
        Me.DateTimePickerFrom.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DateTimePickerFrom.Name = "DateTimePickerFrom"
        Me.DateTimePickerFrom.ShowUpDown = True
        Me.DateTimePickerFrom.Size = New System.Drawing.Size(231, 34)
        Me.DateTimePickerFrom.TabIndex = 0
        Me.DateTimePickerFrom.Value = New Date(2015, 12, 4, 0, 0, 0, 0)
        '
        'DateTimePickerTo
        '
        Me.DateTimePickerTo.CustomFormat = "dd/MM/yy HH:mm:ss"
        Me.DateTimePickerTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTo.Location = New System.Drawing.Point(256, 48)
        Me.DateTimePickerTo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DateTimePickerTo.Name = "DateTimePickerTo"
        Me.DateTimePickerTo.ShowUpDown = True
        Me.DateTimePickerTo.Size = New System.Drawing.Size(231, 34)
        Me.DateTimePickerTo.TabIndex = 1
        Me.DateTimePickerTo.Value = New Date(2015, 12, 4, 23, 59, 0, 0)
        '
        'GBEvents
        '
        Me.GBEvents.Controls.Add(Me.CBEvent31)
        Me.GBEvents.Controls.Add(Me.CBEvent30)
        Me.GBEvents.Controls.Add(Me.CBEvent29)
        Me.GBEvents.Controls.Add(Me.CBEvent28)
        Me.GBEvents.Controls.Add(Me.CBEvent27)
        Me.GBEvents.Controls.Add(Me.CBEvent26)
        Me.GBEvents.Controls.Add(Me.CBEvent25)
        Me.GBEvents.Controls.Add(Me.CBEvent24)
        Me.GBEvents.Controls.Add(Me.CBEvent23)
        Me.GBEvents.Controls.Add(Me.CBEvent22)
        Me.GBEvents.Controls.Add(Me.CBEvent21)
        Me.GBEvents.Controls.Add(Me.CBEvent20)
        Me.GBEvents.Controls.Add(Me.CBEvent19)
        Me.GBEvents.Controls.Add(Me.CBEvent18)
        Me.GBEvents.Controls.Add(Me.CBEvent17)
        Me.GBEvents.Controls.Add(Me.CBEvent16)
        Me.GBEvents.Controls.Add(Me.CBEvent15)
        Me.GBEvents.Controls.Add(Me.CBEvent14)
        Me.GBEvents.Controls.Add(Me.CBEvent13)
        Me.GBEvents.Controls.Add(Me.CBEvent12)
        Me.GBEvents.Controls.Add(Me.CBEvent11)
        Me.GBEvents.Controls.Add(Me.CBEvent10)
        Me.GBEvents.Controls.Add(Me.CBEvent9)
        Me.GBEvents.Controls.Add(Me.CBEvent8)
        Me.GBEvents.Controls.Add(Me.CBEvent7)
        Me.GBEvents.Controls.Add(Me.CBEvent6)
        Me.GBEvents.Controls.Add(Me.CBEvent5)
        Me.GBEvents.Controls.Add(Me.CBEvent4)
        Me.GBEvents.Controls.Add(Me.CBEvent3)
        Me.GBEvents.Controls.Add(Me.CBEvent2)
        Me.GBEvents.Controls.Add(Me.CBEvent1)
        Me.GBEvents.Controls.Add(Me.CBEvent0)
        Me.GBEvents.Controls.Add(Me.CBEvent99)
        Me.GBEvents.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBEvents.Location = New System.Drawing.Point(5, 91)
        Me.GBEvents.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GBEvents.Name = "GBEvents"
        Me.GBEvents.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GBEvents.Size = New System.Drawing.Size(861, 292)
        Me.GBEvents.TabIndex = 2
        Me.GBEvents.TabStop = False
        Me.GBEvents.Text = "Events"
        '
        'CBEvent31
        '
        Me.CBEvent31.AutoSize = True
        Me.CBEvent31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent31.Location = New System.Drawing.Point(596, 76)
        Me.CBEvent31.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent31.Name = "CBEvent31"
        Me.CBEvent31.Size = New System.Drawing.Size(192, 21)
        Me.CBEvent31.TabIndex = 32
        Me.CBEvent31.Text = "CODED ACCESS DENIED"
        Me.CBEvent31.UseVisualStyleBackColor = True
        '
        'CBEvent30
        '
        Me.CBEvent30.AutoSize = True
        Me.CBEvent30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent30.Location = New System.Drawing.Point(596, 52)
        Me.CBEvent30.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent30.Name = "CBEvent30"
        Me.CBEvent30.Size = New System.Drawing.Size(209, 21)
        Me.CBEvent30.TabIndex = 31
        Me.CBEvent30.Text = "CODED ACCESS GRANTED"
        Me.CBEvent30.UseVisualStyleBackColor = True
        '
        'CBEvent29
        '
        Me.CBEvent29.AutoSize = True
        Me.CBEvent29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent29.Location = New System.Drawing.Point(596, 28)
        Me.CBEvent29.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent29.Name = "CBEvent29"
        Me.CBEvent29.Size = New System.Drawing.Size(210, 21)
        Me.CBEvent29.TabIndex = 30
        Me.CBEvent29.Text = "ALARM FROM APARTMENT"
        Me.CBEvent29.UseVisualStyleBackColor = True
        '
        'CBEvent28
        '
        Me.CBEvent28.AutoSize = True
        Me.CBEvent28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent28.Location = New System.Drawing.Point(596, 192)
        Me.CBEvent28.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent28.Name = "CBEvent28"
        Me.CBEvent28.Size = New System.Drawing.Size(139, 21)
        Me.CBEvent28.TabIndex = 29
        Me.CBEvent28.Text = "DOOR RELEASE"
        Me.CBEvent28.UseVisualStyleBackColor = True
        '
        'CBEvent27
        '
        Me.CBEvent27.AutoSize = True
        Me.CBEvent27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent27.Location = New System.Drawing.Point(596, 169)
        Me.CBEvent27.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent27.Name = "CBEvent27"
        Me.CBEvent27.Size = New System.Drawing.Size(165, 21)
        Me.CBEvent27.TabIndex = 28
        Me.CBEvent27.Text = "OUTSIDE TIMEBAND"
        Me.CBEvent27.UseVisualStyleBackColor = True
        '
        'CBEvent26
        '
        Me.CBEvent26.AutoSize = True
        Me.CBEvent26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent26.Location = New System.Drawing.Point(596, 239)
        Me.CBEvent26.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent26.Name = "CBEvent26"
        Me.CBEvent26.Size = New System.Drawing.Size(66, 21)
        Me.CBEvent26.TabIndex = 27
        Me.CBEvent26.Text = "FREE"
        Me.CBEvent26.UseVisualStyleBackColor = True
        Me.CBEvent26.Visible = False
        '
        'CBEvent25
        '
        Me.CBEvent25.AutoSize = True
        Me.CBEvent25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent25.Location = New System.Drawing.Point(596, 261)
        Me.CBEvent25.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent25.Name = "CBEvent25"
        Me.CBEvent25.Size = New System.Drawing.Size(66, 21)
        Me.CBEvent25.TabIndex = 26
        Me.CBEvent25.Text = "FREE"
        Me.CBEvent25.UseVisualStyleBackColor = True
        Me.CBEvent25.Visible = False
        '
        'CBEvent24
        '
        Me.CBEvent24.AutoSize = True
        Me.CBEvent24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent24.Location = New System.Drawing.Point(596, 122)
        Me.CBEvent24.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent24.Name = "CBEvent24"
        Me.CBEvent24.Size = New System.Drawing.Size(121, 21)
        Me.CBEvent24.TabIndex = 25
        Me.CBEvent24.Text = "DTO RELAY 3"
        Me.CBEvent24.UseVisualStyleBackColor = True
        '
        'CBEvent23
        '
        Me.CBEvent23.AutoSize = True
        Me.CBEvent23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent23.Location = New System.Drawing.Point(596, 98)
        Me.CBEvent23.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent23.Name = "CBEvent23"
        Me.CBEvent23.Size = New System.Drawing.Size(121, 21)
        Me.CBEvent23.TabIndex = 24
        Me.CBEvent23.Text = "DTO RELAY 2"
        Me.CBEvent23.UseVisualStyleBackColor = True
        '
        'CBEvent22
        '
        Me.CBEvent22.AutoSize = True
        Me.CBEvent22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent22.Location = New System.Drawing.Point(596, 215)
        Me.CBEvent22.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent22.Name = "CBEvent22"
        Me.CBEvent22.Size = New System.Drawing.Size(205, 21)
        Me.CBEvent22.TabIndex = 23
        Me.CBEvent22.Text = "AUX2 TRIGGERED BY APT"
        Me.CBEvent22.UseVisualStyleBackColor = True
        '
        'CBEvent21
        '
        Me.CBEvent21.AutoSize = True
        Me.CBEvent21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent21.Location = New System.Drawing.Point(309, 122)
        Me.CBEvent21.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent21.Name = "CBEvent21"
        Me.CBEvent21.Size = New System.Drawing.Size(199, 21)
        Me.CBEvent21.TabIndex = 22
        Me.CBEvent21.Text = "AUX TRIGGERED BY SMS"
        Me.CBEvent21.UseVisualStyleBackColor = True
        '
        'CBEvent20
        '
        Me.CBEvent20.AutoSize = True
        Me.CBEvent20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent20.Location = New System.Drawing.Point(309, 262)
        Me.CBEvent20.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent20.Name = "CBEvent20"
        Me.CBEvent20.Size = New System.Drawing.Size(216, 21)
        Me.CBEvent20.TabIndex = 21
        Me.CBEvent20.Text = "RELAY TRIGGERED BY SMS"
        Me.CBEvent20.UseVisualStyleBackColor = True
        '
        'CBEvent19
        '
        Me.CBEvent19.AutoSize = True
        Me.CBEvent19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent19.Location = New System.Drawing.Point(309, 239)
        Me.CBEvent19.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent19.Name = "CBEvent19"
        Me.CBEvent19.Size = New System.Drawing.Size(161, 21)
        Me.CBEvent19.TabIndex = 20
        Me.CBEvent19.Text = "AUX IN TRIGGERED"
        Me.CBEvent19.UseVisualStyleBackColor = True
        '
        'CBEvent18
        '
        Me.CBEvent18.AutoSize = True
        Me.CBEvent18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent18.Location = New System.Drawing.Point(309, 215)
        Me.CBEvent18.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent18.Name = "CBEvent18"
        Me.CBEvent18.Size = New System.Drawing.Size(126, 21)
        Me.CBEvent18.TabIndex = 19
        Me.CBEvent18.Text = "PUSH TO EXIT"
        Me.CBEvent18.UseVisualStyleBackColor = True
        '
        'CBEvent17
        '
        Me.CBEvent17.AutoSize = True
        Me.CBEvent17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent17.Location = New System.Drawing.Point(309, 192)
        Me.CBEvent17.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent17.Name = "CBEvent17"
        Me.CBEvent17.Size = New System.Drawing.Size(252, 21)
        Me.CBEvent17.TabIndex = 18
        Me.CBEvent17.Text = "AUX 1 TRIGGERED DURING CALL"
        Me.CBEvent17.UseVisualStyleBackColor = True
        '
        'CBEvent16
        '
        Me.CBEvent16.AutoSize = True
        Me.CBEvent16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent16.Location = New System.Drawing.Point(309, 169)
        Me.CBEvent16.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent16.Name = "CBEvent16"
        Me.CBEvent16.Size = New System.Drawing.Size(239, 21)
        Me.CBEvent16.TabIndex = 17
        Me.CBEvent16.Text = "RELAY LATCHED DURING CALL"
        Me.CBEvent16.UseVisualStyleBackColor = True
        '
        'CBEvent15
        '
        Me.CBEvent15.AutoSize = True
        Me.CBEvent15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent15.Location = New System.Drawing.Point(309, 145)
        Me.CBEvent15.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent15.Name = "CBEvent15"
        Me.CBEvent15.Size = New System.Drawing.Size(149, 21)
        Me.CBEvent15.TabIndex = 16
        Me.CBEvent15.Text = "CALL CANCELLED"
        Me.CBEvent15.UseVisualStyleBackColor = True
        '
        'CBEvent14
        '
        Me.CBEvent14.AutoSize = True
        Me.CBEvent14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent14.Location = New System.Drawing.Point(596, 146)
        Me.CBEvent14.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent14.Name = "CBEvent14"
        Me.CBEvent14.Size = New System.Drawing.Size(154, 21)
        Me.CBEvent14.TabIndex = 15
        Me.CBEvent14.Text = "CALL FROM DOOR"
        Me.CBEvent14.UseVisualStyleBackColor = True
        '
        'CBEvent13
        '
        Me.CBEvent13.AutoSize = True
        Me.CBEvent13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent13.Location = New System.Drawing.Point(309, 98)
        Me.CBEvent13.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent13.Name = "CBEvent13"
        Me.CBEvent13.Size = New System.Drawing.Size(196, 21)
        Me.CBEvent13.TabIndex = 14
        Me.CBEvent13.Text = "DIAL IN CODE REQUIRED"
        Me.CBEvent13.UseVisualStyleBackColor = True
        '
        'CBEvent12
        '
        Me.CBEvent12.AutoSize = True
        Me.CBEvent12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent12.Location = New System.Drawing.Point(309, 75)
        Me.CBEvent12.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent12.Name = "CBEvent12"
        Me.CBEvent12.Size = New System.Drawing.Size(136, 21)
        Me.CBEvent12.TabIndex = 13
        Me.CBEvent12.Text = "DIAL IN SPEECH"
        Me.CBEvent12.UseVisualStyleBackColor = True
        '
        'CBEvent11
        '
        Me.CBEvent11.AutoSize = True
        Me.CBEvent11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent11.Location = New System.Drawing.Point(309, 52)
        Me.CBEvent11.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent11.Name = "CBEvent11"
        Me.CBEvent11.Size = New System.Drawing.Size(64, 21)
        Me.CBEvent11.TabIndex = 12
        Me.CBEvent11.Text = "DTO "
        Me.CBEvent11.UseVisualStyleBackColor = True
        '
        'CBEvent10
        '
        Me.CBEvent10.AutoSize = True
        Me.CBEvent10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent10.Location = New System.Drawing.Point(309, 28)
        Me.CBEvent10.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent10.Name = "CBEvent10"
        Me.CBEvent10.Size = New System.Drawing.Size(142, 21)
        Me.CBEvent10.TabIndex = 11
        Me.CBEvent10.Text = "DIVERTING CALL"
        Me.CBEvent10.UseVisualStyleBackColor = True
        '
        'CBEvent9
        '
        Me.CBEvent9.AutoSize = True
        Me.CBEvent9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent9.Location = New System.Drawing.Point(8, 268)
        Me.CBEvent9.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent9.Name = "CBEvent9"
        Me.CBEvent9.Size = New System.Drawing.Size(116, 21)
        Me.CBEvent9.TabIndex = 10
        Me.CBEvent9.Text = "CALL ENDED"
        Me.CBEvent9.UseVisualStyleBackColor = True
        '
        'CBEvent8
        '
        Me.CBEvent8.AutoSize = True
        Me.CBEvent8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent8.Location = New System.Drawing.Point(8, 245)
        Me.CBEvent8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent8.Name = "CBEvent8"
        Me.CBEvent8.Size = New System.Drawing.Size(230, 21)
        Me.CBEvent8.TabIndex = 9
        Me.CBEvent8.Text = "DOOR OPENED DURING CALL"
        Me.CBEvent8.UseVisualStyleBackColor = True
        '
        'CBEvent7
        '
        Me.CBEvent7.AutoSize = True
        Me.CBEvent7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent7.Location = New System.Drawing.Point(8, 222)
        Me.CBEvent7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent7.Name = "CBEvent7"
        Me.CBEvent7.Size = New System.Drawing.Size(212, 21)
        Me.CBEvent7.TabIndex = 8
        Me.CBEvent7.Text = "START OF CONVERSATION"
        Me.CBEvent7.UseVisualStyleBackColor = True
        '
        'CBEvent6
        '
        Me.CBEvent6.AutoSize = True
        Me.CBEvent6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent6.Location = New System.Drawing.Point(8, 198)
        Me.CBEvent6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent6.Name = "CBEvent6"
        Me.CBEvent6.Size = New System.Drawing.Size(99, 21)
        Me.CBEvent6.TabIndex = 7
        Me.CBEvent6.Text = "ENGAGED"
        Me.CBEvent6.UseVisualStyleBackColor = True
        '
        'CBEvent5
        '
        Me.CBEvent5.AutoSize = True
        Me.CBEvent5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent5.Location = New System.Drawing.Point(8, 175)
        Me.CBEvent5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent5.Name = "CBEvent5"
        Me.CBEvent5.Size = New System.Drawing.Size(115, 21)
        Me.CBEvent5.TabIndex = 6
        Me.CBEvent5.Text = "NO ANSWER"
        Me.CBEvent5.UseVisualStyleBackColor = True
        '
        'CBEvent4
        '
        Me.CBEvent4.AutoSize = True
        Me.CBEvent4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent4.Location = New System.Drawing.Point(8, 151)
        Me.CBEvent4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent4.Name = "CBEvent4"
        Me.CBEvent4.Size = New System.Drawing.Size(67, 21)
        Me.CBEvent4.TabIndex = 5
        Me.CBEvent4.Text = "BUSY"
        Me.CBEvent4.UseVisualStyleBackColor = True
        '
        'CBEvent3
        '
        Me.CBEvent3.AutoSize = True
        Me.CBEvent3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent3.Location = New System.Drawing.Point(8, 128)
        Me.CBEvent3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent3.Name = "CBEvent3"
        Me.CBEvent3.Size = New System.Drawing.Size(203, 21)
        Me.CBEvent3.TabIndex = 4
        Me.CBEvent3.Text = "BEGINNING OF NEW CALL"
        Me.CBEvent3.UseVisualStyleBackColor = True
        '
        'CBEvent2
        '
        Me.CBEvent2.AutoSize = True
        Me.CBEvent2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent2.Location = New System.Drawing.Point(8, 105)
        Me.CBEvent2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent2.Name = "CBEvent2"
        Me.CBEvent2.Size = New System.Drawing.Size(171, 21)
        Me.CBEvent2.TabIndex = 3
        Me.CBEvent2.Text = "FOB ACCESS DENIED"
        Me.CBEvent2.UseVisualStyleBackColor = True
        '
        'CBEvent1
        '
        Me.CBEvent1.AutoSize = True
        Me.CBEvent1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent1.Location = New System.Drawing.Point(8, 81)
        Me.CBEvent1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent1.Name = "CBEvent1"
        Me.CBEvent1.Size = New System.Drawing.Size(188, 21)
        Me.CBEvent1.TabIndex = 2
        Me.CBEvent1.Text = "FOB ACCESS GRANTED"
        Me.CBEvent1.UseVisualStyleBackColor = True
        '
        'CBEvent0
        '
        Me.CBEvent0.AutoSize = True
        Me.CBEvent0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent0.Location = New System.Drawing.Point(8, 58)
        Me.CBEvent0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent0.Name = "CBEvent0"
        Me.CBEvent0.Size = New System.Drawing.Size(140, 21)
        Me.CBEvent0.TabIndex = 1
        Me.CBEvent0.Text = "CRITICAL EVENT"
        Me.CBEvent0.UseVisualStyleBackColor = True
        '
        'CBEvent99
        '
        Me.CBEvent99.AutoSize = True
        Me.CBEvent99.Checked = True
        Me.CBEvent99.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEvent99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEvent99.Location = New System.Drawing.Point(8, 34)
        Me.CBEvent99.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CBEvent99.Name = "CBEvent99"
        Me.CBEvent99.Size = New System.Drawing.Size(55, 21)
        Me.CBEvent99.TabIndex = 0
        Me.CBEvent99.Text = "ALL"
        Me.CBEvent99.UseVisualStyleBackColor = True
        '
        'LaEventFrom
        '
        Me.LaEventFrom.AutoSize = True
        Me.LaEventFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaEventFrom.Location = New System.Drawing.Point(-3, 15)
        Me.LaEventFrom.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LaEventFrom.Name = "LaEventFrom"
        Me.LaEventFrom.Size = New System.Drawing.Size(84, 29)
        Me.LaEventFrom.TabIndex = 3
        Me.LaEventFrom.Text = "FROM"
        '
        'LaEventTo
        '
        Me.LaEventTo.AutoSize = True
        Me.LaEventTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaEventTo.Location = New System.Drawing.Point(251, 15)
        Me.LaEventTo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LaEventTo.Name = "LaEventTo"
        Me.LaEventTo.Size = New System.Drawing.Size(48, 29)
        Me.LaEventTo.TabIndex = 4
        Me.LaEventTo.Text = "TO"
        '
        'BuEventFind
        '
        Me.BuEventFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuEventFind.Location = New System.Drawing.Point(508, 48)
        Me.BuEventFind.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BuEventFind.Name = "BuEventFind"
        Me.BuEventFind.Size = New System.Drawing.Size(175, 36)
        Me.BuEventFind.TabIndex = 5
        Me.BuEventFind.Text = "FIND"
        Me.BuEventFind.UseVisualStyleBackColor = True
        '
        'BuCancel
        '
        Me.BuCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuCancel.Location = New System.Drawing.Point(691, 48)
        Me.BuCancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BuCancel.Name = "BuCancel"
        Me.BuCancel.Size = New System.Drawing.Size(176, 36)
        Me.BuCancel.TabIndex = 6
        Me.BuCancel.Text = "CANCEL"
        Me.BuCancel.UseVisualStyleBackColor = True
        '
        'EventSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(869, 386)
        Me.Controls.Add(Me.BuCancel)
        Me.Controls.Add(Me.BuEventFind)
        Me.Controls.Add(Me.LaEventTo)
        Me.Controls.Add(Me.LaEventFrom)
        Me.Controls.Add(Me.GBEvents)
        Me.Controls.Add(Me.DateTimePickerTo)
        Me.Controls.Add(Me.DateTimePickerFrom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EventSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Event Search"
        Me.GBEvents.ResumeLayout(False)
        Me.GBEvents.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DateTimePickerFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents GBEvents As System.Windows.Forms.GroupBox
    Friend WithEvents CBEvent9 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent8 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent7 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent6 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent5 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent4 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent3 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent2 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent1 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent0 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent99 As System.Windows.Forms.CheckBox
    Friend WithEvents LaEventFrom As System.Windows.Forms.Label
    Friend WithEvents LaEventTo As System.Windows.Forms.Label
    Friend WithEvents CBEvent28 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent27 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent26 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent25 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent24 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent23 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent22 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent21 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent20 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent19 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent18 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent17 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent16 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent15 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent14 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent13 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent12 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent11 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent10 As System.Windows.Forms.CheckBox
    Friend WithEvents BuEventFind As System.Windows.Forms.Button
    Friend WithEvents BuCancel As System.Windows.Forms.Button
    Friend WithEvents CBEvent30 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent29 As System.Windows.Forms.CheckBox
    Friend WithEvents CBEvent31 As System.Windows.Forms.CheckBox
End Class
