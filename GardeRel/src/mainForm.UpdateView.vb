Option Compare Text

Imports System.Resources

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the loaded record list fVXDatFiles into the form. Each record is a fixed-width string
    ''' read by 1-based Mid positions. Most fields sit in their own Try, so one bad value leaves
    ''' that control as it was and the rest still load. Anything that escapes an inner Try ends the
    ''' load early and shows the corrupt-file message. Which blocks run depends on
    ''' fVXSerial.DeviceType, so the record numbers used here must stay in step with whatever writes
    ''' the records back.
    ''' </summary>
    Friend Sub updateView()

        Dim numSets As Integer
        ' Offset is the record number of row 0 at scroll position 0 for whichever list is loading.
        ' Each row reads record Counter + Offset, where Counter is the scroll value plus the row,
        ' and each list block sets Offset before its loop.
        Dim Offset As Integer
        ' Fname holds one fixed-width record at a time, such as a list row, a door panel or an
        ' access-level record, which Mid then cuts into fields.
        Dim Fname As String
        ' Hex is an integer scratch value. Many blocks reuse it for parsed numbers, and near the
        ' end it carries the record number of the chosen access level.
        Dim Hex As Integer

        ' F is a string scratch value holding either a whole record or one trimmed field. The
        ' flag, logo, hour and holiday blocks all reuse it.
        Dim F As String

        F = ""
        Hex = 0
        ' Stays True while the controls are being filled and is cleared at the end of the method.
        UpdatingView = True

        ' Outer Try: any exception that no inner Try catches jumps straight to the corrupt-file
        ' message. Every later step is then skipped for that load, including the status labels,
        ' signal bars and update buttons.
        Try

            Try
                ' String fields are converted implicitly to the control's type. A value outside
                ' the control's Minimum to Maximum throws and falls to the Catch. Here that gives
                ' 40, but most empty Catches below leave the previous value on screen.
                callTimeNumericUpDown.Value = Trim(fVXDatFiles(0))
            Catch ex As Exception
                ' 40 is set whenever record 0 is non-numeric, missing or outside the control's
                ' range, so this control does not keep the previous load's value after a bad
                ' record.
                callTimeNumericUpDown.Value = 40
            End Try


            ' Record 1 is the relay time. Like most fields below, a failed conversion or an
            ' out-of-range value leaves the control showing what the previous load put there.
            Try
                relayTimeNumericUpDown.Value = Trim(fVXDatFiles(1))
            Catch ex As Exception

            End Try

            ' Record 2 is the aux time, with no fallback value.
            Try
                auxTimeNumericUpDown.Value = Trim(fVXDatFiles(2))
            Catch ex As Exception

            End Try

            Try
                ' Values above 99 are ignored and the previous value stays. A non-numeric value
                ' throws in CDec and is ignored the same way.
                If CDec(Trim(fVXDatFiles(5))) <= 99 Then autoDialNumericUpDown.Value = Trim(fVXDatFiles(5))
            Catch ex As Exception

            End Try

            ' Record 6 is the divert time. Records 3 and 4 are read further down with the mic and
            ' speaker levels, out of record order.
            Try
                divertTimeNumericUpDown.Value = Trim(fVXDatFiles(6))
            Catch ex As Exception

            End Try

            Try
                ' Only the first character is used, as the list index. A non-digit throws and
                ' keeps the old selection.
                auxModeComboBox.SelectedIndex = Mid(fVXDatFiles(7), 1, 1)
            Catch ex As Exception

            End Try


            ' Example: a record 8 of "123456789012" gives master "1234", trade "5678" and admin
            ' "9012". The master code is not trimmed, so any padding spaces stay in the box.
            Try
                ' Record 8 packs the codes in 4-character slots: 1-4 master, 5-8 trade and 9-12
                ' admin. Trade and admin are shown only for the types listed below.
                masterCodeTextBox.Text = Mid(fVXDatFiles(8), 1, 4)
            Catch ex As Exception

            End Try

            ' Option Compare Text makes these DeviceType comparisons ignore case, so "vx2" matches
            ' "VX2". The same eight types later disable band 0's time controls and use call-list
            ' offset 50.
            If fVXSerial.DeviceType = "VX2" Or fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                Try
                    ' Mid returns an empty or short string past the end, so a record 8 of only
                    ' four characters blanks the admin and trade boxes instead of reaching the
                    ' Catch.
                    adminCodeTextBox.Text = Mid(fVXDatFiles(8), 9, 4)
                Catch ex As Exception

                End Try
                Try
                    tradeCodeTextBox.Text = Mid(fVXDatFiles(8), 5, 4)
                Catch ex As Exception

                End Try

            End If


            ' Records 9, 10 and 11 are plain text fields, trimmed of padding and copied as they
            ' are. A text box accepts any string, so these Catches come into play when the record
            ' itself cannot be read, such as an index past the end of the list.
            Try
                aux2MessageTextBox.Text = Trim(fVXDatFiles(9))
            Catch ex As Exception

            End Try

            Try
                balanceCheckTextBox.Text = Trim(fVXDatFiles(10))
            Catch ex As Exception

            End Try


            Try
                masterNumberTextBox.Text = Trim(fVXDatFiles(11))
            Catch ex As Exception

            End Try


            ' Mic (record 4) and speaker (record 3) share one Try, so a bad mic value also leaves
            ' the speaker unchanged.
            Try
                MicNumericUpDown.Value = Trim(fVXDatFiles(4))
                SpeakerNumericUpDown.Value = Trim(fVXDatFiles(3))
            Catch ex As Exception

            End Try

            Try
                ' Inverted: "1" clears the box, and anything else, blank included, checks it.
                If Trim(fVXDatFiles(24)) = "1" Then
                    CheckBoxSilentDialling.Checked = False
                Else
                    CheckBoxSilentDialling.Checked = True
                End If
            Catch ex As Exception

            End Try

            ' Record 25 is the second aux time. Anything unreadable or out of range shows 5.
            Try
                auxTime2NumericUpDown.Value = Trim(fVXDatFiles(25))
            Catch ex As Exception
                auxTime2NumericUpDown.Value = 5
            End Try

            Try
                ' Record 26 is compared as text before any number is parsed, so the three special
                ' codes never reach the offset formula. For example "53" gives 53 - 48 + 1 = 6,
                ' and "47" gives 0, the same index as "88".
                If Trim(fVXDatFiles(26)) = "88" Then
                    CBDTMFP1.SelectedIndex = 0
                ElseIf Trim(fVXDatFiles(26)) = "42" Then
                    CBDTMFP1.SelectedIndex = 11
                ElseIf Trim(fVXDatFiles(26)) = "35" Then
                    CBDTMFP1.SelectedIndex = 12
                Else
                    ' Other values are numbers offset by 48: 48 selects index 1 and 57 selects
                    ' index 10. 88 selects index 0, 42 index 11 and 35 index 12. A non-numeric
                    ' value throws and leaves the previous selection.
                    CBDTMFP1.SelectedIndex = CInt(Trim(fVXDatFiles(26))) - 48 + 1
                End If
            Catch ex As Exception

            End Try


            ' Record 27 drives CBDTMFD1 with the same mapping as record 26: "88" gives index 0,
            ' "42" index 11, "35" index 12, and any other number n gives index n - 47, so "50"
            ' selects 3.
            Try
                If Trim(fVXDatFiles(27)) = "88" Then
                    CBDTMFD1.SelectedIndex = 0
                ElseIf Trim(fVXDatFiles(27)) = "42" Then
                    CBDTMFD1.SelectedIndex = 11
                ElseIf Trim(fVXDatFiles(27)) = "35" Then
                    CBDTMFD1.SelectedIndex = 12
                Else
                    CBDTMFD1.SelectedIndex = CInt(Trim(fVXDatFiles(27))) - 48 + 1
                End If
            Catch ex As Exception

            End Try


            Try
                ' Record 28 is the DTMF time, with no fallback value.
                NUDDTMFTime.Value = Trim(fVXDatFiles(28))
            Catch ex As Exception

            End Try


            ' Only VXE and VXL apply the minus-80 rule. The other branch stores the code itself as
            ' the index.
            If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXL" Then
                Try
                    ' Values above 80 select the value minus 80, so 83 selects index 3; 80 and
                    ' below select 0. Other types use the two characters directly as the index.
                    Hex = Trim(CInt(Mid(fVXDatFiles(29), 1, 2)))
                    If Hex > 80 Then
                        Hex = Hex - 80
                    Else
                        Hex = 0
                    End If
                    CBLanguage.SelectedIndex = Hex
                Catch ex As Exception
                    ' Any failure falls back to the first language, whether it is non-numeric text
                    ' or a computed index past the end of the list.
                    CBLanguage.SelectedIndex = 0
                End Try
            Else
                Try
                    ' Example: for other types "03" selects index 3. Trim works on the number's
                    ' text here, and the result converts back to an index. A value past the list's
                    ' end throws and keeps the previous selection.
                    CBLanguage.SelectedIndex = Trim(CInt(Mid(fVXDatFiles(29), 1, 2)))
                Catch ex As Exception

                End Try

            End If



            Try
                ' The first 16 characters are copied without trimming, so trailing padding stays
                ' in the display text. A shorter record gives a shorter string.
                TBDisplay.Text = Mid(fVXDatFiles(30), 1, 16)

            Catch ex As Exception

            End Try

            Try
                ' Record 31, the switched display, follows the same 16-character rule as record
                ' 30.
                TBSwitchedDisplay.Text = Mid(fVXDatFiles(31), 1, 16)

            Catch ex As Exception

            End Try

            Try
                ' Thirteen types load the speech board from records 12 and 13. Every other type
                ' leaves both controls as they were.
                If fVXSerial.DeviceType = "VX2" Or fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Or fVXSerial.DeviceType = "VXR" Then
                    SpeechBoardVolumeNumericUpDown.Value = Trim(fVXDatFiles(12))
                    ' The mode digit is one-based in the record, so "1" selects index 0. Volume
                    ' and mode share a Try, so a bad volume also skips the mode.
                    SpeechBoardModeComboBox.SelectedIndex = CInt(Mid(fVXDatFiles(13), 1, 1)) - 1
                End If
            Catch ex As Exception

            End Try

            Try
                ' Only VXR reads record 5308. For every other type nothing in this Try runs, so
                ' the backlight selection is left as it was.
                If fVXSerial.DeviceType = "VXR" Then
                    ' The backlight index is capped at 7; values above 7, or an unreadable value,
                    ' select 7.
                    If CInt(Trim(fVXDatFiles(5308))) <= 7 Then
                        CBBackLight.SelectedIndex = CInt(Trim(fVXDatFiles(5308)))
                    Else
                        CBBackLight.SelectedIndex = 7
                    End If
                End If
            Catch
                CBBackLight.SelectedIndex = 7
            End Try

            Try
                ' Fifteen types read both the proximity enable flag from record 32 and the byte
                ' setting from record 33. VXH, VXK and VXM read only the byte setting, in the next
                ' block.
                If fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VX6" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Or fVXSerial.DeviceType = "VXR" Then
                    ' "1" checks the enable box, and any other value, blank included, clears it.
                    If Trim(fVXDatFiles(32)) = "1" Then
                        CBEnableProx.Checked = True

                    Else
                        CBEnableProx.Checked = False
                    End If

                    ' The first two characters minus 50 choose the byte setting: "52" gives index
                    ' 2, "51" index 1, and anything else index 0. A non-numeric value also ends at
                    ' index 0 through the Catch.
                    Hex = CInt(Trim(Mid(fVXDatFiles(33), 1, 2))) - 50
                    If Hex = 2 Then
                        CBProxBytes.SelectedIndex = 2
                    ElseIf Hex = 1 Then
                        CBProxBytes.SelectedIndex = 1
                    Else
                        CBProxBytes.SelectedIndex = 0
                    End If

                End If



            Catch ex As Exception
                CBProxBytes.SelectedIndex = 0

            End Try

            Try
                ' These types read only the byte setting; the enable flag in record 32 is left as
                ' it was.
                If fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then

                    ' Same mapping as the block above, so "52" gives index 2 and "53" gives 3,
                    ' which still lands on index 0.
                    Hex = CInt(Trim(Mid(fVXDatFiles(33), 1, 2))) - 50

                    If Hex = 2 Then
                        CBProxBytes.SelectedIndex = 2
                    ElseIf Hex = 1 Then
                        CBProxBytes.SelectedIndex = 1
                    Else
                        CBProxBytes.SelectedIndex = 0
                    End If

                End If

            Catch ex As Exception
                CBProxBytes.SelectedIndex = 0

            End Try


            ' Record 34 sets CBD0: "1" checks it and anything else clears it.
            Try
                If Trim(fVXDatFiles(34)) = "1" Then
                    CBD0.Checked = True
                Else
                    CBD0.Checked = False
                End If
            Catch ex As Exception

            End Try

            ' Record 5307 sets the isolation box. "1" checks it and any other value clears it, as
            ' does an unreadable record through the Catch.
            Try
                If Trim(fVXDatFiles(5307)) = "1" Then
                    CB2200Isolation.Checked = True
                Else
                    CB2200Isolation.Checked = False
                End If
            Catch
                CB2200Isolation.Checked = False
            End Try


            ' Record 35 is the display-switch time, with 5 as the fallback.
            Try
                NUDDisplaySwitch.Value = Trim(fVXDatFiles(35))
            Catch ex As Exception
                NUDDisplaySwitch.Value = 5
            End Try

            ' Record 5306 sets the latch box. "1" checks it and anything else clears it, while an
            ' unreadable record leaves it as it was.
            Try
                If Trim(fVXDatFiles(5306)) = "1" Then
                    CBDisableLatchDuringCall.Checked = True
                Else
                    CBDisableLatchDuringCall.Checked = False
                End If
            Catch ex As Exception

            End Try

            Try
                NUDDisplaySwitch.Value = Trim(fVXDatFiles(35))
            Catch ex As Exception
                NUDDisplaySwitch.Value = 5
            End Try

            Try

                ' Example: a record beginning "150324" gives 15 March 2024. A record beginning
                ' "310424" throws because April has 30 days, and that resets all three controls.
                If Trim(fVXDatFiles(36)) <> "" Then
                    ' Record 36 layout: characters 1-2 are the day, 3-4 the month and 5-6 a
                    ' two-digit year placed in the 2000s, whatever the machine's date order. A
                    ' 32-character number starts at 7 and a 96-character text at 39. An empty
                    ' record leaves all three controls unchanged; a bad date resets them to today
                    ' and blank.
                    ServiceDateTimePicker.Value = New Date(2000 + CInt(Mid(fVXDatFiles(36), 5, 2)), CInt(Mid(fVXDatFiles(36), 3, 2)), CInt(Mid(fVXDatFiles(36), 1, 2)))

                    TBServiceNumber.Text = Trim(Mid(fVXDatFiles(36), 7, 32))
                    TBServiceText.Text = Trim(Mid(fVXDatFiles(36), 39, 96))
                End If
            Catch ex As Exception
                ' The date line throws before the number and text are read. On any failure all
                ' three controls are therefore set here rather than left partly updated.
                ServiceDateTimePicker.Value = Date.Today
                TBServiceText.Text = ""
                TBServiceNumber.Text = ""
            End Try

            If fVXSerial.DeviceType = "VXR" Then
                Try

                    ' "D" selects index 0 and "B" index 2. Anything else, including blank, selects
                    ' 1.
                    If Trim(fVXDatFiles(37)) = "D" Then
                        ' Option Compare Text lets a lowercase "d" or "b" match as well.
                        CBSPKDoorGateBarrier.SelectedIndex = 0
                    ElseIf Trim(fVXDatFiles(37)) = "B" Then
                        CBSPKDoorGateBarrier.SelectedIndex = 2
                    Else
                        CBSPKDoorGateBarrier.SelectedIndex = 1

                    End If
                Catch ex As Exception
                    ' An unreadable record selects the middle option, the same as any unrecognised
                    ' value.
                    CBSPKDoorGateBarrier.SelectedIndex = 1
                End Try
            Else
                Try

                    ' Any value other than "D" selects the gate option, as does an unreadable
                    ' record.
                    If Trim(fVXDatFiles(37)) = "D" Then
                        ' As in the VXR branch, a lowercase "d" also counts as the door option
                        ' under Option Compare Text.
                        CBSpkDoor.Checked = True
                    Else
                        CBSpkGate.Checked = True
                    End If
                Catch ex As Exception
                    CBSpkGate.Checked = True
                End Try
            End If


            ' Record 38 sets CBDSHARP: "1" checks it and anything else clears it.
            Try
                If Trim(fVXDatFiles(38)) = "1" Then
                    CBDSHARP.Checked = True
                Else
                    CBDSHARP.Checked = False

                End If
            Catch ex As Exception

            End Try

            Try

                ' Record 5300 holds one flag per character: 1-3 are the extended times and 4 the
                ' extended call time. Shorter records lack the fourth flag, which then shows
                ' unchecked. A record shorter than 3 characters clears all four.
                If Trim(fVXDatFiles(5300)).Length >= 3 Then
                    ' F keeps the trimmed record, so the flag positions below count from its first
                    ' non-space character.
                    F = Trim(fVXDatFiles(5300))

                    If Mid(F, 1, 1) = "1" Then
                        CBExtTime1.Checked = True
                    Else
                        CBExtTime1.Checked = False
                    End If

                    If Mid(F, 2, 1) = "1" Then
                        CBExtTime2.Checked = True
                    Else
                        CBExtTime2.Checked = False
                    End If

                    If Mid(F, 3, 1) = "1" Then
                        CBExtTime3.Checked = True
                    Else
                        CBExtTime3.Checked = False
                    End If

                    If F.Length > 3 Then
                        If Mid(F, 4, 1) = "1" Then
                            CBExtCallTime.Checked = True
                        Else
                            CBExtCallTime.Checked = False
                        End If
                    Else
                        CBExtCallTime.Checked = False
                    End If

                Else

                    CBExtTime1.Checked = False
                    CBExtTime2.Checked = False
                    CBExtTime3.Checked = False
                    CBExtCallTime.Checked = False
                End If
            Catch ex As Exception
                ' Only an exception, such as record 5300 lying past the end of the list, reaches
                ' here. It clears all four flags, the same result as a record that is too short.
                CBExtTime1.Checked = False
                CBExtTime2.Checked = False
                CBExtTime3.Checked = False
                CBExtCallTime.Checked = False
            End Try

            ' Record 5301 sets unlatch protection: "1" checks it and anything else clears it.
            Try
                If Trim(fVXDatFiles(5301)) = "1" Then
                    CBUnlatchProtection.Checked = True
                Else
                    CBUnlatchProtection.Checked = False
                End If
            Catch ex As Exception

            End Try

            Try
                If IsNumeric(Trim(fVXDatFiles(5302))) Then
                    ' Example: "-12" gives -12 and is shown. "60" passes IsNumeric but fails the
                    ' range test, so the old value stays.
                    Hex = Trim(fVXDatFiles(5302))

                    ' Only -48 to 48 is accepted, and anything else keeps the previous value.
                    ' Non-numeric text sets 0.
                    If Hex < 49 And Hex > -49 Then
                        NUDTimeZone.Value = Hex
                    End If
                Else
                    NUDTimeZone.Value = 0
                End If
            Catch ex As Exception

            End Try


            ' Record 5303 sets the DST box: "1" checks it and anything else clears it.
            Try
                If Trim(fVXDatFiles(5303)) = "1" Then
                    CBDST.Checked = True
                Else
                    CBDST.Checked = False
                End If
            Catch ex As Exception

            End Try

            Try
                ' "0" selects none and "2" selects NTC. Any other value, blank included, selects
                ' NITZ.
                If Trim(fVXDatFiles(5304)) = "0" Then
                    RBRTCAutoNone.Checked = True
                ElseIf Trim(fVXDatFiles(5304)) = "2" Then
                    RBNTC.Checked = True
                Else
                    RBNITZ.Checked = True
                End If
            Catch ex As Exception

            End Try


            ' Record 5305 sets SMS forwarding: "1" checks it and anything else clears it.
            Try
                If Trim(fVXDatFiles(5305)) = "1" Then
                    CBFWDSMS.Checked = True
                Else
                    CBFWDSMS.Checked = False
                End If
            Catch ex As Exception

            End Try

            ' Record 48, read here out of record order, sets the speech-volume lock.
            Try
                If Trim(fVXDatFiles(48)) = "1" Then
                    CBLockSpeechVol.Checked = True
                Else
                    CBLockSpeechVol.Checked = False
                End If
            Catch ex As Exception

            End Try

            ' Records 40 and 41 select the aux 2 and aux 3 modes by their first character, the
            ' same way record 7 does for aux 1.
            Try

                aux2ModeComboBox.SelectedIndex = Mid(fVXDatFiles(40), 1, 1)
            Catch ex As Exception

            End Try

            Try

                aux3ModeComboBox.SelectedIndex = Mid(fVXDatFiles(41), 1, 1)
            Catch ex As Exception

            End Try

            ' The aux message texts come from record 42 for aux 1, record 9 for aux 2 (read
            ' earlier) and record 43 for aux 3.
            Try
                aux1MessageTextBox.Text = Trim(fVXDatFiles(42))
            Catch ex As Exception

            End Try

            Try
                aux3MessageTextBox.Text = Trim(fVXDatFiles(43))
            Catch ex As Exception

            End Try

            ' Records 44 and 45 share a Try. If the start value fails, the end value is not read
            ' and keeps its previous value, and the call-list range check later relies on both.
            Try
                NUDSID.Value = Trim(fVXDatFiles(44))
                NUDEID.Value = Trim(fVXDatFiles(45))
            Catch ex As Exception

            End Try

            Try
                ' Record 46 is the call delay and record 47 the end-on-divert flag.
                NUDDelayCall.Value = Trim(fVXDatFiles(46))
            Catch ex As Exception

            End Try

            Try
                If Trim(fVXDatFiles(47)) = "1" Then
                    CBEndOnDivert.Checked = True
                Else
                    CBEndOnDivert.Checked = False
                End If
            Catch ex As Exception

            End Try

            ' Record 49 is read outside any inner Try, so an index past the end of fVXDatFiles
            ' here ends the whole load through the outer Catch. Layout: character 1 is the upload
            ' flag, 2-33 the APN, 34-49 and 50-65 the APN user and password, and 66-81 and 82-97
            ' the events user and password.
            If Mid(fVXDatFiles(49), 1, 1) = "1" Then
                CBEnableEventsUpload.Checked = True
            Else
                CBEnableEventsUpload.Checked = False
            End If


            ' The flag is character 1, so the APN starts at 2. A record holding only the flag
            ' gives five blank text boxes, because Mid returns an empty string past the end.
            TBAPN.Text = Trim(Mid(fVXDatFiles(49), 2, 32))
            TBAPNUser.Text = Trim(Mid(fVXDatFiles(49), 34, 16))
            TBAPNPW.Text = Trim(Mid(fVXDatFiles(49), 50, 16))

            TBEventsUser.Text = Trim(Mid(fVXDatFiles(49), 66, 16))
            TBEventsPW.Text = Trim(Mid(fVXDatFiles(49), 82, 16))

            ' These eleven types load all ten call time bands. Every other type loads band 0 only,
            ' in the Else branch below.
            If fVXSerial.DeviceType = "VX2" Or fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXR" Then

                ' These are the same eight types that show trade and admin codes, and they also
                ' use call-list offset 50.
                If fVXSerial.DeviceType = "VX2" Or fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                    ' For these types band 0 is still loaded, but its time and day controls are
                    ' disabled.
                    TBTimeON0.Enabled = False
                    TBTimeOFF0.Enabled = False
                    TBSunday(0).Enabled = False
                    TBMonday(0).Enabled = False
                    TBTuesday(0).Enabled = False
                    TBWednesday(0).Enabled = False
                    TBThursday(0).Enabled = False
                    TBFriday(0).Enabled = False
                    TBSaturday(0).Enabled = False
                End If

                Try
                    ' The date part is a fixed constant; only hours and minutes come from the
                    ' record. Characters 1-4 give the on time as HHMM and 5-8 the off time, so
                    ' "07301800" gives 07:30 to 18:00. Each band is built as a date directly, so
                    ' the machine's date format does not matter.
                    TBTimeON0.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(14), 1, 2)), CInt(Mid(fVXDatFiles(14), 3, 2)), 0)
                    ' An hour above 23 or a minute above 59 throws. If only the off time fails,
                    ' the on time has already been set, so a band can end up half updated.
                    TBTimeOFF0.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(14), 5, 2)), CInt(Mid(fVXDatFiles(14), 7, 2)), 0)
                Catch ex As Exception

                End Try
                Try
                    ' Band 1 comes from record 15, and bands 2 to 9 follow in records 16 to 23.
                    ' Each band has its own Try, so one bad band does not stop the others.
                    TBTimeON1.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(15), 1, 2)), CInt(Mid(fVXDatFiles(15), 3, 2)), 0)
                    TBTimeOFF1.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(15), 5, 2)), CInt(Mid(fVXDatFiles(15), 7, 2)), 0)

                Catch ex As Exception

                End Try
                Try
                    TBTimeON2.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(16), 1, 2)), CInt(Mid(fVXDatFiles(16), 3, 2)), 0)
                    TBTimeOFF2.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(16), 5, 2)), CInt(Mid(fVXDatFiles(16), 7, 2)), 0)
                Catch ex As Exception

                End Try
                Try
                    TBTimeON3.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(17), 1, 2)), CInt(Mid(fVXDatFiles(17), 3, 2)), 0)
                    TBTimeOFF3.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(17), 5, 2)), CInt(Mid(fVXDatFiles(17), 7, 2)), 0)

                Catch ex As Exception

                End Try
                Try
                    TBTimeON4.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(18), 1, 2)), CInt(Mid(fVXDatFiles(18), 3, 2)), 0)
                    TBTimeOFF4.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(18), 5, 2)), CInt(Mid(fVXDatFiles(18), 7, 2)), 0)
                Catch ex As Exception

                End Try
                Try
                    TBTimeON5.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(19), 1, 2)), CInt(Mid(fVXDatFiles(19), 3, 2)), 0)
                    TBTimeOFF5.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(19), 5, 2)), CInt(Mid(fVXDatFiles(19), 7, 2)), 0)
                Catch ex As Exception

                End Try
                Try
                    TBTimeON6.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(20), 1, 2)), CInt(Mid(fVXDatFiles(20), 3, 2)), 0)
                    TBTimeOFF6.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(20), 5, 2)), CInt(Mid(fVXDatFiles(20), 7, 2)), 0)
                Catch ex As Exception

                End Try
                Try
                    TBTimeON7.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(21), 1, 2)), CInt(Mid(fVXDatFiles(21), 3, 2)), 0)
                    TBTimeOFF7.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(21), 5, 2)), CInt(Mid(fVXDatFiles(21), 7, 2)), 0)
                Catch ex As Exception

                End Try
                Try
                    TBTimeON8.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(22), 1, 2)), CInt(Mid(fVXDatFiles(22), 3, 2)), 0)
                    TBTimeOFF8.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(22), 5, 2)), CInt(Mid(fVXDatFiles(22), 7, 2)), 0)
                Catch ex As Exception

                End Try
                Try
                    TBTimeON9.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(23), 1, 2)), CInt(Mid(fVXDatFiles(23), 3, 2)), 0)
                    TBTimeOFF9.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(23), 5, 2)), CInt(Mid(fVXDatFiles(23), 7, 2)), 0)
                Catch ex As Exception

                End Try


                For Counter = 0 To 9

                    ' Records 14-23 hold bands 0-9. Characters 9-15 are the Sunday to Saturday
                    ' flags and 16 an optional holiday flag, unchecked when absent. This loop has
                    ' no Try of its own, so an index past the end here ends the load.
                    F = fVXDatFiles(Counter + 14)
                    ' Mid returns an empty string past the end, so a record shorter than 9
                    ' characters shows all seven days unchecked instead of throwing.
                    If Mid(F, 9, 1) = "1" Then
                        TBSunday(Counter).Checked = True
                    Else
                        TBSunday(Counter).Checked = False
                    End If

                    If Mid(F, 10, 1) = "1" Then
                        TBMonday(Counter).Checked = True
                    Else
                        TBMonday(Counter).Checked = False
                    End If

                    If Mid(F, 11, 1) = "1" Then
                        TBTuesday(Counter).Checked = True
                    Else
                        TBTuesday(Counter).Checked = False
                    End If

                    If Mid(F, 12, 1) = "1" Then
                        TBWednesday(Counter).Checked = True
                    Else
                        TBWednesday(Counter).Checked = False
                    End If

                    If Mid(F, 13, 1) = "1" Then
                        TBThursday(Counter).Checked = True
                    Else
                        TBThursday(Counter).Checked = False
                    End If

                    If Mid(F, 14, 1) = "1" Then
                        TBFriday(Counter).Checked = True
                    Else
                        TBFriday(Counter).Checked = False
                    End If

                    If Mid(F, 15, 1) = "1" Then
                        TBSaturday(Counter).Checked = True
                    Else
                        TBSaturday(Counter).Checked = False
                    End If


                    If F.Length > 15 Then
                        If Mid(F, 16, 1) = "1" Then
                            TBHoliday(Counter).Checked = True
                        Else
                            TBHoliday(Counter).Checked = False
                        End If
                    Else
                        TBHoliday(Counter).Checked = False
                    End If
                Next
            Else
                ' Other types show only band 0. Its time controls are re-enabled here, since a
                ' previous load of a multi-band type may have disabled them.
                TBTimeON0.Enabled = True
                TBTimeOFF0.Enabled = True
                Try
                    ' Band 0 times come from record 14 in the same layout as the multi-band case.
                    ' If the times throw, the day flags below are skipped too, because they share
                    ' this Try.
                    TBTimeON0.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(14), 1, 2)), CInt(Mid(fVXDatFiles(14), 3, 2)), 0)
                    TBTimeOFF0.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(14), 5, 2)), CInt(Mid(fVXDatFiles(14), 7, 2)), 0)

                    ' Day flags for band 0 are shown only for these types, at the same positions
                    ' as in the multi-band layout.
                    If fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Then
                        If Mid(fVXDatFiles(14), 9, 1) = "1" Then
                            CBTB_Su0.Checked = True
                        Else
                            CBTB_Su0.Checked = False

                        End If
                        If Mid(fVXDatFiles(14), 10, 1) = "1" Then
                            CBTB_Mo0.Checked = True
                        Else
                            CBTB_Mo0.Checked = False

                        End If
                        If Mid(fVXDatFiles(14), 11, 1) = "1" Then
                            CBTB_Tu0.Checked = True
                        Else
                            CBTB_Tu0.Checked = False

                        End If
                        If Mid(fVXDatFiles(14), 12, 1) = "1" Then
                            CBTB_We0.Checked = True
                        Else
                            CBTB_We0.Checked = False

                        End If
                        If Mid(fVXDatFiles(14), 13, 1) = "1" Then
                            CBTB_Th0.Checked = True
                        Else
                            CBTB_Th0.Checked = False

                        End If
                        If Mid(fVXDatFiles(14), 14, 1) = "1" Then
                            CBTB_Fr0.Checked = True
                        Else
                            CBTB_Fr0.Checked = False

                        End If
                        If Mid(fVXDatFiles(14), 15, 1) = "1" Then
                            CBTB_Sa0.Checked = True
                        Else
                            CBTB_Sa0.Checked = False

                        End If

                        ' Mid past the end returns an empty string, so a record of 15 characters
                        ' leaves the holiday unchecked without reaching this Catch.
                        Try
                            If Mid(fVXDatFiles(14), 16, 1) = "1" Then
                                CBTB_Ho0.Checked = True
                            Else
                                CBTB_Ho0.Checked = False

                            End If
                        Catch ex As Exception
                            CBTB_Ho0.Checked = False
                        End Try

                    End If


                Catch ex As Exception

                End Try
            End If

            ' numSets is the on-screen row index and restarts at 0 for each list.
            numSets = 0

            ' VXR has its own five-row call list, scroll bar and row controls with the _R suffix.
            ' All other types use the ten-row list in the Else branch.
            If fVXSerial.DeviceType = "VXR" Then
                ' VXR shows five call rows per page; row n reads record scroll position + n + 49.
                Offset = 49
                ' Example: scroll value 3 reads records 52 to 56 into rows 0 to 4.
                For Counter = (callSetup_RVScrollBar.Value) To (callSetup_RVScrollBar.Value) + 4

                    Try
                        ' Layout: 1-4 ID, 5-36 phone, 37-68 divert and 75-90 name. 99-130 and
                        ' 131-162 hold diverts 2 and 3. Diverts 4-9 follow in 32-character slots
                        ' from 164. 356-365 are the ten flags, 366-368 DND and 369-371 divert-to.
                        Fname = fVXDatFiles(Counter + Offset)

                        ' The ID is copied untrimmed, so its padding stays. The check after the
                        ' Try trims it before comparing with "9".
                        IDTextBox_R(numSets).Text = Mid(Fname, 1, 4)
                        NameTextBox_R(numSets).Text = Trim(Mid(Fname, 75, 16))
                        TeleNoTextBox_R(numSets).Text = Trim(Mid(Fname, 5, 32))
                        DivertNoTextBox_R(numSets).Text = Trim(Mid(Fname, 37, 32))

                        ' Mid past the end of the string returns a short or empty string instead
                        ' of throwing. Short records therefore give blank fields here rather than
                        ' reaching the Catch.
                        Try
                            DivertNo2TextBox_R(numSets).Text = Trim(Mid(Fname, 99, 32))
                            DivertNo3TextBox_R(numSets).Text = Trim(Mid(Fname, 131, 32))
                        Catch
                            DivertNo2TextBox_R(numSets).Text = ""
                            DivertNo3TextBox_R(numSets).Text = ""
                        End Try

                        Try
                            ' Divert n, for n from 4 to 9, starts at 164 + (n - 4) * 32. Divert 9
                            ' therefore starts at 324 and ends at 355, just before the flags.
                            DivertNo4TextBox_R(numSets).Text = Trim(Mid(Fname, 164, 32))
                            DivertNo5TextBox_R(numSets).Text = Trim(Mid(Fname, 196, 32))
                            DivertNo6TextBox_R(numSets).Text = Trim(Mid(Fname, 228, 32))
                            DivertNo7TextBox_R(numSets).Text = Trim(Mid(Fname, 260, 32))
                            DivertNo8TextBox_R(numSets).Text = Trim(Mid(Fname, 292, 32))
                            DivertNo9TextBox_R(numSets).Text = Trim(Mid(Fname, 324, 32))
                        Catch
                            DivertNo4TextBox_R(numSets).Text = ""
                            DivertNo5TextBox_R(numSets).Text = ""
                            DivertNo6TextBox_R(numSets).Text = ""
                            DivertNo7TextBox_R(numSets).Text = ""
                            DivertNo8TextBox_R(numSets).Text = ""
                            DivertNo9TextBox_R(numSets).Text = ""
                        End Try


                        Try
                            ' Any character other than "0" checks the flag. That includes the
                            ' empty string Mid returns past the end of a short record, so a record
                            ' shorter than 356 characters shows all ten flags set.
                            If Mid(Fname, 356, 1) = "0" Then
                                TB0_R(numSets).Checked = False
                            Else
                                TB0_R(numSets).Checked = True
                            End If

                            If Mid(Fname, 357, 1) = "0" Then
                                TB1_R(numSets).Checked = False
                            Else
                                TB1_R(numSets).Checked = True
                            End If

                            If Mid(Fname, 358, 1) = "0" Then
                                TB2_R(numSets).Checked = False
                            Else
                                TB2_R(numSets).Checked = True
                            End If

                            If Mid(Fname, 359, 1) = "0" Then
                                TB3_R(numSets).Checked = False
                            Else
                                TB3_R(numSets).Checked = True
                            End If

                            If Mid(Fname, 360, 1) = "0" Then
                                TB4_R(numSets).Checked = False
                            Else
                                TB4_R(numSets).Checked = True
                            End If

                            If Mid(Fname, 361, 1) = "0" Then
                                TB5_R(numSets).Checked = False
                            Else
                                TB5_R(numSets).Checked = True
                            End If

                            If Mid(Fname, 362, 1) = "0" Then
                                TB6_R(numSets).Checked = False
                            Else
                                TB6_R(numSets).Checked = True
                            End If

                            If Mid(Fname, 363, 1) = "0" Then
                                TB7_R(numSets).Checked = False
                            Else
                                TB7_R(numSets).Checked = True
                            End If

                            If Mid(Fname, 364, 1) = "0" Then
                                TB8_R(numSets).Checked = False
                            Else
                                TB8_R(numSets).Checked = True
                            End If
                            If Mid(Fname, 365, 1) = "0" Then
                                TB9_R(numSets).Checked = False
                            Else
                                TB9_R(numSets).Checked = True
                            End If

                        Catch
                            ' An exception other than a short record brings the code here. All ten
                            ' flags are then set, the same as for a record too short to hold them.
                            TB0_R(numSets).Checked = True
                            TB1_R(numSets).Checked = True
                            TB2_R(numSets).Checked = True
                            TB3_R(numSets).Checked = True
                            TB4_R(numSets).Checked = True
                            TB5_R(numSets).Checked = True
                            TB6_R(numSets).Checked = True
                            TB7_R(numSets).Checked = True
                            TB8_R(numSets).Checked = True
                            TB9_R(numSets).Checked = True
                        End Try

                        Try
                            ' Example: "045" gives 45, and "300" fails the range test and shows 0.
                            ' A blank column fails IsNumeric and also shows 0.
                            If IsNumeric(Trim(Mid(Fname, 366, 3))) Then
                                Hex = Trim(Mid(Fname, 366, 3))

                                ' DND accepts values below 256; anything else shows 0.
                                If Hex < 256 Then
                                    DND_R(numSets).Value = Hex
                                Else
                                    DND_R(numSets).Value = 0
                                End If
                            Else
                                DND_R(numSets).Value = 0
                            End If

                        Catch ex As Exception
                            DND_R(numSets).Value = 0
                        End Try


                        Try
                            ' Example: "  3" trims to "3" and shows 3, while "12" is above 9 and
                            ' shows 0.
                            If IsNumeric(Trim(Mid(Fname, 369, 3))) Then
                                Hex = Trim(Mid(Fname, 369, 3))

                                ' Only 1 to 9 are kept. 0, larger numbers or non-numeric text show
                                ' 0.
                                If Hex > 0 And Hex <= 9 Then
                                    DivertTo_R(numSets).Value = Hex
                                Else
                                    DivertTo_R(numSets).Value = 0
                                End If
                            Else
                                DivertTo_R(numSets).Value = 0
                            End If

                        Catch ex As Exception
                            DivertTo_R(numSets).Value = 0
                        End Try
                        ' numSets advances on both the success and the failure path. This keeps
                        ' the row index tied to Counter even when a record throws, and the check
                        ' after the Try depends on that.
                        numSets += 1

                    Catch ex As Exception

                        numSets += 1

                    End Try

                    ' Reads the row just filled (numSets - 1). A row whose ID trims to "9" has its
                    ' ten flags, DND and divert-to controls disabled. Every other row gets them
                    ' re-enabled, because the same controls are reused as the list scrolls.
                    If Trim(IDTextBox_R(numSets - 1).Text) = "9" Then
                        ' The ten flags, DND and divert-to are greyed out together. The ID, name,
                        ' number and divert boxes stay editable.
                        TB0_R(numSets - 1).Enabled = False
                        TB1_R(numSets - 1).Enabled = False
                        TB2_R(numSets - 1).Enabled = False
                        TB3_R(numSets - 1).Enabled = False
                        TB4_R(numSets - 1).Enabled = False
                        TB5_R(numSets - 1).Enabled = False
                        TB6_R(numSets - 1).Enabled = False
                        TB7_R(numSets - 1).Enabled = False
                        TB8_R(numSets - 1).Enabled = False
                        TB9_R(numSets - 1).Enabled = False
                        DND_R(numSets - 1).Enabled = False
                        DivertTo_R(numSets - 1).Enabled = False
                    Else
                        TB0_R(numSets - 1).Enabled = True
                        TB1_R(numSets - 1).Enabled = True
                        TB2_R(numSets - 1).Enabled = True
                        TB3_R(numSets - 1).Enabled = True
                        TB4_R(numSets - 1).Enabled = True
                        TB5_R(numSets - 1).Enabled = True
                        TB6_R(numSets - 1).Enabled = True
                        TB7_R(numSets - 1).Enabled = True
                        TB8_R(numSets - 1).Enabled = True
                        TB9_R(numSets - 1).Enabled = True
                        DND_R(numSets - 1).Enabled = True
                        DivertTo_R(numSets - 1).Enabled = True
                    End If


                Next
            Else

                If fVXSerial.DeviceType = "VX2" Or fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then

                    ' Offset is 50 for these types and 49 for the rest, so scroll position 0 reads
                    ' records 50-59 or 49-58.
                    Offset = 50
                Else
                    ' The remaining types use offset 49.
                    Offset = 49
                End If


                ' Ten rows per page. Example: with Offset 50 and scroll value 20, rows 0 to 9 read
                ' records 70 to 79.
                For Counter = (callSetupVScrollBar.Value) To (callSetupVScrollBar.Value) + 9

                    Try
                        Fname = fVXDatFiles(Counter + Offset)
                        ' ID, phone and divert use the same columns as the VXR list: 1-4
                        ' untrimmed, then 5-36 and 37-68.
                        IDTextBox(numSets).Text = Mid(Fname, 1, 4)
                        TeleNoTextBox(numSets).Text = Trim(Mid(Fname, 5, 32))
                        DivertNoTextBox(numSets).Text = Trim(Mid(Fname, 37, 32))

                        ' Diverts 2 and 3 sit at 99-130 and 131-162, the same columns as in the
                        ' VXR list.
                        Try
                            Divert2NoTextBox(numSets).Text = Trim(Mid(Fname, 99, 32))
                            Divert3NoTextBox(numSets).Text = Trim(Mid(Fname, 131, 32))
                        Catch
                            Divert2NoTextBox(numSets).Text = ""
                            Divert3NoTextBox(numSets).Text = ""
                        End Try

                        ' Columns 69-74 hold the apartment, 75-90 the name, 91-96 the access code
                        ' and 97 the open flag. Column 98 is a single digit, and a non-digit there
                        ' shows 0.
                        AptNoTextBox(numSets).Text = Trim(Mid(Fname, 69, 6))
                        NameTextBox(numSets).Text = Trim(Mid(Fname, 75, 16))
                        AccessCodeTextBox(numSets).Text = Trim(Mid(Fname, 91, 6))
                        ' The column is trimmed before comparing, so a blank column 97 reads as an
                        ' empty string and clears the box.
                        If Trim(Mid(Fname, 97, 1)) = "1" Then
                            OpenIDCheck(numSets).Checked = True
                        Else
                            OpenIDCheck(numSets).Checked = False

                        End If

                        Try
                            If IsNumeric(Trim(Mid(Fname, 98, 1))) Then
                                ' A single digit from 0 to 9 is assigned as the value. If it lies
                                ' above the control's Maximum, the Catch shows 0.
                                TBNumericUpdown(numSets).Value = Trim(Mid(Fname, 98, 1))
                            Else
                                TBNumericUpdown(numSets).Value = 0
                            End If

                        Catch
                            TBNumericUpdown(numSets).Value = 0
                        End Try


                        Try
                            ' Only VXK and VXM read column 163. Other types leave DCNumericUpdown
                            ' as it was.
                            If fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then

                                ' A record shorter than 163 characters shows 0.
                                If Fname.Length >= 163 Then
                                    F = Trim(Mid(Fname, 163, 1))

                                    If Trim(F) = "" Then
                                        F = 0
                                    End If


                                    ' Asc gives the character code, so digits map to their own
                                    ' value: "7" gives 7, and a blank becomes "0" and gives 0.
                                    ' Characters after "9" continue upward (":" gives 10) up to
                                    ' 31. Anything below "0", or giving 32 or more, shows 0.
                                    Hex = Asc(F)

                                    If Hex >= 48 Then
                                        Hex = Hex - 48
                                    Else
                                        Hex = 0
                                    End If

                                    If Hex < 32 Then
                                        DCNumericUpdown(numSets).Value = Hex
                                    Else
                                        DCNumericUpdown(numSets).Value = 0
                                    End If

                                Else
                                    DCNumericUpdown(numSets).Value = 0

                                End If
                            End If
                        Catch
                            DCNumericUpdown(numSets).Value = 0
                        End Try

                        ' Only VXD, VXH, VXK and VXM limit editing to the NUDSID to NUDEID range.
                        ' The name, digit, apartment-line, DC and open controls are toggled only
                        ' for VXK and VXM.
                        If fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                            If TabPage1.SelectedIndex = 4 Then
                                ' The absolute row number is the scroll position plus the row
                                ' index, and only rows between NUDSID and NUDEID are editable.
                                ' NUDSID and NUDEID are loaded from records 44 and 45 earlier in
                                ' this method, so that load has to stay ahead of this loop. The
                                ' check runs only while tab index 4 is selected; otherwise the
                                ' previous enabled state remains.
                                If callSetupVScrollBar.Value + numSets >= NUDSID.Value And callSetupVScrollBar.Value + numSets <= NUDEID.Value Then

                                    TeleNoTextBox(numSets).Enabled = True
                                    DivertNoTextBox(numSets).Enabled = True
                                    Divert2NoTextBox(numSets).Enabled = True
                                    Divert3NoTextBox(numSets).Enabled = True
                                    If fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                                        NameTextBox(numSets).Enabled = True
                                        TBNumericUpdown(numSets).Enabled = True
                                        UpdateAptLine(numSets).Enabled = True
                                        DCNumericUpdown(numSets).Enabled = True
                                        OpenIDCheck(numSets).Enabled = True
                                    End If

                                Else
                                    ' Rows outside the range are greyed out but still show the
                                    ' text loaded above, for example row 23 when NUDEID is 20.
                                    TeleNoTextBox(numSets).Enabled = False
                                    DivertNoTextBox(numSets).Enabled = False
                                    Divert2NoTextBox(numSets).Enabled = False
                                    Divert3NoTextBox(numSets).Enabled = False
                                    If fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                                        NameTextBox(numSets).Enabled = False
                                        TBNumericUpdown(numSets).Enabled = False
                                        UpdateAptLine(numSets).Enabled = False
                                        DCNumericUpdown(numSets).Enabled = False
                                        OpenIDCheck(numSets).Enabled = False
                                    End If

                                End If
                            End If
                        End If

                        ' numSets is incremented here and in the Catch, so a failed record still
                        ' uses up its row. Otherwise the later records on the page would move up a
                        ' row and the last row would keep stale text.
                        numSets += 1

                    Catch ex As Exception

                        numSets += 1

                    End Try
                Next
            End If


            'dialToOpenVScrollBar
            If fVXSerial.DeviceType = "VX1" Or fVXSerial.DeviceType = "VX3" Or fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VX6" Or fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXR" Then
                ' VXN and VXO are not in this list. They fill the same row controls from record
                ' 1050 in the next block.
                numSets = 0

                ' Example: scroll value 5 reads records 555 to 564.
                For Counter = (dialToOpenVScrollBar.Value) To (dialToOpenVScrollBar.Value) + 9

                    Try
                        ' Dial-to-open rows start at record 550 for these types, ten per page.
                        Fname = fVXDatFiles(Counter + 550)
                        ' Columns: 1-4 ID untrimmed, 5-36 number, 37-52 name, 53 access level and
                        ' 54-56 relays 1 to 3.
                        OpenIDTextBox(numSets).Text = Mid(Fname, 1, 4)
                        OpenTeleNoTextBox(numSets).Text = Trim(Mid(Fname, 5, 32))
                        OpenNameTextBox(numSets).Text = Trim(Mid(Fname, 37, 16))
                        Try
                            ' "X" or any non-digit in column 53 shows -1 for the access level.
                            If Mid(Fname, 53, 1) = "X" Or Not IsNumeric(Mid(Fname, 53, 1)) Then
                                ' Example: "3" shows 3. "X", a letter, or an empty column past the
                                ' end of a short record shows -1.
                                OpenALNUD(numSets).Value = -1
                            Else
                                OpenALNUD(numSets).Value = CInt(Mid(Fname, 53, 1))
                            End If

                        Catch
                            OpenALNUD(numSets).Value = -1
                        End Try

                        Try
                            ' A space in column 54 counts as relay 1 set, just as "1" does.
                            If Mid(Fname, 54, 1) = " " Then
                                OpenRly1(numSets).Checked = True
                            ElseIf Mid(Fname, 54, 1) = "1" Then
                                OpenRly1(numSets).Checked = True
                            Else
                                OpenRly1(numSets).Checked = False
                            End If
                        Catch
                            OpenRly1(numSets).Checked = False
                        End Try

                        Try
                            ' Relay 2 at column 55 and relay 3 at column 56 are set only by "1".
                            ' Blank and any other value clear them.
                            If Mid(Fname, 55, 1) = "1" Then
                                OpenRly2(numSets).Checked = True
                            Else
                                OpenRly2(numSets).Checked = False

                            End If
                        Catch
                            OpenRly2(numSets).Checked = False
                        End Try

                        Try
                            If Mid(Fname, 56, 1) = "1" Then
                                OpenRly3(numSets).Checked = True
                            Else
                                OpenRly3(numSets).Checked = False

                            End If
                        Catch
                            OpenRly3(numSets).Checked = False
                        End Try
                        ' At least one relay stays selected, so a row with none set shows relay 1.
                        ' The Catch blocks above clear their boxes, so this also covers unreadable
                        ' columns.
                        If OpenRly1(numSets).Checked = False And OpenRly2(numSets).Checked = False And OpenRly3(numSets).Checked = False Then
                            OpenRly1(numSets).Checked = True
                        End If

                        numSets += 1

                    Catch ex As Exception

                        numSets += 1

                    End Try
                Next


            End If


            If fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                numSets = 0

                ' Example: scroll value 0 reads records 1050 to 1059.
                For Counter = (dialToOpenVScrollBar.Value) To (dialToOpenVScrollBar.Value) + 9

                    Try
                        ' VXN and VXO read their dial-to-open rows from record 1050 in the same
                        ' layout, except that a blank relay 1 is not read as set.
                        Fname = fVXDatFiles(Counter + 1050)
                        OpenIDTextBox(numSets).Text = Mid(Fname, 1, 4)
                        OpenTeleNoTextBox(numSets).Text = Trim(Mid(Fname, 5, 32))
                        OpenNameTextBox(numSets).Text = Trim(Mid(Fname, 37, 16))
                        Try
                            If Mid(Fname, 53, 1) = "X" Or Not IsNumeric(Mid(Fname, 53, 1)) Then
                                OpenALNUD(numSets).Value = -1
                            Else
                                OpenALNUD(numSets).Value = CInt(Mid(Fname, 53, 1))
                            End If

                        Catch
                            OpenALNUD(numSets).Value = -1
                        End Try

                        Try
                            If Mid(Fname, 54, 1) = "1" Then
                                OpenRly1(numSets).Checked = True
                            Else
                                OpenRly1(numSets).Checked = False
                            End If
                        Catch
                            OpenRly1(numSets).Checked = False
                        End Try

                        Try
                            If Mid(Fname, 55, 1) = "1" Then
                                OpenRly2(numSets).Checked = True
                            Else
                                OpenRly2(numSets).Checked = False

                            End If
                        Catch
                            OpenRly2(numSets).Checked = False
                        End Try

                        Try
                            If Mid(Fname, 56, 1) = "1" Then
                                OpenRly3(numSets).Checked = True
                            Else
                                OpenRly3(numSets).Checked = False

                            End If
                        Catch
                            OpenRly3(numSets).Checked = False
                        End Try
                        ' The all-clear fallback still applies. A blank column 54 therefore ends
                        ' up checked whenever columns 55 and 56 are not "1".
                        If OpenRly1(numSets).Checked = False And OpenRly2(numSets).Checked = False And OpenRly3(numSets).Checked = False Then
                            OpenRly1(numSets).Checked = True
                        End If

                        numSets += 1

                    Catch ex As Exception

                        numSets += 1

                    End Try
                Next

            End If

            ' VX7, VXD, VXH, VXK, VXM
            If fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                numSets = 0

                ' The second and third dial-to-open banks start at records 1550 and 2550. Record
                ' 1550 onward is also the proximity bank for types using that offset, but none of
                ' the types listed here read it that way. VXH, VXK and VXM read proximity cards
                ' from 6000, and VX7 and VXD load no proximity cards.
                For Counter = (dialToOpen2VScrollBar.Value) To (dialToOpen2VScrollBar.Value) + 9

                    Try

                        ' Example: scroll value 7 reads records 1557 to 1566. Only ID, number,
                        ' name and access level are shown, and no relay controls are filled for
                        ' this bank.
                        Fname = fVXDatFiles(Counter + 1550)
                        OpenID2TextBox(numSets).Text = Mid(Fname, 1, 4)
                        OpenTeleNo2TextBox(numSets).Text = Trim(Mid(Fname, 5, 32))
                        OpenName2TextBox(numSets).Text = Trim(Mid(Fname, 37, 16))


                        Try
                            If Mid(Fname, 53, 1) = "X" Or Not IsNumeric(Mid(Fname, 53, 1)) Then
                                OpenAL2NUD(numSets).Value = -1
                            Else
                                OpenAL2NUD(numSets).Value = CInt(Mid(Fname, 53, 1))
                            End If


                        Catch
                            OpenAL2NUD(numSets).Value = -1
                        End Try

                        numSets += 1

                    Catch ex As Exception

                        numSets += 1

                    End Try
                Next
            End If

            If fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                numSets = 0

                For Counter = (dialToOpen3VScrollBar.Value) To (dialToOpen3VScrollBar.Value) + 9

                    Try

                        ' The third bank uses the same columns as the second, starting at record
                        ' 2550, so scroll value 0 reads records 2550 to 2559.
                        Fname = fVXDatFiles(Counter + 2550)
                        OpenID3TextBox(numSets).Text = Mid(Fname, 1, 4)
                        OpenTeleNo3TextBox(numSets).Text = Trim(Mid(Fname, 5, 32))
                        OpenName3TextBox(numSets).Text = Trim(Mid(Fname, 37, 16))


                        Try
                            If Mid(Fname, 53, 1) = "X" Or Not IsNumeric(Mid(Fname, 53, 1)) Then
                                OpenAL3NUD(numSets).Value = -1
                            Else
                                OpenAL3NUD(numSets).Value = CInt(Mid(Fname, 53, 1))
                            End If


                        Catch
                            OpenAL3NUD(numSets).Value = -1
                        End Try

                        numSets += 1

                    Catch ex As Exception

                        numSets += 1

                    End Try
                Next
            End If

            ' Eighteen types load the proximity list. Of the other types named in this method,
            ' VX1, VX2, VX3, VX7 and VXD do not.
            If fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VX6" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Or fVXSerial.DeviceType = "VXR" Then

                numSets = 0
                ' Record offset for the proximity list is 6000 for VXH, VXK and VXM and 1550 for
                ' the rest. At scroll position 0 that reads records 6000-6009 or 1550-1559.
                If fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                    Offset = 6000
                Else
                    Offset = 1550
                End If

                ' Ten rows per page, driven by VScrollBarProx.
                For Counter = (VScrollBarProx.Value) To (VScrollBarProx.Value) + 9

                    ' Both derived boxes are cleared before the Try. A row whose record fails, or
                    ' has no lower code, therefore never shows the previous row's card number.
                    ProxCardNo(numSets).Text = "" ' autogenerated
                    ProxW26(numSets).Text = ""

                    Try

                        Fname = fVXDatFiles(Counter + Offset)

                        ' Layout: 1-4 ID, 5-12 upper code, 13-20 lower code, 21-36 name and 37
                        ' access level. 38-53 hold the ProxReg text, 54 its enable flag and 55-57
                        ' the relays.
                        ProxID(numSets).Text = Mid(Fname, 1, 4)

                        ' The codes are kept as trimmed text here and converted to numbers only
                        ' when the card number is built below.
                        ProxCodeU(numSets).Text = Trim(Mid(Fname, 5, 8))
                        ProxCodeL(numSets).Text = Trim(Mid(Fname, 13, 8))
                        ProxName(numSets).Text = Trim(Mid(Fname, 21, 16))

                        ProxReg(numSets).Text = Trim(Mid(Fname, 38, 16))
                        ' Column 54, trimmed, enables ProxReg only when it is "1".
                        If Trim(Mid(Fname, 54, 1)) = "1" Then
                            ProxRegEnable(numSets).Checked = True
                        Else
                            ProxRegEnable(numSets).Checked = False
                        End If

                        Try
                            ' Relay columns 55 to 57 are set only by "1", and any other value
                            ' clears them.
                            If Mid(Fname, 55, 1) = "1" Then
                                ProxRly1(numSets).Checked = True
                            Else
                                ProxRly1(numSets).Checked = False
                            End If
                        Catch
                            ProxRly1(numSets).Checked = False
                        End Try

                        Try
                            If Mid(Fname, 56, 1) = "1" Then
                                ProxRly2(numSets).Checked = True
                            Else
                                ProxRly2(numSets).Checked = False
                            End If
                        Catch
                            ProxRly2(numSets).Checked = False
                        End Try

                        Try
                            If Mid(Fname, 57, 1) = "1" Then
                                ProxRly3(numSets).Checked = True
                            Else
                                ProxRly3(numSets).Checked = False
                            End If
                        Catch
                            ProxRly3(numSets).Checked = False
                        End Try

                        ' As in the dial-to-open lists, a card with no relay set shows relay 1.
                        If ProxRly1(numSets).Checked = False And ProxRly2(numSets).Checked = False And ProxRly3(numSets).Checked = False Then
                            ProxRly1(numSets).Checked = True
                        End If

                        Try
                            ' Column 37 follows the same rule as the dial-to-open access level. A
                            ' digit is shown as it is, and "X", a non-digit or an empty column
                            ' shows -1.
                            If Mid(Fname, 37, 1) = "X" Or Not IsNumeric(Mid(Fname, 37, 1)) Then
                                ProxALNUD(numSets).Value = -1
                            Else
                                ProxALNUD(numSets).Value = CInt(Mid(Fname, 37, 1))
                            End If

                        Catch
                            ProxALNUD(numSets).Value = -1
                        End Try

                        ' The derived numbers are built only when a lower code is present.
                        If Trim(ProxCodeL(numSets).Text) <> "" Then
                            Try
                                Dim Bytes() As Byte
                                ' A blank upper code is treated as 0 in both derived numbers.
                                If Trim(ProxCodeU(numSets).Text) <> "" Then
                                    ' CInt throws on non-numeric text or on a value outside the
                                    ' Integer range, which leaves both derived boxes blank. A
                                    ' negative upper code such as -1 shows 255 in the W26 text,
                                    ' because the low byte is printed as unsigned.
                                    Bytes = BitConverter.GetBytes(CInt(ProxCodeU(numSets).Text))
                                    ' The W26 text shows only the lowest byte of ProxCodeU, then
                                    ' ProxCodeL as typed. U = 12 and L = 34567 give "12 34567"; U
                                    ' = 300 would show 44.
                                    ProxW26(numSets).Text = Bytes(0).ToString & " " & ProxCodeL(numSets).Text
                                Else
                                    ' GetBytes(0) gives four zero bytes, so the upper half of the
                                    ' card number is 0. For example L = 34567 alone gives 34567.
                                    Bytes = BitConverter.GetBytes(0)
                                    ProxW26(numSets).Text = "0 " & ProxCodeL(numSets).Text
                                End If

                                ' The card number is built as a little-endian 32-bit value. Bytes
                                ' 0-1 come from the low 16 bits of ProxCodeL and bytes 2-3 from
                                ' the low 16 bits of ProxCodeU. Example: U = 12 and L = 34567 give
                                ' 12 * 65536 + 34567 = 820999. Bits above 16 in either part do not
                                ' reach the result. A non-numeric part throws into the empty
                                ' Catch, so ProxCardNo keeps the blank set at the top of the loop.
                                Dim TempBytes() As Byte = BitConverter.GetBytes(CInt(ProxCodeL(numSets).Text))
                                ' FinalBytes starts as four zero bytes. GetBytes of an Integer
                                ' returns four bytes, so both Count checks pass and every position
                                ' is filled.
                                Dim FinalBytes(3) As Byte

                                FinalBytes(0) = TempBytes(0)

                                If TempBytes.Count > 1 Then
                                    FinalBytes(1) = TempBytes(1)
                                End If

                                FinalBytes(2) = Bytes(0)
                                If Bytes.Count > 1 Then
                                    FinalBytes(3) = Bytes(1)
                                End If

                                ' Reading the bytes as unsigned keeps the total non-negative. L =
                                ' -1 contributes its low bytes FF FF, so with U = 0 the card
                                ' number is 65535.
                                ProxCardNo(numSets).Text = BitConverter.ToUInt32(FinalBytes, 0).ToString
                            Catch ex As Exception

                            End Try
                        Else

                            ' A missing lower code clears both derived boxes, the same state set
                            ' before the Try.
                            ProxW26(numSets).Text = ""
                            ProxCardNo(numSets).Text = ""

                        End If

                        numSets += 1

                    Catch ex As Exception

                        numSets += 1

                    End Try
                Next
            End If

            For Panel = 0 To 15

                Try
                    ' Sixteen door panels sit in records 3800-3815, each with four 20-character
                    ' fields. This runs for every type.
                    Fname = fVXDatFiles(Panel + 3800)

                    ' Each field is trimmed. A short record leaves its later fields blank through
                    ' Mid, and a missing record leaves that panel's boxes as they were.
                    DoorName(Panel).Text = Trim(Mid(Fname, 1, 20))
                    DoorOP1(Panel).Text = Trim(Mid(Fname, 21, 20))
                    DoorOP2(Panel).Text = Trim(Mid(Fname, 41, 20))
                    DoorOP3(Panel).Text = Trim(Mid(Fname, 61, 20))

                Catch ex As Exception

                End Try

            Next


            ' VX5, VXC, VXG, VXI, VXJ, VXN, VXO
            If fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                ' A missing logo record stops the logo load through this Try's Catch. The rows
                ' read so far stay written to Logo1Pixels, and the Refresh is skipped.
                Try
                    ' The logo is 128 by 64 pixels stored row by row: pixel (row, column) sits at
                    ' row * 128 + column, with one record per row and "1" meaning set. With CBHome
                    ' checked, rows 0-7 and 56-63 are blanked and rows 8-55 come from records
                    ' 3550-3597. Otherwise all 64 rows come from records 3598-3661. Example: row
                    ' 8, column 0 is index 1024, taken from the first character of record 3550.
                    If CBHome.Checked = True Then

                        ' Rows 0 to 7 are indices 0 to 1023.
                        For Counter = 0 To 7
                            For Counter2 = 0 To 127
                                Logo1Pixels(Counter * 128 + Counter2) = False
                            Next Counter2
                        Next Counter

                        ' Rows 56 to 63 are indices 7168 to 8191.
                        For Counter = 56 To 63
                            For Counter2 = 0 To 127
                                Logo1Pixels(Counter * 128 + Counter2) = False
                            Next Counter2
                        Next Counter



                        For Counter = 8 To 55


                            ' Row 8 reads record 3550 and row 55 reads record 3597. Columns past
                            ' the end of a short record read as empty and come out unset.
                            F = fVXDatFiles(3550 + (Counter - 8))

                            For Counter2 = 0 To 127

                                If Mid(F, Counter2 + 1, 1) = "1" Then
                                    Logo1Pixels(Counter * 128 + Counter2) = True
                                Else
                                    Logo1Pixels(Counter * 128 + Counter2) = False
                                End If

                            Next
                        Next


                    Else
                        For Counter = 0 To 63

                            ' Row 0 reads record 3598. As in the home layout, columns missing from
                            ' a short record come out unset.
                            F = fVXDatFiles(3598 + Counter)

                            For Counter2 = 0 To 127

                                If Mid(F, Counter2 + 1, 1) = "1" Then
                                    Logo1Pixels(Counter * 128 + Counter2) = True
                                Else
                                    Logo1Pixels(Counter * 128 + Counter2) = False
                                End If

                            Next
                        Next
                    End If

                    ' Repaints the tab so the new pixel array is drawn.
                    TabScreens.Refresh()
                Catch ex As Exception

                End Try

            End If

            ' Nine types load both the code list and the temporary code list.
            If fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXR" Then
                numSets = 0

                ' Example: scroll value 12 reads records 4012 to 4021.
                Offset = 4000

                For Counter = (VScrollBarCode.Value) To (VScrollBarCode.Value) + 9
                    Try
                        ' Code rows start at record 4000, ten per page. Columns: 1-4 ID, 5-12 PIN,
                        ' 13-28 name, 29 access level and 30-32 relays. Unlike dial-to-open, no
                        ' relay is forced on.
                        Fname = fVXDatFiles(Counter + Offset)

                        ' The ID is copied untrimmed. The PIN and name are trimmed of padding.
                        CodeID(numSets).Text = Mid(Fname, 1, 4)
                        PinCode(numSets).Text = Trim(Mid(Fname, 5, 8))
                        CodeName(numSets).Text = Trim(Mid(Fname, 13, 16))


                        Try
                            ' The access level in column 29 follows the same rule as the other
                            ' lists: a digit as it is, otherwise -1.
                            If Mid(Fname, 29, 1) = "X" Or Not IsNumeric(Mid(Fname, 29, 1)) Then
                                CodeALNUD(numSets).Value = -1
                            Else
                                CodeALNUD(numSets).Value = CInt(Mid(Fname, 29, 1))
                            End If

                        Catch
                            CodeALNUD(numSets).Value = -1
                        End Try


                        Try
                            If Mid(Fname, 30, 1) = "1" Then
                                CodeRly1(numSets).Checked = True
                            Else
                                CodeRly1(numSets).Checked = False
                            End If
                        Catch
                            CodeRly1(numSets).Checked = True
                        End Try

                        Try
                            If Mid(Fname, 31, 1) = "1" Then
                                CodeRly2(numSets).Checked = True
                            Else
                                CodeRly2(numSets).Checked = False
                            End If
                        Catch
                            CodeRly2(numSets).Checked = False
                        End Try


                        Try
                            If Mid(Fname, 32, 1) = "1" Then
                                CodeRly3(numSets).Checked = True

                            Else
                                CodeRly3(numSets).Checked = False
                            End If
                        Catch
                            CodeRly1(numSets).Checked = False
                        End Try

                        numSets += 1

                    Catch ex As Exception

                        numSets += 1
                    End Try

                Next
            End If

            If fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXR" Then

                numSets = 0

                ' Example: scroll value 2 reads records 4902 to 4906.
                Offset = 4900

                For Counter = (VScrollBarTempCode.Value) To (VScrollBarTempCode.Value) + 4

                    Try


                        ' Temporary codes are five rows from record 4900. Columns 13-15 hold the
                        ' hour count, with non-numeric text showing 1, and 16-18 the relays.
                        Fname = fVXDatFiles(Counter + Offset)

                        ' ID and PIN use the same columns as the code list: 1-4 untrimmed and 5-12
                        ' trimmed.
                        TempCodeID(numSets).Text = Mid(Fname, 1, 4)
                        TempPinCode(numSets).Text = Trim(Mid(Fname, 5, 8))


                        F = Trim(Mid(Fname, 13, 3))
                        If IsNumeric(Trim(F)) Then
                            ' Example: "24" shows 24. A value beyond the control's range throws
                            ' into the row's Catch, so that row's relays are not read.
                            TempPinHourNUD(numSets).Value = CInt(Trim(F))
                        Else
                            TempPinHourNUD(numSets).Value = 1
                        End If


                        Try
                            ' The relays at columns 16 to 18 are set only by "1".
                            If Mid(Fname, 16, 1) = "1" Then
                                TempCodeRly1(numSets).Checked = True
                            Else
                                TempCodeRly1(numSets).Checked = False
                            End If
                        Catch
                            TempCodeRly1(numSets).Checked = True
                        End Try

                        Try
                            If Mid(Fname, 17, 1) = "1" Then
                                TempCodeRly2(numSets).Checked = True
                            Else
                                TempCodeRly2(numSets).Checked = False
                            End If
                        Catch
                            TempCodeRly2(numSets).Checked = False
                        End Try

                        Try
                            If Mid(Fname, 18, 1) = "1" Then
                                TempCodeRly3(numSets).Checked = True
                            Else
                                TempCodeRly3(numSets).Checked = False
                            End If
                        Catch
                            TempCodeRly1(numSets).Checked = False
                        End Try

                        numSets += 1

                    Catch ex As Exception

                        numSets += 1
                    End Try

                Next
            End If

            ' Twelve types load temporary dial-to-open entries. Compared with the code lists, this
            ' set adds VXG, VXI, VXJ, VXN and VXO and drops VXA and VXB.
            If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Or fVXSerial.DeviceType = "VXR" Then

                numSets = 0

                ' Example: scroll value 0 reads records 4800 to 4804.
                Offset = 4800

                For Counter = (VScrollBarTempDTO.Value) To (VScrollBarTempDTO.Value) + 4

                    Try

                        ' Temporary dial-to-open entries are five rows from record 4800. Columns
                        ' 5-36 hold the number and 37-39 the hour count, with 1 shown for
                        ' non-numeric text.
                        Fname = fVXDatFiles(Counter + Offset)

                        TempDTOID(numSets).Text = Mid(Fname, 1, 4)
                        TempDTO(numSets).Text = Trim(Mid(Fname, 5, 32))

                        F = Trim(Mid(Fname, 37, 3))
                        If IsNumeric(Trim(F)) Then
                            ' As with temporary codes, an hour count beyond the control's range
                            ' throws into the row's Catch, and numSets still advances there.
                            TempDTOHourNUD(numSets).Value = CInt(Trim(F))
                        Else
                            TempDTOHourNUD(numSets).Value = 1
                        End If

                        numSets += 1

                    Catch ex As Exception

                        numSets += 1
                    End Try

                Next


            End If


            ' FA Time stuff...

            Try
                ' Records 5000-5009 are the ten FA bands, with times laid out like the call bands.
                ' These run for every type.
                TimeFAON0.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5000), 1, 2)), CInt(Mid(fVXDatFiles(5000), 3, 2)), 0)
                ' If only the off time is invalid, TimeFAON0 keeps its new value while TimeFAOFF0
                ' keeps the old one.
                TimeFAOFF0.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5000), 5, 2)), CInt(Mid(fVXDatFiles(5000), 7, 2)), 0)
            Catch ex As Exception

            End Try

            Try
                ' Bands 1 to 9 follow in records 5001 to 5009, each in its own Try, so one bad
                ' band leaves the others loading.
                TimeFAON1.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5001), 1, 2)), CInt(Mid(fVXDatFiles(5001), 3, 2)), 0)
                TimeFAOFF1.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5001), 5, 2)), CInt(Mid(fVXDatFiles(5001), 7, 2)), 0)
            Catch ex As Exception

            End Try

            Try
                TimeFAON2.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5002), 1, 2)), CInt(Mid(fVXDatFiles(5002), 3, 2)), 0)
                TimeFAOFF2.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5002), 5, 2)), CInt(Mid(fVXDatFiles(5002), 7, 2)), 0)
            Catch ex As Exception

            End Try

            Try
                TimeFAON3.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5003), 1, 2)), CInt(Mid(fVXDatFiles(5003), 3, 2)), 0)
                TimeFAOFF3.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5003), 5, 2)), CInt(Mid(fVXDatFiles(5003), 7, 2)), 0)
            Catch ex As Exception

            End Try

            Try
                TimeFAON4.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5004), 1, 2)), CInt(Mid(fVXDatFiles(5004), 3, 2)), 0)
                TimeFAOFF4.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5004), 5, 2)), CInt(Mid(fVXDatFiles(5004), 7, 2)), 0)
            Catch ex As Exception

            End Try

            Try
                TimeFAON5.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5005), 1, 2)), CInt(Mid(fVXDatFiles(5005), 3, 2)), 0)
                TimeFAOFF5.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5005), 5, 2)), CInt(Mid(fVXDatFiles(5005), 7, 2)), 0)
            Catch ex As Exception

            End Try

            Try
                TimeFAON6.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5006), 1, 2)), CInt(Mid(fVXDatFiles(5006), 3, 2)), 0)
                TimeFAOFF6.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5006), 5, 2)), CInt(Mid(fVXDatFiles(5006), 7, 2)), 0)
            Catch ex As Exception

            End Try

            Try
                TimeFAON7.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5007), 1, 2)), CInt(Mid(fVXDatFiles(5007), 3, 2)), 0)
                TimeFAOFF7.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5007), 5, 2)), CInt(Mid(fVXDatFiles(5007), 7, 2)), 0)
            Catch ex As Exception

            End Try

            Try
                TimeFAON8.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5008), 1, 2)), CInt(Mid(fVXDatFiles(5008), 3, 2)), 0)
                TimeFAOFF8.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5008), 5, 2)), CInt(Mid(fVXDatFiles(5008), 7, 2)), 0)
            Catch ex As Exception

            End Try

            Try
                TimeFAON9.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5009), 1, 2)), CInt(Mid(fVXDatFiles(5009), 3, 2)), 0)
                TimeFAOFF9.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5009), 5, 2)), CInt(Mid(fVXDatFiles(5009), 7, 2)), 0)
            Catch ex As Exception

            End Try

            For Counter = 0 To 9

                Try
                    ' Mid returns an empty string past the end, so a short record clears the later
                    ' flags. Only a missing record reaches this band's Catch.
                    If Mid(fVXDatFiles(5000 + Counter), 9, 1) = "1" Then
                        FASunday(Counter).Checked = True
                    Else
                        FASunday(Counter).Checked = False
                    End If

                    If Mid(fVXDatFiles(5000 + Counter), 10, 1) = "1" Then
                        FAMonday(Counter).Checked = True
                    Else
                        FAMonday(Counter).Checked = False
                    End If


                    If Mid(fVXDatFiles(5000 + Counter), 11, 1) = "1" Then
                        FATuesday(Counter).Checked = True
                    Else
                        FATuesday(Counter).Checked = False
                    End If


                    If Mid(fVXDatFiles(5000 + Counter), 12, 1) = "1" Then
                        FAWednesday(Counter).Checked = True
                    Else
                        FAWednesday(Counter).Checked = False
                    End If


                    If Mid(fVXDatFiles(5000 + Counter), 13, 1) = "1" Then
                        FAThursday(Counter).Checked = True
                    Else
                        FAThursday(Counter).Checked = False
                    End If


                    If Mid(fVXDatFiles(5000 + Counter), 14, 1) = "1" Then
                        FAFriday(Counter).Checked = True
                    Else
                        FAFriday(Counter).Checked = False
                    End If


                    If Mid(fVXDatFiles(5000 + Counter), 15, 1) = "1" Then
                        FASaturday(Counter).Checked = True
                    Else
                        FASaturday(Counter).Checked = False
                    End If

                    ' Column 16 is the output index and 17-19 the latch, momentary and button
                    ' flags. Columns 20-21 give the button number 0-50, and other values show 0. A
                    ' throw in this block skips the remaining flags for that band only.
                    If IsNumeric(Mid(fVXDatFiles(5000 + Counter), 16, 1)) Then
                        ' A digit is used directly as the output index. A non-digit or an empty
                        ' column selects 0.
                        FAOutput(Counter).SelectedIndex = Mid(fVXDatFiles(5000 + Counter), 16, 1)
                    Else
                        FAOutput(Counter).SelectedIndex = 0
                    End If

                    If Mid(fVXDatFiles(5000 + Counter), 17, 1) = "1" Then
                        FALatch(Counter).Checked = True
                    Else
                        FALatch(Counter).Checked = False
                    End If

                    If Mid(fVXDatFiles(5000 + Counter), 18, 1) = "1" Then
                        FAMom(Counter).Checked = True
                    Else
                        FAMom(Counter).Checked = False
                    End If

                    If Mid(fVXDatFiles(5000 + Counter), 19, 1) = "1" Then
                        FABUT(Counter).Checked = True
                    Else
                        FABUT(Counter).Checked = False
                    End If

                    If IsNumeric(Mid(fVXDatFiles(5000 + Counter), 20, 2)) Then
                        ' Example: "07" selects 7 and "75" selects 0. Hex is reused here as a
                        ' scratch value.
                        Hex = Mid(fVXDatFiles(5000 + Counter), 20, 2)

                        If Hex > -1 And Hex < 51 Then
                            FABUTNO(Counter).SelectedIndex = Hex
                        Else
                            FABUTNO(Counter).SelectedIndex = 0
                        End If

                    Else
                        FABUTNO(Counter).SelectedIndex = 0
                    End If


                    ' some reason i seemed to have made the holiday bit optional, may have caused confusing
                    ' elsewhere?
                    Try
                        ' The holiday flag is column 22. A record of 21 characters leaves it
                        ' unchecked without throwing.
                        If Mid(fVXDatFiles(5000 + Counter), 22, 1) = "1" Then
                            FAHoliday(Counter).Checked = True
                        Else
                            FAHoliday(Counter).Checked = False
                        End If
                    Catch
                        FAHoliday(Counter).Checked = False
                    End Try


                Catch

                End Try
            Next


            Try
                ' Records 5100-5109 are the ten AC bands, laid out like the call bands with the
                ' holiday flag at 16.
                TimeACON0.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5100), 1, 2)), CInt(Mid(fVXDatFiles(5100), 3, 2)), 0)
                ' Example: "08301730" gives 08:30 to 17:30 for AC band 0.
                TimeACOFF0.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5100), 5, 2)), CInt(Mid(fVXDatFiles(5100), 7, 2)), 0)
            Catch ex As Exception

            End Try

            Try
                ' Bands 1 to 9 come from records 5101 to 5109, each in its own Try.
                TimeACON1.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5101), 1, 2)), CInt(Mid(fVXDatFiles(5101), 3, 2)), 0)
                TimeACOFF1.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5101), 5, 2)), CInt(Mid(fVXDatFiles(5101), 7, 2)), 0)
            Catch ex As Exception

            End Try

            Try
                TimeACON2.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5102), 1, 2)), CInt(Mid(fVXDatFiles(5102), 3, 2)), 0)
                TimeACOFF2.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5102), 5, 2)), CInt(Mid(fVXDatFiles(5102), 7, 2)), 0)
            Catch ex As Exception

            End Try

            Try
                TimeACON3.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5103), 1, 2)), CInt(Mid(fVXDatFiles(5103), 3, 2)), 0)
                TimeACOFF3.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5103), 5, 2)), CInt(Mid(fVXDatFiles(5103), 7, 2)), 0)
            Catch ex As Exception

            End Try

            Try
                TimeACON4.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5104), 1, 2)), CInt(Mid(fVXDatFiles(5104), 3, 2)), 0)
                TimeACOFF4.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5104), 5, 2)), CInt(Mid(fVXDatFiles(5104), 7, 2)), 0)
            Catch ex As Exception

            End Try

            Try
                TimeACON5.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5105), 1, 2)), CInt(Mid(fVXDatFiles(5105), 3, 2)), 0)
                TimeACOFF5.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5105), 5, 2)), CInt(Mid(fVXDatFiles(5105), 7, 2)), 0)
            Catch ex As Exception

            End Try

            Try
                TimeACON6.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5106), 1, 2)), CInt(Mid(fVXDatFiles(5106), 3, 2)), 0)
                TimeACOFF6.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5106), 5, 2)), CInt(Mid(fVXDatFiles(5106), 7, 2)), 0)
            Catch ex As Exception

            End Try

            Try
                TimeACON7.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5107), 1, 2)), CInt(Mid(fVXDatFiles(5107), 3, 2)), 0)
                TimeACOFF7.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5107), 5, 2)), CInt(Mid(fVXDatFiles(5107), 7, 2)), 0)
            Catch ex As Exception

            End Try

            Try
                TimeACON8.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5108), 1, 2)), CInt(Mid(fVXDatFiles(5108), 3, 2)), 0)
                TimeACOFF8.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5108), 5, 2)), CInt(Mid(fVXDatFiles(5108), 7, 2)), 0)
            Catch ex As Exception

            End Try

            Try
                TimeACON9.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5109), 1, 2)), CInt(Mid(fVXDatFiles(5109), 3, 2)), 0)
                TimeACOFF9.Value = New Date(2011, 3, 24, CInt(Mid(fVXDatFiles(5109), 5, 2)), CInt(Mid(fVXDatFiles(5109), 7, 2)), 0)
            Catch ex As Exception

            End Try

            For Counter = 0 To 9

                Try
                    ' The same day columns 9 to 15 are used as in the call and FA bands.
                    If Mid(fVXDatFiles(5100 + Counter), 9, 1) = "1" Then
                        ACSunday(Counter).Checked = True
                    Else
                        ACSunday(Counter).Checked = False
                    End If

                    If Mid(fVXDatFiles(5100 + Counter), 10, 1) = "1" Then
                        ACMonday(Counter).Checked = True
                    Else
                        ACMonday(Counter).Checked = False
                    End If


                    If Mid(fVXDatFiles(5100 + Counter), 11, 1) = "1" Then
                        ACTuesday(Counter).Checked = True
                    Else
                        ACTuesday(Counter).Checked = False
                    End If


                    If Mid(fVXDatFiles(5100 + Counter), 12, 1) = "1" Then
                        ACWednesday(Counter).Checked = True
                    Else
                        ACWednesday(Counter).Checked = False
                    End If


                    If Mid(fVXDatFiles(5100 + Counter), 13, 1) = "1" Then
                        ACThursday(Counter).Checked = True
                    Else
                        ACThursday(Counter).Checked = False
                    End If


                    If Mid(fVXDatFiles(5100 + Counter), 14, 1) = "1" Then
                        ACFriday(Counter).Checked = True
                    Else
                        ACFriday(Counter).Checked = False
                    End If


                    If Mid(fVXDatFiles(5100 + Counter), 15, 1) = "1" Then
                        ACSaturday(Counter).Checked = True
                    Else
                        ACSaturday(Counter).Checked = False
                    End If

                    Try
                        ' Column 16 counts only as "1", so a 15-character record leaves the
                        ' holiday unchecked.
                        If Mid(fVXDatFiles(5100 + Counter), 16, 1) = "1" Then
                            ACHoliday(Counter).Checked = True
                        Else
                            ACHoliday(Counter).Checked = False
                        End If
                    Catch
                        ACHoliday(Counter).Checked = False
                    End Try

                Catch
                End Try
            Next


            ' The checked ALRB button picks which of records 5200-5209 is shown in the reader
            ' grid. Hex carries that record number into the next line.
            For Counter = 0 To 9
                If ALRB(Counter).Checked = True Then
                    ' Example: with ALRB(3) checked, Hex becomes 5203.
                    Hex = 5200 + Counter
                    Exit For
                End If
            Next

            ' This read has no Try of its own, so a record past the end here ends the load through
            ' the outer Catch.
            Fname = fVXDatFiles(Hex)

            ' Each record holds ten 8-character entries, one per row, with one flag per reader.
            ' Row 2, reader 3 is character 2 * 8 + 3 = 19. Characters 81-96 hold the level name
            ' read below.
            For Counter = 0 To 9
                Try
                    ' Mid returns an empty string past the end, so readers beyond the end of a
                    ' short record show unchecked.
                    If Mid(Fname, Counter * 8 + 1, 1) = "1" Then
                        ALREADER1(Counter).Checked = True
                    Else
                        ALREADER1(Counter).Checked = False
                    End If

                    If Mid(Fname, Counter * 8 + 2, 1) = "1" Then
                        ALREADER2(Counter).Checked = True
                    Else
                        ALREADER2(Counter).Checked = False
                    End If

                    If Mid(Fname, Counter * 8 + 3, 1) = "1" Then
                        ALREADER3(Counter).Checked = True
                    Else
                        ALREADER3(Counter).Checked = False
                    End If

                    If Mid(Fname, Counter * 8 + 4, 1) = "1" Then
                        ALREADER4(Counter).Checked = True
                    Else
                        ALREADER4(Counter).Checked = False
                    End If

                    If Mid(Fname, Counter * 8 + 5, 1) = "1" Then
                        ALREADER5(Counter).Checked = True
                    Else
                        ALREADER5(Counter).Checked = False
                    End If

                    If Mid(Fname, Counter * 8 + 6, 1) = "1" Then
                        ALREADER6(Counter).Checked = True
                    Else
                        ALREADER6(Counter).Checked = False
                    End If

                    If Mid(Fname, Counter * 8 + 7, 1) = "1" Then
                        ALREADER7(Counter).Checked = True
                    Else
                        ALREADER7(Counter).Checked = False
                    End If

                    ' Row 9, reader 8 is character 9 * 8 + 8 = 80, the last grid character before
                    ' the name at 81.
                    If Mid(Fname, Counter * 8 + 8, 1) = "1" Then
                        ALREADER8(Counter).Checked = True
                    Else
                        ALREADER8(Counter).Checked = False
                    End If

                Catch

                End Try
            Next

            ' Names are read from all ten records, not only the selected one, so every name box
            ' stays filled whichever level is shown.
            For Counter = 0 To 9
                ' These reads also have no Try of their own, so a missing record among 5200 to
                ' 5209 ends the load.
                Fname = fVXDatFiles(5200 + Counter)
                ' Example: characters 81 to 96 holding "Staff" plus padding show "Staff".
                ALTB(Counter).Text = Trim(Mid(Fname, 81, 16))
            Next


            ' Holidays.

            Dim testList As New List(Of DateTime)
            ' ItemCount and testList.Count end equal, because both grow only on the same branch.
            Dim ItemCount As Integer

            Dim MonthStr As String

            ItemCount = 0
            ' Cleared first so a repeated load does not append to the previous list.
            LBHolidays.Items.Clear()

            ' Counter indexes both the record, from 5400 to 5499, and HolidayDates, so
            ' HolidayDates must hold at least 100 entries.
            For Counter = 0 To 99

                F = Trim(fVXDatFiles(5400 + Counter))

                ' Blank slots become the placeholder "01/01/01". That way every one of the 100
                ' array entries holds a date for BoldedDates, while placeholders are neither
                ' counted nor listed.
                If F = "" Then
                    F = "01/01/01"
                End If

                ' Example: "25/12/24" gives day 25, month 12 and year 2024. Characters 3 and 6 are
                ' not read, so any separator is accepted.
                Try
                    ' The date is built from the fixed day, month and year positions that the
                    ' upload sends, so the machine's date format does not matter.
                    HolidayDates(Counter) = New Date(2000 + CInt(Mid(F, 7, 2)), CInt(Mid(F, 4, 2)), CInt(Mid(F, 1, 2)))

                    ' Option Compare Text makes this a text comparison. An entry stored as
                    ' "01/01/01" counts as the placeholder, even though it is a readable date.
                    If F <> "01/01/01" Then
                        ItemCount = ItemCount + 1
                        ' The date read above is added, so testList holds dates and is sorted
                        ' as dates.
                        testList.Add(HolidayDates(Counter))
                    End If
                Catch ex As Exception

                    ' An unparseable entry is stored as the placeholder and, like a blank, is left
                    ' out of the count and the list.
                    HolidayDates(Counter) = Date.Parse("01/01/01")
                End Try

            Next

            ' Blank slots put 1 January 2001 into the array, and BoldedDates bolds every date it
            ' receives.
            MCHolidays.BoldedDates = HolidayDates

            ' Shows the set and remaining counts out of 100 slots; 12 set leaves 88 remaining.
            LaHolidays.Text = ItemCount.ToString & " " & RM.GetString("HolsSet", culture) & vbNewLine & (100 - ItemCount).ToString & " " & RM.GetString("HolsRemaining", culture)

            ' Sort
            testList.Sort(AddressOf Comparer)
            ' MonthStr starts empty, so a blank line is also added before the first date.
            MonthStr = ""
            For Counter As Integer = 0 To testList.Count - 1
                ' The date is turned back into text in the current culture. With a day-first short
                ' date, characters 4-5 are the month, and a blank line is inserted whenever that
                ' changes, which groups the sorted list by month.
                If Mid(testList.Item(Counter), 4, 2) <> MonthStr Then LBHolidays.Items.Add(" ")

                ' In "dd/MM/yy" the "/" stands for the culture's date separator, so the separator
                ' shown follows the machine's settings.
                LBHolidays.Items.Add(testList.Item(Counter).ToString("dd/MM/yy"))

                ' MonthStr keeps this date's month text for the comparison with the next date.
                MonthStr = Mid(testList.Item(Counter), 4, 2)

            Next

            ' When the device is online, the picture boxes show online. The offline state is shown
            ' only when the device and the server are both offline. If only the server is online,
            ' the pictures keep their previous state and the next block sets the status text to
            ' online.
            If fVXSerial.OnlineStatus = True Then
                offlinePictureBox.Visible = False
                onlinePictureBox.Visible = True
                ToolStripStatusLabel.Text = UCase(RM.GetString("OnLine", culture))
                ToolStripStatusLabel.Image = My.Resources.Green
                ' While buttonsDisabled is set, the data menu stays off even when online.
                If buttonsDisabled = False Then
                    DataMenuItem.Enabled = True
                End If
            Else
                ' LaBaud is cleared only when both the device and the server are offline.
                If fVXSerial.ServerOnlineStatus = False Then
                    offlinePictureBox.Visible = True
                    onlinePictureBox.Visible = False
                    ToolStripStatusLabel.Text = UCase(RM.GetString("OffLine", culture))
                    ToolStripStatusLabel.Image = My.Resources.Red
                    DataMenuItem.Enabled = False
                    LaBaud.Text = ""
                End If
            End If

            ' A server connection also counts as online for the status label and the data menu,
            ' even when the device itself is not connected.
            If fVXSerial.ServerOnlineStatus = True Then
                ToolStripStatusLabel.Text = UCase(RM.GetString("OnLine", culture))
                ToolStripStatusLabel.Image = My.Resources.Green
                If buttonsDisabled = False Then
                    DataMenuItem.Enabled = True
                End If
            End If

            ' These three labels are refreshed on every load, whatever the connection state.
            infoToolStripStatusLabel.Text = fVXSerial.InfoStatus
            FirmwareLabel.Text = FirmwareVer
            BalanceLabel.Text = BalanceLevel

            If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXR" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                ' Only "2", "3" and "4" set the connection label; other values leave it as it was.
                If ConnectionType = "2" Or ConnectionType = "3" Or ConnectionType = "4" Then
                    ' Example: "4" shows "4G " followed by the localized "connection" text.
                    LaConnectionLabel.Text = ConnectionType & "G " & RM.GetString("connection", culture)
                End If
            End If

            ' 99 is skipped. Bars fill cumulatively from the lowest: 16 fills bars 1-4, 27 fills
            ' bars 1-6, and bar 7 fills only for 30 to 32.
            If SigStrength <> 99 Then
                ' All seven bars are reset to grey first, so a weaker reading clears the bars a
                ' stronger reading filled.
                SigRec1.FillColor = Color.LightGray
                SigRec2.FillColor = Color.LightGray
                SigRec3.FillColor = Color.LightGray
                SigRec4.FillColor = Color.LightGray
                SigRec5.FillColor = Color.LightGray
                SigRec6.FillColor = Color.LightGray
                SigRec7.FillColor = Color.LightGray
                ' Example: 13 fills bars 1 to 3 red. Bars 4, 5 and 6 turn green at 15, 20 and 26.
                If SigStrength >= 4 Then
                    SigRec1.FillColor = Color.Red
                End If
                If SigStrength >= 8 Then
                    SigRec2.FillColor = Color.Red
                End If
                If SigStrength >= 12 Then
                    SigRec3.FillColor = Color.Red
                End If
                If SigStrength >= 15 Then
                    SigRec4.FillColor = Color.Green
                End If
                If SigStrength >= 20 Then
                    SigRec5.FillColor = Color.Green
                End If
                If SigStrength >= 26 Then
                    SigRec6.FillColor = Color.Green
                End If
                ' Values above 32, other than 99, fill bars 1 to 6 but leave bar 7 grey.
                If SigStrength >= 30 And SigStrength <= 32 Then
                    SigRec7.FillColor = Color.Green
                End If
            End If

            ' 0 and 99 leave the label unchanged. Up to 14 is poor, 15-24 good and 25-32
            ' excellent; values above 32 also leave it unchanged.
            If SigStrength <> 0 And SigStrength <> 99 Then

                ' Example: 20 shows the localized "Good" followed by " (20)".
                If SigStrength <= 14 Then
                    SignalLabel.Text = RM.GetString("Poor", culture) & " (" & SigStrength.ToString & ")"
                ElseIf SigStrength > 14 And SigStrength <= 24 Then
                    SignalLabel.Text = RM.GetString("Good", culture) & " (" & SigStrength.ToString & ")"
                ElseIf SigStrength > 24 And SigStrength <= 32 Then
                    SignalLabel.Text = RM.GetString("Excellent", culture) & " (" & SigStrength.ToString & ")"
                End If


            End If

            ' 9 is skipped. Level n colours bars 1 to n + 1, so level 3 colours bars 1-4, and 7 or
            ' above colours all eight. Levels 0 and 1 are green, 2 is orange-red, and 3 and above
            ' are red.
            If SigBER <> 9 Then
                If SigBER >= 7 Then
                    BER8.FillColor = Color.Red
                    BER7.FillColor = Color.Red
                    BER6.FillColor = Color.Red
                    BER5.FillColor = Color.Red
                    BER4.FillColor = Color.Red
                    BER3.FillColor = Color.Red
                    BER2.FillColor = Color.Red
                    BER1.FillColor = Color.Red
                    LaBER.Text = RM.GetString("Poor", culture) & vbNewLine & " (Above 12.8%)"
                ElseIf SigBER >= 6 Then
                    BER7.FillColor = Color.Red
                    BER6.FillColor = Color.Red
                    BER5.FillColor = Color.Red
                    BER4.FillColor = Color.Red
                    BER3.FillColor = Color.Red
                    BER2.FillColor = Color.Red
                    BER1.FillColor = Color.Red
                    LaBER.Text = RM.GetString("Poor", culture) & vbNewLine & " (6.4% to 12.8%)"
                ElseIf SigBER >= 5 Then
                    BER6.FillColor = Color.Red
                    BER5.FillColor = Color.Red
                    BER4.FillColor = Color.Red
                    BER3.FillColor = Color.Red
                    BER2.FillColor = Color.Red
                    BER1.FillColor = Color.Red
                    LaBER.Text = RM.GetString("Poor", culture) & vbNewLine & " (3.2% to 6.4%)"

                ElseIf SigBER >= 4 Then
                    BER5.FillColor = Color.Red
                    BER4.FillColor = Color.Red
                    BER3.FillColor = Color.Red
                    BER2.FillColor = Color.Red
                    BER1.FillColor = Color.Red
                    LaBER.Text = RM.GetString("Poor", culture) & vbNewLine & " (1.6% to 3.2%)"

                ElseIf SigBER >= 3 Then
                    BER4.FillColor = Color.Red
                    BER3.FillColor = Color.Red
                    BER2.FillColor = Color.Red
                    BER1.FillColor = Color.Red
                    LaBER.Text = RM.GetString("Poor", culture) & vbNewLine & " (0.8% to 1.6%)"

                ElseIf SigBER >= 2 Then
                    BER3.FillColor = Color.OrangeRed
                    BER2.FillColor = Color.OrangeRed
                    BER1.FillColor = Color.OrangeRed
                    LaBER.Text = RM.GetString("Poor", culture) & vbNewLine & " (0.4% to 0.8%)"

                ElseIf SigBER >= 1 Then
                    BER2.FillColor = Color.Green
                    BER1.FillColor = Color.Green
                    LaBER.Text = RM.GetString("Good", culture) & vbNewLine & " (0.2% to 0.4%)"

                ElseIf SigBER >= 0 Then
                    ' A negative level matches no branch, so the bars and label are left
                    ' unchanged.
                    BER1.FillColor = Color.Green
                    LaBER.Text = RM.GetString("Excellent", culture) & vbNewLine & " (Below 0.2%)"

                End If
            End If

            ' The update buttons follow only ServerOnlineStatus. A device that is online without
            ' the server leaves them disabled.
            If fVXSerial.ServerOnlineStatus Then
                BuUpdateCode0.Enabled = True
                BuUpdateCode1.Enabled = True
                BuUpdateCode2.Enabled = True
                BuUpdateCode3.Enabled = True
                BuUpdateCode4.Enabled = True
                BuUpdateCode5.Enabled = True
                BuUpdateCode6.Enabled = True
                BuUpdateCode7.Enabled = True
                BuUpdateCode8.Enabled = True
                BuUpdateCode9.Enabled = True

                ' The ten proximity update buttons follow the same rule as the code buttons.
                BuUpdateProx0.Enabled = True
                BuUpdateProx1.Enabled = True
                BuUpdateProx2.Enabled = True
                BuUpdateProx3.Enabled = True
                BuUpdateProx4.Enabled = True
                BuUpdateProx5.Enabled = True
                BuUpdateProx6.Enabled = True
                BuUpdateProx7.Enabled = True
                BuUpdateProx8.Enabled = True
                BuUpdateProx9.Enabled = True

                BuUpdateDTO0.Enabled = True
                BuUpdateDTO1.Enabled = True
                BuUpdateDTO2.Enabled = True
                BuUpdateDTO3.Enabled = True
                BuUpdateDTO4.Enabled = True
                BuUpdateDTO5.Enabled = True
                BuUpdateDTO6.Enabled = True
                BuUpdateDTO7.Enabled = True
                BuUpdateDTO8.Enabled = True
                BuUpdateDTO9.Enabled = True
                ' This list sets DTO buttons 0 to 9 and then 20 to 39. No buttons numbered 10 to
                ' 19 are set here.
                BuUpdateDTO20.Enabled = True
                BuUpdateDTO21.Enabled = True
                BuUpdateDTO22.Enabled = True
                BuUpdateDTO23.Enabled = True
                BuUpdateDTO24.Enabled = True
                BuUpdateDTO25.Enabled = True
                BuUpdateDTO26.Enabled = True
                BuUpdateDTO27.Enabled = True
                BuUpdateDTO28.Enabled = True
                BuUpdateDTO29.Enabled = True
                BuUpdateDTO30.Enabled = True
                BuUpdateDTO31.Enabled = True
                BuUpdateDTO32.Enabled = True
                BuUpdateDTO33.Enabled = True
                BuUpdateDTO34.Enabled = True
                BuUpdateDTO35.Enabled = True
                BuUpdateDTO36.Enabled = True
                BuUpdateDTO37.Enabled = True
                BuUpdateDTO38.Enabled = True
                BuUpdateDTO39.Enabled = True

                BuUpdateTempDTO0.Enabled = True
                BuUpdateTempDTO1.Enabled = True
                BuUpdateTempDTO2.Enabled = True
                BuUpdateTempDTO3.Enabled = True
                BuUpdateTempDTO4.Enabled = True

                BuUpdateTempCode0.Enabled = True
                BuUpdateTempCode1.Enabled = True
                BuUpdateTempCode2.Enabled = True
                BuUpdateTempCode3.Enabled = True
                BuUpdateTempCode4.Enabled = True

            Else
                ' This branch mirrors the list above, with every button disabled.
                BuUpdateCode0.Enabled = False
                BuUpdateCode1.Enabled = False
                BuUpdateCode2.Enabled = False
                BuUpdateCode3.Enabled = False
                BuUpdateCode4.Enabled = False
                BuUpdateCode5.Enabled = False
                BuUpdateCode6.Enabled = False
                BuUpdateCode7.Enabled = False
                BuUpdateCode8.Enabled = False
                BuUpdateCode9.Enabled = False

                BuUpdateProx0.Enabled = False
                BuUpdateProx1.Enabled = False
                BuUpdateProx2.Enabled = False
                BuUpdateProx3.Enabled = False
                BuUpdateProx4.Enabled = False
                BuUpdateProx5.Enabled = False
                BuUpdateProx6.Enabled = False
                BuUpdateProx7.Enabled = False
                BuUpdateProx8.Enabled = False
                BuUpdateProx9.Enabled = False

                BuUpdateDTO0.Enabled = False
                BuUpdateDTO1.Enabled = False
                BuUpdateDTO2.Enabled = False
                BuUpdateDTO3.Enabled = False
                BuUpdateDTO4.Enabled = False
                BuUpdateDTO5.Enabled = False
                BuUpdateDTO6.Enabled = False
                BuUpdateDTO7.Enabled = False
                BuUpdateDTO8.Enabled = False
                BuUpdateDTO9.Enabled = False

                BuUpdateDTO20.Enabled = False
                BuUpdateDTO21.Enabled = False
                BuUpdateDTO22.Enabled = False
                BuUpdateDTO23.Enabled = False
                BuUpdateDTO24.Enabled = False
                BuUpdateDTO25.Enabled = False
                BuUpdateDTO26.Enabled = False
                BuUpdateDTO27.Enabled = False
                BuUpdateDTO28.Enabled = False
                BuUpdateDTO29.Enabled = False
                BuUpdateDTO30.Enabled = False
                BuUpdateDTO31.Enabled = False
                BuUpdateDTO32.Enabled = False
                BuUpdateDTO33.Enabled = False
                BuUpdateDTO34.Enabled = False
                BuUpdateDTO35.Enabled = False
                BuUpdateDTO36.Enabled = False
                BuUpdateDTO37.Enabled = False
                BuUpdateDTO38.Enabled = False
                BuUpdateDTO39.Enabled = False

                BuUpdateTempDTO0.Enabled = False
                BuUpdateTempDTO1.Enabled = False
                BuUpdateTempDTO2.Enabled = False
                BuUpdateTempDTO3.Enabled = False
                BuUpdateTempDTO4.Enabled = False

                BuUpdateTempCode0.Enabled = False
                BuUpdateTempCode1.Enabled = False
                BuUpdateTempCode2.Enabled = False
                BuUpdateTempCode3.Enabled = False
                BuUpdateTempCode4.Enabled = False
            End If

        Catch ex As Exception
            ' Controls filled before the failing step keep their new values. Every control after
            ' that step keeps what it showed before this load.
            MessageBox.Show(RM.GetString("FileCorrupt", culture), RM.GetString("LaError", culture), MessageBoxButtons.OK)
        End Try

        ' Reset after the outer Try so the flag is cleared even when a corrupt record ends the
        ' load early.
        UpdatingView = False

    End Sub

    ''' <summary>
    ''' Comparison delegate for testList.Sort. Date.Compare returns a negative, zero or positive
    ''' result, so the holidays sort earliest first.
    ''' </summary>
    Private Function Comparer(x As Date, y As Date) As Integer
        Return Date.Compare(x, y)
    End Function
End Class
