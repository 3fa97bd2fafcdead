' Decodes single replies received from a connected device and runs the download-all menu command.
' ProcessRecString reads the byte buffer held by fVXSerial and dispatches on its first character.
' It stores the decoded values in this form's fields or in the test form's result arrays, then
' clears DataReceivedWait. The menu handler works out which data blocks the device type supports.
' For a local serial link it passes those choices to DownloadWhat, and for a server connection it
' calls the Server_Download routines directly. Option Compare Text makes every String comparison
' here ignore case, including the device type checks.
Option Compare Text

Imports System.Resources
Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices

Partial Public Class mainForm
    Inherits Form

    ''' <summary>
    ''' Cleared at the start of DownloadWhat. If it is True later in that method, the prox key step
    ''' and the completion message are skipped.
    ''' </summary>
    Private DownloadAbort As Boolean
    ''' <summary>
    ''' Filled by the 'V' reply with the printable characters of bytes 1 to 11.
    ''' </summary>
    Public FirmwareVer As String
    ''' <summary>
    ''' Filled by the 'B' reply. It holds only digits and decimal points, with the outer blanks
    ''' trimmed.
    ''' </summary>
    Private BalanceLevel As String
    ''' <summary>
    ''' Cleared by ProcessRecString after every message, whatever its first byte.
    ''' </summary>
    Private DataReceivedWait As Boolean
    ''' <summary>
    ''' Two-digit value from bytes 1 and 2 of the 'S' reply. SigBER takes the single digit in byte
    ''' 3.
    ''' </summary>
    Private SigStrength As Integer
    Private SigBER As Integer
    ''' <summary>
    ''' Single character taken from byte 1 of the 's' reply.
    ''' </summary>
    Private ConnectionType As String
    ''' <summary>
    ''' Set True by every 'S' reply. Nothing in this file sets it back to False.
    ''' </summary>
    Private SendConnectionTypeRequest As Boolean
    Public frmTest As Testfrm 'reference to form (instance name)
    ''' <summary>
    ''' Decides whether clock, SIM and IMEI replies go to frmTest or to a popup, and whether the
    ''' signal level is copied to frmTest.
    ''' </summary>
    Public InTest As Boolean

#Region "Serial routines"
    '*****************************************
    ' Processes the string that was received from the device.
    '*****************************************
    Private Sub ProcessRecString()
        Dim QuoteFound As Boolean
        Dim cnt As Integer
        Dim ch As String
        Dim temp As String
        Dim tempbytes As List(Of Byte)
        '
        '
        temp = ""
        ch = ""
        cnt = 0
        tempbytes = New List(Of Byte)
        '
        tempbytes = fVXSerial.ReceivedBytes
        ' The buffer must hold at least one byte, or indexing byte 0 throws. A first byte that
        ' matches no case falls straight through to the final clearing of DataReceivedWait.
        Select Case ChrW(tempbytes(0))
            ' 'P' and 'F' replies are accepted without decoding anything.
            Case Is = "P"c

            Case Is = "F"c

            Case Is = "B"c 'Balance level
                QuoteFound = False
                cnt = 1
                ' Scans from byte 1, after the command byte. It stops at a double quote, which is
                ' not kept, or before the last four bytes. Example: a 10-byte reply with no quote
                ' is read at indices 1 to 5 only.
                Do Until QuoteFound = True Or cnt >= tempbytes.Count - 4
                    ch = ChrW(tempbytes(cnt))
                    If ch = """" Then
                        QuoteFound = True
                    Else
                        temp = temp & ChrW(tempbytes(cnt))
                    End If
                    cnt = cnt + 1
                Loop
                'blank out everything except digits and the decimal point
                For i As Integer = 1 To temp.Length Step 1
                    ' Keeps only codes 46 to 57 other than 47, which means '.' and '0' to '9'.
                    ' Example: "+12.5V" becomes " 12.5 ".
                    If AscW(Mid(temp, i, 1)) > 57 Or AscW(Mid(temp, i, 1)) < 46 Or Mid(temp, i, 1) = "/" Then
                        Mid(temp, i, 1) = " "
                    End If
                Next
                ' Trim removes only the outer blanks. Blanked characters inside the text remain as
                ' spaces, so "1V2" becomes "1 2".
                BalanceLevel = Trim(temp)

            Case Is = "V"c 'Firmware Ver
                ' Reads the fixed bytes 1 to 11, so the reply must be at least 12 bytes long. It
                ' keeps only codes 34 to 126, which drops spaces, '!' and control bytes and joins
                ' what is left with no separators.
                cnt = 1
                Do Until cnt = 12
                    If tempbytes(cnt) < 127 And tempbytes(cnt) > 33 Then
                        temp = temp & ChrW(tempbytes(cnt))
                    End If
                    cnt = cnt + 1
                Loop
                FirmwareVer = temp

            Case Is = "S"c 'Signal Strength
                ' Bytes 1 and 2 are two ASCII digits. Example: "S152" gives strength 15 and BER 2.
                ' CInt throws if either part is not numeric.
                temp = ChrW(tempbytes(1))
                temp = temp & ChrW(tempbytes(2))
                cnt = CInt(temp)
                ' frmTest exists only in test mode, as for the clock and SIM replies below.
                If InTest Then frmTest.SignalLev = cnt
                SigStrength = cnt
                temp = ChrW(tempbytes(3))
                cnt = CInt(temp)
                SigBER = cnt
                ' Raised after every signal reading so that the connection type can be requested
                ' next.
                SendConnectionTypeRequest = True

            Case Is = "s"c 'Connection Type
                ConnectionType = ChrW(tempbytes(1))


            Case Is = "M"c 'Test Results
                temp = ChrW(tempbytes(1))
                ' A result byte of "P" means pass, and "p" also passes under text comparison. Any
                ' other byte means fail. This case, like 'b' and 'k', uses frmTest without
                ' checking InTest.
                If temp = "P" Then frmTest.TestResults(0) = True Else frmTest.TestResults(0) = False 'GSM Stops
                temp = ChrW(tempbytes(2))
                If temp = "P" Then frmTest.TestResults(1) = True Else frmTest.TestResults(1) = False 'GSM Reports
                temp = ChrW(tempbytes(3))
                If temp = "P" Then frmTest.TestResults(2) = True Else frmTest.TestResults(2) = False 'GSM Status


            ' Byte 1 is a button code, and its meaning depends on the device type. A matching code
            ' sets one TestResults entry from 3 to 10 to True, and no code here sets one to False.
            ' Example: code 13 on VXE marks index 5, and code 3 on VXR does the same.
            Case Is = "b"c 'Board button test
                If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXL" Then
                    If tempbytes(1) = 1 Then frmTest.TestResults(3) = True 'Button 1
                    If tempbytes(1) = 7 Then frmTest.TestResults(4) = True 'Button 2
                    If tempbytes(1) = 13 Then frmTest.TestResults(5) = True 'Button 3
                    If tempbytes(1) = 19 Then frmTest.TestResults(6) = True 'Button 4
                    If tempbytes(1) = 25 Then frmTest.TestResults(7) = True 'Button 5
                    If tempbytes(1) = 46 Then frmTest.TestResults(8) = True 'Button 6
                    If tempbytes(1) = 55 Then frmTest.TestResults(9) = True 'Button 7
                    If tempbytes(1) = 36 Then frmTest.TestResults(10) = True 'Relay Test OK
                ElseIf fVXSerial.DeviceType = "VXR" Then
                    If tempbytes(1) = 1 Then frmTest.TestResults(3) = True 'Button 1
                    If tempbytes(1) = 2 Then frmTest.TestResults(4) = True 'Button 2
                    If tempbytes(1) = 3 Then frmTest.TestResults(5) = True 'Button 3
                    If tempbytes(1) = 4 Then frmTest.TestResults(6) = True 'Button 4
                    If tempbytes(1) = 5 Then frmTest.TestResults(7) = True 'Button 5
                    If tempbytes(1) = 6 Then frmTest.TestResults(8) = True 'Button 6
                    If tempbytes(1) = 7 Then frmTest.TestResults(9) = True 'Button 7
                    If tempbytes(1) = 8 Then frmTest.TestResults(10) = True 'Relay Test OK
                Else
                    ' Other device types accept several codes for some buttons. Example: 10, 6 or
                    ' 18 all mark index 4.
                    If tempbytes(1) = 1 Then frmTest.TestResults(3) = True 'Button 1
                    If tempbytes(1) = 10 Or tempbytes(1) = 6 Or tempbytes(1) = 18 Then frmTest.TestResults(4) = True 'Button 2
                    If tempbytes(1) = 19 Or tempbytes(1) = 11 Then frmTest.TestResults(5) = True 'Button 3
                    If tempbytes(1) = 28 Or tempbytes(1) = 16 Or tempbytes(1) = 20 Then frmTest.TestResults(6) = True 'Button 4
                    If tempbytes(1) = 37 Or tempbytes(1) = 17 Then frmTest.TestResults(7) = True 'Button 5
                    If tempbytes(1) = 46 Or tempbytes(1) = 22 Then frmTest.TestResults(8) = True 'Button 6
                    If tempbytes(1) = 55 Then frmTest.TestResults(9) = True 'Button 7
                    If tempbytes(1) = 8 Then frmTest.TestResults(10) = True 'Relay Test OK
                End If

            Case Is = "k"c
                ' Byte 2 equal to 99 clears all 14 CodelockTest flags, indices 0 to 13, before the
                ' per-entry checks run.
                If tempbytes(2) = 99 Then 'Response to test reset command
                    For i As Integer = 0 To 13 Step 1
                        frmTest.CodelockTest(i) = False
                    Next
                End If

                ' Byte 1 from 1 to 14 selects entry byte1 minus 1. Byte 2 equal to 1 is a pass and
                ' anything else a fail. Example: k,5,1 sets CodelockTest(4) True. A reset carrying
                ' byte 1 = 5 leaves entry 4 False, because 99 is not 1.
                If tempbytes(1) = 1 Then
                    If tempbytes(2) = 1 Then frmTest.CodelockTest(0) = True Else frmTest.CodelockTest(0) = False
                End If
                If tempbytes(1) = 2 Then
                    If tempbytes(2) = 1 Then frmTest.CodelockTest(1) = True Else frmTest.CodelockTest(1) = False
                End If
                If tempbytes(1) = 3 Then
                    If tempbytes(2) = 1 Then frmTest.CodelockTest(2) = True Else frmTest.CodelockTest(2) = False
                End If
                If tempbytes(1) = 4 Then
                    If tempbytes(2) = 1 Then frmTest.CodelockTest(3) = True Else frmTest.CodelockTest(3) = False
                End If
                If tempbytes(1) = 5 Then
                    If tempbytes(2) = 1 Then frmTest.CodelockTest(4) = True Else frmTest.CodelockTest(4) = False
                End If
                If tempbytes(1) = 6 Then
                    If tempbytes(2) = 1 Then frmTest.CodelockTest(5) = True Else frmTest.CodelockTest(5) = False
                End If
                If tempbytes(1) = 7 Then
                    If tempbytes(2) = 1 Then frmTest.CodelockTest(6) = True Else frmTest.CodelockTest(6) = False
                End If
                If tempbytes(1) = 8 Then
                    If tempbytes(2) = 1 Then frmTest.CodelockTest(7) = True Else frmTest.CodelockTest(7) = False
                End If
                If tempbytes(1) = 8 Then
                    If tempbytes(2) = 1 Then frmTest.CodelockTest(7) = True Else frmTest.CodelockTest(7) = False
                End If
                If tempbytes(1) = 9 Then
                    If tempbytes(2) = 1 Then frmTest.CodelockTest(8) = True Else frmTest.CodelockTest(8) = False
                End If
                If tempbytes(1) = 10 Then
                    If tempbytes(2) = 1 Then frmTest.CodelockTest(9) = True Else frmTest.CodelockTest(9) = False
                End If
                If tempbytes(1) = 11 Then
                    If tempbytes(2) = 1 Then frmTest.CodelockTest(10) = True Else frmTest.CodelockTest(10) = False
                End If
                If tempbytes(1) = 12 Then
                    If tempbytes(2) = 1 Then frmTest.CodelockTest(11) = True Else frmTest.CodelockTest(11) = False
                End If
                If tempbytes(1) = 13 Then
                    If tempbytes(2) = 1 Then frmTest.CodelockTest(12) = True Else frmTest.CodelockTest(12) = False
                End If
                If tempbytes(1) = 14 Then
                    If tempbytes(2) = 1 Then frmTest.CodelockTest(13) = True Else frmTest.CodelockTest(13) = False
                End If


            ' Clock reply. It uses the same quoted-text scan as 'B' and keeps only the first 14
            ' characters.
            Case Is = "T"c
                QuoteFound = False
                cnt = 1
                Do Until QuoteFound = True Or cnt >= tempbytes.Count - 4
                    ch = ChrW(tempbytes(cnt))
                    If ch = """" Then
                        QuoteFound = True
                    Else
                        temp = temp & ChrW(tempbytes(cnt))
                    End If
                    cnt = cnt + 1
                Loop
                ' Cleared before the popup, which can block this thread for up to five seconds.
                DataReceivedWait = False
                If InTest Then
                    frmTest.TestClockVal = Mid(temp, 1, 14)
                Else
                    Dim objShell3 As Object = CreateObject("WScript.Shell")
                    ' The second Popup argument is the timeout in seconds. The title comes from
                    ' the localized resources.
                    objShell3.Popup(Mid(temp, 1, 14), 5, RM.GetString("GSMTime", culture))
                End If

            ' SIM check reply. The scanned text is passed on whole, with no truncation.
            Case Is = "m"c
                QuoteFound = False
                cnt = 1
                Do Until QuoteFound = True Or cnt >= tempbytes.Count - 4
                    ch = ChrW(tempbytes(cnt))
                    If ch = """" Then
                        QuoteFound = True
                    Else
                        temp = temp & ChrW(tempbytes(cnt))
                    End If
                    cnt = cnt + 1
                Loop
                DataReceivedWait = False
                If InTest Then
                    frmTest.TestReturn = temp
                Else
                    Dim objShell3 As Object = CreateObject("WScript.Shell")
                    objShell3.Popup(temp, 5, "SIM Check Reply")
                End If

            ' IMEI reply, cut to 15 characters. In test mode it goes into TestClockVal, the same
            ' field the clock reply uses, so whichever arrives last is kept.
            Case Is = "i"c
                QuoteFound = False
                cnt = 1
                Do Until QuoteFound = True Or cnt >= tempbytes.Count - 4
                    ch = ChrW(tempbytes(cnt))
                    If ch = """" Then
                        QuoteFound = True
                    Else
                        temp = temp & ChrW(tempbytes(cnt))
                    End If
                    cnt = cnt + 1
                Loop
                DataReceivedWait = False
                If InTest Then
                    frmTest.TestClockVal = Mid(temp, 1, 15)
                Else
                    Dim objShell3 As Object = CreateObject("WScript.Shell")
                    objShell3.Popup(Mid(temp, 1, 15), 5, "IMEI")
                End If
        End Select

        ' Reached for every message, including the ones no case handled.
        DataReceivedWait = False
    End Sub
#End Region

#Region "Download Menu Functions"
    '*****************************************
    ' this routine responds to the menubar
    '*****************************************

    Private Sub downloadAllMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadAllMenuItem.Click
        ' The data list and view are refreshed before either connection type is checked.
        updatedatList()
        updateView()
        'do we need to ask them if they want to save their current data?
        If fVXSerial.OnlineStatus Then  'Is this the port we are using to talk to unit?
            Dim DialToOpen, tempDialToOpen, CallSettings, DialToOpen2, DialToOpen3, ProxKeys, PinCodes As Boolean
            ' Settings and call settings are downloaded for every device type. Every other block
            ' is chosen below.
            Dim Settings As Boolean = True
            CallSettings = True
            tempDialToOpen = False
            DialToOpen2 = False
            DialToOpen3 = False
            PinCodes = False
            ' Example: VXK gets DialToOpen and DialToOpen2 but not DialToOpen3. VX2, VX5, VXC,
            ' VXG, VXI and VXJ get no normal dial-to-open list.
            If fVXSerial.DeviceType = "VX1" Or fVXSerial.DeviceType = "VX3" Or fVXSerial.DeviceType = "VX4" Or _
            fVXSerial.DeviceType = "VX6" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or _
            fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Or _
            fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Or fVXSerial.DeviceType = "VXR" Then
                DialToOpen = True
            ElseIf fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Then
                DialToOpen = True
                DialToOpen2 = True
                DialToOpen3 = True
            ElseIf fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                DialToOpen = True
                DialToOpen2 = True
            Else
                'vx2,VX5, VXC, VXG, VXI, VXJ
                DialToOpen = False
            End If

            ' Only VXI and VXJ get the temporary dial-to-open list.
            If fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Then
                tempDialToOpen = True
            End If

            ' Every device type named in this handler gets prox keys except VX1, VX2, VX3, VX7 and
            ' VXD.
            If fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VX6" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or _
                fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or _
                 fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or _
                 fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Or _
                 fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Or fVXSerial.DeviceType = "VXR" Then
                ProxKeys = True
            Else
                ProxKeys = False
            End If

            ' Pin codes are downloaded only for these seven device types.
            If fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXE" Or _
                fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXR" Then
                PinCodes = True
            Else
                PinCodes = False
            End If

            ' Example: VXH passes True for every block except tempDialToOpen.
            DownloadWhat(Settings, CallSettings, DialToOpen, tempDialToOpen, ProxKeys, DialToOpen2, DialToOpen3, PinCodes)

            'Is the connection a server?
        ElseIf fVXSerial.ServerOnlineStatus Then
            If fVXDatFiles.FlagSaveRequired = True Then
                ' Yes saves and then clears the current file name. No drops the unsaved flag.
                ' Cancel leaves before anything is downloaded.
                Select Case MessageBox.Show(RM.GetString("FileNotSaved1", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                    Case DialogResult.Yes 'Yes
                        SaveProcess()
                        fVXDatFiles.DataFileName = ""
                    Case DialogResult.No 'No
                        fVXDatFiles.FlagSaveRequired = False
                    Case DialogResult.Cancel 'Cancel
                        Exit Sub
                End Select

            End If
            ' Each branch calls its server downloads in a fixed order. A device type that no
            ' branch names downloads nothing, but the progress bar is still updated.
            If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Or _
                fVXSerial.DeviceType = "VXR" Then
                Server_DownloadSettings()
                Server_DownloadCalls()
                Server_DownloadDTOs()
                Server_DownloadTempDTOs()
                Server_DownloadProx()
                Server_DownloadCodes()
            ElseIf fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or _
                fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                Server_DownloadSettings()
                Server_DownloadCalls()
                ' VXI and VXJ share this branch but skip the normal dial-to-open list.
                If fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                    Server_DownloadDTOs()
                End If
                Server_DownloadTempDTOs()
                Server_DownloadProx()
            ElseIf fVXSerial.DeviceType = "VXH" Then
                Server_DownloadSettings()
                Server_DownloadCalls()
                Server_DownloadDTOs()
                Server_DownloadTempDTOs()
                Server_DownloadDTOs2()
                Server_DownloadDTOs3()
                Server_DownloadProx()
                Server_DownloadCodes()
            ElseIf fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                Server_DownloadSettings()
                Server_DownloadCalls()
                Server_DownloadDTOs()
                Server_DownloadTempDTOs()
                Server_DownloadDTOs2()
                Server_DownloadProx()
                Server_DownloadCodes()
            End If
            ' Runs after whichever server branch ran, including when no branch matched.
            updateprogressbar()
        End If


    End Sub

    ''' <summary>
    ''' Runs one serial download of the blocks whose flags are True, in a fixed order: settings,
    ''' call settings, dial-to-open, temporary dial-to-open, dial-to-open 2 and 3, prox keys, then
    ''' pin codes.
    ''' </summary>
    Private Sub DownloadWhat(ByVal Settings As Boolean, ByVal CallSettings As Boolean, ByVal DialToOpen As Boolean, _
                              ByVal tempDialToOpen As Boolean, ByVal ProxKeys As Boolean, _
                              ByVal DialToOpen2 As Boolean, ByVal DialToOpen3 As Boolean, ByVal PinCodes As Boolean)
        ' When called from the menu handler, this repeats the refresh that handler has already
        ' done.
        updatedatList()
        updateView()
        'do we need to ask them if they want to save their current data?
        DownloadAbort = False
        If fVXDatFiles.FlagSaveRequired = True Then
            Select Case MessageBox.Show(RM.GetString("FileNotSaved1", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case DialogResult.Yes 'Yes
                    SaveProcess()
                    fVXDatFiles.DataFileName = ""
                Case DialogResult.No 'No
                    fVXDatFiles.FlagSaveRequired = False
                ' Cancel exits before the cursor and buttons are changed, so there is nothing to
                ' restore.
                Case DialogResult.Cancel 'Cancel
                    Exit Sub
            End Select

        End If


        ' The wait cursor and the disabled buttons last for the whole download and are restored at
        ' the end.
        Me.Cursor = Cursors.WaitCursor
        DisableButtons()


        'download data
        SetSerialPort("LocalReceive")
        ' The receive mode is switched to "LocalReceive" just before the first block and to
        ' "ResetReceive" after the last one. Any new download step must sit between the two.
        If Settings = True Then
            DownloadSettings()
        End If
        If CallSettings = True Then
            ' Picks the call settings format by device type. Example: VXR uses the Resolute
            ' routine, and VXE falls through to DownloadCallSettings.
            If fVXSerial.DeviceType = "VX2" Or fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" _
            Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                DownloadCallSettingsDigitalALL()
            ElseIf fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or _
                    fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                DownloadCallSettingsVX2200GSM()
            ElseIf fVXSerial.DeviceType = "VXR" Then
                DownloadCallSettingsResolute()
            Else
                DownloadCallSettings()
            End If
        End If
        If DialToOpen = True Then
            DownloadDialToOpen()
        End If
        If tempDialToOpen = True Then
            DownloadTempDTO()
        End If
        If DialToOpen2 = True Then
            DownloadDialToOpen2()
        End If

        If DialToOpen3 = True Then
            DownloadDialToOpen3()
        End If

        ' Prox keys are the only block skipped on abort. Every other selected step runs
        ' regardless.
        If ProxKeys = True And DownloadAbort = False Then
            DownloadProxKeys()
        End If
        If PinCodes = True Then
            DownloadCodes()
        End If
        Me.Cursor = Cursors.Default
        ' The completion message appears only when no abort was flagged.
        If DownloadAbort = False Then
            MessageBox.Show(RM.GetString("DownloadComplete", culture))
        End If
        ' The data is marked unsaved even after an abort, so the next download asks whether to
        ' save it first.
        fVXDatFiles.FlagSaveRequired = True
        ' The receive mode is restored before the buttons are re-enabled.
        SetSerialPort("ResetReceive")
        EnableButtons()
    End Sub

#End Region

End Class
