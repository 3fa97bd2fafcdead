' Rebuilds every visible caption of the main form in the language chosen from the language menu.
' adjustCulture picks a specific CultureInfo from whichever language item is checked and stores
' it, with a new ResourceManager, in the shared culture and RM fields. It then gives each menu
' item, button, label, group box, tab page and combo box a string looked up by key. Some captions
' depend on the device type and online status read from fVXSerial at the moment of the call, so
' they follow a later change only when the method runs again. Tab pages guarded by Contains are
' relabelled only while present, and the backlight and speaker combo boxes are refilled with their
' selection kept. Option Compare Text makes this file's string comparisons, such as the device
' type checks, ignore case.
Option Compare Text
Imports VB = Microsoft.VisualBasic
Imports Newtonsoft.Json
Imports System.Globalization
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Text
Imports System.Resources

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Safe to call repeatedly in the sense that every caption is overwritten and both combo boxes
    ''' are cleared before refilling, so a second call replaces entries rather than adding
    ''' duplicates.
    ''' </summary>
    Private Sub adjustCulture()
        ' Order matters when several language items are checked: French is tested first, then
        ' Dutch, then Italian, so French wins. With none of them checked the culture falls to
        ' en-GB, and EnglishToolStripMenuItem's own Checked state is never read here.
        If FrenchToolStripMenuItem.Checked Then
            culture = CultureInfo.CreateSpecificCulture("fr-FR")
        ElseIf NetherlandsToolStripMenuItem.Checked Then
            culture = CultureInfo.CreateSpecificCulture("nl-NL")
        ElseIf ItalianoToolStripMenuItem.Checked Then
            culture = CultureInfo.CreateSpecificCulture("it-IT")
        Else
            culture = CultureInfo.CreateSpecificCulture("en-GB")
        End If
        ' Looks up the "GardeRel.LangRes" resources in this assembly. GetString falls back to the
        ' neutral resources when the chosen culture lacks a key, and returns Nothing when no
        ' resource has the key at all.
        RM = New System.Resources.ResourceManager("GardeRel.LangRes", Me.GetType().Assembly) With {.IgnoreCase = True}
        ' The title is the localized product name, a space, and the four-part assembly version
        ' from My.Application.Info. A missing key gives Nothing, which VB string concatenation
        ' treats as an empty string, so the title would then start with the space.
        Me.Text = RM.GetString("FenmenexGSMIntercom", culture) + " " + My.Application.Info.Version.ToString
        FileMenuItem.Text = RM.GetString("mnuFile", culture)
        NewMenuItem.Text = RM.GetString("mnuNew", culture)
        OpenMenuItem.Text = RM.GetString("mnuOpen", culture)
        SaveMenuItem.Text = RM.GetString("mnuSave", culture)
        SaveAsMenuItem.Text = RM.GetString("mnuSaveAs", culture)
        PrintMenuItem.Text = RM.GetString("mnuPrint", culture)
        datCloudMenuItem.Text = RM.GetString("mnuDatCloud", culture)
        ExitMenuItem.Text = RM.GetString("mnuExit", culture)
        DataMenuItem.Text = RM.GetString("mnuData", culture)

        UpdateFirewareToolStripMenuItem.Text = RM.GetString("mnuFirmware", culture)
        UploadMenuItem.Text = RM.GetString("mnuUpload", culture)
        UploadAllMenuItem.Text = RM.GetString("mnuUploadAll", culture)
        UploadSettingsMenuItem.Text = RM.GetString("mnuUploadSettings", culture)
        UploadCallsMenuItem.Text = RM.GetString("mnuUploadCalls", culture)
        UploadCallInRangeToolStripMenuItem.Text = RM.GetString("mnuUploadCallsRange", culture)
        UploadDialToOpenMenuItem.Text = RM.GetString("mnuUploadDTO", culture)
        ' The three dial-to-open upload items share one resource key and differ only by the " 2"
        ' and " 3" suffixes appended after lookup, so translators supply one string for all three;
        ' the download items below follow the same pattern.
        UploadDialToOpen2MenuItem.Text = RM.GetString("mnuUploadDTO", culture) + " 2"
        UploadDialToOpen3MenuItem.Text = RM.GetString("mnuUploadDTO", culture) + " 3"
        ClearATToolStripMenuItem.Text = RM.GetString("mnuClearAT", culture)
        FromToolStripMenuItem.Text = RM.GetString("mnuFrom", culture)
        ToToolStripMenuItem.Text = RM.GetString("mnuTo", culture)
        StartToolStripMenuItem.Text = RM.GetString("mnuStart", culture)
        DownloadMenuItem.Text = RM.GetString("mnuDownload", culture)
        DownloadAllMenuItem.Text = RM.GetString("mnuDownloadAll", culture)
        DownloadCallsMenuItem1.Text = RM.GetString("mnuDownloadCalls", culture)
        DownloadSettingsMenuItem.Text = RM.GetString("mnuDownloadSettings", culture)
        DownloadDialToOpensMenuItem.Text = RM.GetString("mnuDownloadDTO", culture)
        DownloadDialToOpens2MenuItem.Text = RM.GetString("mnuDownloadDTO", culture) + " 2"
        DownloadDialToOpens3MenuItem.Text = RM.GetString("mnuDownloadDTO", culture) + " 3"
        mnuDownloadEvents.Text = RM.GetString("mnuDownloadEvents", culture)
        SortMenuItem.Text = RM.GetString("mnuSort", culture)
        ByApartmentNoMenuItem.Text = RM.GetString("mnuByAptNo", culture)
        ByNameMenuItem.Text = RM.GetString("mnuByName", culture)
        ' Only the Language menu and its English item get captions from resources here; the
        ' French, Dutch and Italian items are not assigned in this method and keep whatever text
        ' they already have.
        LanguageToolStripMenuItem.Text = RM.GetString("Language", culture)
        EnglishToolStripMenuItem.Text = RM.GetString("English", culture)

        AboutToolStripMenuItem.Text = RM.GetString("mnuAbout", culture)
        SpeedToolStripMenuItem.Text = RM.GetString("Speed", culture)
        ULSpeedNormal.Text = RM.GetString("Normal", culture)
        ULSpeedSlow.Text = RM.GetString("Slow", culture)
        mnuLoadVoLTEFile.Text = RM.GetString("VoLTEFiles", culture)
        TestModeToolStripMenuItem.Text = RM.GetString("TestMode", culture)
        OpenRecentToolStripMenuItem.Text = RM.GetString("OpenRecent", culture)
        DownloadProximityKeysToolStripMenuItem.Text = RM.GetString("Dproximity", culture)
        DownloadCodesToolStripMenuItem.Text = RM.GetString("DCodes", culture)
        UploadProximityKeysToolStripMenuItem.Text = RM.GetString("Uproximity", culture)
        UploadCodesToolStripMenuItem.Text = RM.GetString("UCodes", culture)
        UpdateVoiceFilesToolStripMenuItem.Text = RM.GetString("UpdateVoiceFiles", culture)

        ' import excel

        ImportToolStripMenuItem.Text = RM.GetString("import", culture)
        ImportCallsFromExcelToolStripMenuItem.Text = RM.GetString("importCalls", culture)
        ImportCodesFromExcelToolStripMenuItem.Text = RM.GetString("importCodes", culture)
        ImportDTO2FromExcelToolStripMenuItem.Text = RM.GetString("importDTO2", culture)
        ImportDTO3FromExcelToolStripMenuItem.Text = RM.GetString("importDTO3", culture)
        ImportDTOFromExcelToolStripMenuItem1.Text = RM.GetString("importDTO", culture)
        ImportProxFromExcelToolStripMenuItem.Text = RM.GetString("importProx", culture)
        ImportOldDatFileToolStripMenuItem1.Text = RM.GetString("importOldDat", culture)
        ' export excel
        ExportToolStripMenuItem.Text = RM.GetString("export", culture)
        ExportCallsToExcelToolStripMenuItem.Text = RM.GetString("exportCalls", culture)
        ExportCodesToExcelToolStripMenuItem.Text = RM.GetString("exportCodes", culture)
        ExportDTO2ToExcelToolStripMenuItem.Text = RM.GetString("exportDTO2", culture)
        ExportDTO3ToExcelToolStripMenuItem.Text = RM.GetString("exportDTO3", culture)
        ExportDTOToExcelToolStripMenuItem1.Text = RM.GetString("exportDTO", culture)
        ExportProxToExcelToolStripMenuItem.Text = RM.GetString("exportProx", culture)


        signalStrengthGroupBox.Text = RM.GetString("SignalStrength", culture)
        SigButton.Text = RM.GetString("Update", culture)

        BalanceButton.Text = RM.GetString("CheckBalance", culture)
        firmwareButton.Text = RM.GetString("CheckFirmware", culture)
        commGroupBox.Text = RM.GetString("CommunicationPortSetup", culture)
        commRefreshButton.Text = RM.GetString("RefreshList", culture)
        commDetectButton.Text = RM.GetString("AutoDetect", culture)
        commStatusLabel.Text = RM.GetString("Status", culture)

        ' The status label shows the online or offline word in upper case via UCase, chosen from
        ' fVXSerial.OnlineStatus as it stands during this call.
        If fVXSerial.OnlineStatus Then
            ToolStripStatusLabel.Text = UCase(RM.GetString("OnLine", culture))
        Else
            ToolStripStatusLabel.Text = UCase(RM.GetString("OffLine", culture))
        End If
        LaPrimNICRefresh.Text = RM.GetString("REFRESH", culture)
        BUConnectAsServer.Text = RM.GetString("RunServer", culture)
        BuClearPending.Text = RM.GetString("ClearPending", culture)
        BuDisconnect.Text = RM.GetString("StopServer", culture)

        BuCheckTime.Text = RM.GetString("CheckTime", culture)
        BuSetTime.Text = RM.GetString("SetTime", culture)
        GBServer.Text = RM.GetString("ServerSetup", culture)
        LaPort.Text = RM.GetString("PORT", culture)
        LaPubIp.Text = RM.GetString("PUBLICIP", culture)
        LaLANIP.Text = RM.GetString("LANIP", culture)
        ' TabPages.Item(key) finds a page by its Name string and returns Nothing when no page has
        ' that name. The main and settings pages, and TabEvents and TabEntrances further down, are
        ' relabelled without a Contains check, so they must always be in the tab control or the
        ' .Text assignment throws.
        TabPage1.TabPages.Item("mainTabPage").Text = UCase(RM.GetString("Main", culture))
        TabPage1.TabPages.Item("settingsTabPage").Text = UCase(RM.GetString("Settings", culture))


        ' Optional pages are checked with Contains against the page field, then looked up by a
        ' string key. The field's Name property must equal that key, or the lookup returns Nothing
        ' even though Contains is True.
        If TabPage1.TabPages.Contains(callSetupTabPage) Then
            TabPage1.TabPages.Item("callSetupTabPage").Text = UCase(RM.GetString("CallSetup", culture))
        End If
        If TabPage1.TabPages.Contains(callSetupTabPage2) Then
            TabPage1.TabPages.Item("callSetupTabPage2").Text = UCase(RM.GetString("CallSetup", culture))
        End If

        If TabPage1.TabPages.Contains(dialToOpenTabPage) Then
            TabPage1.TabPages.Item("dialToOpenTabPage").Text = UCase(RM.GetString("DialToOpen", culture))
        End If
        If TabPage1.TabPages.Contains(dialToOpen2TabPage) Then
            ' The suffix is added after UCase, so the page reads as the upper-cased dial-to-open
            ' text followed by " 2". The third page gets " 3" and the first none.
            TabPage1.TabPages.Item("dialToOpen2TabPage").Text = UCase(RM.GetString("DialToOpen", culture)) + " 2"
        End If
        If TabPage1.TabPages.Contains(dialToOpen3TabPage) Then
            TabPage1.TabPages.Item("dialToOpen3TabPage").Text = UCase(RM.GetString("DialToOpen", culture)) + " 3"
        End If

        If TabPage1.TabPages.Contains(ProxTabPage) Then
            TabPage1.TabPages.Item("ProxTabPage").Text = UCase(RM.GetString("Prox", culture))
        End If
        If TabPage1.TabPages.Contains(CodesTabPage) Then
            TabPage1.TabPages.Item("CodesTabPage").Text = UCase(RM.GetString("Codes", culture))
        End If
        TabPage1.TabPages.Item("TabEvents").Text = UCase(RM.GetString("Events", culture))
        TabPage1.TabPages.Item("TabEntrances").Text = UCase(RM.GetString("EntranceNames", culture))
        If TabPage1.TabPages.Contains(TabScreens) Then
            TabPage1.TabPages.Item("TabScreens").Text = UCase(RM.GetString("Screens", culture))
        End If

        If TabPage1.TabPages.Contains(timebandsTabPage) Then
            TabPage1.TabPages.Item("timebandsTabPage").Text = UCase(RM.GetString("AccessTimeBands", culture))
        End If
        If TabPage1.TabPages.Contains(TBHolidays) Then
            TabPage1.TabPages.Item("TBHolidays").Text = UCase(RM.GetString("HOLIDAYS", culture))
        End If
        BuRemoveOldHolidays.Text = RM.GetString("DeleteOldHols", culture)
        timesGroupBox.Text = RM.GetString("Times", culture)
        callTimeLabel.Text = RM.GetString("CallTime", culture)
        autoDialLabel.Text = RM.GetString("AutoDial", culture)
        ' Because of Option Compare Text these tests ignore case, so "vx7" also matches. Or
        ' evaluates all five comparisons rather than stopping at the first match. For the five
        ' listed types the three time labels read as relay 1 to 3 and LaDelayCall gets its
        ' caption. For any other type the labels read as relay and aux outputs, and LaDelayCall
        ' keeps the text it already had, since only this branch sets it.
        If fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            relayTimeLabel.Text = RM.GetString("Relay1Time", culture)
            auxTimeLabel.Text = RM.GetString("Relay2Time", culture)
            auxTime2Label.Text = RM.GetString("Relay3Time", culture)
            LaDelayCall.Text = RM.GetString("DelayCall", culture)
        Else
            relayTimeLabel.Text = RM.GetString("RelayTime", culture)
            auxTimeLabel.Text = RM.GetString("AuxOutTime", culture)
            auxTime2Label.Text = RM.GetString("AuxOut2Time", culture)
        End If
        divertTimeLabel.Text = RM.GetString("DivertTime", culture)
        modesGroupBox.Text = RM.GetString("Modes", culture)
        auxModeLabel.Text = RM.GetString("AuxMode", culture)
        aux2ModeLabel.Text = RM.GetString("Aux2Mode", culture)
        aux3ModeLabel.Text = RM.GetString("Aux3Mode", culture)
        CheckBoxSilentDialling.Text = RM.GetString("EnableSilentDialling", culture)
        CBD0.Text = RM.GetString("EnableD0", culture)
        CBDisableLatchDuringCall.Text = RM.GetString("DisableLatch10", culture)
        CBEndOnDivert.Text = RM.GetString("EndOnDivert", culture)
        CBDSHARP.Text = RM.GetString("EnableDSHARP", culture)
        CBSpkDoor.Text = RM.GetString("zSpkDoor", culture)
        CBSpkGate.Text = RM.GetString("zSpkGate", culture)

        TBGroupBox.Text = RM.GetString("TimeBands", culture)
        LaDisplay.Text = RM.GetString("DisplayLine1", culture)
        LaDoorID.Text = RM.GetString("EntranceID", culture)
        LaSwitchedDisplay.Text = RM.GetString("SwitchedDisplay", culture)
        LaSID.Text = RM.GetString("StartPhoneID", culture)
        LaEID.Text = RM.GetString("EndPhoneID", culture)

        ' For VXM the same check box is captioned with the Concierge string instead. Only the
        ' caption changes here, not the box's checked state.
        If fVXSerial.DeviceType = "VXM" Then
            CB2200Isolation.Text = RM.GetString("Concierge", culture)
        Else
            CB2200Isolation.Text = RM.GetString("VX2200ISOL", culture)
        End If

        ' LaLanguage is reused. On VXE and VXL devices it labels a button offset rather than a
        ' language, so its caption follows the device type as well as the chosen UI language.
        If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXL" Then

            LaLanguage.Text = RM.GetString("ButtonOffset", culture)
        Else
            LaLanguage.Text = RM.GetString("Language", culture)
        End If

        ' Timeband rows 0, 1 and 2 each have an ON and an OFF label, all filled from the same two
        ' keys.
        TBONLabel0.Text = RM.GetString("LaON", culture)
        TBONLabel1.Text = RM.GetString("LaON", culture)
        TBOFFLabel0.Text = RM.GetString("LaOFF", culture)
        TBOFFLabel1.Text = RM.GetString("LaOFF", culture)
        TBONLabel2.Text = RM.GetString("LaON", culture)
        TBOFFLabel2.Text = RM.GetString("LaOFF", culture)
        generalSettingsGroupBox.Text = RM.GetString("GeneralSettings", culture)
        masterCodeLabel.Text = RM.GetString("MasterCode", culture)
        adminCodeLabel.Text = RM.GetString("zAdminCode", culture)
        tradeCodeLabel.Text = RM.GetString("zTradeCode", culture)
        balanceCheckLabel.Text = RM.GetString("BalCheckString", culture)
        masterNumberLabel.Text = RM.GetString("MasterTelNo", culture)
        aux1MessageLabel.Text = RM.GetString("Aux1Mes", culture)
        aux2MessageLabel.Text = RM.GetString("Aux2Mes", culture)
        aux3MessageLabel.Text = RM.GetString("Aux3Mes", culture)
        SpeechBoardVolumeLabel.Text = RM.GetString("SpeechBoardVol", culture)
        SpeechBoardModeLabel.Text = RM.GetString("SpeechBoardMode", culture)
        SpeakerVolumeLabel.Text = RM.GetString("SpeakerVol", culture)
        MicVolumeLabel.Text = RM.GetString("MicVol", culture)

        ' These are the same five device types as the relay labels above. They get the ID variants
        ' of the primary and divert DTMF captions, and all other types get the plain variants.
        If fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            LaDTMFP1.Text = RM.GetString("DTMFPrimID", culture)
            LaDTMFD1.Text = RM.GetString("DTMFDivID", culture)
        Else
            LaDTMFP1.Text = RM.GetString("DTMFPrim", culture)
            LaDTMFD1.Text = RM.GetString("DTMFDiv", culture)
        End If
        LaDTMFTime.Text = RM.GetString("DTMFDelay", culture)
        CBEnableProx.Text = RM.GetString("ProxEnable", culture)
        LaProxBytes.Text = RM.GetString("ProxBytes", culture)
        LaDisplaySwitch.Text = RM.GetString("DisplaySwitchTime", culture)
        LaNextService.Text = RM.GetString("zSerDate", culture)
        LaServiceMessage.Text = RM.GetString("zSerMessage", culture)
        LaServiceNumber.Text = RM.GetString("zSerTele", culture)
        CBUnlatchProtection.Text = RM.GetString("UnlatchProtection", culture)
        GBAutoTime.Text = RM.GetString("AutoTime", culture)
        ' Called after culture and RM have been assigned at the top, so any lookups it makes
        ' through those fields use the newly chosen language.
        updateTimezoneLabel()
        LaTimeZoneInc.Text = RM.GetString("TimeZoneInc", culture)
        CBEnableEventsUpload.Text = RM.GetString("EnableEvents", culture)
        LaEventUser.Text = RM.GetString("User", culture)
        LaAPNUser.Text = RM.GetString("APNUser", culture)
        RBRTCAutoNone.Text = RM.GetString("None", culture)
        CBFWDSMS.Text = RM.GetString("FwdSMS", culture)
        CBLockSpeechVol.Text = RM.GetString("LockVol", culture)
        'CBBackLight
        LaBackLight.Text = RM.GetString("Backlight", culture)
        ' The index is saved before Clear, because Clear resets SelectedIndex to -1. The eight
        ' colours are re-added in a fixed order, 0 Off through 7 White, so a saved index picks the
        ' same colour in any language. Worked case: a saved 3 is restored to 3 (Magenta). A saved
        ' -1, when nothing was selected, is below the count, so it is set back to -1 and the next
        ' check turns it into 7.
        Dim blIdx As Integer = CBBackLight.SelectedIndex
        CBBackLight.Items.Clear()
        ' Each Add must receive an actual string, because ComboBox item collections reject
        ' Nothing. A colour key missing from every resource set would make this call throw.
        CBBackLight.Items.Add(RM.GetString("Off", culture))
        CBBackLight.Items.Add(RM.GetString("Blue", culture))
        CBBackLight.Items.Add(RM.GetString("Red", culture))
        CBBackLight.Items.Add(RM.GetString("Magenta", culture))
        CBBackLight.Items.Add(RM.GetString("Green", culture))
        CBBackLight.Items.Add(RM.GetString("Cyan", culture))
        CBBackLight.Items.Add(RM.GetString("Yellow", culture))
        CBBackLight.Items.Add(RM.GetString("White", culture))
        If blIdx < CBBackLight.Items.Count Then
            CBBackLight.SelectedIndex = blIdx
        End If
        If CBBackLight.SelectedIndex = -1 Then
            CBBackLight.SelectedIndex = 7
        End If
        ' By now the index is between 0 and 7, so this copies the selected item into the box's
        ' Text and the shown value appears in the new language.
        CBBackLight.Text = CBBackLight.Items.Item(CBBackLight.SelectedIndex)
        ' CBSPKDoorGateBarrier
        LaSpkDoorGateBarrier.Text = RM.GetString("Speak", culture)
        ' Refilled in a fixed order, 0 = door, 1 = gate, 2 = barrier. The previous selection is kept.
        Dim spkIdx As Integer = CBSPKDoorGateBarrier.SelectedIndex
        ' Unlike the backlight list there is no default here. If nothing was selected before,
        ' SelectedIndex stays -1 after refilling and the box shows no choice.
        CBSPKDoorGateBarrier.Items.Clear()
        CBSPKDoorGateBarrier.Items.Add(RM.GetString("TheDoor", culture))
        CBSPKDoorGateBarrier.Items.Add(RM.GetString("TheGate", culture))
        CBSPKDoorGateBarrier.Items.Add(RM.GetString("TheBarrier", culture))
        If spkIdx < CBSPKDoorGateBarrier.Items.Count Then
            CBSPKDoorGateBarrier.SelectedIndex = spkIdx
        End If
        Dim i As Integer
        ' The per-row label arrays are indexed 0 to 9, so LBID through LBDC must each hold at
        ' least ten controls. Every row gets identical captions, and the three divert numbers
        ' differ only by their " 1", " 2" and " 3" suffixes.
        For i = 0 To 9
            LBID(i).Text = RM.GetString("Button", culture)
            LBTELE(i).Text = RM.GetString("TeleNo", culture)
            LBDIV1No(i).Text = RM.GetString("DivTeleNo", culture) + " 1"
            LBDIV2No(i).Text = RM.GetString("DivTeleNo", culture) + " 2"
            LBDIV3No(i).Text = RM.GetString("DivTeleNo", culture) + " 3"
            LBAPT(i).Text = RM.GetString("AptNo", culture)
            LBNAME(i).Text = RM.GetString("AptName", culture)
            LBCODE(i).Text = RM.GetString("AccessCode", culture)
            LBDTO(i).Text = RM.GetString("DTO", culture)
            LBTIMEBAND(i).Text = RM.GetString("TB", culture)
            LBDC(i).Text = RM.GetString("DelayCall", culture)
        Next
        LaAptFind.Text = RM.GetString("Find", culture)
        La2270ENNote.Text = RM.GetString("En2270Note", culture)
        GBFATB.Text = RM.GetString("FreeAccTB", culture)
        GBACCESS.Text = RM.GetString("ACTB", culture)
        GBAccessLevels.Text = RM.GetString("AccessLevels", culture)
        LaFAON.Text = RM.GetString("LaON", culture)
        LaFAOFF.Text = RM.GetString("LaOFF", culture)
        LaACON.Text = RM.GetString("LaON", culture)
        LaACOFF.Text = RM.GetString("LaOFF", culture)
        ' Five day header rows (FA, AC, TB, TB1, TB2) share the keys Su through Sa plus Ho, one
        ' label per grid. A change to one key's translation therefore alters the same column in
        ' all five grids at once.
        LaFASu.Text = RM.GetString("Su", culture)
        LaACSu.Text = RM.GetString("Su", culture)
        LaTBSu.Text = RM.GetString("Su", culture)
        LaTBSu1.Text = RM.GetString("Su", culture)
        LaTBSu2.Text = RM.GetString("Su", culture)

        LaFAMo.Text = RM.GetString("Mo", culture)
        LaACMo.Text = RM.GetString("Mo", culture)
        LaTBMo.Text = RM.GetString("Mo", culture)
        LaTBMo1.Text = RM.GetString("Mo", culture)
        LaTBMo2.Text = RM.GetString("Mo", culture)
        LaFATu.Text = RM.GetString("Tu", culture)
        LaACTu.Text = RM.GetString("Tu", culture)
        LaTBTu.Text = RM.GetString("Tu", culture)
        LaTBTu1.Text = RM.GetString("Tu", culture)
        LaTBTu2.Text = RM.GetString("Tu", culture)
        LaFAWe.Text = RM.GetString("We", culture)
        LaACWe.Text = RM.GetString("We", culture)
        LaTBWe.Text = RM.GetString("We", culture)
        LaTBWe1.Text = RM.GetString("We", culture)
        LaTBWe2.Text = RM.GetString("We", culture)
        LaFATh.Text = RM.GetString("Th", culture)
        LaACTh.Text = RM.GetString("Th", culture)
        LaTBTh.Text = RM.GetString("Th", culture)
        LaTBTh1.Text = RM.GetString("Th", culture)
        LaTBTh2.Text = RM.GetString("Th", culture)

        LaFAFr.Text = RM.GetString("Fr", culture)
        LaACFr.Text = RM.GetString("Fr", culture)
        LaTBFr.Text = RM.GetString("Fr", culture)
        LaTBFr1.Text = RM.GetString("Fr", culture)
        LaTBFr2.Text = RM.GetString("Fr", culture)

        LaFASa.Text = RM.GetString("Sa", culture)
        LaACSa.Text = RM.GetString("Sa", culture)
        LaTBSa.Text = RM.GetString("Sa", culture)
        LaTBSa1.Text = RM.GetString("Sa", culture)
        LaTBSa2.Text = RM.GetString("Sa", culture)

        LaFAHo.Text = RM.GetString("Ho", culture)
        LaACHo.Text = RM.GetString("Ho", culture)
        LaTBHo.Text = RM.GetString("Ho", culture)
        LaTBHo1.Text = RM.GetString("Ho", culture)
        LaTBHo2.Text = RM.GetString("Ho", culture)
        ' The output mode captions for the FA grid come from the OUTPUT, LATCH and MOMENTARY keys.
        ' The prox tab's output label further down reuses OUTPUT.
        LaFAOutput.Text = RM.GetString("OUTPUT", culture)
        LaFALatch.Text = RM.GetString("LATCH", culture)
        LaFAMom.Text = RM.GetString("MOMENTARY", culture)


        LaReaders.Text = RM.GetString("ReaderIDs", culture)
        LaTimeband.Text = RM.GetString("TimeBand", culture)
        GBACcessLevelNames.Text = RM.GetString("AccessLevel", culture)
        BuAccAll.Text = RM.GetString("checkAll", culture)
        BuUnchkAll.Text = RM.GetString("uncheckAll", culture)
        LaCodeMem.Text = RM.GetString("Location", culture)
        LaCodeMem1.Text = RM.GetString("Location", culture)
        LaCodeUserName.Text = RM.GetString("Name", culture)
        CodeALLabel.Text = RM.GetString("AccessLevel", culture)
        LaCode.Text = RM.GetString("AccessCode", culture)
        LaCode1.Text = RM.GetString("AccessCode", culture)
        LaCode2.Text = RM.GetString("AccessCode", culture)
        LaHours.Text = RM.GetString("Hours", culture)
        LaFind1.Text = RM.GetString("Find", culture)
        LaCode1Name.Text = RM.GetString("NAME1", culture)
        LaTempCodes.Text = RM.GetString("TEMPCODES", culture)
        ' The relay captions for the permanent and temporary code rows come from one "Relay" key
        ' with a number suffix, so relays 1 to 3 always share a translated word.
        LaCDERLY1.Text = RM.GetString("Relay", culture) + " 1"
        LaTMPCDERLY1.Text = RM.GetString("Relay", culture) + " 1"
        LaCDERLY2.Text = RM.GetString("Relay", culture) + " 2"
        LaTMPCDERLY2.Text = RM.GetString("Relay", culture) + " 2"
        LaCDERLY3.Text = RM.GetString("Relay", culture) + " 3"
        LaTMPCDERLY3.Text = RM.GetString("Relay", culture) + " 3"
        LaTempDTO.Text = RM.GetString("TEMPDTO", culture)
        LaTempDTOMem.Text = RM.GetString("Location", culture)
        LaTempDTOTele.Text = RM.GetString("TeleNo", culture)
        LaTempDTOHrs.Text = RM.GetString("Hours", culture)
        openIDLabel.Text = RM.GetString("Location", culture)
        openTeleNoLabel.Text = RM.GetString("TeleNo", culture)
        openALLabel.Text = RM.GetString("AccessLevel", culture)
        openNameLabel.Text = RM.GetString("Name", culture)
        ' Each of the three dial-to-open tabs has its own Location, TeleNo, AccessLevel and Name
        ' labels and a NoteName note, all filled from the same keys, so the tabs read alike in
        ' every language.
        LaNameNote.Text = RM.GetString("NoteName", culture)
        openID2Label.Text = RM.GetString("Location", culture)
        openTeleNo2Label.Text = RM.GetString("TeleNo", culture)
        open2ALLabel.Text = RM.GetString("AccessLevel", culture)
        openName2Label.Text = RM.GetString("Name", culture)
        LaNameNote2.Text = RM.GetString("NoteName", culture)
        openID3Label.Text = RM.GetString("Location", culture)
        openTeleNo3Label.Text = RM.GetString("TeleNo", culture)
        open3ALLabel.Text = RM.GetString("AccessLevel", culture)
        openName3Label.Text = RM.GetString("Name", culture)
        LaNameNote3.Text = RM.GetString("NoteName", culture)
        LaFindDTO.Text = RM.GetString("Find", culture)
        LaFindDTOTele.Text = RM.GetString("TeleNo", culture)
        LaFindDTOName.Text = RM.GetString("NAME1", culture)
        LaFindDTO2.Text = RM.GetString("Find", culture)
        LaFindDTO2Tele.Text = RM.GetString("TeleNo", culture)
        LaFindDTO2Name.Text = RM.GetString("NAME1", culture)
        LaFindDTO3.Text = RM.GetString("Find", culture)
        LaFindDTO3Tele.Text = RM.GetString("TeleNo", culture)
        LaFindDTO3Name.Text = RM.GetString("NAME1", culture)

        LaProxMem.Text = RM.GetString("Location", culture)
        LaProxUserName.Text = RM.GetString("Name", culture)

        LaProxFindName.Text = RM.GetString("Name", culture)

        ' The site code and user code captions are each set on two labels, the MS and LS byte
        ' labels and Label2 and Label1, from the same keys.
        LaMSBytes.Text = RM.GetString("SiteCode", culture)
        Label2.Text = RM.GetString("SiteCode", culture)

        LaLSBytes.Text = RM.GetString("UserCode", culture)
        Label1.Text = RM.GetString("UserCode", culture)

        LaWiegand26.Text = RM.GetString("Wiegand26", culture)
        LaCardNo.Text = RM.GetString("CardNo", culture)
        ' BuLoadEventXML and BuEventDownload are assigned again further down in upper case. Those
        ' later assignments are the texts left on screen when the method ends.
        BuLoadEventXML.Text = RM.GetString("Open", culture)
        BuEventDownload.Text = UCase(RM.GetString("mnuDownload", culture))
        LaFind.Text = RM.GetString("Find", culture)
        FobALLabel.Text = RM.GetString("AccessLevel", culture)
        LaproxOutput.Text = RM.GetString("OUTPUT", culture)
        LaBatchStartMem.Text = RM.GetString("BatchFobsStartMem", culture)
        GBBatchFobs.Text = RM.GetString("BatchFobsGroup", culture)
        BuBatchStart.Text = RM.GetString("BatchFobsStart", culture)
        BuBatchStop.Text = RM.GetString("BatchFobsStop", culture)
        BuEventDownload.Text = UCase(RM.GetString("mnuDownload", culture))
        BuEventPrint.Text = UCase(RM.GetString("mnuPrint", culture))
        BuEventSearch.Text = UCase(RM.GetString("Search", culture))
        BuClearSearch.Text = UCase(RM.GetString("Reset", culture))
        BuLoadEventXML.Text = UCase(RM.GetString("Open", culture))

        ' The entrance-name captions at the end have no device-type condition. The three output
        ' name labels use separate keys, DoorOP1Name to DoorOP3Name, rather than one key with a
        ' suffix.
        LaEntranceNames.Text = RM.GetString("DoorName", culture)
        LaOutput1Name.Text = RM.GetString("DoorOP1Name", culture)
        LaOutput2Name.Text = RM.GetString("DoorOP2Name", culture)
        LaOutput3Name.Text = RM.GetString("DoorOP3Name", culture)


    End Sub

End Class
