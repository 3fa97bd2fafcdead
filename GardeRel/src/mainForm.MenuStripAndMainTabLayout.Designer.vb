Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mainForm))
        Me.TBCodeName3 = New System.Windows.Forms.TextBox()
        Me.TBCodeName2 = New System.Windows.Forms.TextBox()
        Me.TBCodeName1 = New System.Windows.Forms.TextBox()
        Me.TBCodeName0 = New System.Windows.Forms.TextBox()
        Me.VScrollBarCode = New System.Windows.Forms.VScrollBar()
        Me.TBCodeID9 = New System.Windows.Forms.TextBox()
        Me.TBCodeID8 = New System.Windows.Forms.TextBox()
        Me.TBCodeID7 = New System.Windows.Forms.TextBox()
        Me.TBCodeID6 = New System.Windows.Forms.TextBox()
        Me.TBCodeID5 = New System.Windows.Forms.TextBox()
        Me.TBCodeID4 = New System.Windows.Forms.TextBox()
        Me.TBCodeID3 = New System.Windows.Forms.TextBox()
        Me.TBCodeID2 = New System.Windows.Forms.TextBox()
        Me.TBCodeID1 = New System.Windows.Forms.TextBox()
        Me.LaCodeMem = New System.Windows.Forms.Label()
        Me.TBCodeID0 = New System.Windows.Forms.TextBox()
        Me.TBCode9 = New System.Windows.Forms.TextBox()
        Me.TBCode8 = New System.Windows.Forms.TextBox()
        Me.TBCode7 = New System.Windows.Forms.TextBox()
        Me.TBCode6 = New System.Windows.Forms.TextBox()
        Me.TBCode5 = New System.Windows.Forms.TextBox()
        Me.TBCode4 = New System.Windows.Forms.TextBox()
        Me.TBCode3 = New System.Windows.Forms.TextBox()
        Me.TBCode2 = New System.Windows.Forms.TextBox()
        Me.TBCode1 = New System.Windows.Forms.TextBox()
        Me.TBCode0 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.LaCode1Name = New System.Windows.Forms.Label()
        Me.BuFind1Name = New System.Windows.Forms.Button()
        Me.TBCode10Name = New System.Windows.Forms.TextBox()
        Me.LaCodeFound = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.BuFind1 = New System.Windows.Forms.Button()
        Me.LaCode1 = New System.Windows.Forms.Label()
        Me.TBCode10 = New System.Windows.Forms.TextBox()
        Me.LaFind1 = New System.Windows.Forms.Label()
        Me.TabEvents = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.EventView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TimeView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.BuClearSearch = New System.Windows.Forms.Button()
        Me.BuLoadEventXML = New System.Windows.Forms.Button()
        Me.BuEventDownload = New System.Windows.Forms.Button()
        Me.BuEventPrint = New System.Windows.Forms.Button()
        Me.BuEventSearch = New System.Windows.Forms.Button()
        Me.BuExportEvents = New System.Windows.Forms.Button()
        Me.TabEntrances = New System.Windows.Forms.TabPage()
        Me.TBEntranceOP2Name8 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP2Name10 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP2Name9 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP2Name14 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP2Name13 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP2Name12 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP2Name11 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP3Name9 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP3Name10 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP3Name11 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP3Name12 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP3Name13 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP3Name14 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP3Name15 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP2Name15 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP3Name6 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP3Name7 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP3Name8 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP3Name2 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP3Name3 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP3Name4 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP3Name5 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP3Name1 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP2Name5 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP2Name6 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP2Name7 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP2Name2 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP2Name3 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP2Name4 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP1Name1 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP1Name2 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP1Name3 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP1Name4 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP1Name5 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP1Name6 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP1Name7 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP1Name8 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP1Name9 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP1Name10 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP1Name11 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP1Name12 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP1Name13 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP1Name14 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP1Name15 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP2Name1 = New System.Windows.Forms.TextBox()
        Me.LaOutput1Name = New System.Windows.Forms.Label()
        Me.LaOutput2Name = New System.Windows.Forms.Label()
        Me.LaOutput3Name = New System.Windows.Forms.Label()
        Me.TBEntranceOP3Name0 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP2Name0 = New System.Windows.Forms.TextBox()
        Me.TBEntranceOP1Name0 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TBEntranceName10 = New System.Windows.Forms.TextBox()
        Me.TBEntranceName11 = New System.Windows.Forms.TextBox()
        Me.TBEntranceName12 = New System.Windows.Forms.TextBox()
        Me.TBEntranceName13 = New System.Windows.Forms.TextBox()
        Me.TBEntranceName14 = New System.Windows.Forms.TextBox()
        Me.TBEntranceName15 = New System.Windows.Forms.TextBox()
        Me.LaEntranceNames = New System.Windows.Forms.Label()
        Me.TBEntranceName0 = New System.Windows.Forms.TextBox()
        Me.TBEntranceName9 = New System.Windows.Forms.TextBox()
        Me.TBEntranceName1 = New System.Windows.Forms.TextBox()
        Me.TBEntranceName8 = New System.Windows.Forms.TextBox()
        Me.TBEntranceName2 = New System.Windows.Forms.TextBox()
        Me.TBEntranceName7 = New System.Windows.Forms.TextBox()
        Me.TBEntranceName3 = New System.Windows.Forms.TextBox()
        Me.TBEntranceName6 = New System.Windows.Forms.TextBox()
        Me.TBEntranceName4 = New System.Windows.Forms.TextBox()
        Me.TBEntranceName5 = New System.Windows.Forms.TextBox()
        Me.TabScreens = New System.Windows.Forms.TabPage()
        Me.BuRemoveDB = New System.Windows.Forms.Button()
        Me.ProgBarLogo = New System.Windows.Forms.ProgressBar()
        Me.CBHome = New System.Windows.Forms.CheckBox()
        Me.TBColumns = New System.Windows.Forms.TextBox()
        Me.TBPages = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TBLogoBytes = New System.Windows.Forms.TextBox()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.BuUploadLogo = New System.Windows.Forms.Button()
        Me.BuDowloadLogo = New System.Windows.Forms.Button()
        Me.CBErase = New System.Windows.Forms.CheckBox()
        Me.CBPaint = New System.Windows.Forms.CheckBox()
        Me.CBLogoTextSmall = New System.Windows.Forms.CheckBox()
        Me.PBSelectVertical = New System.Windows.Forms.PictureBox()
        Me.PBSelectHorizontal = New System.Windows.Forms.PictureBox()
        Me.CBLogoText = New System.Windows.Forms.CheckBox()
        Me.CBEBox = New System.Windows.Forms.CheckBox()
        Me.CBBox = New System.Windows.Forms.CheckBox()
        Me.BuClear = New System.Windows.Forms.Button()
        Me.BuLogoInvert = New System.Windows.Forms.Button()
        Me.BuImageDown = New System.Windows.Forms.Button()
        Me.BuImageRight = New System.Windows.Forms.Button()
        Me.BuImageLeft = New System.Windows.Forms.Button()
        Me.BuImageUp = New System.Windows.Forms.Button()
        Me.BuLogo1Import = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.datOpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.datSaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.infoToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.serialTimer = New System.Windows.Forms.Timer(Me.components)
        Me.updateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.backgroundTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.xmlSaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.xmlOpenDialog = New System.Windows.Forms.OpenFileDialog()
        Me.ImageOpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TimerServer = New System.Windows.Forms.Timer(Me.components)
        Me.LaDebugWindow = New System.Windows.Forms.TextBox()
        Me.mainVXMenuStrip.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.mainTabPage.SuspendLayout()
        CType(Me.PBFenmenex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.commGroupBox.SuspendLayout()
        CType(Me.offlinePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.onlinePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GBBER.SuspendLayout()
        Me.GBServer.SuspendLayout()
        Me.InfoGroupBox.SuspendLayout()
        Me.signalStrengthGroupBox.SuspendLayout()
        CType(Me.mobilePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.settingsTabPage.SuspendLayout()
        Me.GBAutoTime.SuspendLayout()
        CType(Me.NUDTimeZone, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TBGroupBox.SuspendLayout()
        Me.generalSettingsGroupBox.SuspendLayout()
        CType(Me.NUDDoorID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDEID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDSID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDisplaySwitch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTMFTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MicNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpeakerNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpeechBoardVolumeNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.modesGroupBox.SuspendLayout()
        Me.timesGroupBox.SuspendLayout()
        CType(Me.NUDDelayCall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.auxTime2NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.relayTimeNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.callTimeNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.autoDialNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.divertTimeNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.auxTimeNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.timebandsTabPage.SuspendLayout()
        Me.GBAccessLevels.SuspendLayout()
        Me.GBACcessLevelNames.SuspendLayout()
        Me.GBACCESS.SuspendLayout()
        Me.GBFATB.SuspendLayout()
        Me.TBHolidays.SuspendLayout()
        Me.callSetupTabPage.SuspendLayout()
        CType(Me.DTNumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTNumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTNumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTNumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTNumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTNumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTNumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTNumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTNumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTNumericUpDown0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.TBNumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBNumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBNumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBNumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBNumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBNumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBNumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBNumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBNumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBNumericUpDown0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.callSetupTabPage2.SuspendLayout()
        CType(Me.NUDDivertTo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_DND4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_DND3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_DND2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_DND1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_DND0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDivertTo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDivertTo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDivertTo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDivertTo0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dialToOpenTabPage.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GBTempDTOs.SuspendLayout()
        CType(Me.NUDTempDTOHr4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDTempDTOHr3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDTempDTOHr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDTempDTOHr1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDTempDTOHr0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTOAL9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTOAL8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTOAL7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTOAL6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTOAL5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTOAL4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTOAL3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTOAL2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTOAL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTOAL0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dialToOpen2TabPage.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.NUDDTO2AL9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTO2AL8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTO2AL7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTO2AL6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTO2AL5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTO2AL4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTO2AL3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTO2AL2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTO2AL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTO2AL0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dialToOpen3TabPage.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.NUDDTO3AL9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTO3AL8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTO3AL7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTO3AL6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTO3AL5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTO3AL4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTO3AL3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTO3AL2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTO3AL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDTO3AL0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProxTabPage.SuspendLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBBatchFobs.SuspendLayout()
        CType(Me.NUDBatchFob, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDFOBAL9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDFOBAL8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDFOBAL7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDFOBAL6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDFOBAL5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDFOBAL4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDFOBAL3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDFOBAL2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDFOBAL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDFOBAL0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.CodesTabPage.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDTEMPCODEHr4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDTEMPCODEHr3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDTEMPCODEHr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDTEMPCODEHr1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDTEMPCODEHr0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDCODEAL9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDCODEAL8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDCODEAL7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDCODEAL6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDCODEAL5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDCODEAL4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDCODEAL3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDCODEAL2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDCODEAL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDCODEAL0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.TabEvents.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TabEntrances.SuspendLayout()
        Me.TabScreens.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBSelectVertical, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBSelectHorizontal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainVXMenuStrip
        '
        Me.mainVXMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenuItem, Me.DataMenuItem, Me.SortMenuItem, Me.LanguageToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.mainVXMenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.mainVXMenuStrip.Name = "mainVXMenuStrip"
        Me.mainVXMenuStrip.Size = New System.Drawing.Size(820, 24)
        Me.mainVXMenuStrip.TabIndex = 0
        Me.mainVXMenuStrip.Text = "MenuStrip1"
        '
        'FileMenuItem
        '
        Me.FileMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewMenuItem, Me.OpenMenuItem, Me.OpenRecentToolStripMenuItem, Me.SaveMenuItem, Me.SaveAsMenuItem, Me.ImportToolStripMenuItem, Me.ExportToolStripMenuItem, Me.datCloudMenuItem, Me.PrintMenuItem, Me.UpdateFirewareToolStripMenuItem, Me.UpdateVoiceFilesToolStripMenuItem, Me.mnuLoadVoLTEFile, Me.TestModeToolStripMenuItem, Me.ExitMenuItem})
        Me.FileMenuItem.Name = "FileMenuItem"
        Me.FileMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileMenuItem.Text = "&File"
        '
        'NewMenuItem
        '
        Me.NewMenuItem.Name = "NewMenuItem"
        Me.NewMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.NewMenuItem.Text = "New"
        '
        'OpenMenuItem
        '
        Me.OpenMenuItem.Name = "OpenMenuItem"
        Me.OpenMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.OpenMenuItem.Text = "Open"
        '
        'OpenRecentToolStripMenuItem
        '
        Me.OpenRecentToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOR1, Me.mnuOR2, Me.mnuOR3, Me.mnuOR4, Me.mnuOR5})
        Me.OpenRecentToolStripMenuItem.Name = "OpenRecentToolStripMenuItem"
        Me.OpenRecentToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.OpenRecentToolStripMenuItem.Text = "Open Recent"
        '
        'mnuOR1
        '
        Me.mnuOR1.Name = "mnuOR1"
        Me.mnuOR1.Size = New System.Drawing.Size(83, 22)
        Me.mnuOR1.Text = "1."
        '
        'mnuOR2
        '
        Me.mnuOR2.Name = "mnuOR2"
        Me.mnuOR2.Size = New System.Drawing.Size(83, 22)
        Me.mnuOR2.Text = "2."
        '
        'mnuOR3
        '
        Me.mnuOR3.Name = "mnuOR3"
        Me.mnuOR3.Size = New System.Drawing.Size(83, 22)
        Me.mnuOR3.Text = "3."
        '
        'mnuOR4
        '
        Me.mnuOR4.Name = "mnuOR4"
        Me.mnuOR4.Size = New System.Drawing.Size(83, 22)
        Me.mnuOR4.Text = "4."
        '
        'mnuOR5
        '
        Me.mnuOR5.Name = "mnuOR5"
        Me.mnuOR5.Size = New System.Drawing.Size(83, 22)
        Me.mnuOR5.Text = "5."
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Name = "SaveMenuItem"
        Me.SaveMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.SaveMenuItem.Text = "Save"
        '
        'SaveAsMenuItem
        '
        Me.SaveAsMenuItem.Name = "SaveAsMenuItem"
        Me.SaveAsMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.SaveAsMenuItem.Text = "Save As"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportOldDatFileToolStripMenuItem1, Me.ImportCallsFromExcelToolStripMenuItem, Me.ImportDTOFromExcelToolStripMenuItem1, Me.ImportDTO2FromExcelToolStripMenuItem, Me.ImportDTO3FromExcelToolStripMenuItem, Me.ImportProxFromExcelToolStripMenuItem, Me.ImportCodesFromExcelToolStripMenuItem})
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ImportToolStripMenuItem.Text = "Import"
        '
        'ImportOldDatFileToolStripMenuItem1
        '
        Me.ImportOldDatFileToolStripMenuItem1.Name = "ImportOldDatFileToolStripMenuItem1"
        Me.ImportOldDatFileToolStripMenuItem1.Size = New System.Drawing.Size(206, 22)
        Me.ImportOldDatFileToolStripMenuItem1.Text = "Import Old Dat File"
        '
        'ImportCallsFromExcelToolStripMenuItem
        '
        Me.ImportCallsFromExcelToolStripMenuItem.Name = "ImportCallsFromExcelToolStripMenuItem"
        Me.ImportCallsFromExcelToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.ImportCallsFromExcelToolStripMenuItem.Text = "Import Calls From Excel"
        '
        'ImportDTOFromExcelToolStripMenuItem1
        '
        Me.ImportDTOFromExcelToolStripMenuItem1.Name = "ImportDTOFromExcelToolStripMenuItem1"
        Me.ImportDTOFromExcelToolStripMenuItem1.Size = New System.Drawing.Size(206, 22)
        Me.ImportDTOFromExcelToolStripMenuItem1.Text = "Import DTO From Excel"
        '
        'ImportDTO2FromExcelToolStripMenuItem
        '
        Me.ImportDTO2FromExcelToolStripMenuItem.Name = "ImportDTO2FromExcelToolStripMenuItem"
        Me.ImportDTO2FromExcelToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.ImportDTO2FromExcelToolStripMenuItem.Text = "Import DTO 2 from Excel"
        '
        'ImportDTO3FromExcelToolStripMenuItem
        '
        Me.ImportDTO3FromExcelToolStripMenuItem.Name = "ImportDTO3FromExcelToolStripMenuItem"
        Me.ImportDTO3FromExcelToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.ImportDTO3FromExcelToolStripMenuItem.Text = "Import DTO 3 from Excel"
        '
        'ImportProxFromExcelToolStripMenuItem
        '
        Me.ImportProxFromExcelToolStripMenuItem.Name = "ImportProxFromExcelToolStripMenuItem"
        Me.ImportProxFromExcelToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.ImportProxFromExcelToolStripMenuItem.Text = "Import Prox From Excel"
        '
        'ImportCodesFromExcelToolStripMenuItem
        '
        Me.ImportCodesFromExcelToolStripMenuItem.Name = "ImportCodesFromExcelToolStripMenuItem"
        Me.ImportCodesFromExcelToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.ImportCodesFromExcelToolStripMenuItem.Text = "Import Codes From Excel"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportCallsToExcelToolStripMenuItem, Me.ExportDTOToExcelToolStripMenuItem1, Me.ExportDTO2ToExcelToolStripMenuItem, Me.ExportDTO3ToExcelToolStripMenuItem, Me.ExportProxToExcelToolStripMenuItem, Me.ExportCodesToExcelToolStripMenuItem})
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ExportToolStripMenuItem.Text = "Export"
        '
        'ExportCallsToExcelToolStripMenuItem
        '
        Me.ExportCallsToExcelToolStripMenuItem.Name = "ExportCallsToExcelToolStripMenuItem"
        Me.ExportCallsToExcelToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ExportCallsToExcelToolStripMenuItem.Text = "Export Calls To Excel"
        '
        'ExportDTOToExcelToolStripMenuItem1
        '
        Me.ExportDTOToExcelToolStripMenuItem1.Name = "ExportDTOToExcelToolStripMenuItem1"
        Me.ExportDTOToExcelToolStripMenuItem1.Size = New System.Drawing.Size(188, 22)
        Me.ExportDTOToExcelToolStripMenuItem1.Text = "Export DTO To Excel"
        '
        'ExportDTO2ToExcelToolStripMenuItem
        '
        Me.ExportDTO2ToExcelToolStripMenuItem.Name = "ExportDTO2ToExcelToolStripMenuItem"
        Me.ExportDTO2ToExcelToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ExportDTO2ToExcelToolStripMenuItem.Text = "Export DTO 2 To Excel"
        '
        'ExportDTO3ToExcelToolStripMenuItem
        '
        Me.ExportDTO3ToExcelToolStripMenuItem.Name = "ExportDTO3ToExcelToolStripMenuItem"
        Me.ExportDTO3ToExcelToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ExportDTO3ToExcelToolStripMenuItem.Text = "Export DTO 3 To Excel"
        '
        'ExportProxToExcelToolStripMenuItem
        '
        Me.ExportProxToExcelToolStripMenuItem.Name = "ExportProxToExcelToolStripMenuItem"
        Me.ExportProxToExcelToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ExportProxToExcelToolStripMenuItem.Text = "Export Prox To Excel"
        '
        'ExportCodesToExcelToolStripMenuItem
        '
        Me.ExportCodesToExcelToolStripMenuItem.Name = "ExportCodesToExcelToolStripMenuItem"
        Me.ExportCodesToExcelToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ExportCodesToExcelToolStripMenuItem.Text = "Export Codes To Excel"
        '
        'datCloudMenuItem
        '
        Me.datCloudMenuItem.Name = "datCloudMenuItem"
        Me.datCloudMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.datCloudMenuItem.Text = "TESThttps"
        '
        'PrintMenuItem
        '
        Me.PrintMenuItem.Name = "PrintMenuItem"
        Me.PrintMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.PrintMenuItem.Text = "Print"
        '
        'UpdateFirewareToolStripMenuItem
        '
        Me.UpdateFirewareToolStripMenuItem.Name = "UpdateFirewareToolStripMenuItem"
        Me.UpdateFirewareToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.UpdateFirewareToolStripMenuItem.Text = "Update Firmware"
        '
        'UpdateVoiceFilesToolStripMenuItem
        '
        Me.UpdateVoiceFilesToolStripMenuItem.Name = "UpdateVoiceFilesToolStripMenuItem"
        Me.UpdateVoiceFilesToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.UpdateVoiceFilesToolStripMenuItem.Text = "Update Voice Files"
        '
        'mnuLoadVoLTEFile
        '
        Me.mnuLoadVoLTEFile.Name = "mnuLoadVoLTEFile"
        Me.mnuLoadVoLTEFile.Size = New System.Drawing.Size(169, 22)
        Me.mnuLoadVoLTEFile.Text = "VoLTE Files"
        '
        'TestModeToolStripMenuItem
        '
        Me.TestModeToolStripMenuItem.Name = "TestModeToolStripMenuItem"
        Me.TestModeToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.TestModeToolStripMenuItem.Text = "Test Mode"
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Name = "ExitMenuItem"
        Me.ExitMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ExitMenuItem.Text = "Exit"
        '
        'DataMenuItem
        '
        Me.DataMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UploadMenuItem, Me.DownloadMenuItem, Me.SpeedToolStripMenuItem})
        Me.DataMenuItem.Name = "DataMenuItem"
        Me.DataMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.DataMenuItem.Text = "&Data"
        '
        'UploadMenuItem
        '
        Me.UploadMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UploadAllMenuItem, Me.UploadSettingsMenuItem, Me.UploadCallsMenuItem, Me.UploadCallInRangeToolStripMenuItem, Me.UploadDialToOpenMenuItem, Me.UploadDialToOpen2MenuItem, Me.UploadDialToOpen3MenuItem, Me.UploadProximityKeysToolStripMenuItem, Me.UploadCodesToolStripMenuItem, Me.ClearATToolStripMenuItem})
        Me.UploadMenuItem.Name = "UploadMenuItem"
        Me.UploadMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.UploadMenuItem.Text = "Upload"
        '
        'UploadAllMenuItem
        '
        Me.UploadAllMenuItem.Name = "UploadAllMenuItem"
        Me.UploadAllMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.UploadAllMenuItem.Text = "Upload All"
        '
        'UploadSettingsMenuItem
        '
        Me.UploadSettingsMenuItem.Name = "UploadSettingsMenuItem"
        Me.UploadSettingsMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.UploadSettingsMenuItem.Text = "Upload Settings"
        '
        'UploadCallsMenuItem
        '
        Me.UploadCallsMenuItem.Name = "UploadCallsMenuItem"
        Me.UploadCallsMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.UploadCallsMenuItem.Text = "Upload All Calls"
        '
        'UploadCallInRangeToolStripMenuItem
        '
        Me.UploadCallInRangeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FromToolStripMenuItem, Me.ToToolStripMenuItem, Me.StartToolStripMenuItem})
        Me.UploadCallInRangeToolStripMenuItem.Name = "UploadCallInRangeToolStripMenuItem"
        Me.UploadCallInRangeToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.UploadCallInRangeToolStripMenuItem.Text = "Upload Call in Range"
        '
        'FromToolStripMenuItem
        '
        Me.FromToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripComboBoxFromRange})
        Me.FromToolStripMenuItem.Name = "FromToolStripMenuItem"
        Me.FromToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.FromToolStripMenuItem.Text = "From"
        '
        'ToolStripComboBoxFromRange
        '
        Me.ToolStripComboBoxFromRange.Name = "ToolStripComboBoxFromRange"
        Me.ToolStripComboBoxFromRange.Size = New System.Drawing.Size(121, 23)
        '
        'ToToolStripMenuItem
        '
        Me.ToToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripComboBoxTooRange})
        Me.ToToolStripMenuItem.Name = "ToToolStripMenuItem"
        Me.ToToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.ToToolStripMenuItem.Text = "To"
        '
        'ToolStripComboBoxTooRange
        '
        Me.ToolStripComboBoxTooRange.Name = "ToolStripComboBoxTooRange"
        Me.ToolStripComboBoxTooRange.Size = New System.Drawing.Size(121, 23)
        '
        'StartToolStripMenuItem
        '
        Me.StartToolStripMenuItem.Name = "StartToolStripMenuItem"
        Me.StartToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.StartToolStripMenuItem.Text = "Start"
        '
        'UploadDialToOpenMenuItem
        '
        Me.UploadDialToOpenMenuItem.Name = "UploadDialToOpenMenuItem"
        Me.UploadDialToOpenMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.UploadDialToOpenMenuItem.Text = "Upload Dial To Opens"
        '
        'UploadDialToOpen2MenuItem
        '
        Me.UploadDialToOpen2MenuItem.Name = "UploadDialToOpen2MenuItem"
        Me.UploadDialToOpen2MenuItem.Size = New System.Drawing.Size(197, 22)
        Me.UploadDialToOpen2MenuItem.Text = "Upload Dial To Opens 2"
        '
        'UploadDialToOpen3MenuItem
        '
        Me.UploadDialToOpen3MenuItem.Name = "UploadDialToOpen3MenuItem"
        Me.UploadDialToOpen3MenuItem.Size = New System.Drawing.Size(197, 22)
        Me.UploadDialToOpen3MenuItem.Text = "Upload DialTo Opens 3"
        '
        'UploadProximityKeysToolStripMenuItem
        '
        Me.UploadProximityKeysToolStripMenuItem.Name = "UploadProximityKeysToolStripMenuItem"
        Me.UploadProximityKeysToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.UploadProximityKeysToolStripMenuItem.Text = "Upload Proximity keys"
        '
        'UploadCodesToolStripMenuItem
        '
        Me.UploadCodesToolStripMenuItem.Name = "UploadCodesToolStripMenuItem"
        Me.UploadCodesToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.UploadCodesToolStripMenuItem.Text = "Upload Codes"
        '
        'ClearATToolStripMenuItem
        '
        Me.ClearATToolStripMenuItem.Name = "ClearATToolStripMenuItem"
        Me.ClearATToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.ClearATToolStripMenuItem.Text = "Clear AT1, AT2 && AT3"
        '
        'DownloadMenuItem
        '
        Me.DownloadMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DownloadAllMenuItem, Me.DownloadSettingsMenuItem, Me.DownloadCallsMenuItem1, Me.DownloadDialToOpensMenuItem, Me.DownloadDialToOpens2MenuItem, Me.DownloadDialToOpens3MenuItem, Me.DownloadProximityKeysToolStripMenuItem, Me.DownloadCodesToolStripMenuItem, Me.mnuDownloadEvents})
        Me.DownloadMenuItem.Name = "DownloadMenuItem"
        Me.DownloadMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.DownloadMenuItem.Text = "Download"
        '
        'DownloadAllMenuItem
        '
        Me.DownloadAllMenuItem.Name = "DownloadAllMenuItem"
        Me.DownloadAllMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.DownloadAllMenuItem.Text = "Download All"
        '
        'DownloadSettingsMenuItem
        '
        Me.DownloadSettingsMenuItem.Name = "DownloadSettingsMenuItem"
        Me.DownloadSettingsMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.DownloadSettingsMenuItem.Text = "Download Settings"
        '
        'DownloadCallsMenuItem1
        '
        Me.DownloadCallsMenuItem1.Name = "DownloadCallsMenuItem1"
        Me.DownloadCallsMenuItem1.Size = New System.Drawing.Size(213, 22)
        Me.DownloadCallsMenuItem1.Text = "Download Calls"
        '
        'DownloadDialToOpensMenuItem
        '
        Me.DownloadDialToOpensMenuItem.Name = "DownloadDialToOpensMenuItem"
        Me.DownloadDialToOpensMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.DownloadDialToOpensMenuItem.Text = "Download Dial To Opens"
        '
        'DownloadDialToOpens2MenuItem
        '
        Me.DownloadDialToOpens2MenuItem.Name = "DownloadDialToOpens2MenuItem"
        Me.DownloadDialToOpens2MenuItem.Size = New System.Drawing.Size(213, 22)
        Me.DownloadDialToOpens2MenuItem.Text = "Download Dial To Opens 2"
        '
        'DownloadDialToOpens3MenuItem
        '
        Me.DownloadDialToOpens3MenuItem.Name = "DownloadDialToOpens3MenuItem"
        Me.DownloadDialToOpens3MenuItem.Size = New System.Drawing.Size(213, 22)
        Me.DownloadDialToOpens3MenuItem.Text = "Download Dial To Opens 3"
        '
        'DownloadProximityKeysToolStripMenuItem
        '
        Me.DownloadProximityKeysToolStripMenuItem.Name = "DownloadProximityKeysToolStripMenuItem"
        Me.DownloadProximityKeysToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.DownloadProximityKeysToolStripMenuItem.Text = "Download Proximity Keys"
        '
        'DownloadCodesToolStripMenuItem
        '
        Me.DownloadCodesToolStripMenuItem.Name = "DownloadCodesToolStripMenuItem"
        Me.DownloadCodesToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.DownloadCodesToolStripMenuItem.Text = "Download Codes"
        '
        'mnuDownloadEvents
        '
        Me.mnuDownloadEvents.Name = "mnuDownloadEvents"
        Me.mnuDownloadEvents.Size = New System.Drawing.Size(213, 22)
        Me.mnuDownloadEvents.Text = "Download Events"
        '
        'SpeedToolStripMenuItem
        '
        Me.SpeedToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ULSpeedNormal, Me.ULSpeedSlow})
        Me.SpeedToolStripMenuItem.Name = "SpeedToolStripMenuItem"
        Me.SpeedToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.SpeedToolStripMenuItem.Text = "Speed"
        '
        'ULSpeedNormal
        '
        Me.ULSpeedNormal.Checked = True
        Me.ULSpeedNormal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ULSpeedNormal.Name = "ULSpeedNormal"
        Me.ULSpeedNormal.Size = New System.Drawing.Size(114, 22)
        Me.ULSpeedNormal.Text = "Normal"
        '
        'ULSpeedSlow
        '
        Me.ULSpeedSlow.Name = "ULSpeedSlow"
        Me.ULSpeedSlow.Size = New System.Drawing.Size(114, 22)
        Me.ULSpeedSlow.Text = "Slow"
        '
        'SortMenuItem
        '
        Me.SortMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ByApartmentNoMenuItem, Me.ByNameMenuItem})
        Me.SortMenuItem.Name = "SortMenuItem"
        Me.SortMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.SortMenuItem.Text = "Sort"
        '
        'ByApartmentNoMenuItem
        '
        Me.ByApartmentNoMenuItem.Name = "ByApartmentNoMenuItem"
        Me.ByApartmentNoMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ByApartmentNoMenuItem.Text = "By Apartment No."
        '
        'ByNameMenuItem
        '
        Me.ByNameMenuItem.Name = "ByNameMenuItem"
        Me.ByNameMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ByNameMenuItem.Text = "By name"
        '
        'LanguageToolStripMenuItem
        '
        Me.LanguageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnglishToolStripMenuItem, Me.ItalianoToolStripMenuItem, Me.NetherlandsToolStripMenuItem, Me.FrenchToolStripMenuItem})
        Me.LanguageToolStripMenuItem.Name = "LanguageToolStripMenuItem"
        Me.LanguageToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.LanguageToolStripMenuItem.Text = "Language"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Checked = True
        Me.EnglishToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.EnglishToolStripMenuItem.Text = "English"
        '
        'ItalianoToolStripMenuItem
        '
        Me.ItalianoToolStripMenuItem.Name = "ItalianoToolStripMenuItem"
        Me.ItalianoToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.ItalianoToolStripMenuItem.Text = "Italiano"
        '
        'NetherlandsToolStripMenuItem
        '
        Me.NetherlandsToolStripMenuItem.Name = "NetherlandsToolStripMenuItem"
        Me.NetherlandsToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.NetherlandsToolStripMenuItem.Text = "Nederlands"
        Me.NetherlandsToolStripMenuItem.Visible = False
        '
        'FrenchToolStripMenuItem
        '
        Me.FrenchToolStripMenuItem.Name = "FrenchToolStripMenuItem"
        Me.FrenchToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.FrenchToolStripMenuItem.Text = "Français"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'FToolStripMenuItem
        '
        Me.FToolStripMenuItem.Name = "FToolStripMenuItem"
        Me.FToolStripMenuItem.Size = New System.Drawing.Size(32, 19)
        '
        'CallSetupToolStripMenuItem
        '
        Me.CallSetupToolStripMenuItem.Name = "CallSetupToolStripMenuItem"
        Me.CallSetupToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CallSetupToolStripMenuItem.Text = "Call Setup List"
        '
        'DialToOpenListToolStripMenuItem
        '
        Me.DialToOpenListToolStripMenuItem.Name = "DialToOpenListToolStripMenuItem"
        Me.DialToOpenListToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.DialToOpenListToolStripMenuItem.Text = "Dial To Open List"
        '
        'LogToolStripMenuItem
        '
        Me.LogToolStripMenuItem.Name = "LogToolStripMenuItem"
        Me.LogToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.LogToolStripMenuItem.Text = "Log"
        '
        'VXSerialPort
        '
        Me.VXSerialPort.BaudRate = 115200
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.mainTabPage)
        Me.TabPage1.Controls.Add(Me.settingsTabPage)
        Me.TabPage1.Controls.Add(Me.timebandsTabPage)
        Me.TabPage1.Controls.Add(Me.TBHolidays)
        Me.TabPage1.Controls.Add(Me.callSetupTabPage)
        Me.TabPage1.Controls.Add(Me.callSetupTabPage2)
        Me.TabPage1.Controls.Add(Me.dialToOpenTabPage)
        Me.TabPage1.Controls.Add(Me.dialToOpen2TabPage)
        Me.TabPage1.Controls.Add(Me.dialToOpen3TabPage)
        Me.TabPage1.Controls.Add(Me.ProxTabPage)
        Me.TabPage1.Controls.Add(Me.CodesTabPage)
        Me.TabPage1.Controls.Add(Me.TabEvents)
        Me.TabPage1.Controls.Add(Me.TabEntrances)
        Me.TabPage1.Controls.Add(Me.TabScreens)
        Me.TabPage1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPage1.Location = New System.Drawing.Point(0, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.SelectedIndex = 0
        Me.TabPage1.Size = New System.Drawing.Size(820, 627)
        Me.TabPage1.TabIndex = 0
        '
        'mainTabPage
        '
        Me.mainTabPage.BackColor = System.Drawing.Color.White
        Me.mainTabPage.Controls.Add(Me.LaDebugWindow)
        Me.mainTabPage.Controls.Add(Me.PBFenmenex)
        Me.mainTabPage.Controls.Add(Me.commGroupBox)
        Me.mainTabPage.Controls.Add(Me.GroupBox2)
        Me.mainTabPage.Controls.Add(Me.GBBER)
        Me.mainTabPage.Controls.Add(Me.GBServer)
        Me.mainTabPage.Controls.Add(Me.InfoGroupBox)
        Me.mainTabPage.Controls.Add(Me.signalStrengthGroupBox)
        Me.mainTabPage.Controls.Add(Me.mobileDisplayTextBox)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabelE)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabelD)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabelC)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabelB)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabel0)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabelA)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabel9)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabel8)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabel7)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabel6)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabel5)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabel4)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabel3)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabel2)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabel1)
        Me.mainTabPage.Controls.Add(Me.mobilePictureBox)
        Me.mainTabPage.Location = New System.Drawing.Point(4, 22)
        Me.mainTabPage.Name = "mainTabPage"
        Me.mainTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.mainTabPage.Size = New System.Drawing.Size(812, 601)
        Me.mainTabPage.TabIndex = 0
        Me.mainTabPage.Text = "MAIN"
        '
        'PBFenmenex
        '
        Me.PBFenmenex.Image = My.Resources.Resources.ZENNONIA
        Me.PBFenmenex.Location = New System.Drawing.Point(560, 201)
        Me.PBFenmenex.Name = "PBFenmenex"
        Me.PBFenmenex.Size = New System.Drawing.Size(94, 44)
        Me.PBFenmenex.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PBFenmenex.TabIndex = 24
        Me.PBFenmenex.TabStop = False
        '
        'commGroupBox
        '
        Me.commGroupBox.Controls.Add(Me.LaBaud)
        Me.commGroupBox.Controls.Add(Me.PanelTypeLabel)
        Me.commGroupBox.Controls.Add(Me.offlinePictureBox)
        Me.commGroupBox.Controls.Add(Me.onlinePictureBox)
        Me.commGroupBox.Controls.Add(Me.commStatusLabel)
        Me.commGroupBox.Controls.Add(Me.commDetectButton)
        Me.commGroupBox.Controls.Add(Me.commRefreshButton)
        Me.commGroupBox.Controls.Add(Me.portsComboBox)
        Me.commGroupBox.Location = New System.Drawing.Point(9, 201)
        Me.commGroupBox.Name = "commGroupBox"
        Me.commGroupBox.Size = New System.Drawing.Size(372, 98)
        Me.commGroupBox.TabIndex = 19
        Me.commGroupBox.TabStop = False
        Me.commGroupBox.Text = "Communication Port Setup"
        '
        'LaBaud
        '
        Me.LaBaud.Location = New System.Drawing.Point(287, 77)
        Me.LaBaud.Name = "LaBaud"
        Me.LaBaud.Size = New System.Drawing.Size(71, 16)
        Me.LaBaud.TabIndex = 7
        Me.LaBaud.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTypeLabel
        '
        Me.PanelTypeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelTypeLabel.Location = New System.Drawing.Point(7, 48)
        Me.PanelTypeLabel.Name = "PanelTypeLabel"
        Me.PanelTypeLabel.Size = New System.Drawing.Size(146, 38)
        Me.PanelTypeLabel.TabIndex = 6
        Me.PanelTypeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'offlinePictureBox
        '
        Me.offlinePictureBox.Image = CType(resources.GetObject("offlinePictureBox.Image"), System.Drawing.Image)
        Me.offlinePictureBox.Location = New System.Drawing.Point(296, 28)
    End Sub

End Class
