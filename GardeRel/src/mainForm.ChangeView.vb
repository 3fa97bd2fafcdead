' Reconfigures the main form for the unit model held in fVXSerial.DeviceType. ChangeView first
' restores a common baseline: rows re-enabled, panels made visible, field lengths reset and the
' language list rebuilt. It then rebuilds the tab-page set and walks a chain of nested device
' branches that enable, hide, relabel and re-range controls for each model, and finally calls
' PositionGeneralSettings and CheckIndex. Each branch overrides only part of the baseline, so a
' control a branch does not mention keeps the baseline value, or whatever an earlier run left.
' Option Compare Text makes every DeviceType comparison, including the Select Case,
' case-insensitive, so "vxr" and "VXR" take the same path.
Option Compare Text

Imports System.Drawing.Bitmap
Imports System.Windows.Forms.Form
Imports System.Windows.Forms
Imports GardeRel.clsAdmin
Imports GardeRel.My
Imports System.Text
Imports GardeRel.frmSMSSend


Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Written to run repeatedly on the same form. Every tab insertion is guarded by Contains, and
    ''' most flags are set to True in one branch and to False in another, so the result depends on
    ''' DeviceType rather than on the previous run. The exception is any control that the selected
    ''' branch leaves untouched, which keeps its earlier state.
    ''' </summary>
    Friend Sub ChangeView()
        Dim i As Integer

        ' VB applies As Object to every name in this list, so all seven loop variables are Object
        ' and the later .Visible and .Enabled accesses are late-bound. The TypeOf filters in each
        ' loop decide which children are touched, not the declared type.
        Dim ctrl, ctr2, ctr3, ctr4, ctr5, ctr6, ctr7 As Object 'Control

        ' adjustCulture runs before any RM.GetString call in this method, so every localized
        ' caption and list item below is read with the culture value in place at that point.
        adjustCulture()
        ' Baseline for the ten visible rows (indices 0 to 9): the four number boxes and the
        ' proximity access-level spinner become editable again, and the LBDC/DCNumericUpdown pair
        ' is hidden. Only the VXK/VXM branch shows that pair again; the other branches disable
        ' individual columns per model.
        For i = 0 To 9

            TeleNoTextBox(i).Enabled = True
            DivertNoTextBox(i).Enabled = True
            Divert2NoTextBox(i).Enabled = True
            Divert3NoTextBox(i).Enabled = True
            ProxALNUD(i).Enabled = True
            LBDC(i).Visible = False
            DCNumericUpdown(i).Visible = False

        Next

        GBTempDTOs.Visible = False '280314 Init screen to avoid issue when button to add DTO disapear on VX34 or4 VX41


        ' The dial-to-open name search is re-enabled here because the VXI/VXJ path disables it.
        ' Without this reset it would stay off after switching to another model.
        TBFindDTOName.Enabled = True
        BuFindDTOName.Enabled = True

        ' The language caption and list are rebuilt on every call. The VXE/VXL path later
        ' overwrites both with button-offset entries, so this rebuild is what restores the
        ' language list when the device changes away from those models. The items are
        ' native-language names, not resource strings, so they do not change with culture.
        LaLanguage.Text = RM.GetString("Language", culture)
        CBLanguage.Items.Clear()
        CBLanguage.Items.Add("English")
        CBLanguage.Items.Add("italiano")
        CBLanguage.Items.Add("Español")
        CBLanguage.Items.Add("Português")
        CBLanguage.Items.Add("français")
        CBLanguage.Items.Add("Deutsche")
        CBLanguage.Items.Add("čeština")
        CBLanguage.Items.Add("hrvatski")
        CBLanguage.Items.Add("Nederlands")
        CBLanguage.Items.Add("Polskie")
        CBLanguage.Items.Add("Slovenščina")
        CBLanguage.Items.Add("dansk")
        CBLanguage.Items.Add("norsk")
        CBLanguage.Items.Add("עִברִית")


        ' Tab layout, first group (VX5, VXC, VXG, VXI, VXJ, VXN, VXO): the second call-setup page
        ' is dropped for all seven. Insert indices count positions among the pages present at that
        ' moment, so removals come before inserts; otherwise pages would land in other slots. VX2,
        ' VX3 and any unrecognized type match none of the tab branches, so their tab set stays as
        ' the previous run left it.
        If fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
            TabPage1.TabPages.Remove(callSetupTabPage2)

            ' Within this group only VX5 loses the time-band page.
            If fVXSerial.DeviceType = "VX5" Then
                TabPage1.TabPages.Remove(timebandsTabPage)
            End If

            ' Holidays page: VXN and VXO get it at index 3 when it is missing, and the other five
            ' models of the group lose it.
            If fVXSerial.DeviceType <> "VXN" And fVXSerial.DeviceType <> "VXO" Then
                TabPage1.TabPages.Remove(TBHolidays)
            Else
                If TabPage1.TabPages.Contains(TBHolidays) = False Then
                    TabPage1.TabPages.Insert(3, TBHolidays)
                End If
            End If
            ' The first call-setup page goes to index 4 when absent. Together with the holidays
            ' insert this gives, for VXN, holidays at 3 and call setup at 4.
            If TabPage1.TabPages.Contains(callSetupTabPage) = False Then
                TabPage1.TabPages.Insert(4, callSetupTabPage)
            End If

            'Add Y if VXI or VXJ
            If fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                ' VXI, VXJ, VXN and VXO keep a dial-to-open page at index 5; VX5, VXC and VXG lose
                ' it.
                If TabPage1.TabPages.Contains(dialToOpenTabPage) = False Then
                    TabPage1.TabPages.Insert(5, dialToOpenTabPage)
                End If
            Else
                TabPage1.TabPages.Remove(dialToOpenTabPage)
            End If
            ' The second and third dial-to-open pages and the codes page are removed for every
            ' model in this group.
            TabPage1.TabPages.Remove(dialToOpen2TabPage)
            TabPage1.TabPages.Remove(dialToOpen3TabPage)
            TabPage1.TabPages.Remove(CodesTabPage)

            ' The screens page is appended with Add rather than inserted at an index, so it ends
            ' up after whichever pages are present.
            If TabPage1.TabPages.Contains(TabScreens) = False Then
                TabPage1.TabPages.Add(TabScreens)
            End If

            ' The proximity index depends on the dial-to-open page. With it (for example VXN),
            ' proximity lands at 6, right after dial-to-open at 5. Without it (for example VX5),
            ' slot 5 is free and proximity takes it.
            If TabPage1.TabPages.Contains(ProxTabPage) = False Then
                If TabPage1.TabPages.Contains(dialToOpenTabPage) Then
                    TabPage1.TabPages.Insert(6, ProxTabPage)  'remove Y because the call setup second page is already removed
                Else
                    TabPage1.TabPages.Insert(5, ProxTabPage)

                End If
            End If
        Else
            ' Second group: these eight models get one call-setup page, no screens page and no
            ' second or third dial-to-open page. The trailing comments on each step describe the
            ' intent.
            If fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VX6" Or                       'Add without Y but with 2nd page 
                fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or                             'Add without Y but with 2nd page 
                fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or                             'Add without Y but with 2nd page 
                fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXR" Then         'Add without Y but with 2nd page 

                ' VXR is the only model here that swaps call-setup pages: it removes the first
                ' page and inserts the second at index 4, while the other seven keep the first
                ' page.
                If fVXSerial.DeviceType = "VXR" Then
                    TabPage1.TabPages.Remove(callSetupTabPage)                                                          'Remove call setup first page 
                Else
                    TabPage1.TabPages.Remove(callSetupTabPage2)                                                          'Remove call setup second page 
                End If
                TabPage1.TabPages.Remove(TabScreens)                                                                    'Remove screen

                TabPage1.TabPages.Remove(dialToOpen2TabPage)                                                            'Remove DTO2 page 
                TabPage1.TabPages.Remove(dialToOpen3TabPage)                                                            'Remove DTO34page 

                ' The holidays page is kept only for VXL, VXR and VXF, inserted at index 3 when
                ' missing; the other five lose it.
                If fVXSerial.DeviceType <> "VXL" And fVXSerial.DeviceType <> "VXR" And fVXSerial.DeviceType <> "VXF" Then
                    TabPage1.TabPages.Remove(TBHolidays)                                                                'Remove
                Else
                    If TabPage1.TabPages.Contains(TBHolidays) = False Then
                        TabPage1.TabPages.Insert(3, TBHolidays)
                    End If
                End If
                ' The Contains guard on each insert means that rerunning ChangeView for the same
                ' model does not add a second copy of a page.
                If fVXSerial.DeviceType = "VXR" Then
                    If TabPage1.TabPages.Contains(callSetupTabPage2) = False Then
                        TabPage1.TabPages.Insert(4, callSetupTabPage2) '17 04 2014 Add call setup page 2 for VXR
                    End If
                Else
                    If TabPage1.TabPages.Contains(callSetupTabPage) = False Then
                        TabPage1.TabPages.Insert(4, callSetupTabPage) 'Add call setup first page 
                    End If
                End If
                ' Codes page: removed for VX4, VX6, VXB and VXF, and inserted at index 7 for VXA,
                ' VXE, VXL and VXR a few steps below. Each of the eight models in this group
                ' therefore ends with a defined state for it.
                If fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VX6" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXF" Then
                    TabPage1.TabPages.Remove(CodesTabPage)                                                              'Remove code memory except for VX4-VX6 VX34 VX35 VX41
                End If
                ' Only VX4 and VX6 lose the time-band page in this group.
                If fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VX6" Then
                    TabPage1.TabPages.Remove(timebandsTabPage)
                End If
                ' Dial-to-open at index 5 and proximity at index 6 for every model in this group.
                If TabPage1.TabPages.Contains(dialToOpenTabPage) = False Then
                    TabPage1.TabPages.Insert(5, dialToOpenTabPage)                                                      'Add DTO1 page 
                End If
                If TabPage1.TabPages.Contains(ProxTabPage) = False Then
                    TabPage1.TabPages.Insert(6, ProxTabPage)                                                            'Add proximity
                End If
                ' The Contains test sits in the same condition as the model test, so a repeated
                ' run does not insert a duplicate codes page.
                If (fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXR") And TabPage1.TabPages.Contains(CodesTabPage) = False Then
                    TabPage1.TabPages.Insert(7, CodesTabPage) 'Add code memory for VXA VXE
                End If
            Else
                ' Third group, VX7 and VXD: proximity, codes and screens pages are removed; call
                ' setup goes to index 4 and the three dial-to-open pages to 5, 6 and 7. The
                ' holidays page is neither added nor removed here, so it keeps the state from the
                ' previous run.
                If fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Then  'Add Z 
                    TabPage1.TabPages.Remove(callSetupTabPage2)                                                                 'Remove call setup second page 
                    ' Only VX7 loses the time-band page; VXD keeps it.
                    If fVXSerial.DeviceType = "VX7" Then
                        TabPage1.TabPages.Remove(timebandsTabPage)                                                                  'Remove timeband for VX7
                    End If

                    TabPage1.TabPages.Remove(TabScreens)                                                                        'Remove screen
                    TabPage1.TabPages.Remove(ProxTabPage)
                    TabPage1.TabPages.Remove(CodesTabPage)

                    If TabPage1.TabPages.Contains(callSetupTabPage) = False Then
                        TabPage1.TabPages.Insert(4, callSetupTabPage)                                                               'Add call setup first page 
                    End If
                    If TabPage1.TabPages.Contains(dialToOpenTabPage) = False Then
                        TabPage1.TabPages.Insert(5, dialToOpenTabPage)                                                              'Add DTO1 page 
                    End If
                    If TabPage1.TabPages.Contains(dialToOpen2TabPage) = False Then
                        TabPage1.TabPages.Insert(6, dialToOpen2TabPage)
                    End If
                    If TabPage1.TabPages.Contains(dialToOpen3TabPage) = False Then
                        TabPage1.TabPages.Insert(7, dialToOpen3TabPage)                                                             'Add DTO34 page 
                    End If

                Else
                    ' VXH: insert indices start at 3 rather than 4, and this branch neither adds
                    ' nor removes the holidays page. Call setup, the three dial-to-open pages,
                    ' proximity and codes are requested at indices 3 to 8 in that order.
                    If fVXSerial.DeviceType = "VXH" Then  'Add Z 
                        TabPage1.TabPages.Remove(callSetupTabPage2)                                                                 'Remove call setup second page 
                        TabPage1.TabPages.Remove(TabScreens)                                                                        'Remove screen

                        If TabPage1.TabPages.Contains(callSetupTabPage) = False Then
                            TabPage1.TabPages.Insert(3, callSetupTabPage)                                                               'Add call setup first page 
                        End If
                        If TabPage1.TabPages.Contains(dialToOpenTabPage) = False Then
                            TabPage1.TabPages.Insert(4, dialToOpenTabPage)                                                              'Add DTO1 page 
                        End If
                        If TabPage1.TabPages.Contains(dialToOpen2TabPage) = False Then
                            TabPage1.TabPages.Insert(5, dialToOpen2TabPage)
                        End If
                        If TabPage1.TabPages.Contains(dialToOpen3TabPage) = False Then
                            TabPage1.TabPages.Insert(6, dialToOpen3TabPage)                                                             'Add DTO34 page 
                        End If
                        If TabPage1.TabPages.Contains(ProxTabPage) = False Then
                            TabPage1.TabPages.Insert(7, ProxTabPage)
                        End If
                        If TabPage1.TabPages.Contains(CodesTabPage) = False Then
                            TabPage1.TabPages.Insert(8, CodesTabPage)
                        End If


                    Else
                        ' VXK and VXM: like VXH but without the third dial-to-open page. The
                        ' holidays page is restored at index 3, so call setup, the first two
                        ' dial-to-open pages, proximity and codes follow at 4 to 8.
                        If fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then  'Add Z 
                            TabPage1.TabPages.Remove(callSetupTabPage2)                                                                 'Remove call setup second page 
                            TabPage1.TabPages.Remove(dialToOpen3TabPage)
                            TabPage1.TabPages.Remove(TabScreens)                                                                        'Remove screen

                            If TabPage1.TabPages.Contains(TBHolidays) = False Then
                                TabPage1.TabPages.Insert(3, TBHolidays)
                            End If
                            If TabPage1.TabPages.Contains(callSetupTabPage) = False Then
                                TabPage1.TabPages.Insert(4, callSetupTabPage)                                                               'Add call setup first page 
                            End If
                            If TabPage1.TabPages.Contains(dialToOpenTabPage) = False Then
                                TabPage1.TabPages.Insert(5, dialToOpenTabPage)                                                              'Add DTO1 page 
                            End If
                            If TabPage1.TabPages.Contains(dialToOpen2TabPage) = False Then
                                TabPage1.TabPages.Insert(6, dialToOpen2TabPage)

                            End If
                            If TabPage1.TabPages.Contains(ProxTabPage) = False Then
                                TabPage1.TabPages.Insert(7, ProxTabPage)
                            End If
                            If TabPage1.TabPages.Contains(CodesTabPage) = False Then
                                TabPage1.TabPages.Insert(8, CodesTabPage)
                            End If


                        End If

                    End If
                End If

            End If
        End If

        ' Baseline for the group boxes: every Button, ComboBox, TextBox, CheckBox, DateTimePicker,
        ' Label and NumericUpDown directly inside the box is made visible and enabled. Other child
        ' types, such as radio buttons, picture boxes or nested containers, are left as they are.
        ' Controls lists only direct children, so nested controls are not visited.
        For Each ctrl In TBGroupBox.Controls ' Browse each controls
            If TypeOf ctrl Is Button _
            Or TypeOf ctrl Is ComboBox _
            Or TypeOf ctrl Is TextBox _
            Or TypeOf ctrl Is CheckBox _
            Or TypeOf ctrl Is DateTimePicker _
            Or TypeOf ctrl Is Label _
            Or TypeOf ctrl Is NumericUpDown Then
                ctrl.Visible = True
                ctrl.Enabled = True

            End If

        Next

        ' Same reset for the general-settings box. The device branches then disable individual
        ' controls inside it by name, so this loop has to run before them.
        For Each ctr2 In generalSettingsGroupBox.Controls ' Browse each controls
            If TypeOf ctr2 Is Button _
              Or TypeOf ctr2 Is ComboBox _
              Or TypeOf ctr2 Is TextBox _
              Or TypeOf ctr2 Is CheckBox _
              Or TypeOf ctr2 Is DateTimePicker _
              Or TypeOf ctr2 Is Label _
              Or TypeOf ctr2 Is NumericUpDown Then
                ctr2.Visible = True
                ctr2.Enabled = True

            End If

        Next

        ' Same visible-and-enabled reset for the modes box.
        For Each ctr3 In modesGroupBox.Controls ' Browse each controls
            If TypeOf ctr3 Is Button _
               Or TypeOf ctr3 Is ComboBox _
               Or TypeOf ctr3 Is TextBox _
               Or TypeOf ctr3 Is CheckBox _
               Or TypeOf ctr3 Is DateTimePicker _
               Or TypeOf ctr3 Is Label _
               Or TypeOf ctr3 Is NumericUpDown Then
                ctr3.Visible = True
                ctr3.Enabled = True

            End If

        Next

        ' Same visible-and-enabled reset for the times box.
        For Each ctr4 In timesGroupBox.Controls ' Browse each controls
            If TypeOf ctr4 Is Button _
               Or TypeOf ctr4 Is ComboBox _
               Or TypeOf ctr4 Is TextBox _
               Or TypeOf ctr4 Is CheckBox _
               Or TypeOf ctr4 Is DateTimePicker _
               Or TypeOf ctr4 Is Label _
               Or TypeOf ctr4 Is NumericUpDown Then
                ctr4.Visible = True
                ctr4.Enabled = True

            End If

        Next

        ' Access box reset. The first device group disables GBACCESS, GBAccessLevels and
        ' GBACcessLevelNames again for six of its models; VXN and VXO are left out of that test
        ' and keep the state set here.
        For Each ctr5 In GBACCESS.Controls ' Browse each controls
            If TypeOf ctr5 Is Button _
               Or TypeOf ctr5 Is ComboBox _
               Or TypeOf ctr5 Is TextBox _
               Or TypeOf ctr5 Is CheckBox _
               Or TypeOf ctr5 Is DateTimePicker _
               Or TypeOf ctr5 Is Label _
               Or TypeOf ctr5 Is NumericUpDown Then
                ctr5.Visible = True
                ctr5.Enabled = True

            End If

        Next


        ' Access-level box reset with the same type filter.
        For Each ctr6 In GBAccessLevels.Controls ' Browse each controls
            If TypeOf ctr6 Is Button _
               Or TypeOf ctr6 Is ComboBox _
               Or TypeOf ctr6 Is TextBox _
               Or TypeOf ctr6 Is CheckBox _
               Or TypeOf ctr6 Is DateTimePicker _
               Or TypeOf ctr6 Is Label _
               Or TypeOf ctr6 Is NumericUpDown Then
                ctr6.Visible = True
                ctr6.Enabled = True

            End If

        Next

        ' In the level-names box only labels, radio buttons and text boxes are touched, and only
        ' Enabled is set; unlike the boxes above, Visible is not changed here.
        For Each ctr7 In GBACcessLevelNames.Controls ' Browse each controls
            If TypeOf ctr7 Is Label _
               Or TypeOf ctr7 Is RadioButton _
               Or TypeOf ctr7 Is TextBox Then
                ctr7.Enabled = True

            End If

        Next

        ' The automatic time-source radio buttons and their group box are enabled for these eleven
        ' models and disabled for every other type, including unrecognized ones.
        If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Or fVXSerial.DeviceType = "VXR" Then
            RBRTCAutoNone.Enabled = True
            RBNITZ.Enabled = True
            RBNTC.Enabled = True
            GBAutoTime.Enabled = True

        Else
            RBRTCAutoNone.Enabled = False
            RBNITZ.Enabled = False
            RBNTC.Enabled = False
            GBAutoTime.Enabled = False
        End If

        ' ShowOutputSelection comes from the model and, for most models, from the ninth character
        ' of FirmwareVer (Mid counts from 1). For VXL, VXK and VXM any ninth character other than
        ' "0" turns it on. Mid returns an empty string when FirmwareVer is shorter than nine
        ' characters, and "" differs from "0", so a short version string also turns it on.
        Select Case fVXSerial.DeviceType
            Case "VXL"
                If Mid(FirmwareVer, 9, 1) = "0" Then
                    ShowOutputSelection = False
                Else
                    ShowOutputSelection = True
                End If
            ' VXK and VXM use the same "0" test as VXL.
            Case "VXK", "VXM"
                If Mid(FirmwareVer, 9, 1) = "0" Then
                    ShowOutputSelection = False
                Else
                    ShowOutputSelection = True
                End If
            ' VXN and VXO (and VXF below) need a digit at that position. The character is
            ' converted to an Integer and output selection is shown only above 4: "5" gives 5 > 4
            ' and True, while "4" gives False. If the character is not numeric, including the
            ' empty result for a short FirmwareVer, ShowOutputSelection is not assigned and keeps
            ' its previous value.
            Case "VXN", "VXO" 'Only Siteview2.0
                If IsNumeric(Mid(FirmwareVer, 9, 1)) Then
                    Dim FWnb As Integer

                    ' IsNumeric is checked first, so this implicit String-to-Integer conversion
                    ' only sees a character that VB accepts as numeric.
                    FWnb = Mid(FirmwareVer, 9, 1)

                    If FWnb > 4 Then
                        ShowOutputSelection = True
                    Else
                        ShowOutputSelection = False
                    End If
                End If


            Case "VXF"
                ' VXF uses the same rule as VXN/VXO: a ninth character of 5 to 9 shows output
                ' selection, 0 to 4 hides it, and a non-digit leaves the flag unchanged.
                If IsNumeric(Mid(FirmwareVer, 9, 1)) Then
                    Dim FWnb As Integer

                    FWnb = Mid(FirmwareVer, 9, 1)

                    If FWnb > 4 Then
                        ShowOutputSelection = True
                    Else
                        ShowOutputSelection = False
                    End If
                End If

                'Update 21 Nov 2016 To display output selection
            Case "VXR"
                ' VXR shows output selection regardless of firmware.
                ShowOutputSelection = True

            Case Else
                ' Every other type, recognized or not, hides output selection.
                ShowOutputSelection = False
        End Select

        ' When shown, the dial-to-open and proximity output captions, pictures and per-row relay
        ' selectors are enabled. The third dial-to-open output (LaDTOOP3, PictureBox7/8, OpenRly3)
        ' is switched on only for VXL and VXR. The third proximity output (PictureBox15/16,
        ' ProxRly3) is switched on for every shown model except VXF. For other models, those
        ' particular controls are not assigned in this branch.
        If ShowOutputSelection Then
            LaDTOOP1.Enabled = True
            LaDTOOP2.Enabled = True
            If fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXR" Then
                LaDTOOP3.Enabled = True
                PictureBox7.Enabled = True
                PictureBox8.Enabled = True
            End If
            LaproxOutput.Enabled = True
            PictureBox3.Enabled = True
            PictureBox4.Enabled = True
            PictureBox5.Enabled = True
            PictureBox6.Enabled = True
            PictureBox17.Enabled = True
            PictureBox18.Enabled = True
            PictureBox19.Enabled = True
            PictureBox20.Enabled = True
            If fVXSerial.DeviceType <> "VXF" Then
                PictureBox15.Enabled = True
                PictureBox16.Enabled = True
            End If
            ' All ten rows of both relay selector sets follow the same model rules as the captions
            ' above.
            For i = 0 To 9

                OpenRly1(i).Enabled = True
                OpenRly2(i).Enabled = True
                If fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXR" Then
                    OpenRly3(i).Enabled = True
                End If

                ProxRly1(i).Enabled = True
                ProxRly2(i).Enabled = True
                If fVXSerial.DeviceType <> "VXF" Then
                    ProxRly3(i).Enabled = True
                End If

            Next
        Else
            ' When hidden, every output control is disabled, including the third-output captions,
            ' pictures and per-row selectors, for all ten rows.
            LaDTOOP1.Enabled = False
            LaDTOOP2.Enabled = False
            LaDTOOP3.Enabled = False
            LaproxOutput.Enabled = False
            PictureBox3.Enabled = False
            PictureBox4.Enabled = False
            PictureBox5.Enabled = False
            PictureBox6.Enabled = False
            PictureBox7.Enabled = False
            PictureBox8.Enabled = False
            PictureBox15.Enabled = False
            PictureBox16.Enabled = False
            PictureBox17.Enabled = False
            PictureBox18.Enabled = False
            PictureBox19.Enabled = False
            PictureBox20.Enabled = False
            For i = 0 To 9

                OpenRly1(i).Enabled = False
                OpenRly2(i).Enabled = False
                OpenRly3(i).Enabled = False
                ProxRly1(i).Enabled = False
                ProxRly2(i).Enabled = False
                ProxRly3(i).Enabled = False

            Next
        End If


        ' The third code relay is VXR-only. CodeRly3 covers all ten rows, but TempCodeRly3 is
        ' indexed only 0 to 4 through the i <= 4 test, so the temporary-code list has five rows.
        If fVXSerial.DeviceType = "VXR" Then
            LaCDERLY3.Enabled = True
            LaTMPCDERLY3.Enabled = True
            PictureBox9.Enabled = True
            PictureBox10.Enabled = True
            For i = 0 To 9
                CodeRly3(i).Enabled = True
                If i <= 4 Then
                    TempCodeRly3(i).Enabled = True
                End If

            Next

        Else
            ' The disabling path applies the same 0-to-4 bound to TempCodeRly3.
            LaCDERLY3.Enabled = False
            LaTMPCDERLY3.Enabled = False
            PictureBox9.Enabled = False
            PictureBox10.Enabled = False
            For i = 0 To 9

                CodeRly3(i).Enabled = False
                If i <= 4 Then
                    TempCodeRly3(i).Enabled = False
                End If

            Next
        End If

        ' Baseline off-switches for features that only some models support: door ID, extended call
        ' time, DTMF, proximity byte count, display switch, latch-during-call, isolation and
        ' backlight. The device branches below turn back on only what each model has, so any of
        ' these that a branch does not mention stays off.
        LaDoorID.Enabled = False
        NUDDoorID.Enabled = False
        CBExtCallTime.Enabled = False
        LaDTMFD1.Enabled = False
        LaDTMFP1.Enabled = False
        LaDTMFTime.Enabled = False
        CBDTMFD1.Enabled = False
        CBDTMFP1.Enabled = False
        NUDDTMFTime.Enabled = False

        LaProxBytes.Enabled = False
        CBProxBytes.Enabled = False
        CBEnableProx.Enabled = False


        LaDisplaySwitch.Enabled = False
        NUDDisplaySwitch.Enabled = False

        ' The note label is hidden by default; only the VX7/VXD, VXH and VXK/VXM branches show it.
        La2270ENNote.Visible = False
        CBDisableLatchDuringCall.Enabled = False
        CB2200Isolation.Enabled = False
        LaBackLight.Enabled = False
        CBBackLight.Enabled = False

        ' The second and third divert columns are made visible for all rows; VXJ and VXO hide them
        ' again inside the first device group.
        For i = 0 To 9
            LBDIV2No(i).Visible = True
            LBDIV3No(i).Visible = True
            Divert2NoTextBox(i).Visible = True
            Divert3NoTextBox(i).Visible = True
        Next

        ' Dial-to-open list rows and their headers are shown by default; VXI and VXJ hide them
        ' later.
        For i = 0 To 9

            OpenIDTextBox(i).Visible = True
            OpenTeleNoTextBox(i).Visible = True
            OpenALNUD(i).Visible = True
            OpenNameTextBox(i).Visible = True

        Next

        openIDLabel.Visible = True
        openTeleNoLabel.Visible = True
        openALLabel.Visible = True
        openNameLabel.Visible = True

        ' Scroll bar, name note and upload button default to visible; the VXI/VXJ path hides them
        ' again.
        dialToOpenVScrollBar.Visible = True
        LaNameNote.Visible = True

        BuUploadDTO.Visible = True
        ' Default position below the dial-to-open list. VXI/VXJ move the box to (8, 11) at the top
        ' because their list is hidden, so resetting the position here is what moves it back when
        ' another model is selected.
        GBTempDTOs.Location = New Point(8, 309)  '230114 change
        ' All ten per-row update buttons start visible; VXI/VXJ hide them.
        BuUpdateDTO0.Visible = True
        BuUpdateDTO1.Visible = True
        BuUpdateDTO2.Visible = True
        BuUpdateDTO3.Visible = True
        BuUpdateDTO4.Visible = True
        BuUpdateDTO5.Visible = True
        BuUpdateDTO6.Visible = True
        BuUpdateDTO7.Visible = True
        BuUpdateDTO8.Visible = True
        BuUpdateDTO9.Visible = True

        ' Phone-number fields default to 32 characters, and VXI/VXJ reduce this to 16. Apartment
        ' and access-code columns are hidden here; only the first device group makes them visible
        ' again.
        For i = 0 To 9
            TeleNoTextBox(i).MaxLength = 32
            DivertNoTextBox(i).MaxLength = 32
            Divert2NoTextBox(i).MaxLength = 32
            Divert3NoTextBox(i).MaxLength = 32
            LBCODE(i).Visible = False
            AccessCodeTextBox(i).Visible = False
            AptNoTextBox(i).Visible = False
            LBAPT(i).Visible = False

        Next


        ' Per-row button selectors. Index 0 of each list is "ALL" and index n is button n, so the
        ' list holds 9 entries for VXR (1 to 8), 51 for VXL (1 to 50) and, below, 25 for VXF (1 to
        ' 24). Clearing before filling keeps repeated runs from appending duplicates.
        If fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXR" Then
            LaFAButton.Visible = True
            For i = 0 To 9
                FABUT(i).Visible = True
                FABUTNO(i).Visible = True
                FABUTNO(i).Items.Clear()
                FABUTNO(i).Items.Add("ALL")
                If fVXSerial.DeviceType = "VXR" Then
                    For x = 1 To 8
                        FABUTNO(i).Items.Add(x.ToString)
                    Next
                Else
                    For x = 1 To 50
                        FABUTNO(i).Items.Add(x.ToString)
                    Next
                End If
            Next
        Else
            ' VXF shows the selector column with buttons 1 to 24 after "ALL".
            If fVXSerial.DeviceType = "VXF" Then
                LaFAButton.Visible = True
                For i = 0 To 9
                    FABUT(i).Visible = True
                    FABUTNO(i).Visible = True
                    FABUTNO(i).Items.Clear()
                    FABUTNO(i).Items.Add("ALL")
                    For x = 1 To 24
                        FABUTNO(i).Items.Add(x.ToString)
                    Next
                Next
            Else
                ' Every other model hides the selector column and its caption.
                LaFAButton.Visible = False
                For i = 0 To 9
                    FABUT(i).Visible = False
                    FABUTNO(i).Visible = False
                Next
            End If
        End If

        ' First device group: VX2, VX5, VXC, VXG, VXI, VXJ, VXN and VXO, which show apartment,
        ' code, time-band and memory columns. From here down to PositionGeneralSettings, exactly
        ' one of six mutually exclusive branches runs, chosen by DeviceType.
        If fVXSerial.DeviceType = "VX2" Or fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Or fVXSerial.DeviceType = "VXJ" Then 'Y

            ' Access settings are disabled for six of the eight models. VXN and VXO are left out
            ' of this test, so they keep the access boxes enabled by the baseline loops.
            If fVXSerial.DeviceType = "VX2" Or fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Then
                For Each ctrl In GBACCESS.Controls ' Browse each controls
                    If TypeOf ctrl Is Button _
                         Or TypeOf ctrl Is ComboBox _
                         Or TypeOf ctrl Is TextBox _
                         Or TypeOf ctrl Is CheckBox _
                         Or TypeOf ctrl Is DateTimePicker _
                         Or TypeOf ctrl Is Label _
                         Or TypeOf ctrl Is NumericUpDown Then
                        ctrl.Enabled = False
                    End If

                Next

                For Each ctr6 In GBAccessLevels.Controls ' Browse each controls
                    If TypeOf ctr6 Is Button _
                       Or TypeOf ctr6 Is ComboBox _
                       Or TypeOf ctr6 Is TextBox _
                       Or TypeOf ctr6 Is CheckBox _
                       Or TypeOf ctr6 Is DateTimePicker _
                       Or TypeOf ctr6 Is Label _
                       Or TypeOf ctr6 Is NumericUpDown Then
                        ctr6.Enabled = False
                    End If

                Next

                For Each ctr7 In GBACcessLevelNames.Controls ' Browse each controls
                    If TypeOf ctr7 Is Label _
                       Or TypeOf ctr7 Is RadioButton _
                       Or TypeOf ctr7 Is TextBox Then
                        ctr7.Enabled = False
                    End If

                Next

            End If

            ' Delay-call, SID/EID, the aux 1 and aux 3 message fields, and the aux 2 and aux 3
            ' mode selectors are off for this whole group.
            LaDelayCall.Enabled = False
            NUDDelayCall.Enabled = False
            LaSID.Enabled = False
            NUDSID.Enabled = False
            LaEID.Enabled = False
            NUDEID.Enabled = False
            aux1MessageLabel.Enabled = False
            aux1MessageTextBox.Enabled = False
            aux3MessageLabel.Enabled = False
            aux3MessageTextBox.Enabled = False
            aux2ModeComboBox.Enabled = False
            aux3ModeComboBox.Enabled = False
            aux2ModeLabel.Enabled = False
            aux3ModeLabel.Enabled = False
            ' Excel menu visibility for this group: calls and proximity import/export are shown;
            ' the main dial-to-open import/export is shown only for VXN and VXO; second and third
            ' dial-to-open and code import/export are hidden.
            ExportCallsToExcelToolStripMenuItem.Visible = True
            ImportCallsFromExcelToolStripMenuItem.Visible = True

            If fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                ExportDTOToExcelToolStripMenuItem1.Visible = True
            Else
                ExportDTOToExcelToolStripMenuItem1.Visible = False
            End If

            If fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                ImportDTOFromExcelToolStripMenuItem1.Visible = True
            Else
                ImportDTOFromExcelToolStripMenuItem1.Visible = False
            End If
            ExportProxToExcelToolStripMenuItem.Visible = True
            ImportProxFromExcelToolStripMenuItem.Visible = True
            ExportDTO2ToExcelToolStripMenuItem.Visible = False
            ImportDTO2FromExcelToolStripMenuItem.Visible = False
            ExportDTO3ToExcelToolStripMenuItem.Visible = False
            ImportDTO3FromExcelToolStripMenuItem.Visible = False
            ExportCodesToExcelToolStripMenuItem.Visible = False
            ImportCodesFromExcelToolStripMenuItem.Visible = False
            autoDialLabel.Enabled = True
            autoDialNumericUpDown.Enabled = True
            aux2MessageLabel.Enabled = False
            aux2MessageTextBox.Enabled = False
            masterNumberLabel.Enabled = False
            masterNumberTextBox.Enabled = False
            ' The door and gate speaker options are on and the combined door/gate/barrier option
            ' is off for this group.
            CBSpkDoor.Enabled = True
            CBSpkGate.Enabled = True
            CBSPKDoorGateBarrier.Enabled = False  '31/07/2023
            LaSpkDoorGateBarrier.Enabled = False  '31/07/2023
            ' Latch-during-call was disabled in the baseline; in this group only VXN and VXO get
            ' it back.
            If fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                CBDisableLatchDuringCall.Enabled = True
            End If

            ' VXJ and VXO hide the second and third divert columns that the baseline made visible.
            If fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXO" Then

                For i = 0 To 9
                    LBDIV2No(i).Visible = False
                    LBDIV3No(i).Visible = False
                    Divert2NoTextBox(i).Visible = False
                    Divert3NoTextBox(i).Visible = False
                Next

            End If

            ' VXI and VXJ remove the dial-to-open list from view (rows, headers, scroll bar, name
            ' note, upload and update buttons). They also disable the name search, shorten number
            ' fields to 16 characters and move the temporary box to the top.
            If fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Then
                For i = 0 To 9

                    OpenIDTextBox(i).Visible = False
                    OpenTeleNoTextBox(i).Visible = False
                    OpenALNUD(i).Visible = False
                    OpenNameTextBox(i).Visible = False

                Next

                '22/10/2022
                For i = 0 To 9
                    TeleNoTextBox(i).MaxLength = 16
                    DivertNoTextBox(i).MaxLength = 16
                    Divert2NoTextBox(i).MaxLength = 16
                    Divert3NoTextBox(i).MaxLength = 16
                Next

                openIDLabel.Visible = False
                openTeleNoLabel.Visible = False
                openALLabel.Visible = False
                openNameLabel.Visible = False

                dialToOpenVScrollBar.Visible = False
                LaNameNote.Visible = False

                BuUploadDTO.Visible = False
                GBTempDTOs.Location = New Point(8, 11)

                TBFindDTOName.Enabled = False
                BuFindDTOName.Enabled = False
                BuUpdateDTO0.Visible = False
                BuUpdateDTO1.Visible = False
                BuUpdateDTO2.Visible = False
                BuUpdateDTO3.Visible = False
                BuUpdateDTO4.Visible = False
                BuUpdateDTO5.Visible = False
                BuUpdateDTO6.Visible = False
                BuUpdateDTO7.Visible = False
                BuUpdateDTO8.Visible = False
                BuUpdateDTO9.Visible = False

            End If

            ' In this group the call-setup scroll range starts at 0. Value is set to 0 right after
            ' Minimum, so it is inside the range before Maximum changes. Maximum is 749 for
            ' VXI/VXN, 999 for VXJ/VXO and 499 for VX5/VXC/VXG. VXI, VXN, VXJ and VXO also show
            ' the temporary dial-to-open box.
            If fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                callSetupVScrollBar.Minimum = 0
                callSetupVScrollBar.Value = 0
                '22/10/2022
                If fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN" Then

                    callSetupVScrollBar.Maximum = 749

                    GBTempDTOs.Visible = True

                ElseIf fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXO" Then
                    callSetupVScrollBar.Maximum = 999
                    GBTempDTOs.Visible = True

                Else
                    callSetupVScrollBar.Maximum = 499
                End If
                '22/10/2022
                VScrollBarProx.Value = 0
                ' The proximity list and the batch fob spinner share an upper bound of 1999 in
                ' this group, and the dial-to-open scroll bar goes to 199.
                VScrollBarProx.Minimum = 0
                VScrollBarProx.Maximum = 1999
                NUDBatchFob.Maximum = 1999
                dialToOpenVScrollBar.Maximum = 199



            Else
                ' VX2 is the only model that reaches this path. Its dial-to-open and call-setup
                ' bars both go to 999, and its proximity bar range is not changed here.
                dialToOpenVScrollBar.Maximum = 999
                callSetupVScrollBar.Minimum = 0
                callSetupVScrollBar.Value = 0
                callSetupVScrollBar.Maximum = 999
            End If

            ' Per-row setup for the group: apartment, name, code, open-ID check and time-band
            ' columns are made visible and enabled along with their captions. VX2 additionally
            ' disables the second and third divert boxes.
            For i = 0 To 9

                AptNoTextBox(i).Visible = True
                NameTextBox(i).Visible = True
                AccessCodeTextBox(i).Visible = True 'Y
                OpenIDCheck(i).Visible = True
                TBNumericUpdown(i).Visible = True

                If fVXSerial.DeviceType = "VX2" Then  'Y

                    Divert2NoTextBox(i).Enabled = False
                    Divert3NoTextBox(i).Enabled = False

                End If

                LBAPT(i).Visible = True
                LBNAME(i).Visible = True
                LBCODE(i).Visible = True
                LBDTO(i).Visible = True
                LBTIMEBAND(i).Visible = True

                ' The row caption gets the localized "Memory" text; the VX7/VXD, VXH and VXK/VXM
                ' branches write "ID" instead.
                LBID(i).Text = RM.GetString("Memory", culture)
                ' Within this group the proximity access-level spinner stays editable only for VXN
                ' and VXO.
                If fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                    ProxALNUD(i).Enabled = True
                Else
                    ProxALNUD(i).Enabled = False
                End If

                AptNoTextBox(i).Enabled = True
                NameTextBox(i).Enabled = True
                AccessCodeTextBox(i).Enabled = True 'Y
                OpenIDCheck(i).Enabled = True
                TBNumericUpdown(i).Enabled = True

                LBAPT(i).Enabled = True
                LBNAME(i).Enabled = True
                LBCODE(i).Enabled = True
                LBDTO(i).Enabled = True
                LBTIMEBAND(i).Enabled = True

                ' Two function-output choices: index 0 is the relay and index 1 the aux output.
                ' Other branches fill this list with two or three different entries, so the same
                ' selected index refers to a different output on another model.
                FAOutput(i).Items.Clear()
                FAOutput(i).Items.Add(RM.GetString("Relay", culture))
                FAOutput(i).Items.Add(RM.GetString("Aux", culture))

            Next

            ' Transfer menus: main dial-to-open and proximity download/upload on; second and third
            ' dial-to-open and codes off.
            DownloadDialToOpensMenuItem.Enabled = True
            DownloadDialToOpens2MenuItem.Enabled = False
            DownloadDialToOpens3MenuItem.Enabled = False
            DownloadProximityKeysToolStripMenuItem.Enabled = True
            UploadProximityKeysToolStripMenuItem.Enabled = True
            DownloadCodesToolStripMenuItem.Enabled = False
            UploadCodesToolStripMenuItem.Enabled = False
            UploadDialToOpenMenuItem.Enabled = True
            UploadDialToOpen2MenuItem.Enabled = False
            UploadDialToOpen3MenuItem.Enabled = False

            ' The speech-board mode list is rebuilt with three entries, and the third (index 2,
            ' the SB_Whole text) is preselected.
            SpeechBoardModeComboBox.Enabled = True
            SpeechBoardModeComboBox.Items.Clear()
            SpeechBoardModeComboBox.Items.Add(RM.GetString("SB_No", culture))
            SpeechBoardModeComboBox.Items.Add(RM.GetString("SB_Ind", culture))
            SpeechBoardModeComboBox.Items.Add(RM.GetString("SB_Whole", culture))

            SpeechBoardModeComboBox.SelectedIndex = 2
            SpeechBoardModeLabel.Enabled = True
            SpeechBoardVolumeLabel.Enabled = True
            SpeechBoardVolumeNumericUpDown.Enabled = True
            ' Audio ranges: VX5, VXC, VXG, VXI, VXJ, VXN and VXO allow speech volume up to 99 with
            ' a default of 85. Speaker and mic go up to 9 for VXG, VXI, VXJ, VXN and VXO, and up
            ' to 14 and 7 for VX5 and VXC.
            If fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                '1% to 100% 

                SpeechBoardVolumeNumericUpDown.Maximum = 99
                ' Value is assigned after the maximum of 99 is set, so 85 is within range whatever
                ' the previous maximum was.
                SpeechBoardVolumeNumericUpDown.Value = 85
                '22/10/2022
                If fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                    SpeakerNumericUpDown.Maximum = 9
                    MicNumericUpDown.Maximum = 9
                Else
                    SpeakerNumericUpDown.Maximum = 14
                    MicNumericUpDown.Maximum = 7

                End If

                ' Proximity byte choices: index k stands for k + 2 bytes, so index 0 is the "2 "
                ' entry and index 2 the "4 " entry.
                CBProxBytes.Items.Clear()
                CBProxBytes.Items.Add("2 " + RM.GetString("Bytes", culture))
                CBProxBytes.Items.Add("3 " + RM.GetString("Bytes", culture))
                CBProxBytes.Items.Add("4 " + RM.GetString("Bytes", culture))

                ' Call upload and full upload are enabled for these seven models and disabled for
                ' VX2 below.
                UploadCallsMenuItem.Enabled = True
                UploadAllMenuItem.Enabled = True

            Else 'VX2
                ' VX2 path: the volume is lowered to 5 before the maximum drops to 7, so Value
                ' stays within range at each step.
                SpeechBoardVolumeNumericUpDown.Value = 5 '22/10/22
                SpeechBoardVolumeNumericUpDown.Maximum = 7
                SpeakerNumericUpDown.Maximum = 14
                MicNumericUpDown.Maximum = 7

                UploadCallsMenuItem.Enabled = False
                UploadAllMenuItem.Enabled = False
            End If


            ' Call time runs 1 to 255 in steps of 1 for this group; relay, aux and divert times go
            ' up to 255.
            callTimeNumericUpDown.Maximum = 255
            callTimeNumericUpDown.Minimum = 1
            callTimeNumericUpDown.Increment = 1


            relayTimeNumericUpDown.Maximum = 255
            auxTimeNumericUpDown.Maximum = 255

            divertTimeNumericUpDown.Maximum = 255
            ' This group is the only one that enables the range upload and sort menu items; every
            ' other branch turns them off or leaves them alone.
            UploadCallInRangeToolStripMenuItem.Enabled = True
            SortMenuItem.Enabled = True


            ' Mic and speaker volume controls are enabled for the whole group.
            MicNumericUpDown.Enabled = True
            SpeakerNumericUpDown.Enabled = True
            MicVolumeLabel.Enabled = True
            SpeakerVolumeLabel.Enabled = True

            ' The time-band box and the ON/OFF time boxes and captions listed below are enabled,
            ' giving this group several bands. Most other branches allow only band 0.
            TBGroupBox.Enabled = True
            TBTimeON0.Enabled = True
            TBTimeON1.Enabled = True
            TBTimeON2.Enabled = True
            TBTimeON3.Enabled = True
            TBTimeON4.Enabled = True
            TBTimeON5.Enabled = True
            TBTimeON6.Enabled = True
            TBTimeON7.Enabled = True
            TBTimeON8.Enabled = True
            TBTimeON9.Enabled = True

            TBTimeOFF0.Enabled = True
            TBTimeOFF2.Enabled = True
            TBTimeOFF3.Enabled = True
            TBTimeOFF4.Enabled = True
            TBTimeOFF5.Enabled = True
            TBTimeOFF6.Enabled = True
            TBTimeOFF7.Enabled = True
            TBTimeOFF8.Enabled = True
            TBTimeOFF9.Enabled = True

            TBLabel0.Enabled = True
            TBLabel2.Enabled = True
            TBLabel3.Enabled = True
            TBLabel4.Enabled = True
            TBLabel5.Enabled = True
            TBLabel6.Enabled = True
            TBLabel7.Enabled = True
            TBLabel8.Enabled = True
            TBLabel9.Enabled = True

            TBONLabel0.Enabled = True
            TBOFFLabel0.Enabled = True

            TBONLabel1.Enabled = True
            TBOFFLabel1.Enabled = True

            TBONLabel2.Enabled = True
            TBOFFLabel2.Enabled = True

            ' Day checkboxes for bands 1 to 9; row 0 is outside this loop.
            For i = 1 To 9
                TBSunday(i).Enabled = True
                TBMonday(i).Enabled = True
                TBTuesday(i).Enabled = True
                TBWednesday(i).Enabled = True
                TBThursday(i).Enabled = True
                TBFriday(i).Enabled = True
                TBSaturday(i).Enabled = True
                TBHoliday(i).Enabled = True
            Next
            ' The aux mode list has three entries, so the aux mode index for this group is 0 to 2.
            auxModeComboBox.Items.Clear()
            auxModeComboBox.Items.Add(RM.GetString("OnDuringCall", culture))
            auxModeComboBox.Items.Add(RM.GetString("OnWhenTriggered", culture))
            auxModeComboBox.Items.Add(RM.GetString("OnDuringCallTimed", culture))

            ' Silent dialling and language selection are enabled for the group.
            CheckBoxSilentDialling.Enabled = True
            LaLanguage.Enabled = True
            CBLanguage.Enabled = True

            ' VX2 gets the two display text fields and no proximity byte setting. The other seven
            ' models get the display switch timer, proximity bytes, master number and admin/trade
            ' codes, with the second aux time and extend-output-time options off.
            If fVXSerial.DeviceType = "VX2" Then
                LaDisplay.Enabled = True
                TBDisplay.Enabled = True
                LaSwitchedDisplay.Enabled = True
                TBSwitchedDisplay.Enabled = True
                CBProxBytes.Enabled = False
                LaProxBytes.Enabled = False
                CBEnableProx.Enabled = False
            Else
                LaDisplay.Enabled = False
                TBDisplay.Enabled = False
                LaSwitchedDisplay.Enabled = False
                TBSwitchedDisplay.Enabled = False
                LaDisplaySwitch.Enabled = True
                NUDDisplaySwitch.Enabled = True   'Y


                CBProxBytes.Enabled = True   '050514
                LaProxBytes.Enabled = True
                CBEnableProx.Enabled = True
                masterNumberLabel.Enabled = True
                masterNumberTextBox.Enabled = True
                auxTime2Label.Enabled = False
                auxTime2NumericUpDown.Enabled = False
                LaExtendOutputTimes.Enabled = False
                CBExtTime1.Enabled = False
                CBExtTime2.Enabled = False
                CBExtTime3.Enabled = False
                adminCodeLabel.Enabled = True
                adminCodeTextBox.Enabled = True
                tradeCodeLabel.Enabled = True
                tradeCodeTextBox.Enabled = True
            End If

        Else
            ' Second device group: VX6, VXB and VXF. Reader access-level columns 2 to 8 and their
            ' captions are hidden.
            If fVXSerial.DeviceType = "VX6" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXF" Then 'Update 13 Oct 2016 "VXF"
                LaReaders.Visible = False
                LaRder1.Visible = False
                LaRder2.Visible = False
                LaRder3.Visible = False
                LaRder4.Visible = False
                LaRder5.Visible = False
                LaRder6.Visible = False
                LaRder7.Visible = False
                LaRder8.Visible = False
                For i = 0 To 9

                    ALREADER2(i).Visible = False
                    ALREADER3(i).Visible = False
                    ALREADER4(i).Visible = False
                    ALREADER5(i).Visible = False
                    ALREADER6(i).Visible = False
                    ALREADER7(i).Visible = False
                    ALREADER8(i).Visible = False

                Next

                ' Same delay/SID/EID and aux message restrictions as the first group. Calls,
                ' dial-to-open and proximity import/export are shown; second and third
                ' dial-to-open and codes are hidden.
                LaDelayCall.Enabled = False
                NUDDelayCall.Enabled = False
                LaSID.Enabled = False
                NUDSID.Enabled = False
                LaEID.Enabled = False
                NUDEID.Enabled = False
                aux1MessageLabel.Enabled = False
                aux1MessageTextBox.Enabled = False
                aux3MessageLabel.Enabled = False
                aux3MessageTextBox.Enabled = False
                aux2ModeComboBox.Enabled = False
                aux3ModeComboBox.Enabled = False
                aux2ModeLabel.Enabled = False
                aux3ModeLabel.Enabled = False
                ExportCallsToExcelToolStripMenuItem.Visible = True
                ImportCallsFromExcelToolStripMenuItem.Visible = True
                ExportDTOToExcelToolStripMenuItem1.Visible = True
                ImportDTOFromExcelToolStripMenuItem1.Visible = True
                ExportProxToExcelToolStripMenuItem.Visible = True
                ImportProxFromExcelToolStripMenuItem.Visible = True
                ExportDTO2ToExcelToolStripMenuItem.Visible = False
                ImportDTO2FromExcelToolStripMenuItem.Visible = False
                ExportDTO3ToExcelToolStripMenuItem.Visible = False
                ImportDTO3FromExcelToolStripMenuItem.Visible = False
                ExportCodesToExcelToolStripMenuItem.Visible = False
                ImportCodesFromExcelToolStripMenuItem.Visible = False

                autoDialLabel.Enabled = True
                autoDialNumericUpDown.Enabled = True
                aux2MessageLabel.Enabled = False
                aux2MessageTextBox.Enabled = False
                masterNumberLabel.Enabled = True
                masterNumberTextBox.Enabled = True
                auxTime2Label.Enabled = False
                auxTime2NumericUpDown.Enabled = False
                CBExtTime3.Enabled = False

                ' All three speaker options are off for this group.
                CBSpkDoor.Enabled = False
                CBSpkGate.Enabled = False
                CBSPKDoorGateBarrier.Enabled = False  '31/07/2023
                LaSpkDoorGateBarrier.Enabled = False  '31/07/2023

                ' The call-setup list runs 1 to 29: Minimum is set first, then Maximum, then Value
                ' = 1, which lies inside both. The proximity list and batch fob go up to 999.
                callSetupVScrollBar.Minimum = 1
                callSetupVScrollBar.Maximum = 29
                callSetupVScrollBar.Value = 1
                VScrollBarProx.Minimum = 0
                VScrollBarProx.Value = 0
                VScrollBarProx.Maximum = 999
                NUDBatchFob.Maximum = 999
                ' Header labels for apartment, code, dial-to-open and time band are disabled, and
                ' the first header gets the localized "Button" text.
                LBAPT0.Enabled = False
                LBCODE0.Enabled = False
                LBDTO0.Enabled = False
                LBTimeBand0.Enabled = False
                LBID0.Text = RM.GetString("Button", culture)

                ' Per row, only the name and second/third divert boxes stay editable. Apartment,
                ' code, open-ID and time-band controls are disabled, and the dial-to-open label,
                ' open-ID check, time-band label and spinner are also hidden.
                For i = 0 To 9

                    AptNoTextBox(i).Enabled = False
                    NameTextBox(i).Enabled = True
                    NameTextBox(i).Visible = True
                    LBNAME(i).Visible = True
                    AccessCodeTextBox(i).Enabled = False
                    OpenIDCheck(i).Enabled = False
                    TBNumericUpdown(i).Enabled = False
                    Divert2NoTextBox(i).Enabled = True
                    Divert3NoTextBox(i).Enabled = True

                    ' Two output choices, relay at index 0 and aux at index 1, as in the first
                    ' group.
                    FAOutput(i).Items.Clear()
                    FAOutput(i).Items.Add(RM.GetString("Relay", culture))
                    FAOutput(i).Items.Add(RM.GetString("Aux", culture))

                    LBDTO(i).Visible = False
                    LBDTO(i).Enabled = False
                    OpenIDCheck(i).Visible = False
                    LBTIMEBAND(i).Visible = False
                    TBNumericUpdown(i).Visible = False

                Next

                ' Menus: main dial-to-open, proximity and full upload on; second and third
                ' dial-to-open and codes off.
                DownloadDialToOpensMenuItem.Enabled = True
                DownloadDialToOpens2MenuItem.Enabled = False
                DownloadDialToOpens3MenuItem.Enabled = False
                DownloadProximityKeysToolStripMenuItem.Enabled = True
                UploadProximityKeysToolStripMenuItem.Enabled = True
                DownloadCodesToolStripMenuItem.Enabled = False
                UploadCodesToolStripMenuItem.Enabled = False
                UploadDialToOpenMenuItem.Enabled = True
                UploadDialToOpen2MenuItem.Enabled = False
                UploadDialToOpen3MenuItem.Enabled = False
                UploadAllMenuItem.Enabled = True

                ' Speech board off, proximity bytes on, admin and trade codes off for this group.
                SpeechBoardModeComboBox.Enabled = False
                SpeechBoardModeLabel.Enabled = False
                SpeechBoardVolumeLabel.Enabled = False
                SpeechBoardVolumeNumericUpDown.Enabled = False
                CBProxBytes.Enabled = True
                LaProxBytes.Enabled = True
                CBEnableProx.Enabled = True
                adminCodeLabel.Enabled = False
                adminCodeTextBox.Enabled = False
                tradeCodeLabel.Enabled = False
                tradeCodeTextBox.Enabled = False
                'Update 13 Oct 2016 "VXF"
                callTimeNumericUpDown.Maximum = 240
                ' Call time moves in steps of 20 between 40 and 240, so the arrows give 40, 60,
                ' ... 240, eleven values. Relay, aux and divert times are capped at 99.
                callTimeNumericUpDown.Increment = 20
                callTimeNumericUpDown.Minimum = 40

                relayTimeNumericUpDown.Maximum = 99
                auxTimeNumericUpDown.Maximum = 99
                divertTimeNumericUpDown.Maximum = 99
                UploadCallsMenuItem.Enabled = True
                UploadCallInRangeToolStripMenuItem.Enabled = False
                SortMenuItem.Enabled = False
                ' Single time band: only band 0's ON/OFF boxes, its label and its ON/OFF captions
                ' stay enabled; bands 1 to 9 are disabled.
                TBGroupBox.Enabled = True
                TBTimeON0.Enabled = True
                TBTimeON1.Enabled = False
                TBTimeON2.Enabled = False
                TBTimeON3.Enabled = False
                TBTimeON4.Enabled = False
                TBTimeON5.Enabled = False
                TBTimeON6.Enabled = False
                TBTimeON7.Enabled = False
                TBTimeON8.Enabled = False
                TBTimeON9.Enabled = False

                TBTimeOFF0.Enabled = True
                TBTimeOFF1.Enabled = False
                TBTimeOFF2.Enabled = False
                TBTimeOFF3.Enabled = False
                TBTimeOFF4.Enabled = False
                TBTimeOFF5.Enabled = False
                TBTimeOFF6.Enabled = False
                TBTimeOFF7.Enabled = False
                TBTimeOFF8.Enabled = False
                TBTimeOFF9.Enabled = False

                TBLabel0.Enabled = True
                TBLabel1.Enabled = False
                TBLabel2.Enabled = False
                TBLabel3.Enabled = False
                TBLabel4.Enabled = False
                TBLabel5.Enabled = False
                TBLabel6.Enabled = False
                TBLabel7.Enabled = False
                TBLabel8.Enabled = False
                TBLabel9.Enabled = False

                TBONLabel0.Enabled = True
                TBOFFLabel0.Enabled = True

                TBONLabel2.Enabled = False
                TBOFFLabel2.Enabled = False

                TBONLabel1.Enabled = False
                TBOFFLabel1.Enabled = False

                'UPDATE 13 Oct 2016 Dialtoopen day-time VXF only
                CBTB_Su0.Enabled = True
                ' Band 0's day checkboxes are set by name here, while bands 1 to 9 are handled
                ' through the arrays in the loop below.
                CBTB_Mo0.Enabled = True
                CBTB_Tu0.Enabled = True
                CBTB_We0.Enabled = True
                CBTB_Th0.Enabled = True
                CBTB_Fr0.Enabled = True
                CBTB_Sa0.Enabled = True

                For i = 1 To 9
                    TBSunday(i).Enabled = False
                    TBMonday(i).Enabled = False
                    TBTuesday(i).Enabled = False
                    TBWednesday(i).Enabled = False
                    TBThursday(i).Enabled = False
                    TBFriday(i).Enabled = False
                    TBSaturday(i).Enabled = False
                    TBHoliday(i).Enabled = False
                Next

                ' Only the first column of day captions and the first holiday caption stay
                ' enabled; the "1" and "2" caption sets are disabled.
                LaTBSu.Enabled = True
                LaTBMo.Enabled = True
                LaTBTu.Enabled = True
                LaTBWe.Enabled = True
                LaTBTh.Enabled = True
                LaTBFr.Enabled = True
                LaTBSa.Enabled = True

                LaTBSu1.Enabled = False
                LaTBMo1.Enabled = False
                LaTBTu1.Enabled = False
                LaTBWe1.Enabled = False
                LaTBTh1.Enabled = False
                LaTBFr1.Enabled = False
                LaTBSa1.Enabled = False

                LaTBHo.Enabled = True
                LaTBHo1.Enabled = False
                LaTBHo2.Enabled = False

                LaTBSu2.Enabled = False
                LaTBMo2.Enabled = False
                LaTBTu2.Enabled = False
                LaTBWe2.Enabled = False
                LaTBTh2.Enabled = False
                LaTBFr2.Enabled = False
                LaTBSa2.Enabled = False

                ' Three aux modes, as in the first group.
                auxModeComboBox.Items.Clear()
                auxModeComboBox.Items.Add(RM.GetString("OnDuringCall", culture))
                auxModeComboBox.Items.Add(RM.GetString("OnWhenTriggered", culture))
                auxModeComboBox.Items.Add(RM.GetString("OnDuringCallTimed", culture))


                MicNumericUpDown.Enabled = True
                SpeakerNumericUpDown.Enabled = True
                MicVolumeLabel.Enabled = True
                SpeakerVolumeLabel.Enabled = True
                ' VXF gets speaker and mic maxima of 9; VX6 and VXB get 14 and 7.
                If fVXSerial.DeviceType = "VXF" Then
                    SpeakerNumericUpDown.Maximum = 9 '22/10/2022
                    MicNumericUpDown.Maximum = 9 '22/10/2022
                Else
                    SpeakerNumericUpDown.Maximum = 14
                    MicNumericUpDown.Maximum = 7
                End If
                '010714

                CBProxBytes.Items.Clear()
                ' Byte-count entries 2, 3 and 4, with the index plus two giving the count.
                CBProxBytes.Items.Add("2 " + RM.GetString("Bytes", culture))
                CBProxBytes.Items.Add("3 " + RM.GetString("Bytes", culture))
                CBProxBytes.Items.Add("4 " + RM.GetString("Bytes", culture))


                ' Silent dialling and DTMF controls are on; language and display texts are off.
                CheckBoxSilentDialling.Enabled = True
                LaDTMFD1.Enabled = True
                LaDTMFP1.Enabled = True
                LaDTMFTime.Enabled = True
                CBDTMFD1.Enabled = True
                CBDTMFP1.Enabled = True
                NUDDTMFTime.Enabled = True

                LaLanguage.Enabled = False
                CBLanguage.Enabled = False
                LaDisplay.Enabled = False
                TBDisplay.Enabled = False
                LaSwitchedDisplay.Enabled = False
                TBSwitchedDisplay.Enabled = False
                ' Within this group the temporary dial-to-open box appears only for VXF; the
                ' baseline hid it for VX6 and VXB. Latch-during-call is enabled for all three
                ' models.
                If fVXSerial.DeviceType = "VXF" Then GBTempDTOs.Visible = True 'Only VXF 280314
                CBDisableLatchDuringCall.Enabled = True
            Else
                ' Third device group: VX7 and VXD. The note label is shown, the reader columns are
                ' hidden, and the second open access-level spinner column is disabled.
                If fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Then
                    La2270ENNote.Visible = True
                    LaReaders.Visible = False
                    LaRder1.Visible = False
                    LaRder2.Visible = False
                    LaRder3.Visible = False
                    LaRder4.Visible = False
                    LaRder5.Visible = False
                    LaRder6.Visible = False
                    LaRder7.Visible = False
                    LaRder8.Visible = False
                    For i = 0 To 9

                        ALREADER2(i).Visible = False
                        ALREADER3(i).Visible = False
                        ALREADER4(i).Visible = False
                        ALREADER5(i).Visible = False
                        ALREADER6(i).Visible = False
                        ALREADER7(i).Visible = False
                        ALREADER8(i).Visible = False

                        OpenAL2NUD(i).Enabled = False

                    Next

                    open2ALLabel.Enabled = False
                    SortMenuItem.Enabled = False

                    If fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                        SpeakerNumericUpDown.Maximum = 9 '22/10/2022
                        MicNumericUpDown.Maximum = 9 'Y
                    Else
                        SpeakerNumericUpDown.Maximum = 14
                        MicNumericUpDown.Maximum = 7

                    End If

                    ' Delay call and SID/EID are on for this branch.
                    LaDelayCall.Enabled = True   'Y
                    NUDDelayCall.Enabled = True  'Y
                    ' Excel items: second and third dial-to-open shown, proximity and codes
                    ' hidden, in line with the tab set that has no proximity or codes page.
                    ExportProxToExcelToolStripMenuItem.Visible = False
                    ImportProxFromExcelToolStripMenuItem.Visible = False
                    ExportDTO2ToExcelToolStripMenuItem.Visible = True   'Y
                    ImportDTO2FromExcelToolStripMenuItem.Visible = True 'Y
                    ExportDTO3ToExcelToolStripMenuItem.Visible = True   'Y
                    ImportDTO3FromExcelToolStripMenuItem.Visible = True 'Y
                    ExportCodesToExcelToolStripMenuItem.Visible = False
                    ImportCodesFromExcelToolStripMenuItem.Visible = False
                    LaSID.Enabled = True 'Y
                    NUDSID.Enabled = True 'Y
                    LaEID.Enabled = True 'Y
                    NUDEID.Enabled = True 'Y
                    ' Transfer menus: all three dial-to-open lists can be downloaded and uploaded;
                    ' proximity and codes cannot.
                    DownloadDialToOpensMenuItem.Enabled = True
                    DownloadDialToOpens2MenuItem.Enabled = True
                    DownloadDialToOpens3MenuItem.Enabled = True
                    DownloadProximityKeysToolStripMenuItem.Enabled = False
                    UploadProximityKeysToolStripMenuItem.Enabled = False
                    DownloadCodesToolStripMenuItem.Enabled = False
                    UploadCodesToolStripMenuItem.Enabled = False
                    UploadDialToOpenMenuItem.Enabled = True
                    UploadDialToOpen2MenuItem.Enabled = True
                    UploadDialToOpen3MenuItem.Enabled = True
                    UploadAllMenuItem.Enabled = True
                    ' Aux 1/3 messages and aux 2/3 mode selection are enabled. This branch and the
                    ' VXH branch are the only ones that enable the aux 3 controls.
                    aux1MessageLabel.Enabled = True
                    aux1MessageTextBox.Enabled = True
                    aux3MessageLabel.Enabled = True
                    aux3MessageTextBox.Enabled = True
                    aux2ModeComboBox.Enabled = True
                    aux3ModeComboBox.Enabled = True
                    aux2ModeLabel.Enabled = True
                    aux3ModeLabel.Enabled = True
                    ' Silent dialling, all speaker options, admin/trade codes, speech board,
                    ' language, display and proximity-byte controls are off.
                    CheckBoxSilentDialling.Enabled = False
                    CBSpkDoor.Enabled = False
                    CBSpkGate.Enabled = False
                    CBSPKDoorGateBarrier.Enabled = False  '31/07/2023
                    LaSpkDoorGateBarrier.Enabled = False  '31/07/2023
                    adminCodeLabel.Enabled = False
                    adminCodeTextBox.Enabled = False
                    tradeCodeLabel.Enabled = False
                    tradeCodeTextBox.Enabled = False


                    SpeechBoardVolumeLabel.Enabled = False
                    SpeechBoardVolumeNumericUpDown.Enabled = False
                    SpeechBoardModeComboBox.Enabled = False
                    SpeechBoardModeLabel.Enabled = False

                    LaLanguage.Enabled = False
                    CBLanguage.Enabled = False
                    LaDisplay.Enabled = False
                    TBDisplay.Enabled = False
                    LaSwitchedDisplay.Enabled = False
                    TBSwitchedDisplay.Enabled = False
                    LaProxBytes.Enabled = False
                    CBProxBytes.Enabled = False
                    CBEnableProx.Enabled = False

                    ' Call-setup list 1 to 180, call time 1 to 255 in steps of 1, and relay, aux,
                    ' second aux and divert times up to 255.
                    callSetupVScrollBar.Minimum = 1
                    callSetupVScrollBar.Maximum = 180
                    callSetupVScrollBar.Value = 1
                    callTimeNumericUpDown.Maximum = 255
                    callTimeNumericUpDown.Minimum = 1
                    callTimeNumericUpDown.Increment = 1


                    relayTimeNumericUpDown.Maximum = 255
                    auxTimeNumericUpDown.Maximum = 255
                    auxTime2NumericUpDown.Maximum = 255
                    divertTimeNumericUpDown.Maximum = 255

                    ' Headers get the literal "ID", not a resource string, so this caption is not
                    ' translated.
                    LBID0.Text = "ID"

                    ' Per row: like the second group, except that the outputs are Relay 1, Relay 2
                    ' and Relay 3 at indices 0 to 2.
                    For i = 0 To 9

                        LBID(i).Text = "ID"
                        AptNoTextBox(i).Enabled = False
                        NameTextBox(i).Enabled = True
                        NameTextBox(i).Visible = True
                        LBNAME(i).Visible = True
                        AccessCodeTextBox(i).Enabled = False
                        OpenIDCheck(i).Enabled = False
                        TBNumericUpdown(i).Enabled = False
                        Divert2NoTextBox(i).Enabled = True
                        Divert3NoTextBox(i).Enabled = True

                        FAOutput(i).Items.Clear()
                        FAOutput(i).Items.Add(RM.GetString("Relay", culture) + " 1")
                        FAOutput(i).Items.Add(RM.GetString("Relay", culture) + " 2")
                        FAOutput(i).Items.Add(RM.GetString("Relay", culture) + " 3")

                        LBDTO(i).Visible = False
                        LBDTO(i).Enabled = False
                        OpenIDCheck(i).Visible = False
                        LBTIMEBAND(i).Visible = False
                        TBNumericUpdown(i).Visible = False

                    Next

                    ' Single band again: band 0's time boxes and captions on, bands 1 to 9 off.
                    TBGroupBox.Enabled = True
                    TBTimeON0.Enabled = True
                    TBTimeON1.Enabled = False
                    TBTimeON2.Enabled = False
                    TBTimeON3.Enabled = False
                    TBTimeON4.Enabled = False
                    TBTimeON5.Enabled = False
                    TBTimeON6.Enabled = False
                    TBTimeON7.Enabled = False
                    TBTimeON8.Enabled = False
                    TBTimeON9.Enabled = False

                    TBTimeOFF0.Enabled = True
                    TBTimeOFF1.Enabled = False
                    TBTimeOFF2.Enabled = False
                    TBTimeOFF3.Enabled = False
                    TBTimeOFF4.Enabled = False
                    TBTimeOFF5.Enabled = False
                    TBTimeOFF6.Enabled = False
                    TBTimeOFF7.Enabled = False
                    TBTimeOFF8.Enabled = False
                    TBTimeOFF9.Enabled = False

                    TBLabel0.Enabled = True
                    TBLabel1.Enabled = False
                    TBLabel2.Enabled = False
                    TBLabel3.Enabled = False
                    TBLabel4.Enabled = False
                    TBLabel5.Enabled = False
                    TBLabel6.Enabled = False
                    TBLabel7.Enabled = False
                    TBLabel8.Enabled = False
                    TBLabel9.Enabled = False

                    TBONLabel0.Enabled = True
                    TBOFFLabel0.Enabled = True

                    TBONLabel1.Enabled = False
                    TBOFFLabel1.Enabled = False

                    TBONLabel2.Enabled = False
                    TBOFFLabel2.Enabled = False

                    'UPDATE 13 Oct 2016 Dialtoopen day-time VXF only
                    CBTB_Su0.Enabled = True
                    CBTB_Mo0.Enabled = True
                    CBTB_Tu0.Enabled = True
                    CBTB_We0.Enabled = True
                    CBTB_Th0.Enabled = True
                    CBTB_Fr0.Enabled = True
                    CBTB_Sa0.Enabled = True

                    For i = 1 To 9
                        TBSunday(i).Enabled = False
                        TBMonday(i).Enabled = False
                        TBTuesday(i).Enabled = False
                        TBWednesday(i).Enabled = False
                        TBThursday(i).Enabled = False
                        TBFriday(i).Enabled = False
                        TBSaturday(i).Enabled = False
                        TBHoliday(i).Enabled = False
                    Next

                    LaTBSu.Enabled = True
                    LaTBMo.Enabled = True
                    LaTBTu.Enabled = True
                    LaTBWe.Enabled = True
                    LaTBTh.Enabled = True
                    LaTBFr.Enabled = True
                    LaTBSa.Enabled = True

                    LaTBSu1.Enabled = False
                    LaTBMo1.Enabled = False
                    LaTBTu1.Enabled = False
                    LaTBWe1.Enabled = False
                    LaTBTh1.Enabled = False
                    LaTBFr1.Enabled = False
                    LaTBSa1.Enabled = False

                    LaTBSu2.Enabled = False
                    LaTBMo2.Enabled = False
                    LaTBTu2.Enabled = False
                    LaTBWe2.Enabled = False
                    LaTBTh2.Enabled = False
                    LaTBFr2.Enabled = False
                    LaTBSa2.Enabled = False

                    ' Unlike the second group, the first holiday caption LaTBHo is disabled as
                    ' well.
                    LaTBHo.Enabled = False
                    LaTBHo1.Enabled = False
                    LaTBHo2.Enabled = False

                    ' Each aux mode list gets seven entries in the same order, suffixed with the
                    ' aux number: AITRIGR, SENDSMS, relay on call, relay on call timed, AITRIGRAL,
                    ' SENDSMSAL and the remote relay trigger at indices 0 to 6. The three lists
                    ' are parallel, so index n names the same mode on aux 1, 2 and 3.
                    auxModeComboBox.Items.Clear()
                    auxModeComboBox.Items.Add(RM.GetString("AITRIGR", culture) + " 1")
                    auxModeComboBox.Items.Add(RM.GetString("SENDSMS", culture) + " 1")
                    auxModeComboBox.Items.Add(RM.GetString("Relay", culture) + " 1 " + RM.GetString("onCall", culture))
                    auxModeComboBox.Items.Add(RM.GetString("Relay", culture) + " 1 " + RM.GetString("onCallTimed", culture))
                    auxModeComboBox.Items.Add(RM.GetString("AITRIGRAL", culture) + " 1")
                    auxModeComboBox.Items.Add(RM.GetString("SENDSMSAL", culture) + " 1")
                    auxModeComboBox.Items.Add(RM.GetString("RemoteRelay1Trigger", culture) + " 1")

                    aux2ModeComboBox.Items.Clear()
                    aux2ModeComboBox.Items.Add(RM.GetString("AITRIGR", culture) + " 2")
                    aux2ModeComboBox.Items.Add(RM.GetString("SENDSMS", culture) + " 2")
                    aux2ModeComboBox.Items.Add(RM.GetString("Relay", culture) + " 2 " + RM.GetString("onCall", culture))
                    aux2ModeComboBox.Items.Add(RM.GetString("Relay", culture) + " 2 " + RM.GetString("onCallTimed", culture))
                    aux2ModeComboBox.Items.Add(RM.GetString("AITRIGRAL", culture) + " 2")
                    aux2ModeComboBox.Items.Add(RM.GetString("SENDSMSAL", culture) + " 2")
                    aux2ModeComboBox.Items.Add(RM.GetString("RemoteRelay2Trigger", culture) + " 2")


                    aux3ModeComboBox.Items.Clear()
                    aux3ModeComboBox.Items.Add(RM.GetString("AITRIGR", culture) + " 3")
                    aux3ModeComboBox.Items.Add(RM.GetString("SENDSMS", culture) + " 3")
                    aux3ModeComboBox.Items.Add(RM.GetString("Relay", culture) + " 3 " + RM.GetString("onCall", culture))
                    aux3ModeComboBox.Items.Add(RM.GetString("Relay", culture) + " 3 " + RM.GetString("onCallTimed", culture))
                    aux3ModeComboBox.Items.Add(RM.GetString("AITRIGRAL", culture) + " 3")
                    aux3ModeComboBox.Items.Add(RM.GetString("SENDSMSAL", culture) + " 3")
                    aux3ModeComboBox.Items.Add(RM.GetString("RemoteRelay3Trigger", culture) + " 3")

                    ' DTMF controls are on and the extend-output-time options off.
                    LaDTMFD1.Enabled = True
                    LaDTMFP1.Enabled = True
                    LaDTMFTime.Enabled = True
                    CBDTMFD1.Enabled = True
                    CBDTMFP1.Enabled = True
                    NUDDTMFTime.Enabled = True
                    If fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                        GBTempDTOs.Visible = True
                    End If
                    LaExtendOutputTimes.Enabled = False
                    CBExtTime1.Enabled = False
                    CBExtTime2.Enabled = False
                    CBExtTime3.Enabled = False

                Else
                    ' Fourth device group: VXH. Reader columns 2 to 8 and their captions are
                    ' shown, and the second open access-level column stays disabled. Unlike
                    ' VX7/VXD, proximity and code transfers are enabled.
                    If fVXSerial.DeviceType = "VXH" Then
                        La2270ENNote.Visible = True
                        LaReaders.Visible = True
                        LaRder1.Visible = True
                        LaRder2.Visible = True
                        LaRder3.Visible = True
                        LaRder4.Visible = True
                        LaRder5.Visible = True
                        LaRder6.Visible = True
                        LaRder7.Visible = True
                        LaRder8.Visible = True
                        For i = 0 To 9

                            ALREADER2(i).Visible = True
                            ALREADER3(i).Visible = True
                            ALREADER4(i).Visible = True
                            ALREADER5(i).Visible = True
                            ALREADER6(i).Visible = True
                            ALREADER7(i).Visible = True
                            ALREADER8(i).Visible = True

                            OpenAL2NUD(i).Enabled = False

                        Next
                        open2ALLabel.Enabled = False
                        SortMenuItem.Enabled = False

                        ' Speaker and mic go up to 9, and delay call is on.
                        SpeakerNumericUpDown.Maximum = 9 '22/10/2022
                        MicNumericUpDown.Maximum = 9 'Y
                        LaDelayCall.Enabled = True   'Y
                        NUDDelayCall.Enabled = True  'Y

                        ' Excel items: second and third dial-to-open shown; proximity and codes
                        ' hidden, even though proximity and code transfers are enabled just below.
                        ExportProxToExcelToolStripMenuItem.Visible = False
                        ImportProxFromExcelToolStripMenuItem.Visible = False
                        ExportDTO2ToExcelToolStripMenuItem.Visible = True   'Y
                        ImportDTO2FromExcelToolStripMenuItem.Visible = True 'Y
                        ExportDTO3ToExcelToolStripMenuItem.Visible = True   'Y
                        ImportDTO3FromExcelToolStripMenuItem.Visible = True 'Y
                        ExportCodesToExcelToolStripMenuItem.Visible = False
                        ImportCodesFromExcelToolStripMenuItem.Visible = False
                        LaSID.Enabled = True 'Y
                        NUDSID.Enabled = True 'Y
                        LaEID.Enabled = True 'Y
                        NUDEID.Enabled = True 'Y
                        DownloadDialToOpensMenuItem.Enabled = True
                        DownloadDialToOpens2MenuItem.Enabled = True
                        DownloadDialToOpens3MenuItem.Enabled = True

                        DownloadProximityKeysToolStripMenuItem.Enabled = True
                        UploadProximityKeysToolStripMenuItem.Enabled = True
                        DownloadCodesToolStripMenuItem.Enabled = True
                        UploadCodesToolStripMenuItem.Enabled = True
                        UploadDialToOpenMenuItem.Enabled = True
                        UploadDialToOpen2MenuItem.Enabled = True
                        UploadDialToOpen3MenuItem.Enabled = True
                        UploadAllMenuItem.Enabled = True
                        aux1MessageLabel.Enabled = True
                        aux1MessageTextBox.Enabled = True
                        aux3MessageLabel.Enabled = True
                        aux3MessageTextBox.Enabled = True
                        aux2ModeComboBox.Enabled = True
                        aux3ModeComboBox.Enabled = True
                        aux2ModeLabel.Enabled = True
                        aux3ModeLabel.Enabled = True
                        CheckBoxSilentDialling.Enabled = False
                        CBSpkDoor.Enabled = False
                        CBSpkGate.Enabled = False
                        CBSPKDoorGateBarrier.Enabled = False  '31/07/2023
                        LaSpkDoorGateBarrier.Enabled = False  '31/07/2023
                        adminCodeLabel.Enabled = False
                        adminCodeTextBox.Enabled = False
                        tradeCodeLabel.Enabled = False
                        tradeCodeTextBox.Enabled = False


                        SpeechBoardVolumeLabel.Enabled = False
                        SpeechBoardVolumeNumericUpDown.Enabled = False
                        SpeechBoardModeComboBox.Enabled = False
                        SpeechBoardModeLabel.Enabled = False

                        LaLanguage.Enabled = False
                        CBLanguage.Enabled = False
                        LaDisplay.Enabled = False
                        TBDisplay.Enabled = False
                        LaSwitchedDisplay.Enabled = False
                        TBSwitchedDisplay.Enabled = False
                        ' Proximity bytes are selectable, but the enable-proximity checkbox stays
                        ' off.
                        LaProxBytes.Enabled = True
                        CBProxBytes.Enabled = True
                        CBEnableProx.Enabled = False

                        ' Call-setup list 1 to 180 and times up to 255, as in the VX7/VXD branch.
                        callSetupVScrollBar.Minimum = 1
                        callSetupVScrollBar.Maximum = 180
                        callSetupVScrollBar.Value = 1

                        callTimeNumericUpDown.Maximum = 255
                        callTimeNumericUpDown.Minimum = 1
                        callTimeNumericUpDown.Increment = 1
                        relayTimeNumericUpDown.Maximum = 255
                        auxTimeNumericUpDown.Maximum = 255
                        auxTime2NumericUpDown.Maximum = 255
                        divertTimeNumericUpDown.Maximum = 255
                        LBID0.Text = "ID"

                        ' Per row: three relay outputs at indices 0 to 2, and the time-band label
                        ' and spinner hidden.
                        For i = 0 To 9

                            LBID(i).Text = "ID"
                            AptNoTextBox(i).Enabled = False
                            NameTextBox(i).Enabled = True
                            NameTextBox(i).Visible = True
                            LBNAME(i).Visible = True
                            AccessCodeTextBox(i).Enabled = False
                            OpenIDCheck(i).Enabled = False
                            TBNumericUpdown(i).Enabled = False
                            Divert2NoTextBox(i).Enabled = True
                            Divert3NoTextBox(i).Enabled = True

                            FAOutput(i).Items.Clear()
                            FAOutput(i).Items.Add(RM.GetString("Relay", culture) + " 1")   'CC to FR: 31/07/2023
                            FAOutput(i).Items.Add(RM.GetString("Relay", culture) + " 2")    'CC to FR: 31/07/2023
                            FAOutput(i).Items.Add(RM.GetString("Relay", culture) + " 3") 'CC to FR: 31/07/2023


                            LBTIMEBAND(i).Visible = False
                            TBNumericUpdown(i).Visible = False

                        Next

                        TBGroupBox.Enabled = True
                        TBTimeON0.Enabled = True
                        TBTimeON1.Enabled = False
                        TBTimeON2.Enabled = False
                        TBTimeON3.Enabled = False
                        TBTimeON4.Enabled = False
                        TBTimeON5.Enabled = False
                        TBTimeON6.Enabled = False
                        TBTimeON7.Enabled = False
                        TBTimeON8.Enabled = False
                        TBTimeON9.Enabled = False

                        TBTimeOFF0.Enabled = True
                        TBTimeOFF1.Enabled = False
                        TBTimeOFF2.Enabled = False
                        TBTimeOFF3.Enabled = False
                        TBTimeOFF4.Enabled = False
                        TBTimeOFF5.Enabled = False
                        TBTimeOFF6.Enabled = False
                        TBTimeOFF7.Enabled = False
                        TBTimeOFF8.Enabled = False
                        TBTimeOFF9.Enabled = False

                        TBLabel0.Enabled = True
                        TBLabel1.Enabled = False
                        TBLabel2.Enabled = False
                        TBLabel3.Enabled = False
                        TBLabel4.Enabled = False
                        TBLabel5.Enabled = False
                        TBLabel6.Enabled = False
                        TBLabel7.Enabled = False
                        TBLabel8.Enabled = False
                        TBLabel9.Enabled = False

                        TBONLabel0.Enabled = True
                        TBOFFLabel0.Enabled = True

                        TBONLabel1.Enabled = False
                        TBOFFLabel1.Enabled = False

                        TBONLabel2.Enabled = False
                        TBOFFLabel2.Enabled = False

                        'UPDATE 13 Oct 2016 VXF only - CC to FR 28/10/2022
                        CBTB_Su0.Enabled = True
                        CBTB_Mo0.Enabled = True
                        CBTB_Tu0.Enabled = True
                        CBTB_We0.Enabled = True
                        CBTB_Th0.Enabled = True
                        CBTB_Fr0.Enabled = True
                        CBTB_Sa0.Enabled = True

                        ' Here the loop also hides and disables the dial-to-open label and open-ID
                        ' check, for rows 1 to 9 only.
                        For i = 1 To 9
                            TBSunday(i).Enabled = False
                            TBMonday(i).Enabled = False
                            TBTuesday(i).Enabled = False
                            TBWednesday(i).Enabled = False
                            TBThursday(i).Enabled = False
                            TBFriday(i).Enabled = False
                            TBSaturday(i).Enabled = False
                            TBHoliday(i).Enabled = False
                            LBDTO(i).Visible = False
                            LBDTO(i).Enabled = False
                            OpenIDCheck(i).Visible = False
                            OpenIDCheck(i).Enabled = False
                        Next

                        LaTBSu.Enabled = True
                        LaTBMo.Enabled = True
                        LaTBTu.Enabled = True
                        LaTBWe.Enabled = True
                        LaTBTh.Enabled = True
                        LaTBFr.Enabled = True
                        LaTBSa.Enabled = True

                        LaTBSu1.Enabled = False
                        LaTBMo1.Enabled = False
                        LaTBTu1.Enabled = False
                        LaTBWe1.Enabled = False
                        LaTBTh1.Enabled = False
                        LaTBFr1.Enabled = False
                        LaTBSa1.Enabled = False

                        LaTBSu2.Enabled = False
                        LaTBMo2.Enabled = False
                        LaTBTu2.Enabled = False
                        LaTBWe2.Enabled = False
                        LaTBTh2.Enabled = False
                        LaTBFr2.Enabled = False
                        LaTBSa2.Enabled = False

                        ' The first holiday caption LaTBHo is on, unlike VX7/VXD.
                        LaTBHo.Enabled = True
                        LaTBHo1.Enabled = False
                        LaTBHo2.Enabled = False

                        ' Seven-entry parallel aux mode lists, with the same layout as for
                        ' VX7/VXD.
                        auxModeComboBox.Items.Clear()
                        auxModeComboBox.Items.Add(RM.GetString("AITRIGR", culture) + " 1")
                        auxModeComboBox.Items.Add(RM.GetString("SENDSMS", culture) + " 1")
                        auxModeComboBox.Items.Add(RM.GetString("Relay", culture) + " 1 " + RM.GetString("onCall", culture))
                        auxModeComboBox.Items.Add(RM.GetString("Relay", culture) + " 1 " + RM.GetString("onCallTimed", culture))
                        auxModeComboBox.Items.Add(RM.GetString("AITRIGRAL", culture) + " 1")
                        auxModeComboBox.Items.Add(RM.GetString("SENDSMSAL", culture) + " 1")
                        auxModeComboBox.Items.Add(RM.GetString("RemoteRelay1Trigger", culture) + " 1")

                        aux2ModeComboBox.Items.Clear()
                        aux2ModeComboBox.Items.Add(RM.GetString("AITRIGR", culture) + " 2")
                        aux2ModeComboBox.Items.Add(RM.GetString("SENDSMS", culture) + " 2")
                        aux2ModeComboBox.Items.Add(RM.GetString("Relay", culture) + " 2 " + RM.GetString("onCall", culture))
                        aux2ModeComboBox.Items.Add(RM.GetString("Relay", culture) + " 2 " + RM.GetString("onCallTimed", culture))
                        aux2ModeComboBox.Items.Add(RM.GetString("AITRIGRAL", culture) + " 2")
                        aux2ModeComboBox.Items.Add(RM.GetString("SENDSMSAL", culture) + " 2")
                        aux2ModeComboBox.Items.Add(RM.GetString("RemoteRelay2Trigger", culture) + " 2")

                        aux3ModeComboBox.Items.Clear()
                        aux3ModeComboBox.Items.Add(RM.GetString("AITRIGR", culture) + " 3")
                        aux3ModeComboBox.Items.Add(RM.GetString("SENDSMS", culture) + " 3")
                        aux3ModeComboBox.Items.Add(RM.GetString("Relay", culture) + " 3 " + RM.GetString("onCall", culture))
                        aux3ModeComboBox.Items.Add(RM.GetString("Relay", culture) + " 3 " + RM.GetString("onCallTimed", culture))
                        aux3ModeComboBox.Items.Add(RM.GetString("AITRIGRAL", culture) + " 3")
                        aux3ModeComboBox.Items.Add(RM.GetString("SENDSMSAL", culture) + " 3")
                        aux3ModeComboBox.Items.Add(RM.GetString("RemoteRelay3Trigger", culture) + " 3")

                        LaDTMFD1.Enabled = True
                        LaDTMFP1.Enabled = True
                        LaDTMFTime.Enabled = True
                        CBDTMFD1.Enabled = True
                        CBDTMFP1.Enabled = True
                        NUDDTMFTime.Enabled = True
                        ' Temporary box shown. The second and third dial-to-open lists scroll to
                        ' 499, and the proximity list and batch fob to 1999.
                        GBTempDTOs.Visible = True
                        '22/10/2022

                        dialToOpen2VScrollBar.Maximum = 499
                        dialToOpen3VScrollBar.Maximum = 499
                        VScrollBarProx.Maximum = 1999
                        NUDBatchFob.Maximum = 1999
                        LaExtendOutputTimes.Enabled = False
                        CBExtTime1.Enabled = False
                        CBExtTime2.Enabled = False
                        CBExtTime3.Enabled = False
                        CBProxBytes.Items.Clear()
                        CBProxBytes.Items.Add("2 " + RM.GetString("Bytes", culture))
                        CBProxBytes.Items.Add("3 " + RM.GetString("Bytes", culture))
                        CBProxBytes.Items.Add("4 " + RM.GetString("Bytes", culture))
                    Else
                        ' Fifth device group: VXK and VXM. Reader columns and the second open
                        ' access-level spinner are enabled. This is the only branch that enables
                        ' that spinner column and shows the LBDC/DCNumericUpdown pair.
                        If fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                            La2270ENNote.Visible = True
                            LaReaders.Visible = True
                            LaRder1.Visible = True
                            LaRder2.Visible = True
                            LaRder3.Visible = True
                            LaRder4.Visible = True
                            LaRder5.Visible = True
                            LaRder6.Visible = True
                            LaRder7.Visible = True
                            LaRder8.Visible = True
                            For i = 0 To 9

                                ALREADER2(i).Visible = True
                                ALREADER3(i).Visible = True
                                ALREADER4(i).Visible = True
                                ALREADER5(i).Visible = True
                                ALREADER6(i).Visible = True
                                ALREADER7(i).Visible = True
                                ALREADER8(i).Visible = True

                                OpenAL2NUD(i).Enabled = True


                            Next
                            open2ALLabel.Enabled = True
                            SortMenuItem.Enabled = False

                            SpeakerNumericUpDown.Maximum = 9
                            MicNumericUpDown.Maximum = 9
                            ' Delay call is off while SID and EID are on.
                            LaDelayCall.Enabled = False   'Y
                            NUDDelayCall.Enabled = False  'Y
                            ' Excel items: proximity, second dial-to-open and codes shown; third
                            ' dial-to-open hidden, in line with the tab set that has no third
                            ' dial-to-open page.
                            ExportProxToExcelToolStripMenuItem.Visible = True
                            ImportProxFromExcelToolStripMenuItem.Visible = True
                            ExportDTO2ToExcelToolStripMenuItem.Visible = True   'Y
                            ImportDTO2FromExcelToolStripMenuItem.Visible = True 'Y
                            ExportDTO3ToExcelToolStripMenuItem.Visible = False   'Y
                            ImportDTO3FromExcelToolStripMenuItem.Visible = False 'Y
                            ExportCodesToExcelToolStripMenuItem.Visible = True   'Y
                            ImportCodesFromExcelToolStripMenuItem.Visible = True 'Y
                            LaSID.Enabled = True 'Y
                            NUDSID.Enabled = True 'Y
                            LaEID.Enabled = True 'Y
                            NUDEID.Enabled = True 'Y

                            ' VXM caps EID at 99 and VXK at 180. For VXM the value is clamped to
                            ' 99 before the maximum is lowered, so it stays in range; a value of
                            ' 150 becomes 99. Isolation is enabled for both models.
                            If fVXSerial.DeviceType = "VXM" Then
                                If NUDEID.Value > 99 Then NUDEID.Value = 99 'Y
                                NUDEID.Maximum = 99
                                CB2200Isolation.Enabled = True
                            Else
                                NUDEID.Maximum = 180
                                CB2200Isolation.Enabled = True
                            End If
                            ' Transfers cover the first and second dial-to-open lists, proximity
                            ' and codes, but not the third dial-to-open list.
                            DownloadDialToOpensMenuItem.Enabled = True
                            DownloadDialToOpens2MenuItem.Enabled = True
                            DownloadDialToOpens3MenuItem.Enabled = False
                            DownloadProximityKeysToolStripMenuItem.Enabled = True
                            UploadProximityKeysToolStripMenuItem.Enabled = True
                            DownloadCodesToolStripMenuItem.Enabled = True
                            UploadCodesToolStripMenuItem.Enabled = True
                            UploadDialToOpenMenuItem.Enabled = True
                            UploadDialToOpen2MenuItem.Enabled = True
                            UploadDialToOpen3MenuItem.Enabled = False
                            UploadAllMenuItem.Enabled = True
                            ' Aux 1 message and aux 2 mode are on; all aux 3 controls are off.
                            aux1MessageLabel.Enabled = True
                            aux1MessageTextBox.Enabled = True
                            'UPDATE 13-08- 2016
                            aux3MessageLabel.Enabled = False
                            aux3MessageTextBox.Enabled = False
                            aux2ModeComboBox.Enabled = True
                            aux3ModeComboBox.Enabled = False
                            aux2ModeLabel.Enabled = True
                            aux3ModeLabel.Enabled = False
                            CheckBoxSilentDialling.Enabled = False
                            CBSpkDoor.Enabled = False
                            CBSpkGate.Enabled = False
                            CBSPKDoorGateBarrier.Enabled = False
                            LaSpkDoorGateBarrier.Enabled = False
                            adminCodeLabel.Enabled = False
                            adminCodeTextBox.Enabled = False
                            tradeCodeLabel.Enabled = False
                            tradeCodeTextBox.Enabled = False
                            SpeechBoardVolumeLabel.Enabled = False
                            SpeechBoardVolumeNumericUpDown.Enabled = False
                            SpeechBoardModeComboBox.Enabled = False
                            SpeechBoardModeLabel.Enabled = False

                            LaLanguage.Enabled = False
                            CBLanguage.Enabled = False
                            LaDisplay.Enabled = False
                            TBDisplay.Enabled = False
                            LaSwitchedDisplay.Enabled = False
                            TBSwitchedDisplay.Enabled = False
                            LaProxBytes.Enabled = True
                            CBProxBytes.Enabled = True
                            CBEnableProx.Enabled = False

                            ' The call-setup list starts at 1. VXM ends at 99 with call time up to
                            ' 160, and VXK at 180 with call time up to 255. Value = 1 is set after
                            ' both bounds.
                            callSetupVScrollBar.Minimum = 1  'Y

                            If fVXSerial.DeviceType = "VXM" Then 'Y
                                callSetupVScrollBar.Maximum = 99  'Y
                                callTimeNumericUpDown.Maximum = 160 'Y
                            Else                                                                            'Y
                                callSetupVScrollBar.Maximum = 180  'Y
                                callTimeNumericUpDown.Maximum = 255  'Y
                            End If                                                                                 'Y

                            callSetupVScrollBar.Value = 1   'Y
                            callTimeNumericUpDown.Minimum = 1 'Y
                            callTimeNumericUpDown.Increment = 1 'Y


                            relayTimeNumericUpDown.Maximum = 255    'Y
                            auxTimeNumericUpDown.Maximum = 255 'Y
                            auxTime2NumericUpDown.Maximum = 255
                            divertTimeNumericUpDown.Maximum = 255 'Y
                            ' Headers get the literal "ID" text.
                            LBID0.Text = "ID"

                            ' Per row: the dial-to-open label gets the localized "Master" text,
                            ' and the check box beside it is shown and enabled for both models.
                            ' The time-band column and the LBDC/DCNumericUpdown pair are shown,
                            ' and there are two outputs, Relay 1 and Relay 2.
                            For i = 0 To 9

                                LBID(i).Text = "ID"
                                AptNoTextBox(i).Enabled = False
                                NameTextBox(i).Enabled = True
                                NameTextBox(i).Visible = True
                                LBNAME(i).Visible = True
                                AccessCodeTextBox(i).Enabled = False
                                Divert2NoTextBox(i).Enabled = True
                                Divert3NoTextBox(i).Enabled = True
                                If fVXSerial.DeviceType = "VXM" Then
                                    LBDTO(i).Visible = True  'Y
                                    LBDTO(i).Enabled = True  'Y
                                    LBDTO(i).Text = RM.GetString("Master", culture)  'Y
                                    OpenIDCheck(i).Visible = True 'Y
                                    OpenIDCheck(i).Enabled = True  'Y
                                Else
                                    LBDTO(i).Visible = True 'Y
                                    LBDTO(i).Enabled = True 'Y
                                    LBDTO(i).Text = RM.GetString("Master", culture)  'Y
                                    OpenIDCheck(i).Visible = True  'Y
                                    OpenIDCheck(i).Enabled = True  'Y
                                End If
                                LBTIMEBAND(i).Visible = True  'Y
                                LBTIMEBAND(i).Enabled = True  'Y
                                TBNumericUpdown(i).Visible = True   'Y
                                TBNumericUpdown(i).Enabled = True   'Y
                                LBDC(i).Visible = True  'Y
                                DCNumericUpdown(i).Visible = True  'Y

                                FAOutput(i).Items.Clear()
                                FAOutput(i).Items.Add(RM.GetString("Relay", culture) + " 1")    'CC to FR: 31/07/2023
                                FAOutput(i).Items.Add(RM.GetString("Relay", culture) + " 2")    'CC to FR: 31/07/2023

                            Next
                            ' Full time-band grid: all ten ON/OFF time boxes, labels and captions
                            ' are enabled.
                            TBGroupBox.Enabled = True  'Y
                            TBTimeON0.Enabled = True  'Y
                            TBTimeON1.Enabled = True  'Y
                            TBTimeON2.Enabled = True  'Y
                            TBTimeON3.Enabled = True  'Y
                            TBTimeON4.Enabled = True  'Y
                            TBTimeON5.Enabled = True  'Y
                            TBTimeON6.Enabled = True  'Y
                            TBTimeON7.Enabled = True  'Y
                            TBTimeON8.Enabled = True  'Y
                            TBTimeON9.Enabled = True  'Y

                            TBTimeOFF0.Enabled = True  'Y
                            TBTimeOFF1.Enabled = True  'Y
                            TBTimeOFF2.Enabled = True  'Y
                            TBTimeOFF3.Enabled = True  'Y
                            TBTimeOFF4.Enabled = True  'Y
                            TBTimeOFF5.Enabled = True  'Y
                            TBTimeOFF6.Enabled = True  'Y
                            TBTimeOFF7.Enabled = True  'Y
                            TBTimeOFF8.Enabled = True  'Y
                            TBTimeOFF9.Enabled = True  'Y

                            TBLabel0.Enabled = True  'Y
                            TBLabel1.Enabled = True  'Y
                            TBLabel2.Enabled = True  'Y
                            TBLabel3.Enabled = True  'Y
                            TBLabel4.Enabled = True  'Y
                            TBLabel5.Enabled = True  'Y
                            TBLabel6.Enabled = True  'Y
                            TBLabel7.Enabled = True  'Y
                            TBLabel8.Enabled = True  'Y
                            TBLabel9.Enabled = True  'Y

                            TBONLabel0.Enabled = True  'Y
                            TBOFFLabel0.Enabled = True  'Y

                            TBONLabel1.Enabled = True  'Y
                            TBOFFLabel1.Enabled = True  'Y

                            TBONLabel2.Enabled = True  'Y
                            TBOFFLabel2.Enabled = True

                            ' This loop covers rows 0 to 9, while the single-band branches loop
                            ' from 1 and set band 0's checkboxes by name.
                            For i = 0 To 9
                                TBSunday(i).Enabled = True   'Y
                                TBMonday(i).Enabled = True  'Y
                                TBTuesday(i).Enabled = True  'Y
                                TBWednesday(i).Enabled = True  'Y
                                TBThursday(i).Enabled = True  'Y
                                TBFriday(i).Enabled = True  'Y
                                TBSaturday(i).Enabled = True  'Y
                                TBHoliday(i).Enabled = True  'Y
                            Next

                            LaTBSu.Enabled = True  'Y
                            LaTBMo.Enabled = True  'Y
                            LaTBTu.Enabled = True  'Y
                            LaTBWe.Enabled = True  'Y
                            LaTBTh.Enabled = True  'Y
                            LaTBFr.Enabled = True  'Y
                            LaTBSa.Enabled = True   'Y

                            LaTBSu1.Enabled = True  'Y
                            LaTBMo1.Enabled = True  'Y
                            LaTBTu1.Enabled = True  'Y
                            LaTBWe1.Enabled = True  'Y
                            LaTBTh1.Enabled = True  'Y
                            LaTBFr1.Enabled = True  'Y
                            LaTBSa1.Enabled = True   'Y

                            LaTBSu2.Enabled = True  'Y
                            LaTBMo2.Enabled = True  'Y
                            LaTBTu2.Enabled = True  'Y
                            LaTBWe2.Enabled = True  'Y
                            LaTBTh2.Enabled = True  'Y
                            LaTBFr2.Enabled = True  'Y
                            LaTBSa2.Enabled = True   'Y

                            LaTBHo.Enabled = True  'Y
                            LaTBHo1.Enabled = True   'Y
                            LaTBHo2.Enabled = True   'Y


                            ' The aux and aux 2 mode lists get the seven-entry parallel layout.
                            ' The aux 3 list is not rebuilt here, and the aux 3 selector was
                            ' disabled above.
                            auxModeComboBox.Items.Clear()
                            auxModeComboBox.Items.Add(RM.GetString("AITRIGR", culture) + " 1")  'Y
                            auxModeComboBox.Items.Add(RM.GetString("SENDSMS", culture) + " 1")
                            auxModeComboBox.Items.Add(RM.GetString("Relay", culture) + " 1 " + RM.GetString("onCall", culture))
                            auxModeComboBox.Items.Add(RM.GetString("Relay", culture) + " 1 " + RM.GetString("onCallTimed", culture))
                            auxModeComboBox.Items.Add(RM.GetString("AITRIGRAL", culture) + " 1")  'Y
                            auxModeComboBox.Items.Add(RM.GetString("SENDSMSAL", culture) + " 1") 'Y
                            auxModeComboBox.Items.Add(RM.GetString("RemoteRelay1Trigger", culture) + " 1")

                            aux2ModeComboBox.Items.Clear()
                            aux2ModeComboBox.Items.Add(RM.GetString("AITRIGR", culture) + " 2")
                            aux2ModeComboBox.Items.Add(RM.GetString("SENDSMS", culture) + " 2")
                            aux2ModeComboBox.Items.Add(RM.GetString("Relay", culture) + " 2 " + RM.GetString("onCall", culture))
                            aux2ModeComboBox.Items.Add(RM.GetString("Relay", culture) + " 2 " + RM.GetString("onCallTimed", culture))
                            aux2ModeComboBox.Items.Add(RM.GetString("AITRIGRAL", culture) + " 2")
                            aux2ModeComboBox.Items.Add(RM.GetString("SENDSMSAL", culture) + " 2")
                            aux2ModeComboBox.Items.Add(RM.GetString("RemoteRelay2Trigger", culture) + " 2")
                            LaDTMFD1.Enabled = True  'Y
                            LaDTMFP1.Enabled = True  'Y
                            LaDTMFTime.Enabled = True  'Y
                            CBDTMFD1.Enabled = True  'Y
                            CBDTMFP1.Enabled = True  'Y
                            NUDDTMFTime.Enabled = True  'Y
                            ' Temporary box shown; second dial-to-open to 999, proximity list and
                            ' batch fob to 1999.
                            GBTempDTOs.Visible = True                    '23/03/2023
                            dialToOpen2VScrollBar.Maximum = 999          '23/03/2023 Max DTO number displayed
                            VScrollBarProx.Maximum = 1999               '23/03/2023 Max prox number displayed
                            NUDBatchFob.Maximum = 1999                  '23/03/2023 Max batch for prox number
                            ' Extend-output-time options and the second aux time are off, and the
                            ' proximity byte list is rebuilt as 2, 3 and 4.
                            LaExtendOutputTimes.Enabled = False ' Updated 290523
                            CBExtTime1.Enabled = False ' Updated 290523
                            CBExtTime2.Enabled = False ' Updated 290523
                            CBExtTime3.Enabled = False ' Updated 290523

                            CBProxBytes.Items.Clear()
                            CBProxBytes.Items.Add("2 " + RM.GetString("Bytes", culture))
                            CBProxBytes.Items.Add("3 " + RM.GetString("Bytes", culture))
                            CBProxBytes.Items.Add("4 " + RM.GetString("Bytes", culture))
                            auxTime2Label.Enabled = False 'Y
                            auxTime2NumericUpDown.Enabled = False 'Y

                        Else
                            ' Final branch: every type not matched above, which includes VX3, VX4,
                            ' VXA, VXE, VXL, VXR and any unrecognized DeviceType. VXE and VXL
                            ' reuse the language caption and list for button offsets: NoOffset at
                            ' index 0, then Offset1 to Offset8 at indices 1 to 8.
                            If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXL" Then 'UPDATE 280314
                                GBTempDTOs.Visible = True
                                LaLanguage.Text = RM.GetString("ButtonOffset", culture)
                                CBLanguage.Items.Clear()
                                CBLanguage.Items.Add(RM.GetString("NoOffset", culture))
                                CBLanguage.Items.Add(RM.GetString("Offset1", culture))
                                CBLanguage.Items.Add(RM.GetString("Offset2", culture))
                                CBLanguage.Items.Add(RM.GetString("Offset3", culture))
                                CBLanguage.Items.Add(RM.GetString("Offset4", culture))
                                CBLanguage.Items.Add(RM.GetString("Offset5", culture))
                                CBLanguage.Items.Add(RM.GetString("Offset6", culture))
                                CBLanguage.Items.Add(RM.GetString("Offset7", culture))
                                CBLanguage.Items.Add(RM.GetString("Offset8", culture))
                                LaLanguage.Enabled = True
                                CBLanguage.Enabled = True
                            Else
                                ' The other models in this branch have neither language nor offset
                                ' selection.
                                LaLanguage.Enabled = False
                                CBLanguage.Enabled = False
                            End If
                            '290523
                            LaDelayCall.Enabled = False   'Y
                            ' Delay call, SID and EID are off. The second aux time is capped at 99
                            ' here and raised to 255 for VXR further down.
                            NUDDelayCall.Enabled = False  'Y
                            LaSID.Enabled = False 'Y
                            NUDSID.Enabled = False 'Y
                            LaEID.Enabled = False 'Y
                            NUDEID.Enabled = False 'Y
                            auxTime2NumericUpDown.Maximum = 99 'Y

                            ' In this branch only VXR gets the temporary box plus the aux 1
                            ' message and aux 2 mode; aux 3 stays off for every model here.
                            If fVXSerial.DeviceType = "VXR" Then
                                GBTempDTOs.Visible = True
                                aux1MessageLabel.Enabled = True
                                aux1MessageTextBox.Enabled = True
                                aux2ModeComboBox.Enabled = True
                                aux2ModeLabel.Enabled = True
                            Else
                                aux1MessageLabel.Enabled = False    'N
                                aux1MessageTextBox.Enabled = False  'N
                                aux2ModeComboBox.Enabled = False    'N
                                aux2ModeLabel.Enabled = False       'N
                            End If
                            aux3MessageLabel.Enabled = False    'N
                            aux3MessageTextBox.Enabled = False  'N
                            aux3ModeComboBox.Enabled = False    'N
                            aux3ModeLabel.Enabled = False       'N
                            ' Excel items: calls, dial-to-open and proximity shown, second and
                            ' third dial-to-open hidden. Code import/export visibility is not set
                            ' in this branch.
                            ExportCallsToExcelToolStripMenuItem.Visible = True
                            ImportCallsFromExcelToolStripMenuItem.Visible = True
                            ExportDTOToExcelToolStripMenuItem1.Visible = True
                            ImportDTOFromExcelToolStripMenuItem1.Visible = True
                            ExportProxToExcelToolStripMenuItem.Visible = True
                            ImportProxFromExcelToolStripMenuItem.Visible = True  'Y
                            ExportDTO2ToExcelToolStripMenuItem.Visible = False   'Y
                            ImportDTO2FromExcelToolStripMenuItem.Visible = False 'Y
                            ExportDTO3ToExcelToolStripMenuItem.Visible = False   'Y
                            ImportDTO3FromExcelToolStripMenuItem.Visible = False 'Y
                            ' Auto dial, aux 2 message and master number are on, and the second
                            ' aux time is made visible.
                            autoDialLabel.Enabled = True
                            autoDialNumericUpDown.Enabled = True
                            aux2MessageLabel.Enabled = True
                            aux2MessageTextBox.Enabled = True
                            masterNumberLabel.Enabled = True
                            masterNumberTextBox.Enabled = True
                            auxTime2Label.Visible = True         'Y
                            auxTime2NumericUpDown.Visible = True 'Y
                            ' VXR replaces the separate door and gate speaker options with the
                            ' combined door/gate/barrier option; the rest of the branch gets door
                            ' and gate.
                            If fVXSerial.DeviceType = "VXR" Then
                                CBSpkDoor.Enabled = False
                                CBSpkGate.Enabled = False
                                'updated 23/03/2023
                                CBSPKDoorGateBarrier.Enabled = True  '31/07/2023  'Update VXR only 23/03/2023
                                LaSpkDoorGateBarrier.Enabled = True '31/07/2023  'Update VXR only 23/03/2023

                            Else
                                CBSpkDoor.Enabled = True
                                CBSpkGate.Enabled = True
                                CBSPKDoorGateBarrier.Enabled = False  '31/07/2023
                                LaSpkDoorGateBarrier.Enabled = False  '31/07/2023

                            End If

                            ' Call-setup list 1 to 50. The proximity list and batch fob go to 1999
                            ' for VXR and 999 otherwise, and VXR also preselects editing by card
                            ' number.
                            callSetupVScrollBar.Minimum = 1
                            callSetupVScrollBar.Maximum = 50
                            callSetupVScrollBar.Value = 1
                            VScrollBarProx.Minimum = 0
                            VScrollBarProx.Value = 0
                            If fVXSerial.DeviceType = "VXR" Then
                                VScrollBarProx.Maximum = 1999
                                NUDBatchFob.Maximum = 1999
                                RBEditByCardNo.Checked = True
                            Else
                                VScrollBarProx.Maximum = 999
                                NUDBatchFob.Maximum = 999
                            End If
                            ' Header labels are set as in the second group, with the localized
                            ' "Button" text.
                            LBAPT0.Enabled = False
                            LBCODE0.Enabled = False
                            LBDTO0.Enabled = False
                            LBTimeBand0.Enabled = False
                            LBID0.Text = RM.GetString("Button", culture)

                            ' Per row: name and second/third diverts are editable, and the outputs
                            ' are Relay, Aux 1 and Aux 2 at indices 0 to 2. The dial-to-open
                            ' label, open-ID check and time-band column are hidden.
                            For i = 0 To 9

                                AptNoTextBox(i).Enabled = False
                                NameTextBox(i).Enabled = True
                                NameTextBox(i).Visible = True
                                LBNAME(i).Visible = True
                                AccessCodeTextBox(i).Enabled = False
                                OpenIDCheck(i).Enabled = False
                                TBNumericUpdown(i).Enabled = False
                                Divert2NoTextBox(i).Enabled = True
                                Divert3NoTextBox(i).Enabled = True

                                FAOutput(i).Items.Clear()
                                FAOutput(i).Items.Add(RM.GetString("Relay", culture))
                                FAOutput(i).Items.Add(RM.GetString("Aux", culture) + " 1")
                                FAOutput(i).Items.Add(RM.GetString("Aux", culture) + " 2")


                                LBDTO(i).Visible = False
                                LBDTO(i).Enabled = False
                                OpenIDCheck(i).Visible = False
                                LBTIMEBAND(i).Visible = False
                                TBNumericUpdown(i).Visible = False

                            Next
                            ' Transfers: main dial-to-open, proximity, codes and full upload; no
                            ' second or third dial-to-open list.
                            DownloadDialToOpensMenuItem.Enabled = True
                            DownloadDialToOpens2MenuItem.Enabled = False
                            DownloadDialToOpens3MenuItem.Enabled = False
                            DownloadProximityKeysToolStripMenuItem.Enabled = True
                            UploadProximityKeysToolStripMenuItem.Enabled = True
                            DownloadCodesToolStripMenuItem.Enabled = True
                            UploadCodesToolStripMenuItem.Enabled = True
                            UploadDialToOpenMenuItem.Enabled = True
                            UploadDialToOpen2MenuItem.Enabled = False
                            UploadDialToOpen3MenuItem.Enabled = False
                            UploadAllMenuItem.Enabled = True

                            ' Speech board for VX4, VXA and VXE: a two-entry list (SB_No, SB_Yes)
                            ' with index 1 preselected, and volume up to 99 with a default of 85.
                            If fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXE" Then
                                SpeechBoardModeComboBox.Enabled = True
                                SpeechBoardModeLabel.Enabled = True
                                SpeechBoardModeComboBox.Items.Clear()
                                SpeechBoardModeComboBox.Items.Add(RM.GetString("SB_No", culture))
                                SpeechBoardModeComboBox.Items.Add(RM.GetString("SB_Yes", culture))
                                SpeechBoardModeComboBox.SelectedIndex = 1
                                SpeechBoardVolumeLabel.Enabled = True
                                SpeechBoardVolumeNumericUpDown.Enabled = True
                                '1% to 100%
                                SpeechBoardVolumeNumericUpDown.Maximum = 99
                                SpeechBoardVolumeNumericUpDown.Value = 85
                                CBProxBytes.Enabled = True
                                LaProxBytes.Enabled = True
                                CBEnableProx.Enabled = True

                            ElseIf fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXR" Then
                                ' VXL and VXR get a voice-language list: index 0 none, then
                                ' English, Italian, Norwegian, Spanish and French at 1 to 5. The
                                ' preselected index follows the checked interface-language menu
                                ' item: Italiano gives 2, French 5, Netherlands 3, anything else
                                ' 1.
                                SpeechBoardModeComboBox.Enabled = True
                                SpeechBoardModeLabel.Enabled = True
                                SpeechBoardModeComboBox.Items.Clear()
                                SpeechBoardModeComboBox.Items.Add(RM.GetString("SB_No", culture))
                                SpeechBoardModeComboBox.Items.Add(RM.GetString("English", culture))
                                SpeechBoardModeComboBox.Items.Add(RM.GetString("Italian", culture))
                                SpeechBoardModeComboBox.Items.Add(RM.GetString("Norwegian", culture))
                                SpeechBoardModeComboBox.Items.Add(RM.GetString("Spanish", culture))
                                SpeechBoardModeComboBox.Items.Add(RM.GetString("French", culture))
                                If ItalianoToolStripMenuItem.Checked = True Then
                                    SpeechBoardModeComboBox.SelectedIndex = 2
                                ElseIf FrenchToolStripMenuItem.Checked = True Then
                                    SpeechBoardModeComboBox.SelectedIndex = 5
                                ElseIf NetherlandsToolStripMenuItem.Checked = True Then
                                    SpeechBoardModeComboBox.SelectedIndex = 3
                                Else
                                    SpeechBoardModeComboBox.SelectedIndex = 1
                                End If
                                SpeechBoardVolumeLabel.Enabled = True
                                SpeechBoardVolumeNumericUpDown.Enabled = True
                                '1% to 100%
                                SpeechBoardVolumeNumericUpDown.Maximum = 99
                                ' As in the first group, the maximum of 99 is set before the value
                                ' 85.
                                SpeechBoardVolumeNumericUpDown.Value = 85
                                CBProxBytes.Enabled = True
                                LaProxBytes.Enabled = True
                                CBEnableProx.Enabled = True
                                'Update 13 Oct 2016 "VXF"
                            Else
                                ' The remaining models in this branch, VX3 and any unrecognized
                                ' type, get no speech board and no proximity byte settings.
                                SpeechBoardModeComboBox.Enabled = False
                                SpeechBoardModeLabel.Enabled = False
                                SpeechBoardVolumeLabel.Enabled = False
                                SpeechBoardVolumeNumericUpDown.Enabled = False
                                CBProxBytes.Enabled = False
                                LaProxBytes.Enabled = False
                                CBEnableProx.Enabled = False
                            End If

                            adminCodeLabel.Enabled = False
                            adminCodeTextBox.Enabled = False
                            tradeCodeLabel.Enabled = False
                            tradeCodeTextBox.Enabled = False

                            ' VXR keeps call time at 1 to 255 in steps of 1 and output times at up
                            ' to 255. The others use 40 to 240 in steps of 20 and 99 for output
                            ' times, as in the second group.
                            If fVXSerial.DeviceType = "VXR" Then
                                callTimeNumericUpDown.Maximum = 255
                                callTimeNumericUpDown.Increment = 1
                                callTimeNumericUpDown.Minimum = 1

                                relayTimeNumericUpDown.Maximum = 255
                                auxTimeNumericUpDown.Maximum = 255
                                auxTime2NumericUpDown.Maximum = 255
                                divertTimeNumericUpDown.Maximum = 255
                            Else
                                'Update 13 Oct 2016
                                callTimeNumericUpDown.Maximum = 240
                                callTimeNumericUpDown.Increment = 20
                                callTimeNumericUpDown.Minimum = 40
                                relayTimeNumericUpDown.Maximum = 99
                                auxTimeNumericUpDown.Maximum = 99
                                auxTime2NumericUpDown.Maximum = 99 'Y
                                divertTimeNumericUpDown.Maximum = 99

                            End If
                            ' Call upload on, range upload and sort off. Mic/speaker controls and
                            ' the time-band box are disabled; a disabled GroupBox greys every
                            ' control inside it, whatever their own Enabled values are.
                            UploadCallsMenuItem.Enabled = True
                            UploadCallInRangeToolStripMenuItem.Enabled = False
                            SortMenuItem.Enabled = False
                            MicNumericUpDown.Enabled = False
                            SpeakerNumericUpDown.Enabled = False
                            MicVolumeLabel.Enabled = False
                            SpeakerVolumeLabel.Enabled = False
                            TBGroupBox.Enabled = False
                            CheckBoxSilentDialling.Enabled = False
                            ' Latch-during-call returns for VXL and VXR.
                            If fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXR" Then
                                CBDisableLatchDuringCall.Enabled = True
                            End If
                            ' VX3, VX4, VXA, VXE, VXL and VXR restore the time-band box, audio and
                            ' DTMF controls. Only an unrecognized DeviceType leaves them disabled.
                            If (fVXSerial.DeviceType = "VX3" Or _
                                fVXSerial.DeviceType = "VX4" Or _
                                fVXSerial.DeviceType = "VXA" Or _
                                fVXSerial.DeviceType = "VXE" Or _
                                fVXSerial.DeviceType = "VXL" Or _
                                fVXSerial.DeviceType = "VXR") Then

                                ' VXR gets extended call time and the full ten-band grid; the
                                ' others get a single band, laid out as in the second group.
                                If fVXSerial.DeviceType = "VXR" Then
                                    '17/03/2023
                                    CBExtCallTime.Enabled = True
                                    TBGroupBox.Enabled = True
                                    TBTimeON0.Enabled = True
                                    TBTimeON1.Enabled = True
                                    TBTimeON2.Enabled = True
                                    TBTimeON3.Enabled = True
                                    TBTimeON4.Enabled = True
                                    TBTimeON5.Enabled = True
                                    TBTimeON6.Enabled = True
                                    TBTimeON7.Enabled = True
                                    TBTimeON8.Enabled = True
                                    TBTimeON9.Enabled = True
                                    TBTimeOFF0.Enabled = True
                                    TBTimeOFF1.Enabled = True
                                    TBTimeOFF2.Enabled = True
                                    TBTimeOFF3.Enabled = True
                                    TBTimeOFF4.Enabled = True
                                    TBTimeOFF5.Enabled = True
                                    TBTimeOFF6.Enabled = True
                                    TBTimeOFF7.Enabled = True
                                    TBTimeOFF8.Enabled = True
                                    TBTimeOFF9.Enabled = True
                                    TBLabel0.Enabled = True
                                    TBLabel1.Enabled = True
                                    TBLabel2.Enabled = True
                                    TBLabel3.Enabled = True
                                    TBLabel4.Enabled = True
                                    TBLabel5.Enabled = True
                                    TBLabel6.Enabled = True
                                    TBLabel7.Enabled = True
                                    TBLabel8.Enabled = True
                                    TBLabel9.Enabled = True
                                    TBONLabel0.Enabled = True
                                    TBOFFLabel0.Enabled = True
                                    TBONLabel1.Enabled = True
                                    TBOFFLabel1.Enabled = True
                                    TBONLabel2.Enabled = True
                                    TBOFFLabel2.Enabled = True
                                    CBTB_Su0.Enabled = True
                                    CBTB_Mo0.Enabled = True
                                    CBTB_Tu0.Enabled = True
                                    CBTB_We0.Enabled = True
                                    CBTB_Th0.Enabled = True
                                    CBTB_Fr0.Enabled = True
                                    CBTB_Sa0.Enabled = True
                                    For i = 1 To 9
                                        TBSunday(i).Enabled = True
                                        TBMonday(i).Enabled = True
                                        TBTuesday(i).Enabled = True
                                        TBWednesday(i).Enabled = True
                                        TBThursday(i).Enabled = True
                                        TBFriday(i).Enabled = True
                                        TBSaturday(i).Enabled = True
                                        TBHoliday(i).Enabled = True
                                    Next
                                    LaTBSu.Enabled = True
                                    LaTBMo.Enabled = True
                                    LaTBTu.Enabled = True
                                    LaTBWe.Enabled = True
                                    LaTBTh.Enabled = True
                                    LaTBFr.Enabled = True
                                    LaTBSa.Enabled = True
                                    LaTBSu1.Enabled = True
                                    LaTBMo1.Enabled = True
                                    LaTBTu1.Enabled = True
                                    LaTBWe1.Enabled = True
                                    LaTBTh1.Enabled = True
                                    LaTBFr1.Enabled = True
                                    LaTBSa1.Enabled = True
                                    LaTBSu2.Enabled = True
                                    LaTBMo2.Enabled = True
                                    LaTBTu2.Enabled = True
                                    LaTBWe2.Enabled = True
                                    LaTBTh2.Enabled = True
                                    LaTBFr2.Enabled = True
                                    LaTBSa2.Enabled = True
                                    LaTBHo.Enabled = True
                                    LaTBHo1.Enabled = True
                                    LaTBHo2.Enabled = True
                                Else
                                    ' Single-band layout for VX3, VX4, VXA, VXE and VXL: band 0
                                    ' on, bands 1 to 9 off.
                                    TBGroupBox.Enabled = True
                                    TBTimeON0.Enabled = True
                                    TBTimeON1.Enabled = False
                                    TBTimeON2.Enabled = False
                                    TBTimeON3.Enabled = False
                                    TBTimeON4.Enabled = False
                                    TBTimeON5.Enabled = False
                                    TBTimeON6.Enabled = False
                                    TBTimeON7.Enabled = False
                                    TBTimeON8.Enabled = False
                                    TBTimeON9.Enabled = False

                                    TBTimeOFF0.Enabled = True
                                    TBTimeOFF1.Enabled = False
                                    TBTimeOFF2.Enabled = False
                                    TBTimeOFF3.Enabled = False
                                    TBTimeOFF4.Enabled = False
                                    TBTimeOFF5.Enabled = False
                                    TBTimeOFF6.Enabled = False
                                    TBTimeOFF7.Enabled = False
                                    TBTimeOFF8.Enabled = False
                                    TBTimeOFF9.Enabled = False

                                    TBLabel0.Enabled = True
                                    TBLabel1.Enabled = False
                                    TBLabel2.Enabled = False
                                    TBLabel3.Enabled = False
                                    TBLabel4.Enabled = False
                                    TBLabel5.Enabled = False
                                    TBLabel6.Enabled = False
                                    TBLabel7.Enabled = False
                                    TBLabel8.Enabled = False
                                    TBLabel9.Enabled = False

                                    TBONLabel0.Enabled = True
                                    TBOFFLabel0.Enabled = True

                                    TBONLabel1.Enabled = False
                                    TBOFFLabel1.Enabled = False

                                    TBONLabel2.Enabled = False
                                    TBOFFLabel2.Enabled = False

                                    'UPDATE 13 Oct 2016 Dialtoopen day-time VXF only
                                    CBTB_Su0.Enabled = True
                                    CBTB_Mo0.Enabled = True
                                    CBTB_Tu0.Enabled = True
                                    CBTB_We0.Enabled = True
                                    CBTB_Th0.Enabled = True
                                    CBTB_Fr0.Enabled = True
                                    CBTB_Sa0.Enabled = True

                                    For i = 1 To 9
                                        TBSunday(i).Enabled = False
                                        TBMonday(i).Enabled = False
                                        TBTuesday(i).Enabled = False
                                        TBWednesday(i).Enabled = False
                                        TBThursday(i).Enabled = False
                                        TBFriday(i).Enabled = False
                                        TBSaturday(i).Enabled = False
                                        TBHoliday(i).Enabled = False
                                    Next
                                    LaTBSu.Enabled = True
                                    LaTBMo.Enabled = True
                                    LaTBTu.Enabled = True
                                    LaTBWe.Enabled = True
                                    LaTBTh.Enabled = True
                                    LaTBFr.Enabled = True
                                    LaTBSa.Enabled = True

                                    LaTBSu1.Enabled = False
                                    LaTBMo1.Enabled = False
                                    LaTBTu1.Enabled = False
                                    LaTBWe1.Enabled = False
                                    LaTBTh1.Enabled = False
                                    LaTBFr1.Enabled = False
                                    LaTBSa1.Enabled = False

                                    LaTBSu2.Enabled = False
                                    LaTBMo2.Enabled = False
                                    LaTBTu2.Enabled = False
                                    LaTBWe2.Enabled = False
                                    LaTBTh2.Enabled = False
                                    LaTBFr2.Enabled = False
                                    LaTBSa2.Enabled = False

                                    LaTBHo.Enabled = True
                                    LaTBHo1.Enabled = False
                                    LaTBHo2.Enabled = False

                                End If

                                ' Aux mode order: OnDuringCall, OnWhenTriggered, UsedForStatus, a
                                ' divert mode at index 3 (UsedDivertOutsideTB for VXR,
                                ' UsedDivertMaster otherwise), OnDuringCallTimed and
                                ' UsedDTOEnableDisable. VXR adds SENDSMS at index 6, giving seven
                                ' entries instead of six.
                                auxModeComboBox.Items.Clear()
                                auxModeComboBox.Items.Add(RM.GetString("OnDuringCall", culture))
                                auxModeComboBox.Items.Add(RM.GetString("OnWhenTriggered", culture))
                                auxModeComboBox.Items.Add(RM.GetString("UsedForStatus", culture))
                                If fVXSerial.DeviceType = "VXR" Then
                                    auxModeComboBox.Items.Add(RM.GetString("UsedDivertOutsideTB", culture))
                                Else
                                    auxModeComboBox.Items.Add(RM.GetString("UsedDivertMaster", culture))
                                End If
                                auxModeComboBox.Items.Add(RM.GetString("OnDuringCallTimed", culture))
                                auxModeComboBox.Items.Add(RM.GetString("UsedDTOEnableDisable", culture))
                                ' For VXR the aux 2 list mirrors the aux list, with its own SMS
                                ' entry at index 6. The other models leave the aux 2 list
                                ' unchanged, and it was disabled above.
                                If fVXSerial.DeviceType = "VXR" Then
                                    '17/03/2023
                                    auxModeComboBox.Items.Add(RM.GetString("SENDSMS", culture) + " 1")

                                    'Update 08 Jan 2017
                                    aux2ModeComboBox.Items.Clear()
                                    aux2ModeComboBox.Items.Add(RM.GetString("OnDuringCall", culture))
                                    aux2ModeComboBox.Items.Add(RM.GetString("OnWhenTriggered", culture))
                                    aux2ModeComboBox.Items.Add(RM.GetString("UsedForStatus", culture))
                                    aux2ModeComboBox.Items.Add(RM.GetString("UsedDivertOutsideTB", culture))
                                    aux2ModeComboBox.Items.Add(RM.GetString("OnDuringCallTimed", culture))
                                    aux2ModeComboBox.Items.Add(RM.GetString("UsedDTOEnableDisable", culture))
                                    aux2ModeComboBox.Items.Add(RM.GetString("SENDSMS", culture) + " 2")
                                End If

                                ' Mic and speaker maxima are 9/9 for VXE, VXL and VXR, and 14/7
                                ' for VX4, VXA and VX3. The proximity byte list is rebuilt for all
                                ' of them except VX3.
                                MicNumericUpDown.Enabled = True
                                SpeakerNumericUpDown.Enabled = True
                                MicVolumeLabel.Enabled = True
                                SpeakerVolumeLabel.Enabled = True
                                If fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXR" Then
                                    '25Nov2010
                                    If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXR" Then
                                        SpeakerNumericUpDown.Maximum = 9 '22/10/2022
                                        MicNumericUpDown.Maximum = 9 'Y
                                    Else
                                        SpeakerNumericUpDown.Maximum = 14
                                        MicNumericUpDown.Maximum = 7

                                    End If
                                    '2010-27-07

                                    CBProxBytes.Items.Clear()
                                    CBProxBytes.Items.Add("2 " + RM.GetString("Bytes", culture))
                                    CBProxBytes.Items.Add("3 " + RM.GetString("Bytes", culture))
                                    CBProxBytes.Items.Add("4 " + RM.GetString("Bytes", culture))
                                Else
                                    SpeakerNumericUpDown.Maximum = 14
                                    MicNumericUpDown.Maximum = 7

                                End If
                                ' Silent dialling and DTMF are on and the display texts off;
                                ' backlight is enabled only for VXR.
                                CheckBoxSilentDialling.Enabled = True
                                LaDTMFD1.Enabled = True
                                LaDTMFP1.Enabled = True
                                LaDTMFTime.Enabled = True
                                CBDTMFD1.Enabled = True
                                CBDTMFP1.Enabled = True
                                NUDDTMFTime.Enabled = True
                                LaDisplay.Enabled = False
                                TBDisplay.Enabled = False
                                LaSwitchedDisplay.Enabled = False
                                TBSwitchedDisplay.Enabled = False
                                If fVXSerial.DeviceType = "VXR" Then
                                    LaBackLight.Enabled = True
                                    CBBackLight.Enabled = True
                                End If

                            End If
                        End If
                    End If

                End If
            End If
        End If
        ' Runs after every branch, so it works on the final visibility, enabled state and list
        ' contents.
        PositionGeneralSettings()
        ' CheckIndex also runs last, after the scroll-bar ranges and list contents for the
        ' selected model are in place.
        CheckIndex()
    End Sub


End Class
