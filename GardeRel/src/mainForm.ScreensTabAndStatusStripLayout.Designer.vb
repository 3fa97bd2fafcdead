Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart27()
        Me.TBEntranceOP1Name9.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP1Name9.TabIndex = 38
        '
        'TBEntranceOP1Name10
        '
        Me.TBEntranceOP1Name10.Location = New System.Drawing.Point(225, 280)
        Me.TBEntranceOP1Name10.MaxLength = 16
        Me.TBEntranceOP1Name10.Name = "TBEntranceOP1Name10"
        Me.TBEntranceOP1Name10.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP1Name10.TabIndex = 42
        '
        'TBEntranceOP1Name11
        '
        Me.TBEntranceOP1Name11.Location = New System.Drawing.Point(225, 305)
        Me.TBEntranceOP1Name11.MaxLength = 16
        Me.TBEntranceOP1Name11.Name = "TBEntranceOP1Name11"
        Me.TBEntranceOP1Name11.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP1Name11.TabIndex = 46
        '
        'TBEntranceOP1Name12
        '
        Me.TBEntranceOP1Name12.Location = New System.Drawing.Point(225, 329)
        Me.TBEntranceOP1Name12.MaxLength = 16
        Me.TBEntranceOP1Name12.Name = "TBEntranceOP1Name12"
        Me.TBEntranceOP1Name12.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP1Name12.TabIndex = 50
        '
        'TBEntranceOP1Name13
        '
        Me.TBEntranceOP1Name13.Location = New System.Drawing.Point(225, 353)
        Me.TBEntranceOP1Name13.MaxLength = 16
        Me.TBEntranceOP1Name13.Name = "TBEntranceOP1Name13"
        Me.TBEntranceOP1Name13.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP1Name13.TabIndex = 55
        '
        'TBEntranceOP1Name14
        '
        Me.TBEntranceOP1Name14.Location = New System.Drawing.Point(225, 378)
        Me.TBEntranceOP1Name14.MaxLength = 16
        Me.TBEntranceOP1Name14.Name = "TBEntranceOP1Name14"
        Me.TBEntranceOP1Name14.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP1Name14.TabIndex = 59
        '
        'TBEntranceOP1Name15
        '
        Me.TBEntranceOP1Name15.Location = New System.Drawing.Point(225, 402)
        Me.TBEntranceOP1Name15.MaxLength = 16
        Me.TBEntranceOP1Name15.Name = "TBEntranceOP1Name15"
        Me.TBEntranceOP1Name15.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP1Name15.TabIndex = 63
        '
        'TBEntranceOP2Name1
        '
        Me.TBEntranceOP2Name1.Location = New System.Drawing.Point(412, 61)
        Me.TBEntranceOP2Name1.MaxLength = 16
        Me.TBEntranceOP2Name1.Name = "TBEntranceOP2Name1"
        Me.TBEntranceOP2Name1.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP2Name1.TabIndex = 7
        '
        'LaOutput1Name
        '
        Me.LaOutput1Name.AutoSize = True
        Me.LaOutput1Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaOutput1Name.Location = New System.Drawing.Point(225, 16)
        Me.LaOutput1Name.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaOutput1Name.Name = "LaOutput1Name"
        Me.LaOutput1Name.Size = New System.Drawing.Size(108, 13)
        Me.LaOutput1Name.TabIndex = 208
        Me.LaOutput1Name.Text = "OUTPUT 1 NAME"
        '
        'LaOutput2Name
        '
        Me.LaOutput2Name.AutoSize = True
        Me.LaOutput2Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaOutput2Name.Location = New System.Drawing.Point(412, 16)
        Me.LaOutput2Name.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaOutput2Name.Name = "LaOutput2Name"
        Me.LaOutput2Name.Size = New System.Drawing.Size(108, 13)
        Me.LaOutput2Name.TabIndex = 207
        Me.LaOutput2Name.Text = "OUTPUT 2 NAME"
        '
        'LaOutput3Name
        '
        Me.LaOutput3Name.AutoSize = True
        Me.LaOutput3Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaOutput3Name.Location = New System.Drawing.Point(600, 16)
        Me.LaOutput3Name.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaOutput3Name.Name = "LaOutput3Name"
        Me.LaOutput3Name.Size = New System.Drawing.Size(108, 13)
        Me.LaOutput3Name.TabIndex = 206
        Me.LaOutput3Name.Text = "OUTPUT 3 NAME"
        '
        'TBEntranceOP3Name0
        '
        Me.TBEntranceOP3Name0.Location = New System.Drawing.Point(600, 37)
        Me.TBEntranceOP3Name0.MaxLength = 16
        Me.TBEntranceOP3Name0.Name = "TBEntranceOP3Name0"
        Me.TBEntranceOP3Name0.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP3Name0.TabIndex = 4
        '
        'TBEntranceOP2Name0
        '
        Me.TBEntranceOP2Name0.Location = New System.Drawing.Point(412, 37)
        Me.TBEntranceOP2Name0.MaxLength = 16
        Me.TBEntranceOP2Name0.Name = "TBEntranceOP2Name0"
        Me.TBEntranceOP2Name0.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP2Name0.TabIndex = 3
        '
        'TBEntranceOP1Name0
        '
        Me.TBEntranceOP1Name0.Location = New System.Drawing.Point(225, 37)
        Me.TBEntranceOP1Name0.MaxLength = 16
        Me.TBEntranceOP1Name0.Name = "TBEntranceOP1Name0"
        Me.TBEntranceOP1Name0.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceOP1Name0.TabIndex = 2
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(4, 61)
        Me.Label50.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(17, 17)
        Me.Label50.TabIndex = 202
        Me.Label50.Text = "2"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(4, 85)
        Me.Label49.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(17, 17)
        Me.Label49.TabIndex = 201
        Me.Label49.Text = "3"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(4, 110)
        Me.Label48.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(17, 17)
        Me.Label48.TabIndex = 200
        Me.Label48.Text = "4"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(4, 134)
        Me.Label47.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(17, 17)
        Me.Label47.TabIndex = 199
        Me.Label47.Text = "5"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(4, 158)
        Me.Label45.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(17, 17)
        Me.Label45.TabIndex = 198
        Me.Label45.Text = "6"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(4, 183)
        Me.Label44.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(17, 17)
        Me.Label44.TabIndex = 197
        Me.Label44.Text = "7"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(4, 207)
        Me.Label43.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(17, 17)
        Me.Label43.TabIndex = 196
        Me.Label43.Text = "8"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(4, 232)
        Me.Label42.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(17, 17)
        Me.Label42.TabIndex = 195
        Me.Label42.Text = "9"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(4, 256)
        Me.Label41.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(26, 17)
        Me.Label41.TabIndex = 194
        Me.Label41.Text = "10"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(4, 280)
        Me.Label40.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(26, 17)
        Me.Label40.TabIndex = 193
        Me.Label40.Text = "11"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(4, 305)
        Me.Label39.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(26, 17)
        Me.Label39.TabIndex = 192
        Me.Label39.Text = "12"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(4, 329)
        Me.Label38.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(26, 17)
        Me.Label38.TabIndex = 191
        Me.Label38.Text = "13"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(4, 353)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(26, 17)
        Me.Label37.TabIndex = 190
        Me.Label37.Text = "14"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(4, 378)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(26, 17)
        Me.Label36.TabIndex = 189
        Me.Label36.Text = "15"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(4, 402)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(26, 17)
        Me.Label35.TabIndex = 188
        Me.Label35.Text = "16"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(4, 37)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(17, 17)
        Me.Label34.TabIndex = 187
        Me.Label34.Text = "1"
        '
        'TBEntranceName10
        '
        Me.TBEntranceName10.Location = New System.Drawing.Point(30, 280)
        Me.TBEntranceName10.MaxLength = 16
        Me.TBEntranceName10.Name = "TBEntranceName10"
        Me.TBEntranceName10.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceName10.TabIndex = 41
        '
        'TBEntranceName11
        '
        Me.TBEntranceName11.Location = New System.Drawing.Point(30, 305)
        Me.TBEntranceName11.MaxLength = 16
        Me.TBEntranceName11.Name = "TBEntranceName11"
        Me.TBEntranceName11.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceName11.TabIndex = 45
        '
        'TBEntranceName12
        '
        Me.TBEntranceName12.Location = New System.Drawing.Point(30, 329)
        Me.TBEntranceName12.MaxLength = 16
        Me.TBEntranceName12.Name = "TBEntranceName12"
        Me.TBEntranceName12.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceName12.TabIndex = 49
        '
        'TBEntranceName13
        '
        Me.TBEntranceName13.Location = New System.Drawing.Point(30, 353)
        Me.TBEntranceName13.MaxLength = 16
        Me.TBEntranceName13.Name = "TBEntranceName13"
        Me.TBEntranceName13.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceName13.TabIndex = 53
        '
        'TBEntranceName14
        '
        Me.TBEntranceName14.Location = New System.Drawing.Point(30, 378)
        Me.TBEntranceName14.MaxLength = 16
        Me.TBEntranceName14.Name = "TBEntranceName14"
        Me.TBEntranceName14.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceName14.TabIndex = 58
        '
        'TBEntranceName15
        '
        Me.TBEntranceName15.Location = New System.Drawing.Point(30, 402)
        Me.TBEntranceName15.MaxLength = 16
        Me.TBEntranceName15.Name = "TBEntranceName15"
        Me.TBEntranceName15.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceName15.TabIndex = 62
        '
        'LaEntranceNames
        '
        Me.LaEntranceNames.AutoSize = True
        Me.LaEntranceNames.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaEntranceNames.Location = New System.Drawing.Point(30, 16)
        Me.LaEntranceNames.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LaEntranceNames.Name = "LaEntranceNames"
        Me.LaEntranceNames.Size = New System.Drawing.Size(113, 13)
        Me.LaEntranceNames.TabIndex = 180
        Me.LaEntranceNames.Text = "ENTRANCE NAME"
        '
        'TBEntranceName0
        '
        Me.TBEntranceName0.Location = New System.Drawing.Point(30, 37)
        Me.TBEntranceName0.MaxLength = 16
        Me.TBEntranceName0.Name = "TBEntranceName0"
        Me.TBEntranceName0.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceName0.TabIndex = 1
        '
        'TBEntranceName9
        '
        Me.TBEntranceName9.Location = New System.Drawing.Point(30, 256)
        Me.TBEntranceName9.MaxLength = 16
        Me.TBEntranceName9.Name = "TBEntranceName9"
        Me.TBEntranceName9.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceName9.TabIndex = 37
        '
        'TBEntranceName1
        '
        Me.TBEntranceName1.Location = New System.Drawing.Point(30, 61)
        Me.TBEntranceName1.MaxLength = 16
        Me.TBEntranceName1.Name = "TBEntranceName1"
        Me.TBEntranceName1.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceName1.TabIndex = 5
        '
        'TBEntranceName8
        '
        Me.TBEntranceName8.Location = New System.Drawing.Point(30, 232)
        Me.TBEntranceName8.MaxLength = 16
        Me.TBEntranceName8.Name = "TBEntranceName8"
        Me.TBEntranceName8.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceName8.TabIndex = 33
        '
        'TBEntranceName2
        '
        Me.TBEntranceName2.Location = New System.Drawing.Point(30, 85)
        Me.TBEntranceName2.MaxLength = 16
        Me.TBEntranceName2.Name = "TBEntranceName2"
        Me.TBEntranceName2.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceName2.TabIndex = 9
        '
        'TBEntranceName7
        '
        Me.TBEntranceName7.Location = New System.Drawing.Point(30, 207)
        Me.TBEntranceName7.MaxLength = 16
        Me.TBEntranceName7.Name = "TBEntranceName7"
        Me.TBEntranceName7.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceName7.TabIndex = 29
        '
        'TBEntranceName3
        '
        Me.TBEntranceName3.Location = New System.Drawing.Point(30, 110)
        Me.TBEntranceName3.MaxLength = 16
        Me.TBEntranceName3.Name = "TBEntranceName3"
        Me.TBEntranceName3.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceName3.TabIndex = 13
        '
        'TBEntranceName6
        '
        Me.TBEntranceName6.Location = New System.Drawing.Point(30, 183)
        Me.TBEntranceName6.MaxLength = 16
        Me.TBEntranceName6.Name = "TBEntranceName6"
        Me.TBEntranceName6.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceName6.TabIndex = 25
        '
        'TBEntranceName4
        '
        Me.TBEntranceName4.Location = New System.Drawing.Point(30, 134)
        Me.TBEntranceName4.MaxLength = 16
        Me.TBEntranceName4.Name = "TBEntranceName4"
        Me.TBEntranceName4.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceName4.TabIndex = 17
        '
        'TBEntranceName5
        '
        Me.TBEntranceName5.Location = New System.Drawing.Point(30, 158)
        Me.TBEntranceName5.MaxLength = 16
        Me.TBEntranceName5.Name = "TBEntranceName5"
        Me.TBEntranceName5.Size = New System.Drawing.Size(181, 20)
        Me.TBEntranceName5.TabIndex = 21
        '
        'TabScreens
        '
        Me.TabScreens.Controls.Add(Me.BuRemoveDB)
        Me.TabScreens.Controls.Add(Me.ProgBarLogo)
        Me.TabScreens.Controls.Add(Me.CBHome)
        Me.TabScreens.Controls.Add(Me.TBColumns)
        Me.TabScreens.Controls.Add(Me.TBPages)
        Me.TabScreens.Controls.Add(Me.Button3)
        Me.TabScreens.Controls.Add(Me.Button2)
        Me.TabScreens.Controls.Add(Me.Button1)
        Me.TabScreens.Controls.Add(Me.TBLogoBytes)
        Me.TabScreens.Controls.Add(Me.TrackBar1)
        Me.TabScreens.Controls.Add(Me.BuUploadLogo)
        Me.TabScreens.Controls.Add(Me.BuDowloadLogo)
        Me.TabScreens.Controls.Add(Me.CBErase)
        Me.TabScreens.Controls.Add(Me.CBPaint)
        Me.TabScreens.Controls.Add(Me.CBLogoTextSmall)
        Me.TabScreens.Controls.Add(Me.PBSelectVertical)
        Me.TabScreens.Controls.Add(Me.PBSelectHorizontal)
        Me.TabScreens.Controls.Add(Me.CBLogoText)
        Me.TabScreens.Controls.Add(Me.CBEBox)
        Me.TabScreens.Controls.Add(Me.CBBox)
        Me.TabScreens.Controls.Add(Me.BuClear)
        Me.TabScreens.Controls.Add(Me.BuLogoInvert)
        Me.TabScreens.Controls.Add(Me.BuImageDown)
        Me.TabScreens.Controls.Add(Me.BuImageRight)
        Me.TabScreens.Controls.Add(Me.BuImageLeft)
        Me.TabScreens.Controls.Add(Me.BuImageUp)
        Me.TabScreens.Controls.Add(Me.BuLogo1Import)
        Me.TabScreens.Controls.Add(Me.PictureBox2)
        Me.TabScreens.Controls.Add(Me.PictureBox1)
        Me.TabScreens.Location = New System.Drawing.Point(4, 22)
        Me.TabScreens.Name = "TabScreens"
        Me.TabScreens.Size = New System.Drawing.Size(812, 601)
        Me.TabScreens.TabIndex = 6
        Me.TabScreens.Text = "SCREENS"
        Me.TabScreens.UseVisualStyleBackColor = True
        '
        'BuRemoveDB
        '
        Me.BuRemoveDB.Location = New System.Drawing.Point(698, 436)
        Me.BuRemoveDB.Name = "BuRemoveDB"
        Me.BuRemoveDB.Size = New System.Drawing.Size(75, 23)
        Me.BuRemoveDB.TabIndex = 103
        Me.BuRemoveDB.Text = "Removedb"
        Me.BuRemoveDB.UseVisualStyleBackColor = True
        Me.BuRemoveDB.Visible = False
        '
        'ProgBarLogo
        '
        Me.ProgBarLogo.Location = New System.Drawing.Point(22, 356)
        Me.ProgBarLogo.Name = "ProgBarLogo"
        Me.ProgBarLogo.Size = New System.Drawing.Size(649, 10)
        Me.ProgBarLogo.TabIndex = 102
        '
        'CBHome
        '
        Me.CBHome.Appearance = System.Windows.Forms.Appearance.Button
        Me.CBHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBHome.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CBHome.Location = New System.Drawing.Point(688, 308)
        Me.CBHome.Name = "CBHome"
        Me.CBHome.Size = New System.Drawing.Size(42, 42)
        Me.CBHome.TabIndex = 99
        Me.CBHome.Text = "HOME"
        Me.ToolTip1.SetToolTip(Me.CBHome, "Toggle between home screens")
        Me.CBHome.UseVisualStyleBackColor = True
        '
        'TBColumns
        '
        Me.TBColumns.Location = New System.Drawing.Point(568, 440)
        Me.TBColumns.Name = "TBColumns"
        Me.TBColumns.Size = New System.Drawing.Size(42, 20)
        Me.TBColumns.TabIndex = 93
        Me.TBColumns.Visible = False
        '
        'TBPages
        '
        Me.TBPages.Location = New System.Drawing.Point(535, 440)
        Me.TBPages.Name = "TBPages"
        Me.TBPages.Size = New System.Drawing.Size(27, 20)
        Me.TBPages.TabIndex = 92
        Me.TBPages.Visible = False
        '
        'Button3
        '
        Me.Button3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button3.Location = New System.Drawing.Point(698, 465)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 91
        Me.Button3.Text = "Show Hex"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'Button2
        '
        Me.Button2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button2.Location = New System.Drawing.Point(617, 465)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 90
        Me.Button2.Text = "Convert Hex"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button1
        '
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(535, 466)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 89
        Me.Button1.Text = "Get Hex"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'TBLogoBytes
        '
        Me.TBLogoBytes.Location = New System.Drawing.Point(13, 420)
        Me.TBLogoBytes.Multiline = True
        Me.TBLogoBytes.Name = "TBLogoBytes"
        Me.TBLogoBytes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TBLogoBytes.Size = New System.Drawing.Size(515, 70)
        Me.TBLogoBytes.TabIndex = 88
        Me.TBLogoBytes.Visible = False
        '
        'TrackBar1
        '
        Me.TrackBar1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar1.LargeChange = 20
        Me.TrackBar1.Location = New System.Drawing.Point(13, 372)
        Me.TrackBar1.Maximum = 255
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(515, 45)
        Me.TrackBar1.TabIndex = 80
        Me.TrackBar1.Value = 240
        '
        'BuUploadLogo
        '
        Me.BuUploadLogo.Image = My.Resources.Resources.upload
        Me.BuUploadLogo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BuUploadLogo.Location = New System.Drawing.Point(736, 356)
        Me.BuUploadLogo.Name = "BuUploadLogo"
        Me.BuUploadLogo.Size = New System.Drawing.Size(42, 42)
        Me.BuUploadLogo.TabIndex = 101
        Me.ToolTip1.SetToolTip(Me.BuUploadLogo, "Upload to panel")
        Me.BuUploadLogo.UseVisualStyleBackColor = True
        '
        'BuDowloadLogo
        '
        Me.BuDowloadLogo.Image = My.Resources.Resources.download
        Me.BuDowloadLogo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BuDowloadLogo.Location = New System.Drawing.Point(688, 356)
        Me.BuDowloadLogo.Name = "BuDowloadLogo"
        Me.BuDowloadLogo.Size = New System.Drawing.Size(42, 42)
        Me.BuDowloadLogo.TabIndex = 100
        Me.ToolTip1.SetToolTip(Me.BuDowloadLogo, "Download to PC")
        Me.BuDowloadLogo.UseVisualStyleBackColor = True
        '
        'CBErase
        '
        Me.CBErase.Appearance = System.Windows.Forms.Appearance.Button
        Me.CBErase.Image = My.Resources.Resources.eraser
        Me.CBErase.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CBErase.Location = New System.Drawing.Point(736, 20)
        Me.CBErase.Name = "CBErase"
        Me.CBErase.Size = New System.Drawing.Size(42, 42)
        Me.CBErase.TabIndex = 98
        Me.ToolTip1.SetToolTip(Me.CBErase, "Erase")
        Me.CBErase.UseVisualStyleBackColor = True
        '
        'CBPaint
        '
        Me.CBPaint.Appearance = System.Windows.Forms.Appearance.Button
        Me.CBPaint.Checked = True
        Me.CBPaint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBPaint.Image = My.Resources.Resources.Paint_Brush
        Me.CBPaint.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CBPaint.Location = New System.Drawing.Point(688, 20)
        Me.CBPaint.Name = "CBPaint"
        Me.CBPaint.Size = New System.Drawing.Size(42, 42)
        Me.CBPaint.TabIndex = 97
        Me.ToolTip1.SetToolTip(Me.CBPaint, "Draw")
        Me.CBPaint.UseVisualStyleBackColor = True
        '
        'CBLogoTextSmall
        '
        Me.CBLogoTextSmall.Appearance = System.Windows.Forms.Appearance.Button
        Me.CBLogoTextSmall.Image = My.Resources.Resources.TextIconSmall
        Me.CBLogoTextSmall.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CBLogoTextSmall.Location = New System.Drawing.Point(736, 260)
        Me.CBLogoTextSmall.Name = "CBLogoTextSmall"
        Me.CBLogoTextSmall.Size = New System.Drawing.Size(42, 42)
        Me.CBLogoTextSmall.TabIndex = 96
        Me.ToolTip1.SetToolTip(Me.CBLogoTextSmall, "Small text")
        Me.CBLogoTextSmall.UseVisualStyleBackColor = True
        '
        'PBSelectVertical
        '
        Me.PBSelectVertical.Location = New System.Drawing.Point(3, 20)
        Me.PBSelectVertical.Name = "PBSelectVertical"
        Me.PBSelectVertical.Size = New System.Drawing.Size(18, 330)
        Me.PBSelectVertical.TabIndex = 95
        Me.PBSelectVertical.TabStop = False
        '
        'PBSelectHorizontal
        '
        Me.PBSelectHorizontal.Location = New System.Drawing.Point(22, 0)
        Me.PBSelectHorizontal.Name = "PBSelectHorizontal"
        Me.PBSelectHorizontal.Size = New System.Drawing.Size(650, 18)
        Me.PBSelectHorizontal.TabIndex = 94
        Me.PBSelectHorizontal.TabStop = False
        '
        'CBLogoText
        '
        Me.CBLogoText.Appearance = System.Windows.Forms.Appearance.Button
        Me.CBLogoText.Image = My.Resources.Resources.TextIcon
        Me.CBLogoText.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CBLogoText.Location = New System.Drawing.Point(688, 260)
        Me.CBLogoText.Name = "CBLogoText"
        Me.CBLogoText.Size = New System.Drawing.Size(42, 42)
        Me.CBLogoText.TabIndex = 87
        Me.ToolTip1.SetToolTip(Me.CBLogoText, "Large text")
        Me.CBLogoText.UseVisualStyleBackColor = True
        '
        'CBEBox
        '
        Me.CBEBox.Appearance = System.Windows.Forms.Appearance.Button
        Me.CBEBox.Image = My.Resources.Resources.BrushMin
        Me.CBEBox.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CBEBox.Location = New System.Drawing.Point(736, 68)
        Me.CBEBox.Name = "CBEBox"
        Me.CBEBox.Size = New System.Drawing.Size(42, 42)
        Me.CBEBox.TabIndex = 86
        Me.CBEBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.CBEBox, "Block erase")
        Me.CBEBox.UseVisualStyleBackColor = True
        '
        'CBBox
        '
        Me.CBBox.Appearance = System.Windows.Forms.Appearance.Button
        Me.CBBox.Image = My.Resources.Resources.BrushPlus
        Me.CBBox.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CBBox.Location = New System.Drawing.Point(688, 68)
        Me.CBBox.Name = "CBBox"
        Me.CBBox.Size = New System.Drawing.Size(42, 42)
        Me.CBBox.TabIndex = 85
        Me.CBBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.CBBox, "Block draw")
        Me.CBBox.UseVisualStyleBackColor = True
        '
        'BuClear
        '
        Me.BuClear.Image = My.Resources.Resources.Clearl
        Me.BuClear.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BuClear.Location = New System.Drawing.Point(736, 308)
        Me.BuClear.Name = "BuClear"
        Me.BuClear.Size = New System.Drawing.Size(42, 42)
        Me.BuClear.TabIndex = 82
        Me.ToolTip1.SetToolTip(Me.BuClear, "Clear image")
        Me.BuClear.UseVisualStyleBackColor = True
        '
        'BuLogoInvert
        '
        Me.BuLogoInvert.Image = My.Resources.Resources.Reverse
        Me.BuLogoInvert.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BuLogoInvert.Location = New System.Drawing.Point(688, 116)
        Me.BuLogoInvert.Name = "BuLogoInvert"
        Me.BuLogoInvert.Size = New System.Drawing.Size(42, 42)
        Me.BuLogoInvert.TabIndex = 81
        Me.ToolTip1.SetToolTip(Me.BuLogoInvert, "Reverse")
        Me.BuLogoInvert.UseVisualStyleBackColor = True
        '
        'BuImageDown
        '
        Me.BuImageDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.BuImageDown.Image = My.Resources.Resources.DownIcon
        Me.BuImageDown.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BuImageDown.Location = New System.Drawing.Point(688, 212)
        Me.BuImageDown.Name = "BuImageDown"
        Me.BuImageDown.Size = New System.Drawing.Size(42, 42)
        Me.BuImageDown.TabIndex = 79
        Me.ToolTip1.SetToolTip(Me.BuImageDown, "Move down")
        Me.BuImageDown.UseVisualStyleBackColor = True
        '
        'BuImageRight
        '
        Me.BuImageRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BuImageRight.Image = My.Resources.Resources.RightIcon
        Me.BuImageRight.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BuImageRight.Location = New System.Drawing.Point(736, 164)
        Me.BuImageRight.Name = "BuImageRight"
        Me.BuImageRight.Size = New System.Drawing.Size(42, 42)
        Me.BuImageRight.TabIndex = 78
        Me.ToolTip1.SetToolTip(Me.BuImageRight, "Move right")
        Me.BuImageRight.UseVisualStyleBackColor = True
        '
        'BuImageLeft
        '
        Me.BuImageLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BuImageLeft.Image = My.Resources.Resources.LeftIcon
        Me.BuImageLeft.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BuImageLeft.Location = New System.Drawing.Point(688, 164)
        Me.BuImageLeft.Name = "BuImageLeft"
        Me.BuImageLeft.Size = New System.Drawing.Size(42, 42)
        Me.BuImageLeft.TabIndex = 77
        Me.ToolTip1.SetToolTip(Me.BuImageLeft, "Move left")
        Me.BuImageLeft.UseVisualStyleBackColor = True
        '
        'BuImageUp
        '
        Me.BuImageUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.BuImageUp.Image = My.Resources.Resources.UpIcon
        Me.BuImageUp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BuImageUp.Location = New System.Drawing.Point(736, 212)
        Me.BuImageUp.Name = "BuImageUp"
        Me.BuImageUp.Size = New System.Drawing.Size(42, 42)
        Me.BuImageUp.TabIndex = 76
        Me.ToolTip1.SetToolTip(Me.BuImageUp, "Move up")
        Me.BuImageUp.UseVisualStyleBackColor = True
        '
        'BuLogo1Import
        '
        Me.BuLogo1Import.Image = My.Resources.Resources.importIcon
        Me.BuLogo1Import.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BuLogo1Import.Location = New System.Drawing.Point(736, 116)
        Me.BuLogo1Import.Name = "BuLogo1Import"
        Me.BuLogo1Import.Size = New System.Drawing.Size(42, 42)
        Me.BuLogo1Import.TabIndex = 73
        Me.ToolTip1.SetToolTip(Me.BuLogo1Import, "import")
        Me.BuLogo1Import.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.ErrorImage = Nothing
        Me.PictureBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox2.Location = New System.Drawing.Point(543, 372)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(128, 64)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 75
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox1.Location = New System.Drawing.Point(22, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(650, 330)
        Me.PictureBox1.TabIndex = 74
        Me.PictureBox1.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(629, 41)
        Me.TextBox1.MaxLength = 6
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 5
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(481, 41)
        Me.TextBox2.MaxLength = 16
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(142, 20)
        Me.TextBox2.TabIndex = 4
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(374, 42)
        Me.TextBox3.MaxLength = 6
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(100, 20)
        Me.TextBox3.TabIndex = 3
        Me.TextBox3.Visible = False
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(244, 42)
        Me.TextBox4.MaxLength = 32
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(124, 20)
        Me.TextBox4.TabIndex = 2
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(114, 42)
        Me.TextBox5.MaxLength = 32
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(124, 20)
        Me.TextBox5.TabIndex = 1
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(51, 42)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(57, 20)
        Me.TextBox6.TabIndex = 0
        '
        'datOpenFileDialog
        '
        Me.datOpenFileDialog.Filter = "dat Files|*.dat|All Files|*.*"
        Me.datOpenFileDialog.Title = "OPEN FENMENEX GSM DATA FILE"
        '
        'datSaveFileDialog
        '
        Me.datSaveFileDialog.DefaultExt = "dat"
        Me.datSaveFileDialog.Filter = "dat Files|*.dat|All Files|*.*"
        Me.datSaveFileDialog.Title = "SAVE FENMENEX GSM DATA FILE"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip1.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel, Me.ToolStripProgressBar1, Me.infoToolStripStatusLabel, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 618)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(820, 33)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.AutoSize = False
        Me.ToolStripStatusLabel.Image = My.Resources.Resources.Red
        Me.ToolStripStatusLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(110, 28)
        Me.ToolStripStatusLabel.Text = "OFF LINE"
        Me.ToolStripStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.AutoSize = False
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(225, 27)
        '
        'infoToolStripStatusLabel
        '
        Me.infoToolStripStatusLabel.Name = "infoToolStripStatusLabel"
        Me.infoToolStripStatusLabel.Size = New System.Drawing.Size(0, 28)
        Me.infoToolStripStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 28)
        '
        'serialTimer
        '
        Me.serialTimer.Interval = 1000
        '
        'updateTimer
        '
        Me.updateTimer.Enabled = True
        Me.updateTimer.Interval = 1000
        '
        'backgroundTimer
        '
        Me.backgroundTimer.Enabled = True
        Me.backgroundTimer.Interval = 5000
        '
        'xmlSaveFileDialog
        '
        Me.xmlSaveFileDialog.Filter = "XML Files|*.xml"
        '
        'xmlOpenDialog
        '
        Me.xmlOpenDialog.Filter = "XML Files|*.xml"
        Me.xmlOpenDialog.Title = "XML"
        '
        'ImageOpenFileDialog
        '
        Me.ImageOpenFileDialog.FileName = "OpenFileDialog1"
        Me.ImageOpenFileDialog.Filter = "Image files|*.bmp|jpeg files|*.jpg|png files|*.png|All files|*.*"
        '
        'TimerServer
        '
        Me.TimerServer.Interval = 250
        '
        'LaDebugWindow
        '
        Me.LaDebugWindow.Location = New System.Drawing.Point(10, 476)
        Me.LaDebugWindow.Multiline = True
        Me.LaDebugWindow.Name = "LaDebugWindow"
        Me.LaDebugWindow.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.LaDebugWindow.Size = New System.Drawing.Size(794, 93)
        Me.LaDebugWindow.TabIndex = 25
        Me.LaDebugWindow.Visible = False
    End Sub

End Class
