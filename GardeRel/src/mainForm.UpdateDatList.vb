' Builds the device configuration records from the controls on this form and hands each one to
' fVXDatFiles.UpdateListLine with its record index. Each value is turned into text, padded with
' spaces to a fixed field width, and joined into a line. The general settings come first, then the
' timers, the user entries, the open-entry, proximity, PIN, temporary-code and dial-out entries,
' the logo bitmap, the further timer tables, the aux relay matrix and its labels, and the holiday
' dates. Which blocks run, and which index base they use, depends on fVXSerial.DeviceType. Numeric
' entries that numberDataEnteredException rejects produce a localized message from RM and are
' replaced by a default or a blank, so the method carries on. Record 39 and records 5200 to 5209
' are read back from fVXDatFiles before they are rewritten. Option Compare Text makes every string
' "=" here ignore case.
Option Compare Text

Imports System.Globalization
Imports System.IO.Ports
Imports System.Text
Imports System.Threading

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs straight through with no return value. Every record is built in the same two local
    ''' strings, linestring and templinestring, and is sent with j as its index. Validation failures
    ''' only show a message box and swap in a fallback value, so a call always reaches the end
    ''' unless an exception escapes. Exceptions are caught in the proximity, PIN, temporary-code,
    ''' dial-out and label blocks. Elsewhere an exception, such as from CInt on a non-numeric ID or
    ''' from Space when text is wider than its field, ends the whole method at that point, and later
    ''' records are not sent.
    ''' </summary>
    Friend Sub updatedatList()
        ' linestring holds the record being assembled and templinestring holds the field being
        ' added. Both are reused by every block below, which is why most blocks start by clearing
        ' one of them.
        Dim linestring As String = ""
        Dim templinestring As String = ""
        Dim linelen As Integer = 0
        Dim exceptionflag As Boolean
        Dim textboxcheck As Integer
        Dim i As Integer
        Dim j As Integer = 0
        ' ASCIINo is scratch space for numbers. It holds the DND and divert-to values, the DC
        ' character code, and later the offset of the aux relay record.
        Dim ASCIINo As Integer
        Dim ASCIIText As String = ""
        Dim ExceptionMessage As String = ""

        ' The ASCIINo value chosen here is what the aux relay record offset falls back to when no
        ' control changes it first.
        ASCIINo = 0
        exceptionflag = False

        'Do the 8 timing settings
        templinestring = callTimeNumericUpDown.Value
        ' Fixed-width pattern used throughout: the field is padded to 98 characters. For example,
        ' a value of 30 becomes "30" plus 98 - 2 = 96 spaces. If the text were ever longer than 98
        ' characters, the count passed to Space would be negative and Space would throw.
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 0
        ' Records are addressed by index, not by the order of the calls. The six single-value
        ' settings here go to 0, 1, 2, 5, 6 and 7, and indices 3 and 4 are filled further down
        ' from the speaker and microphone controls.
        fVXDatFiles.UpdateListLine(linestring, j)

        templinestring = relayTimeNumericUpDown.Value
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 1
        fVXDatFiles.UpdateListLine(linestring, j)

        templinestring = auxTimeNumericUpDown.Value
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 2
        fVXDatFiles.UpdateListLine(linestring, j)

        templinestring = autoDialNumericUpDown.Value
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 5
        fVXDatFiles.UpdateListLine(linestring, j)

        templinestring = divertTimeNumericUpDown.Value
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 6
        fVXDatFiles.UpdateListLine(linestring, j)

        ' The selected index is stored as its number, so the first item gives "0", and no
        ' selection gives "-1", which is two characters wide.
        templinestring = auxModeComboBox.SelectedIndex
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 7
        fVXDatFiles.UpdateListLine(linestring, j)


        'Do the 3 Passcodes
        templinestring = masterCodeTextBox.Text
        ' Each passcode must pass numberDataEnteredException and be exactly four characters long.
        ' "123" fails on length alone even if it is otherwise accepted.
        exceptionflag = numberDataEnteredException(templinestring)
        If (exceptionflag = True) Or (templinestring.Length <> 4) Then
            ExceptionMessage = RM.GetString("MasterCodeError", culture)
            ' The localized message has "????" as a placeholder for the rejected entry, so the
            ' user sees what they typed.
            ExceptionMessage = ExceptionMessage.Replace("????", templinestring)
            MessageBox.Show(ExceptionMessage)
            ' On failure the master code falls back to "1111". The trade and admin codes fall back
            ' to "2222" and "0000", so record 8 always receives three four-character codes.
            templinestring = "1111"
            exceptionflag = False
        End If

        ASCIIText = tradeCodeTextBox.Text
        exceptionflag = numberDataEnteredException(ASCIIText)
        If (exceptionflag = True) Or (ASCIIText.Length <> 4) Then
            ExceptionMessage = RM.GetString("zTradeCodeError", culture)
            ExceptionMessage = ExceptionMessage.Replace("????", ASCIIText)
            MessageBox.Show(ExceptionMessage)
            ASCIIText = "2222"
            exceptionflag = False
        End If

        ' The codes are simply joined with no separator. Master "1234", trade "5678" and admin
        ' "0000" become "123456780000".
        templinestring = templinestring & ASCIIText

        ASCIIText = adminCodeTextBox.Text
        exceptionflag = numberDataEnteredException(ASCIIText)
        If (exceptionflag = True) Or (ASCIIText.Length <> 4) Then
            ExceptionMessage = RM.GetString("zAdminCodeError", culture)
            ExceptionMessage = ExceptionMessage.Replace("????", ASCIIText)
            MessageBox.Show(ExceptionMessage)
            ASCIIText = "0000"
            exceptionflag = False
        End If

        templinestring = templinestring & ASCIIText

        ' The joined 12-character passcode string is padded with 86 spaces to make the
        ' 98-character record 8.
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 8
        fVXDatFiles.UpdateListLine(linestring, j)


        'Do the AUX2 message text
        templinestring = aux2MessageTextBox.Text

        ' The AUX2 message is stored as typed, with leading and trailing spaces kept, unlike the
        ' balance-check text below, which is trimmed.
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 9
        fVXDatFiles.UpdateListLine(linestring, j)


        'Do the Balance Check text
        templinestring = Trim(balanceCheckTextBox.Text)
        ' Trimming first means that padding or stray spaces typed in the box are not counted
        ' against the 98-character width.
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 10
        fVXDatFiles.UpdateListLine(linestring, j)


        'Do Master Number
        templinestring = masterNumberTextBox.Text
        ' All spaces are removed before the check, so "01 23 456" is validated and stored as
        ' "0123456". A rejected number is stored as a blank field rather than a default.
        templinestring = templinestring.Replace(" ", "")
        exceptionflag = numberDataEnteredException(templinestring)
        If exceptionflag = True Then
            ExceptionMessage = RM.GetString("MasterTeleError", culture)
            ExceptionMessage = ExceptionMessage.Replace("????", templinestring)
            MessageBox.Show(ExceptionMessage)
            templinestring = ""
            exceptionflag = False
        End If
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 11
        fVXDatFiles.UpdateListLine(linestring, j)


        ' The microphone level goes to record 4 and the speaker level to record 3, so these fill
        ' the gap left in the first block of settings.
        templinestring = MicNumericUpDown.Value
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 4
        fVXDatFiles.UpdateListLine(linestring, j)

        templinestring = SpeakerNumericUpDown.Value
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 3
        fVXDatFiles.UpdateListLine(linestring, j)

        templinestring = SpeechBoardVolumeNumericUpDown.Value
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 12
        fVXDatFiles.UpdateListLine(linestring, j)

        ' The combo index is shifted up by one, so the first item is stored as "1". No selection
        ' (-1) is stored as "0".
        templinestring = (SpeechBoardModeComboBox.SelectedIndex + 1)
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 13
        fVXDatFiles.UpdateListLine(linestring, j)

        linestring = ""
        templinestring = CBBackLight.SelectedIndex
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        ' The back-light index goes to a high-numbered record. The same 98-character padding
        ' applies as for the low-numbered settings.
        j = 5308
        fVXDatFiles.UpdateListLine(linestring, j)

        linestring = ""
        ' The stored flag is inverted: a checked silent-dialling box writes "0" and an unchecked
        ' one writes "1".
        If CheckBoxSilentDialling.Checked = True Then
            templinestring = "0"
        Else
            templinestring = "1"
        End If
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 24
        fVXDatFiles.UpdateListLine(linestring, j)

        linestring = ""
        templinestring = auxTime2NumericUpDown.Value
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 25
        fVXDatFiles.UpdateListLine(linestring, j)

        ' The combo text is compared with the localized "None", ignoring case under Option Compare
        ' Text. A match is replaced by "X" before conversion.
        templinestring = CBDTMFP1.Text
        If templinestring = RM.GetString("None", culture) Then
            templinestring = "X"
        End If
        ' Asc stores the character code of the first character as decimal text. "X" becomes "88"
        ' and a digit "5" becomes "53". Empty combo text would make Asc throw, and nothing here
        ' catches it.
        templinestring = Asc(templinestring)
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 26
        fVXDatFiles.UpdateListLine(linestring, j)

        templinestring = CBDTMFD1.Text
        If templinestring = RM.GetString("None", culture) Then
            templinestring = "X"
        End If
        templinestring = Asc(templinestring)
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 27
        fVXDatFiles.UpdateListLine(linestring, j)

        templinestring = NUDDTMFTime.Value
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 28
        fVXDatFiles.UpdateListLine(linestring, j)

        If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXL" Then
            ' For VXE and VXL the language index gets a leading "8", so index 3 is stored as "83".
            ' Every other device type stores the bare index, "3".
            templinestring = CBLanguage.SelectedIndex
            templinestring = "8" & templinestring
            linelen = templinestring.Length
            linelen = 98 - linelen
            linestring = templinestring & Space(linelen)
            j = 29
            fVXDatFiles.UpdateListLine(linestring, j)
            linestring = ""
        Else
            templinestring = CBLanguage.SelectedIndex
            linelen = templinestring.Length
            linelen = 98 - linelen
            linestring = templinestring & Space(linelen)
            j = 29
            fVXDatFiles.UpdateListLine(linestring, j)
            linestring = ""
        End If

        ' Both display texts are stored untrimmed in records 30 and 31 with the usual 98-character
        ' padding.
        templinestring = TBDisplay.Text
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 30
        fVXDatFiles.UpdateListLine(linestring, j)

        templinestring = TBSwitchedDisplay.Text
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 31
        fVXDatFiles.UpdateListLine(linestring, j)


        'Enable Proximity card reader
        linestring = ""
        If CBEnableProx.Checked = True Then
            templinestring = "1"
        Else
            templinestring = "0"
        End If
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 32
        fVXDatFiles.UpdateListLine(linestring, j)


        'Proximity card number format (Bytes)
        linestring = ""
        ' The offset is added to the integer index before conversion to text. Index 0 becomes
        ' "50", index 2 becomes "52", and no selection gives "49".
        templinestring = CBProxBytes.SelectedIndex + 50
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 33
        fVXDatFiles.UpdateListLine(linestring, j)


        'Door Battery to be switched at D7/Vcc
        linestring = ""
        If CBD0.Checked = True Then
            templinestring = "1"
        Else
            templinestring = "0"
        End If
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 34
        fVXDatFiles.UpdateListLine(linestring, j)


        'Disable latches during a call
        linestring = ""
        If CBDisableLatchDuringCall.Checked = True Then
            templinestring = "1"
        Else
            templinestring = "0"
        End If
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        ' These two switches go to records 5306 and 5307, next to the other 5300-range options
        ' written further down.
        j = 5306
        fVXDatFiles.UpdateListLine(linestring, j)


        '2200 Isolation
        linestring = ""
        If CB2200Isolation.Checked = True Then
            templinestring = "1"
        Else
            templinestring = "0"
        End If
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 5307
        fVXDatFiles.UpdateListLine(linestring, j)


        linestring = ""
        ' The value converts from Decimal to text implicitly, in the current culture, like the
        ' other numeric up-down values above.
        templinestring = NUDDisplaySwitch.Value
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 35
        fVXDatFiles.UpdateListLine(linestring, j)
        linestring = ""

        ' Day and month are each padded to two digits: day 5 and month 3 give "0503". The
        ' two-digit year from the "yy" format follows, so the service record begins with six date
        ' characters.
        templinestring = ServiceDateTimePicker.Value.Day
        If templinestring.Length = 1 Then
            linestring = "0" & templinestring
        Else
            linestring = templinestring
        End If
        templinestring = ServiceDateTimePicker.Value.Month
        If templinestring.Length = 1 Then
            linestring = linestring & "0" & templinestring
        Else
            linestring = linestring & templinestring
        End If
        templinestring = ServiceDateTimePicker.Value.ToString("yy")
        linestring = linestring & templinestring

        templinestring = TBServiceNumber.Text
        templinestring = templinestring.Replace(" ", "")
        ' A service number that fails the check is silently blanked here, with no message, unlike
        ' the master number above.
        exceptionflag = numberDataEnteredException(templinestring)
        If exceptionflag = True Then
            templinestring = ""
            exceptionflag = False
        End If
        linelen = templinestring.Length
        ' The service number field is 32 characters wide.
        linelen = 32 - linelen
        linestring = linestring & templinestring & Space(linelen)

        templinestring = TBServiceText.Text
        linelen = templinestring.Length
        ' The service text field is 96 characters wide, so record 36 is 6 + 32 + 96 = 134
        ' characters long, not 98.
        linelen = 96 - linelen
        linestring = linestring & templinestring & Space(linelen)

        j = 36
        fVXDatFiles.UpdateListLine(linestring, j)


        'Spk Door
        linestring = ""
        ' VXR devices take a three-way choice from the combo box: index 2 gives "B", index 0 gives
        ' "D", and any other index, including no selection, gives "G". Other devices map a single
        ' check box to "D" or "G".
        If fVXSerial.DeviceType = "VXR" Then
            If CBSPKDoorGateBarrier.SelectedIndex = 2 Then
                templinestring = "B"
            Else
                If CBSPKDoorGateBarrier.SelectedIndex = 0 Then
                    templinestring = "D"
                Else
                    templinestring = "G"
                End If
            End If
        Else
            If CBSpkDoor.Checked = True Then
                templinestring = "D"
            Else
                templinestring = "G"
            End If
        End If
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 37
        fVXDatFiles.UpdateListLine(linestring, j)


        'Disable Silent Hash
        linestring = ""
        If CBDSHARP.Checked = True Then
            templinestring = "1"
        Else
            templinestring = "0"
        End If
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 38
        fVXDatFiles.UpdateListLine(linestring, j)


        'Enable 755
        linestring = ""
        ' No control shows this setting, so the record keeps the value it holds.
        templinestring = Trim(fVXDatFiles(39))
        ' The current contents of record 39 are trimmed and re-padded, so the stored value is kept
        ' but always rewritten to exactly 98 characters. Record 39 must therefore already exist in
        ' fVXDatFiles when this method runs.
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 39
        fVXDatFiles.UpdateListLine(linestring, j)


        'AUX 2 Mode
        linestring = ""
        ' The AUX2 and AUX3 modes store raw combo indices in records 40 and 41, as with the AUX1
        ' mode in record 7.
        templinestring = aux2ModeComboBox.SelectedIndex
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 40
        fVXDatFiles.UpdateListLine(linestring, j)

        templinestring = aux3ModeComboBox.SelectedIndex
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 41
        fVXDatFiles.UpdateListLine(linestring, j)


        'AUX 1 Message
        templinestring = aux1MessageTextBox.Text
        ' Messages for AUX1 and AUX3 go to records 42 and 43. Together with the AUX2 text in
        ' record 9, these make the three aux messages.
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 42
        fVXDatFiles.UpdateListLine(linestring, j)

        templinestring = aux3MessageTextBox.Text
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 43
        fVXDatFiles.UpdateListLine(linestring, j)


        'ID Settings
        templinestring = NUDSID.Value
        ' The two ID values are stored in records 44 and 45 as plain numbers converted to text.
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 44
        fVXDatFiles.UpdateListLine(linestring, j)

        templinestring = NUDEID.Value
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 45
        fVXDatFiles.UpdateListLine(linestring, j)

        'Delay Call Time
        templinestring = NUDDelayCall.Value
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 46
        fVXDatFiles.UpdateListLine(linestring, j)

        'End on Divert Enable
        If CBEndOnDivert.Checked = True Then
            templinestring = "1"
        Else
            templinestring = "0"
        End If
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 47
        fVXDatFiles.UpdateListLine(linestring, j)

        'Extended call time options 
        templinestring = ""
        ' The four extension flags are joined in a fixed order (ExtTime1, ExtTime2, ExtTime3,
        ' ExtCallTime). ExtTime1 and ExtCallTime checked gives "1001".
        If CBExtTime1.Checked = True Then
            templinestring = templinestring & "1"
        Else
            templinestring = templinestring & "0"
        End If
        If CBExtTime2.Checked = True Then
            templinestring = templinestring & "1"
        Else
            templinestring = templinestring & "0"
        End If
        If CBExtTime3.Checked = True Then
            templinestring = templinestring & "1"
        Else
            templinestring = templinestring & "0"
        End If
        If CBExtCallTime.Checked = True Then
            templinestring = templinestring & "1"
        Else
            templinestring = templinestring & "0"
        End If

        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)

        j = 5300
        fVXDatFiles.UpdateListLine(linestring, j)


        ' Unlatch To Open All Doors Option
        linestring = ""
        If CBUnlatchProtection.Checked = True Then
            templinestring = "1"
        Else
            templinestring = "0"
        End If
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 5301
        fVXDatFiles.UpdateListLine(linestring, j)


        'Set the Time Zone Offset to be stored in Flash
        linestring = ""
        ' Decimal.ToString uses the current culture. A fractional offset is written with that
        ' culture's decimal separator.
        templinestring = NUDTimeZone.Value.ToString
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 5302
        fVXDatFiles.UpdateListLine(linestring, j)


        'Automatic DST Option
        linestring = ""
        If CBDST.Checked = True Then
            templinestring = "1"
        Else
            templinestring = "0"
        End If
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 5303
        fVXDatFiles.UpdateListLine(linestring, j)


        'RTC Option
        linestring = ""
        ' Three-way choice: the "none" radio button gives "0", NTC gives "2", and anything else
        ' gives "1".
        If RBRTCAutoNone.Checked = True Then
            templinestring = "0"
        Else
            If RBNTC.Checked = True Then
                templinestring = "2"
            Else
                templinestring = "1"
            End If
        End If
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 5304
        fVXDatFiles.UpdateListLine(linestring, j)


        'Forward SMS Option
        linestring = ""
        If CBFWDSMS.Checked = True Then
            templinestring = "1"
        Else
            templinestring = "0"
        End If
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 5305
        fVXDatFiles.UpdateListLine(linestring, j)


        'Microphone and Speaker Lock Option
        linestring = ""
        ' The lock option uses the low-numbered record 48, not the 5300 range used by the options
        ' just above.
        If CBLockSpeechVol.Checked = True Then
            templinestring = "1"
        Else
            templinestring = "0"
        End If
        linelen = templinestring.Length
        linelen = 98 - linelen
        linestring = templinestring & Space(linelen)
        j = 48
        fVXDatFiles.UpdateListLine(linestring, j)

        'Events Upload Setting and APN Setting
        linestring = ""
        If CBEnableEventsUpload.Checked Then
            templinestring = "1"
        Else
            templinestring = "0"
        End If
        ' Record 49 has fixed fields: one enable flag, APN 32, APN user 16, APN password 16,
        ' events user 16 and events password 16, each trimmed first, then two spaces. That makes 1
        ' + 32 + 16 * 4 + 2 = 99 characters. Trimmed text longer than its field makes Space throw.
        linestring = templinestring & Trim(TBAPN.Text) & Space(32 - Trim(TBAPN.Text).Length) & Trim(TBAPNUser.Text) & Space(16 - Trim(TBAPNUser.Text).Length) & Trim(TBAPNPW.Text) & Space(16 - Trim(TBAPNPW.Text).Length) & Trim(TBEventsUser.Text) & Space(16 - Trim(TBEventsUser.Text).Length) & Trim(TBEventsPW.Text) & Space(16 - Trim(TBEventsPW.Text).Length) & "  "
        j = 49
        fVXDatFiles.UpdateListLine(linestring, j)

        '**********************************************************************************************************

        'Now capture the Timer data
        'Fill out timer 0 to 9
        TBTimeOnHr(0) = TBTimeON0.Value.Hour
        ' The on and off times are copied into arrays that are not declared in this method, so
        ' their contents outlive the call. Only the hour and minute of each picker are used;
        ' seconds and the date part are dropped.
        TBTimeOnHr(1) = TBTimeON1.Value.Hour
        TBTimeOnHr(2) = TBTimeON2.Value.Hour
        TBTimeOnHr(3) = TBTimeON3.Value.Hour
        TBTimeOnHr(4) = TBTimeON4.Value.Hour
        TBTimeOnHr(5) = TBTimeON5.Value.Hour
        TBTimeOnHr(6) = TBTimeON6.Value.Hour
        TBTimeOnHr(7) = TBTimeON7.Value.Hour
        TBTimeOnHr(8) = TBTimeON8.Value.Hour
        TBTimeOnHr(9) = TBTimeON9.Value.Hour

        TBTimeOnMin(0) = TBTimeON0.Value.Minute
        TBTimeOnMin(1) = TBTimeON1.Value.Minute
        TBTimeOnMin(2) = TBTimeON2.Value.Minute
        TBTimeOnMin(3) = TBTimeON3.Value.Minute
        TBTimeOnMin(4) = TBTimeON4.Value.Minute
        TBTimeOnMin(5) = TBTimeON5.Value.Minute
        TBTimeOnMin(6) = TBTimeON6.Value.Minute
        TBTimeOnMin(7) = TBTimeON7.Value.Minute
        TBTimeOnMin(8) = TBTimeON8.Value.Minute
        TBTimeOnMin(9) = TBTimeON9.Value.Minute

        TBTimeOffHr(0) = TBTimeOFF0.Value.Hour
        TBTimeOffHr(1) = TBTimeOFF1.Value.Hour
        TBTimeOffHr(2) = TBTimeOFF2.Value.Hour
        TBTimeOffHr(3) = TBTimeOFF3.Value.Hour
        TBTimeOffHr(4) = TBTimeOFF4.Value.Hour
        TBTimeOffHr(5) = TBTimeOFF5.Value.Hour
        TBTimeOffHr(6) = TBTimeOFF6.Value.Hour
        TBTimeOffHr(7) = TBTimeOFF7.Value.Hour
        TBTimeOffHr(8) = TBTimeOFF8.Value.Hour
        TBTimeOffHr(9) = TBTimeOFF9.Value.Hour

        TBTimeOffMin(0) = TBTimeOFF0.Value.Minute
        TBTimeOffMin(1) = TBTimeOFF1.Value.Minute
        TBTimeOffMin(2) = TBTimeOFF2.Value.Minute
        TBTimeOffMin(3) = TBTimeOFF3.Value.Minute
        TBTimeOffMin(4) = TBTimeOFF4.Value.Minute
        TBTimeOffMin(5) = TBTimeOFF5.Value.Minute
        TBTimeOffMin(6) = TBTimeOFF6.Value.Minute
        TBTimeOffMin(7) = TBTimeOFF7.Value.Minute
        TBTimeOffMin(8) = TBTimeOFF8.Value.Minute
        TBTimeOffMin(9) = TBTimeOFF9.Value.Minute

        ' Builds the ten timer records. Each has on-time HHMM, off-time HHMM, then eight day
        ' flags, giving 16 significant characters before the padding.
        i = 0
        Do While (i <= 9)
            ' Values up to 9 get a leading "0". An on-time of 7:05 and an off-time of 18:30 give
            ' "07051830".
            If (TBTimeOnHr(i) <= 9) Then
                linestring = "0" & TBTimeOnHr(i)
            Else
                linestring = TBTimeOnHr(i)
            End If
            If (TBTimeOnMin(i) <= 9) Then
                linestring = linestring & "0" & TBTimeOnMin(i)
            Else
                linestring = linestring & TBTimeOnMin(i)
            End If
            If (TBTimeOffHr(i) <= 9) Then
                linestring = linestring & "0" & TBTimeOffHr(i)
            Else
                linestring = linestring & TBTimeOffHr(i)
            End If
            If (TBTimeOffMin(i) <= 9) Then
                linestring = linestring & "0" & TBTimeOffMin(i)
            Else
                linestring = linestring & TBTimeOffMin(i)
            End If

            ' Day flags follow Sunday through Saturday, then Holiday. Sunday and Monday checked
            ' gives "11000000" after the time digits.
            If TBSunday(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If TBMonday(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If TBTuesday(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If TBWednesday(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If TBThursday(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If TBFriday(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If TBSaturday(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If TBHoliday(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            linelen = linestring.Length
            linelen = 98 - linelen
            templinestring = linestring & Space(linelen)
            j = 14
            ' Timer i goes to record 14 + i, so the ten timers fill records 14 to 23.
            fVXDatFiles.UpdateListLine(templinestring, (j + i))
            linestring = ""

            i = i + 1
        Loop

        If fVXSerial.DeviceType = "VX2" Or fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or _
            fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
            ' The user-entry record index is the entered ID plus this base. With base 50, ID 1
            ' goes to record 51; with base 49, the same ID goes to record 50.
            textboxcheck = 50  ' New address for code IDs
        Else
            textboxcheck = 49
        End If

        ' VXR uses five user entries with its own set of controls, all ending in _R. It is not in
        ' the base-50 list, so its base is 49.
        If fVXSerial.DeviceType = "VXR" Then  ' VXR uses a different format

            'Update the mainForm array (users) from the datlist 
            'As no data can be entered here it can never be in error

            ' Now get the data from the app and put it in the data grid and the datlist
            For i = 0 To 4
                templinestring = IDTextBox_R(i).Text  ' copy for padding
                linelen = templinestring.Length  'Get the size 
                linelen = 4 - linelen   'create a padding

                ' patch the code ID of default 0000 on an empty line
                If Trim(templinestring) = "" Then
                    ' An empty ID triggers CheckIndex and updateView before the box is read again.
                    ' The CInt below then depends on those calls leaving a number in the box, and
                    ' it throws if the box is still empty.
                    CheckIndex()
                    updateView()
                    templinestring = IDTextBox_R(i).Text  ' copy for padding
                    linelen = templinestring.Length  'Get the size 
                    linelen = 4 - linelen   'create a padding
                    ' The record index comes from the ID typed by the user, not from i. With base
                    ' 49, ID "3" is written to record 52 whichever row it sits in.
                    j = CInt(templinestring) + textboxcheck 'Set the display ID here
                Else
                    j = CInt(templinestring) + textboxcheck  'Set the display ID here
                End If

                ' The ID field is four characters wide. An ID longer than four characters makes
                ' Space throw.
                linestring = linestring + templinestring + Space(linelen)

                templinestring = TeleNoTextBox_R(i).Text
                exceptionflag = numberDataEnteredException(templinestring)
                If exceptionflag Then
                    ExceptionMessage = RM.GetString("TeleNoError", culture)
                    ExceptionMessage = ExceptionMessage.Replace("????", templinestring)
                    ' Per-entry messages fill two placeholders: "????" with the rejected text and
                    ' "xxxx" with the 1-based row number, so row i = 0 is reported as "1".
                    MessageBox.Show(ExceptionMessage.Replace("xxxx", (i + 1).ToString))
                    templinestring = ""
                    exceptionflag = False
                End If
                linelen = templinestring.Length
                linelen = 32 - linelen
                linestring = linestring + templinestring + Space(linelen)

                templinestring = DivertNoTextBox_R(i).Text
                exceptionflag = numberDataEnteredException(templinestring)
                If exceptionflag Then
                    ExceptionMessage = RM.GetString("DivertNoError", culture)
                    ExceptionMessage = ExceptionMessage.Replace("????", templinestring)
                    MessageBox.Show(ExceptionMessage.Replace("xxxx", (i + 1).ToString))
                    templinestring = ""
                    exceptionflag = False
                End If
                linelen = templinestring.Length
                linelen = 32 - linelen
                linestring = linestring + templinestring + Space(linelen)


                ' This space was originally to be used for access code
                ' But was terminating the string
                ' New data goes from characters 97 to 97 inclusive
                templinestring = ""
                ' Six blank characters occupy the slot that the other layout uses for the
                ' apartment number.
                linelen = templinestring.Length
                linelen = 6 - linelen
                linestring = linestring + templinestring + Space(linelen)

                templinestring = NameTextBox_R(i).Text
                linelen = templinestring.Length
                linelen = 16 - linelen
                linestring = linestring + templinestring + Space(linelen)

                ' Access code is not allowed for enabled doors
                templinestring = ""
                exceptionflag = numberDataEnteredException(templinestring)
                If exceptionflag Then
                    ExceptionMessage = RM.GetString("DivertNoError", culture)
                    ExceptionMessage = ExceptionMessage.Replace("????", templinestring)
                    MessageBox.Show(ExceptionMessage.Replace("xxxx", (i + 1).ToString))
                    templinestring = ""
                    exceptionflag = False
                End If
                linelen = templinestring.Length
                linelen = 6 - linelen
                linestring = linestring + templinestring + Space(linelen)


                'OpenIDCheck and DivertNo2 flag
                linelen = templinestring.Length
                linelen = 1 - linelen

                ' The widths so far are 4 + 32 + 32 + 6 + 16 + 6 = 96, so these two fixed "0"
                ' characters fall at positions 97 and 98 of the record.
                linestring = linestring & "0"

                linestring = linestring & "0"
                templinestring = DivertNo2TextBox_R(i).Text
                exceptionflag = numberDataEnteredException(templinestring)
                If exceptionflag Then
                    ExceptionMessage = RM.GetString("DivertNoError", culture)
                    ExceptionMessage = ExceptionMessage.Replace("????", templinestring)
                    MessageBox.Show(ExceptionMessage.Replace("xxxx", (i + 1).ToString))
                    templinestring = ""
                    exceptionflag = False
                End If
                linelen = templinestring.Length
                linelen = 32 - linelen
                linestring = linestring + templinestring + Space(linelen)


                templinestring = DivertNo3TextBox_R(i).Text
                exceptionflag = numberDataEnteredException(templinestring)
                If exceptionflag Then
                    ExceptionMessage = RM.GetString("DivertNoError", culture)
                    ExceptionMessage = ExceptionMessage.Replace("????", templinestring)
                    MessageBox.Show(ExceptionMessage.Replace("xxxx", (i + 1).ToString))
                    templinestring = ""
                    exceptionflag = False
                End If
                linelen = templinestring.Length
                linelen = 32 - linelen
                linestring = linestring + templinestring + Space(linelen)

                ' A single fixed "0" separates divert numbers 3 and 4 in this layout.
                linestring = linestring & "0"   'Always set to zero

                templinestring = DivertNo4TextBox_R(i).Text
                exceptionflag = numberDataEnteredException(templinestring)
                If exceptionflag Then
                    ExceptionMessage = RM.GetString("DivertNoError", culture)
                    ExceptionMessage = ExceptionMessage.Replace("????", templinestring)
                    MessageBox.Show(ExceptionMessage.Replace("xxxx", (i + 1).ToString))
                    templinestring = ""
                    exceptionflag = False
                End If
                linelen = templinestring.Length
                linelen = 32 - linelen
                linestring = linestring + templinestring + Space(linelen)

                templinestring = DivertNo5TextBox_R(i).Text
                exceptionflag = numberDataEnteredException(templinestring)
                If exceptionflag Then
                    ExceptionMessage = RM.GetString("DivertNoError", culture)
                    ExceptionMessage = ExceptionMessage.Replace("????", templinestring)
                    MessageBox.Show(ExceptionMessage.Replace("xxxx", (i + 1).ToString))
                    templinestring = ""
                    exceptionflag = False
                End If
                linelen = templinestring.Length
                linelen = 32 - linelen
                linestring = linestring + templinestring + Space(linelen)

                templinestring = DivertNo6TextBox_R(i).Text
                exceptionflag = numberDataEnteredException(templinestring)
                If exceptionflag Then
                    ExceptionMessage = RM.GetString("DivertNoError", culture)
                    ExceptionMessage = ExceptionMessage.Replace("????", templinestring)
                    MessageBox.Show(ExceptionMessage.Replace("xxxx", (i + 1).ToString))
                    templinestring = ""
                    exceptionflag = False
                End If
                linelen = templinestring.Length
                linelen = 32 - linelen
                linestring = linestring + templinestring + Space(linelen)

                templinestring = DivertNo7TextBox_R(i).Text
                exceptionflag = numberDataEnteredException(templinestring)
                If exceptionflag Then
                    ExceptionMessage = RM.GetString("DivertNoError", culture)
                    ExceptionMessage = ExceptionMessage.Replace("????", templinestring)
                    MessageBox.Show(ExceptionMessage.Replace("xxxx", (i + 1).ToString))
                    templinestring = ""
                    exceptionflag = False
                End If
                linelen = templinestring.Length
                linelen = 32 - linelen
                linestring = linestring + templinestring + Space(linelen)

                templinestring = DivertNo8TextBox_R(i).Text
                exceptionflag = numberDataEnteredException(templinestring)
                If exceptionflag Then
                    ExceptionMessage = RM.GetString("DivertNoError", culture)
                    ExceptionMessage = ExceptionMessage.Replace("????", templinestring)
                    MessageBox.Show(ExceptionMessage.Replace("xxxx", (i + 1).ToString))
                    templinestring = ""
                    exceptionflag = False
                End If
                linelen = templinestring.Length
                linelen = 32 - linelen
                linestring = linestring + templinestring + Space(linelen)

                templinestring = DivertNo9TextBox_R(i).Text
                exceptionflag = numberDataEnteredException(templinestring)
                If exceptionflag Then
                    ExceptionMessage = RM.GetString("DivertNoError", culture)
                    ExceptionMessage = ExceptionMessage.Replace("????", templinestring)
                    MessageBox.Show(ExceptionMessage.Replace("xxxx", (i + 1).ToString))
                    templinestring = ""
                    exceptionflag = False
                End If
                linelen = templinestring.Length
                linelen = 32 - linelen
                linestring = linestring + templinestring + Space(linelen)


                ' Get the calendar check boxes for the days
                If TB0_R(i).Checked = True Then
                    ' Ten day-selection check boxes, TB0_R to TB9_R, add one "1"/"0" character
                    ' each, in index order.
                    linestring = linestring + "1"
                Else
                    linestring = linestring + "0"
                End If

                If TB1_R(i).Checked = True Then
                    linestring = linestring + "1"
                Else
                    linestring = linestring + "0"
                End If

                If TB2_R(i).Checked = True Then
                    linestring = linestring + "1"
                Else
                    linestring = linestring + "0"
                End If

                If TB3_R(i).Checked = True Then
                    linestring = linestring + "1"
                Else
                    linestring = linestring + "0"
                End If

                If TB4_R(i).Checked = True Then
                    linestring = linestring + "1"
                Else
                    linestring = linestring + "0"
                End If

                If TB5_R(i).Checked = True Then
                    linestring = linestring + "1"
                Else
                    linestring = linestring + "0"
                End If

                If TB6_R(i).Checked = True Then
                    linestring = linestring + "1"
                Else
                    linestring = linestring + "0"
                End If

                If TB7_R(i).Checked = True Then
                    linestring = linestring + "1"
                Else
                    linestring = linestring + "0"
                End If

                If TB8_R(i).Checked = True Then
                    linestring = linestring + "1"
                Else
                    linestring = linestring + "0"
                End If

                If TB9_R(i).Checked = True Then
                    linestring = linestring + "1"
                Else
                    linestring = linestring + "0"
                End If

                'Add the DND and Divert To
                ASCIINo = DND_R(i).Value
                ' DND is written as its decimal value in a 3-character field. A value of 12
                ' becomes "12 ".
                templinestring = ASCIINo.ToString
                linelen = templinestring.Length
                linelen = 3 - linelen
                linestring = linestring + templinestring + Space(linelen)

                ASCIINo = DivertTo_R(i).Value
                ' Adding 48 turns 0 to 9 into the characters "0" to "9". A value of 3 becomes code
                ' 51, which is "3". Larger values give the characters that follow "9" in the ASCII
                ' table.
                ASCIINo = ASCIINo + 48
                templinestring = Chr(ASCIINo)
                linelen = templinestring.Length
                linelen = 3 - linelen
                linestring = linestring + templinestring + Space(linelen)

                ' A VXR entry is 371 characters long: 4 + 32 + 32 + 6 + 16 + 6 + 2 + 32 + 32 + 1 +
                ' 6 * 32 + 10 + 3 + 3.
                fVXDatFiles.UpdateListLine(linestring, j) ' Send it to the datlist
                linestring = "" ' ready for the next one
            Next

        Else
            'Update the mainForm array (users) from the datlist 
            'As no data can be entered here it can never be in error

            ' Now get the data from the app and put it in the data grid and the datlist
            For i = 0 To 9
                ' All other device types write ten user entries from the controls without the _R
                ' suffix, using the same ID-plus-base record index.
                templinestring = IDTextBox(i).Text  ' copy for padding
                linelen = templinestring.Length  'Get the size 
                linelen = 4 - linelen   'create a padding

                ' patch the code ID of default 0000 on an empty line
                If templinestring = "" Then
                    ' In this branch an empty ID calls only CheckIndex before the box is read
                    ' again. The CInt below still needs a number to be present.
                    CheckIndex()
                    templinestring = IDTextBox(i).Text  ' copy for padding
                    linelen = templinestring.Length  'Get the size 
                    linelen = 4 - linelen   'create a padding
                    j = CInt(templinestring) + textboxcheck  'Set the display ID here
                Else
                    j = CInt(templinestring) + textboxcheck  'Set the display ID here
                End If
                linestring = linestring + templinestring + Space(linelen)

                templinestring = TeleNoTextBox(i).Text
                exceptionflag = numberDataEnteredException(templinestring)
                If exceptionflag Then
                    ExceptionMessage = RM.GetString("TeleNoError", culture)
                    ExceptionMessage = ExceptionMessage.Replace("????", templinestring)
                    MessageBox.Show(ExceptionMessage.Replace("xxxx", (i + 1).ToString))
                    templinestring = ""
                    exceptionflag = False
                End If
                linelen = templinestring.Length
                linelen = 32 - linelen
                linestring = linestring + templinestring + Space(linelen)

                templinestring = DivertNoTextBox(i).Text
                exceptionflag = numberDataEnteredException(templinestring)
                If exceptionflag Then
                    ExceptionMessage = RM.GetString("DivertNoError", culture)
                    ExceptionMessage = ExceptionMessage.Replace("????", templinestring)
                    MessageBox.Show(ExceptionMessage.Replace("xxxx", (i + 1).ToString))
                    templinestring = ""
                    exceptionflag = False
                End If
                linelen = templinestring.Length
                linelen = 32 - linelen
                linestring = linestring + templinestring + Space(linelen)


                ' This space was originally to be used for access code
                ' But was terminating the string
                ' New data goes from characters 97 to 97 inclusive
                templinestring = AptNoTextBox(i).Text
                ' The apartment number fills the six-character slot that VXR leaves blank. It is
                ' not validated.
                linelen = templinestring.Length
                linelen = 6 - linelen
                linestring = linestring + templinestring + Space(linelen)

                templinestring = NameTextBox(i).Text
                linelen = templinestring.Length
                linelen = 16 - linelen
                linestring = linestring + templinestring + Space(linelen)

                templinestring = AccessCodeTextBox(i).Text
                ' The access code is checked the same way as a phone number. A rejected code is
                ' blanked and reported with the divert-number message text.
                exceptionflag = numberDataEnteredException(templinestring)
                If exceptionflag Then
                    ExceptionMessage = RM.GetString("DivertNoError", culture)
                    ExceptionMessage = ExceptionMessage.Replace("????", templinestring)
                    MessageBox.Show(ExceptionMessage.Replace("xxxx", (i + 1).ToString))
                    templinestring = ""
                    exceptionflag = False
                End If
                linelen = templinestring.Length
                linelen = 6 - linelen
                linestring = linestring + templinestring + Space(linelen)


                'OpenIDCheck
                linelen = templinestring.Length
                linelen = 1 - linelen
                ' The open-ID flag is followed directly by the up-down value as text, with no
                ' padding. The position of every later field depends on how many digits that value
                ' has.
                If OpenIDCheck(i).Checked = True Then
                    linestring = linestring & "1"
                Else
                    linestring = linestring & "0"
                End If
                linestring = linestring & TBNumericUpdown(i).Value.ToString

                templinestring = Divert2NoTextBox(i).Text
                exceptionflag = numberDataEnteredException(templinestring)
                If exceptionflag Then
                    ExceptionMessage = RM.GetString("DivertNoError", culture)
                    ExceptionMessage = ExceptionMessage.Replace("????", templinestring)
                    MessageBox.Show(ExceptionMessage.Replace("xxxx", (i + 1).ToString))
                    templinestring = ""
                    exceptionflag = False
                End If
                linelen = templinestring.Length
                linelen = 32 - linelen
                linestring = linestring + templinestring + Space(linelen)


                templinestring = Divert3NoTextBox(i).Text
                exceptionflag = numberDataEnteredException(templinestring)
                If exceptionflag Then
                    ExceptionMessage = RM.GetString("DivertNoError", culture)
                    ExceptionMessage = ExceptionMessage.Replace("????", templinestring)
                    MessageBox.Show(ExceptionMessage.Replace("xxxx", (i + 1).ToString))
                    templinestring = ""
                    exceptionflag = False
                End If
                linelen = templinestring.Length
                linelen = 32 - linelen
                linestring = linestring + templinestring + Space(linelen)

                'Do the DC stuff for codes
                If fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                    ' Now get the data from the app and put it in the data grid and the datlist
                    ASCIINo = DCNumericUpdown(i).Value
                    ' For VXK and VXM the DC value becomes one character, with 48 added as for
                    ' DivertTo, so 2 becomes "2". Every other device type writes a fixed "0".
                    ASCIINo = ASCIINo + 48
                    linestring = linestring & Chr(ASCIINo)
                Else
                    linestring = linestring & "0"   'Always set to zero
                End If

                ' With a one-digit up-down value the record is 4 + 32 + 32 + 6 + 16 + 6 + 1 + 1 +
                ' 32 + 32 + 1 = 163 characters long.
                fVXDatFiles.UpdateListLine(linestring, j) ' Send it to the datlist
                linestring = "" ' ready for the next one
            Next
        End If


        ' Use new code and button output configuration for VX1-7
        If fVXSerial.DeviceType = "VX1" Or fVXSerial.DeviceType = "VX3" Or fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VX6" Or _
            fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXD" Or _
            fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Or _
            fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXR" Then

            ' First set of open-entry records, for the listed device types including VXR. There
            ' are ten rows, each stored at its entered ID plus 550.
            For i = 0 To 9

                templinestring = OpenIDTextBox(i).Text ' copy for padding
                linelen = templinestring.Length 'Get the size
                linelen = 4 - linelen 'create a padding

                ' OpenIDTextBox(i) must hold a number, because CInt throws on empty or non-numeric
                ' text and this loop has no Try. ID 7 is written to record 557.
                j = CInt(templinestring) + 550    'This is the datapoint that will be used

                linestring = linestring & templinestring & Space(linelen) 'add the padding

                'Now get the phone number for the list
                templinestring = OpenTeleNoTextBox(i).Text
                exceptionflag = numberDataEnteredException(templinestring)

                'Do some tests here and present  mbox if needed
                If exceptionflag Then
                    ExceptionMessage = RM.GetString("DTONoError", culture)
                    ExceptionMessage = ExceptionMessage.Replace("????", templinestring)
                    MessageBox.Show(ExceptionMessage.Replace("xxxx", (i + 1).ToString))
                    templinestring = ""
                    exceptionflag = False
                End If

                linelen = templinestring.Length
                linelen = 32 - linelen
                linestring = linestring & templinestring & Space(linelen)

                'Get the name for Open Entry i
                templinestring = OpenNameTextBox(i).Text ' Copy for padding
                linelen = templinestring.Length() 'Determine the length
                linelen = 16 - linelen 'Calculate the padding
                linestring = linestring & templinestring & Space(linelen) 'Add padded entry to linestring

                'now get the AL value for entry i
                If OpenALNUD(i).Value = -1 Then
                    ' An access-level value of -1 is written as "X". Any other value is written as
                    ' its decimal text with no padding.
                    linestring = linestring & "X"
                Else
                    templinestring = OpenALNUD(i).Value.ToString
                    linestring = linestring & templinestring
                End If


                'Now process the relay assignments
                If (OpenRly1(i).Checked = False) And (OpenRly2(i).Checked = False) And (OpenRly3(i).Checked = False) Then
                    ' When no relay box is checked, "100" is written, so relay 1 alone is assumed.
                    ' Otherwise each box adds its own flag: relays 2 and 3 give "011".
                    linestring = linestring & "100"
                Else
                    If OpenRly1(i).Checked = True Then
                        linestring = linestring & "1"
                    Else
                        linestring = linestring & "0"
                    End If
                    If OpenRly2(i).Checked = True Then
                        linestring = linestring & "1"
                    Else
                        linestring = linestring & "0"
                    End If
                    If OpenRly3(i).Checked = True Then
                        linestring = linestring & "1"
                    Else
                        linestring = linestring & "0"
                    End If
                End If

                linelen = templinestring.Length
                linelen = 98 - linelen
                linestring = linestring & Space(linelen)

                fVXDatFiles.UpdateListLine(linestring, j)
                linestring = ""
            Next
        End If


        ' Same again (need to do the same for VX4,5,6)
        If fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
            ' VXN and VXO write the same open-entry layout but at base 1050, so ID 7 goes to
            ' record 1057.
            For i = 0 To 9

                templinestring = OpenIDTextBox(i).Text ' copy for padding
                linelen = templinestring.Length 'Get the size
                linelen = 4 - linelen 'create a padding

                j = CInt(templinestring) + 1050   'This is the datapoint that will be used

                linestring = linestring & templinestring & Space(linelen) 'add the padding

                'Now get the phone number for the list
                templinestring = OpenTeleNoTextBox(i).Text
                exceptionflag = numberDataEnteredException(templinestring)

                'Do some tests here and present  mbox if needed
                If exceptionflag Then
                    ExceptionMessage = RM.GetString("DTONoError", culture)
                    ExceptionMessage = ExceptionMessage.Replace("????", templinestring)
                    MessageBox.Show(ExceptionMessage.Replace("xxxx", (i + 1).ToString))
                    templinestring = ""
                    exceptionflag = False
                End If

                linelen = templinestring.Length
                linelen = 32 - linelen
                linestring = linestring & templinestring & Space(linelen)

                'Get the name for Open Entry i
                templinestring = OpenNameTextBox(i).Text ' Copy for padding
                linelen = templinestring.Length() 'Determine the length
                linelen = 16 - linelen 'Calculate the padding
                linestring = linestring & templinestring & Space(linelen) 'Add padded entry to linestring

                'now get the AL value for entry i
                If OpenALNUD(i).Value = -1 Then
                    linestring = linestring & "X"
                Else
                    templinestring = OpenALNUD(i).Value.ToString
                    linestring = linestring & templinestring
                End If


                'Now process the relay assignments
                If (OpenRly1(i).Checked = False) And (OpenRly2(i).Checked = False) And (OpenRly3(i).Checked = False) Then
                    linestring = linestring & "100"
                Else
                    If OpenRly1(i).Checked = True Then
                        linestring = linestring & "1"
                    Else
                        linestring = linestring & "0"
                    End If
                    If OpenRly2(i).Checked = True Then
                        linestring = linestring & "1"
                    Else
                        linestring = linestring & "0"
                    End If
                    If OpenRly3(i).Checked = True Then
                        linestring = linestring & "1"
                    Else
                        linestring = linestring & "0"
                    End If
                End If

                linelen = templinestring.Length
                linelen = 98 - linelen
                linestring = linestring & Space(linelen)

                fVXDatFiles.UpdateListLine(linestring, j)
                linestring = ""
            Next
        End If

        'For VX7 only at present
        If fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" _
            Or fVXSerial.DeviceType = "VXM" Then
            ' Second open-entry set for VX7, VXD, VXH, VXK and VXM, at base 1550. These records
            ' hold the ID, number, name and access level, with no relay flags.
            For i = 0 To 9

                templinestring = OpenID2TextBox(i).Text ' copy for padding
                linelen = templinestring.Length 'Get the size
                linelen = 4 - linelen 'create a padding

                j = CInt(templinestring) + 1550    'This is the datapoint that will be used

                linestring = linestring & templinestring & Space(linelen) 'add the padding
                'Now get the phone number for the list
                templinestring = OpenTeleNo2TextBox(i).Text
                exceptionflag = numberDataEnteredException(templinestring)

                'Do some tests here and present  mbox if needed
                If exceptionflag Then
                    ExceptionMessage = RM.GetString("DTONoError", culture)
                    ExceptionMessage = ExceptionMessage.Replace("????", templinestring)
                    MessageBox.Show(ExceptionMessage.Replace("xxxx", (i + 1).ToString))
                    templinestring = ""
                    exceptionflag = False
                End If

                linelen = templinestring.Length
                linelen = 32 - linelen
                linestring = linestring & templinestring & Space(linelen)

                'Get the name for Open Entry i
                templinestring = OpenName2TextBox(i).Text ' Copy for padding
                linelen = templinestring.Length() 'Determine the length
                linelen = 16 - linelen 'Calculate the padding
                linestring = linestring & templinestring & Space(linelen) 'Add padded entry to linestring

                'now get the AL value for entry i
                If OpenAL2NUD(i).Value = -1 Then
                    linestring = linestring & "X"
                Else
                    templinestring = OpenAL2NUD(i).Value.ToString
                    linestring = linestring & templinestring
                End If

                linelen = templinestring.Length
                linelen = 98 - linelen
                linestring = linestring & Space(linelen)

                fVXDatFiles.UpdateListLine(linestring, j)
                linestring = ""
            Next
        End If


        ' VX7 again for third set of open input codes
        If fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Then
            ' Third open-entry set, only for VX7, VXD and VXH, at base 2550. The layout matches
            ' the second set.
            For i = 0 To 9

                templinestring = OpenID3TextBox(i).Text ' copy for padding
                linelen = templinestring.Length 'Get the size
                linelen = 4 - linelen 'create a padding

                j = CInt(templinestring) + 2550    'This is the datapoint that will be used

                linestring = linestring & templinestring & Space(linelen) 'add the padding
                'Now get the phone number for the list
                templinestring = OpenTeleNo3TextBox(i).Text
                exceptionflag = numberDataEnteredException(templinestring)

                'Do some tests here and present  mbox if needed
                If exceptionflag Then
                    ExceptionMessage = RM.GetString("DTONoError", culture)
                    ExceptionMessage = ExceptionMessage.Replace("????", templinestring)
                    MessageBox.Show(ExceptionMessage.Replace("xxxx", (i + 1).ToString))
                    templinestring = ""
                    exceptionflag = False
                End If

                linelen = templinestring.Length
                linelen = 32 - linelen
                linestring = linestring & templinestring & Space(linelen)

                'Get the name for Open Entry i
                templinestring = OpenName3TextBox(i).Text ' Copy for padding
                linelen = templinestring.Length() 'Determine the length
                linelen = 16 - linelen 'Calculate the padding
                linestring = linestring & templinestring & Space(linelen) 'Add padded entry to linestring

                'now get the AL value for entry i
                If OpenAL3NUD(i).Value = -1 Then
                    linestring = linestring & "X"
                Else
                    templinestring = OpenAL3NUD(i).Value.ToString
                    linestring = linestring & templinestring
                End If

                linelen = templinestring.Length
                linelen = 98 - linelen
                linestring = linestring & Space(linelen)

                fVXDatFiles.UpdateListLine(linestring, j)
                linestring = ""
            Next
        End If

        'Now add code to do the supervisor door stuff
        For i = 0 To 15
            ' Sixteen door records at 3800 to 3815, one per row. The record index here comes from
            ' the row, not from an entered ID.
            j = i + 3800 ' This is the data point

            'Get the name for Open Entry i
            templinestring = DoorName(i).Text.Trim ' Copy for padding
            linelen = templinestring.Length() 'Determine the length
            linelen = 20 - linelen 'Calculate the padding
            ' Each of the four trimmed fields (name and three outputs) is 20 characters wide, so a
            ' door record is always 80 characters. Any text over 20 characters makes Space throw
            ' outside any Try.
            linestring = templinestring & Space(linelen) 'Add padded entry to linestring

            'Now add Output1
            templinestring = DoorOP1(i).Text.Trim ' Copy for padding
            linelen = templinestring.Length() 'Determine the length
            linelen = 20 - linelen 'Calculate the padding
            linestring = linestring & templinestring & Space(linelen) 'Add padded entry to linestring

            'Now add Output2
            templinestring = DoorOP2(i).Text.Trim ' Copy for padding
            linelen = templinestring.Length() 'Determine the length
            linelen = 20 - linelen 'Calculate the padding
            linestring = linestring & templinestring & Space(linelen) 'Add padded entry to linestring

            'Now add Output3  
            templinestring = DoorOP3(i).Text.Trim ' Copy for padding
            linelen = templinestring.Length() 'Determine the length
            linelen = 20 - linelen 'Calculate the padding
            linestring = linestring & templinestring & Space(linelen) 'Add padded entry to linestring

            fVXDatFiles.UpdateListLine(linestring, j)
            linestring = ""

        Next

        ' Proximity entries are written only for the device types listed here.
        If fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VX6" Or _
            fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXC" Or _
            fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or _
            fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Or fVXSerial.DeviceType = "VXR" Then

            ' Now do the tricky bit only needed for VX4
            ' The radio buttons are taken care of elsewhere.

            If (fVXSerial.DeviceType = "VXH") Or (fVXSerial.DeviceType = "VXK") Or (fVXSerial.DeviceType = "VXM") Then 'Use a different base for codes

                ' Of the device types in this block, VXH, VXK and VXM are the only ones that also
                ' write the second open-entry set at base 1550 above, and they are the ones given
                ' base 6000 here.
                textboxcheck = 6000 ' for VXH upwards
            Else
                textboxcheck = 1550 ' For the rest of Proximity devices.
            End If

            'Start with the Prox controlled enables
            linestring = ""
            ' One Try covers all ten rows. The first exception ends the loop, so the remaining
            ' rows are not written.
            Try
                For i = 0 To 9

                    templinestring = Trim(ProxID(i).Text)
                    ' Rows with a blank ID are skipped entirely, so they produce no record.
                    If templinestring <> "" Then

                        linelen = templinestring.Length
                        linelen = 4 - linelen
                        j = CInt(templinestring) + textboxcheck
                        linestring = templinestring & Space(linelen)

                        ' In card-number mode the two code fields are recalculated from the card
                        ' number before they are written. In the other mode, ProxCodeL and
                        ' ProxCodeU are written as already entered.
                        If RBEditByCardNo.Checked = True Then
                            If Trim(ProxCardNo(i).Text) <> "" Then
                                Try
                                    ' IsNumeric also accepts text such as "1.5", a negative number
                                    ' or a value above 4294967295, and ToUInt32 throws on those.
                                    ' The Catch then shows the error and clears ProxCodeL and
                                    ' ProxCodeU, so the entry is written with blank code fields.
                                    If IsNumeric(ProxCardNo(i).Text) Then
                                        Dim tempCardNo As UInteger = 0
                                        Dim barray() As Byte

                                        ' The card number is split into two 16-bit halves. On a
                                        ' little-endian machine bytes 0 and 1 are the low half.
                                        ' For example, 70000 gives ProxCodeL 4464 and ProxCodeU 1,
                                        ' because 1 * 65536 + 4464 = 70000.
                                        tempCardNo = System.Convert.ToUInt32(ProxCardNo(i).Text)
                                        barray = BitConverter.GetBytes(tempCardNo)
                                        Dim numarray(1) As Byte
                                        numarray(0) = barray(0)
                                        numarray(1) = barray(1)
                                        ProxCodeL(i).Text = BitConverter.ToUInt16(numarray, 0).ToString
                                        numarray(0) = barray(2)
                                        numarray(1) = barray(3)
                                        ProxCodeU(i).Text = BitConverter.ToUInt16(numarray, 0).ToString
                                    Else
                                        ' Text that IsNumeric rejects also clears the ProxW26 box,
                                        ' which the Catch path below leaves untouched.
                                        ProxW26(i).Text = ""
                                        ProxCodeL(i).Text = ""
                                        ProxCodeU(i).Text = ""
                                    End If
                                Catch ex As Exception
                                    MessageBox.Show(RM.GetString("CodeError", culture) & ": " & ProxCardNo(i).Text)
                                    ProxCodeL(i).Text = ""
                                    ProxCodeU(i).Text = ""
                                End Try
                            Else

                                ' A blank card number clears both code fields, so the entry is
                                ' written with empty code fields.
                                ProxCodeL(i).Text = ""
                                ProxCodeU(i).Text = ""
                            End If
                        End If

                        ' The upper half is written before the lower half, each in an 8-character
                        ' field.
                        templinestring = ProxCodeU(i).Text
                        linelen = templinestring.Length
                        linelen = 8 - linelen
                        linestring = linestring & templinestring & Space(linelen)
                        templinestring = ProxCodeL(i).Text
                        linelen = templinestring.Length
                        linelen = 8 - linelen
                        linestring = linestring & templinestring & Space(linelen)

                        templinestring = ProxName(i).Text
                        linelen = templinestring.Length
                        linelen = 16 - linelen
                        linestring = linestring & templinestring & Space(linelen)

                        ' Now get the AL value
                        If ProxALNUD(i).Value = -1 Then
                            linestring = linestring & "X"
                        Else
                            templinestring = ProxALNUD(i).Value.ToString
                            linestring = linestring & templinestring
                        End If

                        ' The registration text takes 16 characters and is followed by its
                        ' one-character enable flag.
                        templinestring = ProxReg(i).Text
                        linelen = templinestring.Length
                        linelen = 16 - linelen
                        linestring = linestring & templinestring & Space(linelen)

                        If ProxRegEnable(i).Checked Then
                            linestring = linestring & "1"
                        Else
                            linestring = linestring & "0"
                        End If

                        'Now process the relay assignments
                        If (ProxRly1(i).Checked = False) And (ProxRly2(i).Checked = False) And (ProxRly3(i).Checked = False) Then
                            ' Relay flags follow the same rule as the open entries: none checked
                            ' is stored as "100".
                            linestring = linestring & "100"
                        Else
                            If ProxRly1(i).Checked = True Then
                                linestring = linestring & "1"
                            Else
                                linestring = linestring & "0"
                            End If
                            If ProxRly2(i).Checked = True Then
                                linestring = linestring & "1"
                            Else
                                linestring = linestring & "0"
                            End If
                            If ProxRly3(i).Checked = True Then
                                linestring = linestring & "1"
                            Else
                                linestring = linestring & "0"
                            End If
                        End If

                        linelen = templinestring.Length
                        linelen = 98 - linelen
                        linestring = linestring & Space(linelen)

                        fVXDatFiles.UpdateListLine(linestring, j)
                        linestring = ""
                    End If
                Next
            Catch ex As Exception
                ' The error marker is written to whatever index j last held, which is the failing
                ' row's record if its ID was already converted.
                linestring = "    ERROR                           "
                fVXDatFiles.UpdateListLine(linestring, j)
                linestring = ""
            End Try
        End If

        'Now the VX4 Style Codes
        If fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then

            ' Logo pixels are written as text rows of 128 "1"/"0" characters. Logo1Pixels is read
            ' row by row, so pixel (x, y) is element y * 128 + x.
            If CBHome.Checked = True Then

                ' With the home option, only rows 8 to 55 (48 rows) are written, to records 3550
                ' to 3597. Row 8 goes to record 3550.
                For y As Integer = 8 To 55
                    linestring = ""
                    For x As Integer = 0 To 127
                        If Logo1Pixels(y * 128 + x) Then
                            ASCIIText = "1"
                        Else
                            ASCIIText = "0"
                        End If
                        linestring = linestring & ASCIIText
                    Next x
                    fVXDatFiles.UpdateListLine(linestring, (3550 + (y - 8)))
                Next y

            Else

                ' Otherwise all 64 rows go to records 3598 to 3661, which follow straight after
                ' the home-option range.
                For y As Integer = 0 To 63
                    linestring = ""
                    For x As Integer = 0 To 127
                        If Logo1Pixels(y * 128 + x) Then
                            ASCIIText = "1"
                        Else
                            ASCIIText = "0"
                        End If
                        linestring = linestring & ASCIIText
                    Next x
                    fVXDatFiles.UpdateListLine(linestring, (3598 + y))
                Next y
            End If

        End If


        ' now the new code system.
        If fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXR" Then

            ' PIN code entries are stored at ID plus 4000. ID 12 goes to record 4012.
            textboxcheck = 4000 ' different data points

            linestring = ""
            Try
                For i = 0 To 9

                    templinestring = Trim(CodeID(i).Text)
                    If Not (templinestring = "") Then

                        linelen = templinestring.Length
                        linelen = 4 - linelen
                        j = CInt(templinestring) + textboxcheck
                        linestring = templinestring & Space(linelen)

                        ' The PIN is not validated and fills an 8-character field. A longer PIN
                        ' makes Space throw, which lands in the Catch below.
                        templinestring = PinCode(i).Text
                        linelen = templinestring.Length
                        linelen = 8 - linelen
                        linestring = linestring & templinestring & Space(linelen)

                        templinestring = CodeName(i).Text
                        linelen = templinestring.Length
                        linelen = 16 - linelen
                        linestring = linestring & templinestring & Space(linelen)

                        If CodeALNUD(i).Value = -1 Then
                            linestring = linestring & "X"
                        Else
                            templinestring = CodeALNUD(i).Value.ToString
                            linestring = linestring & templinestring
                        End If
                        ' Unlike the open and proximity entries, there is no "100" default here: a
                        ' code with no relay checked is stored as "000".
                        If CodeRly1(i).Checked Then
                            linestring = linestring & "1"
                        Else
                            linestring = linestring & "0"
                        End If
                        If CodeRly2(i).Checked Then
                            linestring = linestring & "1"
                        Else
                            linestring = linestring & "0"
                        End If
                        If CodeRly3(i).Checked Then
                            linestring = linestring & "1"
                        Else
                            linestring = linestring & "0"
                        End If
                        linelen = templinestring.Length
                        linelen = 98 - linelen
                        linestring = linestring & Space(linelen)

                        fVXDatFiles.UpdateListLine(linestring, j)
                        linestring = ""
                    End If
                Next

            Catch ex As Exception
                linestring = "    ERROR                           "
                fVXDatFiles.UpdateListLine(linestring, j)
                linestring = ""
            End Try
        End If

        'update Temp Codes
        If fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXR" Then


            ' Temporary codes use up to five rows at base 4900, with the same blank-ID skip and
            ' one Try around the loop.
            textboxcheck = 4900 ' different data points

            linestring = ""
            Try
                For i = 0 To 4

                    templinestring = Trim(TempCodeID(i).Text)
                    If Not (templinestring = "") Then

                        linelen = templinestring.Length
                        linelen = 4 - linelen
                        j = CInt(templinestring) + textboxcheck
                        linestring = templinestring & Space(linelen)


                        templinestring = TempPinCode(i).Text ' put the code in here
                        linelen = templinestring.Length
                        linelen = 8 - linelen
                        linestring = linestring & templinestring & Space(linelen)

                        'insert the time here
                        templinestring = TempPinHourNUD(i).Value.ToString
                        ' The hour value takes a 3-character field. A value of 24 becomes "24 ".
                        linelen = templinestring.Length
                        linelen = 3 - linelen
                        linestring = linestring & templinestring & Space(linelen)

                        ' finally, insert the relay settings
                        If TempCodeRly1(i).Checked Then
                            linestring = linestring & "1"
                        Else
                            linestring = linestring & "0"
                        End If
                        If TempCodeRly2(i).Checked Then
                            linestring = linestring & "1"
                        Else
                            linestring = linestring & "0"
                        End If
                        If TempCodeRly3(i).Checked Then
                            linestring = linestring & "1"
                        Else
                            linestring = linestring & "0"
                        End If
                        linelen = templinestring.Length
                        linelen = 98 - linelen
                        linestring = linestring & Space(linelen)

                        fVXDatFiles.UpdateListLine(linestring, j)
                        linestring = ""
                    End If
                Next

            Catch ex As Exception
                linestring = "    ERROR                           "
                fVXDatFiles.UpdateListLine(linestring, j)
                linestring = ""
            End Try
        End If

        'Add code to do the dialout tag missing stuff
        If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXH" Or _
            fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXR" Or _
            fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then

            ' Dial-out entries use up to five rows at base 4800. Each record has a 4-character ID,
            ' the number in 32 characters and a 3-character hour value.
            textboxcheck = 4800
            linestring = ""
            Try
                For i = 0 To 4

                    templinestring = Trim(TempDTOID(i).Text)
                    If Not (templinestring = "") Then

                        linelen = templinestring.Length
                        linelen = 4 - linelen
                        j = CInt(templinestring) + textboxcheck
                        linestring = templinestring & Space(linelen)


                        ' The dial-out number is copied as typed, without the
                        ' numberDataEnteredException check used for other numbers.
                        templinestring = TempDTO(i).Text ' put the DTO No in here
                        linelen = templinestring.Length
                        linelen = 32 - linelen

                        linestring = linestring & templinestring & Space(linelen)


                        'Get the time here
                        templinestring = TempDTOHourNUD(i).Value.ToString
                        linelen = templinestring.Length
                        linelen = 3 - linelen
                        linestring = linestring & templinestring & Space(linelen)


                        linelen = templinestring.Length
                        linelen = 98 - linelen
                        linestring = linestring & Space(linelen)

                        fVXDatFiles.UpdateListLine(linestring, j)
                        linestring = ""
                    End If
                Next

            Catch ex As Exception
                linestring = "    ERROR                           "
                fVXDatFiles.UpdateListLine(linestring, j)
                linestring = ""
            End Try
        End If


        ' The second timer table is captured into its own form-level hour and minute arrays in the
        ' same way as the first.
        FATBTimeOnHr(0) = TimeFAON0.Value.Hour
        FATBTimeOnHr(1) = TimeFAON1.Value.Hour
        FATBTimeOnHr(2) = TimeFAON2.Value.Hour
        FATBTimeOnHr(3) = TimeFAON3.Value.Hour
        FATBTimeOnHr(4) = TimeFAON4.Value.Hour
        FATBTimeOnHr(5) = TimeFAON5.Value.Hour
        FATBTimeOnHr(6) = TimeFAON6.Value.Hour
        FATBTimeOnHr(7) = TimeFAON7.Value.Hour
        FATBTimeOnHr(8) = TimeFAON8.Value.Hour
        FATBTimeOnHr(9) = TimeFAON9.Value.Hour

        FATBTimeOnMin(0) = TimeFAON0.Value.Minute
        FATBTimeOnMin(1) = TimeFAON1.Value.Minute
        FATBTimeOnMin(2) = TimeFAON2.Value.Minute
        FATBTimeOnMin(3) = TimeFAON3.Value.Minute
        FATBTimeOnMin(4) = TimeFAON4.Value.Minute
        FATBTimeOnMin(5) = TimeFAON5.Value.Minute
        FATBTimeOnMin(6) = TimeFAON6.Value.Minute
        FATBTimeOnMin(7) = TimeFAON7.Value.Minute
        FATBTimeOnMin(8) = TimeFAON8.Value.Minute
        FATBTimeOnMin(9) = TimeFAON9.Value.Minute

        FATBTimeOffHr(0) = TimeFAOFF0.Value.Hour
        FATBTimeOffHr(1) = TimeFAOFF1.Value.Hour
        FATBTimeOffHr(2) = TimeFAOFF2.Value.Hour
        FATBTimeOffHr(3) = TimeFAOFF3.Value.Hour
        FATBTimeOffHr(4) = TimeFAOFF4.Value.Hour
        FATBTimeOffHr(5) = TimeFAOFF5.Value.Hour
        FATBTimeOffHr(6) = TimeFAOFF6.Value.Hour
        FATBTimeOffHr(7) = TimeFAOFF7.Value.Hour
        FATBTimeOffHr(8) = TimeFAOFF8.Value.Hour
        FATBTimeOffHr(9) = TimeFAOFF9.Value.Hour

        FATBTimeOffMin(0) = TimeFAOFF0.Value.Minute
        FATBTimeOffMin(1) = TimeFAOFF1.Value.Minute
        FATBTimeOffMin(2) = TimeFAOFF2.Value.Minute
        FATBTimeOffMin(3) = TimeFAOFF3.Value.Minute
        FATBTimeOffMin(4) = TimeFAOFF4.Value.Minute
        FATBTimeOffMin(5) = TimeFAOFF5.Value.Minute
        FATBTimeOffMin(6) = TimeFAOFF6.Value.Minute
        FATBTimeOffMin(7) = TimeFAOFF7.Value.Minute
        FATBTimeOffMin(8) = TimeFAOFF8.Value.Minute
        FATBTimeOffMin(9) = TimeFAOFF9.Value.Minute

        'Do this for all 10 timers
        i = 0
        ' Each record starts with the same HHMM on and off times and seven day flags. It then
        ' holds the output index, the latch, momentary and button flags, a two-digit button number
        ' and a holiday flag.
        Do While (i <= 9)
            If (FATBTimeOnHr(i) <= 9) Then
                linestring = "0" & FATBTimeOnHr(i)
            Else
                linestring = FATBTimeOnHr(i)
            End If
            If (FATBTimeOnMin(i) <= 9) Then
                linestring = linestring & "0" & FATBTimeOnMin(i)
            Else
                linestring = linestring & FATBTimeOnMin(i)
            End If
            If (FATBTimeOffHr(i) <= 9) Then
                linestring = linestring & "0" & FATBTimeOffHr(i)
            Else
                linestring = linestring & FATBTimeOffHr(i)
            End If
            If (FATBTimeOffMin(i) <= 9) Then
                linestring = linestring & "0" & FATBTimeOffMin(i)
            Else
                linestring = linestring & FATBTimeOffMin(i)
            End If

            If FASunday(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If FAMonday(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If FATuesday(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If FAWednesday(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If FAThursday(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If FAFriday(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If FASaturday(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            ' The output selection is written as its raw index with no padding, so index 2 adds
            ' the single character "2".
            linestring = linestring & FAOutput(i).SelectedIndex.ToString
            If FALatch(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If FAMom(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If FABUT(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If

            ' The button number is always two characters: no selection (-1) gives "00", index 5
            ' gives "05" and index 12 gives "12".
            templinestring = FABUTNO(i).SelectedIndex.ToString
            If templinestring = "-1" Then
                linestring = linestring & "00"
            Else
                If templinestring.Length = 1 Then
                    linestring = linestring & "0" & templinestring
                Else
                    linestring = linestring & templinestring
                End If
            End If

            If FAHoliday(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If

            linelen = linestring.Length
            linelen = 98 - linelen
            templinestring = linestring & Space(linelen)
            ' Timer i goes to record 5000 + i, filling records 5000 to 5009.
            j = 5000
            fVXDatFiles.UpdateListLine(templinestring, (j + i))
            linestring = ""

            i = i + 1
        Loop

        ' Get this datline for the 4 Aux relays to manipulate 
        templinestring = fVXDatFiles(5000)

        ' The third timer table is captured into separate arrays in the same way.
        ACTBTimeOnHr(0) = TimeACON0.Value.Hour
        ACTBTimeOnHr(1) = TimeACON1.Value.Hour
        ACTBTimeOnHr(2) = TimeACON2.Value.Hour
        ACTBTimeOnHr(3) = TimeACON3.Value.Hour
        ACTBTimeOnHr(4) = TimeACON4.Value.Hour
        ACTBTimeOnHr(5) = TimeACON5.Value.Hour
        ACTBTimeOnHr(6) = TimeACON6.Value.Hour
        ACTBTimeOnHr(7) = TimeACON7.Value.Hour
        ACTBTimeOnHr(8) = TimeACON8.Value.Hour
        ACTBTimeOnHr(9) = TimeACON9.Value.Hour

        ACTBTimeOnMin(0) = TimeACON0.Value.Minute
        ACTBTimeOnMin(1) = TimeACON1.Value.Minute
        ACTBTimeOnMin(2) = TimeACON2.Value.Minute
        ACTBTimeOnMin(3) = TimeACON3.Value.Minute
        ACTBTimeOnMin(4) = TimeACON4.Value.Minute
        ACTBTimeOnMin(5) = TimeACON5.Value.Minute
        ACTBTimeOnMin(6) = TimeACON6.Value.Minute
        ACTBTimeOnMin(7) = TimeACON7.Value.Minute
        ACTBTimeOnMin(8) = TimeACON8.Value.Minute
        ACTBTimeOnMin(9) = TimeACON9.Value.Minute

        ACTBTimeOffHr(0) = TimeACOFF0.Value.Hour
        ACTBTimeOffHr(1) = TimeACOFF1.Value.Hour
        ACTBTimeOffHr(2) = TimeACOFF2.Value.Hour
        ACTBTimeOffHr(3) = TimeACOFF3.Value.Hour
        ACTBTimeOffHr(4) = TimeACOFF4.Value.Hour
        ACTBTimeOffHr(5) = TimeACOFF5.Value.Hour
        ACTBTimeOffHr(6) = TimeACOFF6.Value.Hour
        ACTBTimeOffHr(7) = TimeACOFF7.Value.Hour
        ACTBTimeOffHr(8) = TimeACOFF8.Value.Hour
        ACTBTimeOffHr(9) = TimeACOFF9.Value.Hour

        ACTBTimeOffMin(0) = TimeACOFF0.Value.Minute
        ACTBTimeOffMin(1) = TimeACOFF1.Value.Minute
        ACTBTimeOffMin(2) = TimeACOFF2.Value.Minute
        ACTBTimeOffMin(3) = TimeACOFF3.Value.Minute
        ACTBTimeOffMin(4) = TimeACOFF4.Value.Minute
        ACTBTimeOffMin(5) = TimeACOFF5.Value.Minute
        ACTBTimeOffMin(6) = TimeACOFF6.Value.Minute
        ACTBTimeOffMin(7) = TimeACOFF7.Value.Minute
        ACTBTimeOffMin(8) = TimeACOFF8.Value.Minute
        ACTBTimeOffMin(9) = TimeACOFF9.Value.Minute

        'Do this for all 10 timers
        i = 0
        ' Same 16-character layout as the first timer table: on and off HHMM, then Sunday to
        ' Saturday and Holiday flags.
        Do While (i <= 9)
            If (ACTBTimeOnHr(i) <= 9) Then
                linestring = "0" & ACTBTimeOnHr(i)
            Else
                linestring = ACTBTimeOnHr(i)
            End If
            If (ACTBTimeOnMin(i) <= 9) Then
                linestring = linestring & "0" & ACTBTimeOnMin(i)
            Else
                linestring = linestring & ACTBTimeOnMin(i)
            End If
            If (ACTBTimeOffHr(i) <= 9) Then
                linestring = linestring & "0" & ACTBTimeOffHr(i)
            Else
                linestring = linestring & ACTBTimeOffHr(i)
            End If
            If (ACTBTimeOffMin(i) <= 9) Then
                linestring = linestring & "0" & ACTBTimeOffMin(i)
            Else
                linestring = linestring & ACTBTimeOffMin(i)
            End If

            If ACSunday(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If ACMonday(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If ACTuesday(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If ACWednesday(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If ACThursday(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If ACFriday(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If ACSaturday(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If ACHoliday(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If

            linelen = linestring.Length
            linelen = 98 - linelen
            templinestring = linestring & Space(linelen)
            ' These timers fill records 5100 to 5109.
            j = 5100
            fVXDatFiles.UpdateListLine(templinestring, (j + i))
            linestring = ""

            i = i + 1
        Loop


        'Now we do the Aux relay relay settings as a set
        linestring = ""
        ' Builds one 80-character string: ten rows times eight reader flags, with row 0 first and
        ' ALREADER1 to ALREADER8 within each row.
        For i = 0 To 9
            If ALREADER1(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If ALREADER2(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If ALREADER3(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If ALREADER4(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If ALREADER5(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If ALREADER6(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If ALREADER7(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
            If ALREADER8(i).Checked = True Then
                linestring = linestring & "1"
            Else
                linestring = linestring & "0"
            End If
        Next

        'Now discover which Aux relay is to hold this data
        For x As Integer = 0 To 9
            ' The first checked ALRB button sets the offset. With ALRB(3) checked, the matrix is
            ' written to record 5203.
            If ALRB(x).Checked = True Then
                ASCIINo = x
                Exit For
            End If
        Next

        linelen = linestring.Length
        linelen = 98 - linelen
        ' The 80 flag characters are padded to 98, leaving positions 81 to 98 as spaces before the
        ' labels are laid over them.
        linestring = linestring & Space(linelen)
        j = 5200
        fVXDatFiles.UpdateListLine(linestring, (j + ASCIINo))
        linestring = ""

        'Now do the do labels in a loop
        Try
            For i = 0 To 9
                ' All ten records 5200 to 5209 are read back, including those not written above,
                ' so each must already exist in fVXDatFiles.
                linestring = fVXDatFiles(5200 + i) ' Get the data and adjust the right end of it

                templinestring = Trim(ALTB(i).Text)  'get and pad the Alias strings
                ' Each alias is trimmed and padded to exactly 16 characters. A longer alias makes
                ' Space throw and is handled by the empty Catch.
                templinestring = templinestring & Space(16 - templinestring.Length)
                ' The Mid statement overwrites characters 81 to 96 in place, leaving the 80 flag
                ' characters and the two trailing characters unchanged.
                Mid(linestring, 81, 16) = templinestring

                ' j still holds 5200 from the matrix write, so this writes back to the record that
                ' was just read.
                fVXDatFiles.UpdateListLine(linestring, (j + i))
            Next
        Catch ex As Exception

        End Try

        'VXI holiday dates
        For x As Integer = 0 To 99
            ' With InvariantCulture the "/" in the format is always a slash, whatever the user's
            ' regional date separator. Each date becomes eight characters, day, month and
            ' two-digit year.
            linestring = HolidayDates(x).ToString("dd/MM/yy", CultureInfo.InvariantCulture)
            linelen = linestring.Length
            linelen = 98 - linelen
            linestring = linestring & Space(linelen)
            j = 5400
            ' The hundred dates fill records 5400 to 5499, one per array element.
            fVXDatFiles.UpdateListLine(linestring, (j + x))
        Next

    End Sub

End Class
