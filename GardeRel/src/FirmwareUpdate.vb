' Loads firmware and voice-memory (ISD) images and sends them to a connected unit in one of two
' ways: packet by packet over the local serial port, or as Base64 commands queued in
' mainForm.pendingRequests for a server link. Three buttons parse hex record files into a 64 KB
' image, show a word dump of it and save a trimmed binary. The update buttons read such a binary,
' check its signature bytes, then run a local upload or queue server commands. Local uploads send
' packets through fwSendTries, sum the payload bytes and finish with a checksum command whose
' one-character reply is awaited while TimFM counts FirmwareWaitTime down. Server uploads compute
' a CRC over the queued data, and TmrPending_Tick sends or releases the closing step once the
' queue drains; CancelPressed, calcedCRC and the shared wait counter tie these handlers together.
Option Compare Text
Option Explicit On

Imports System.IO
Imports System.Threading
Imports System.Text
Imports System.Globalization
Imports System.Reflection

''' <summary>
''' Holds the state for one update session. UpdatingWhat is fixed at construction and selects
''' firmware or ISD behaviour both in the update button and in the pending-request timer.
''' </summary>
Public Class FirmwareUpdate

    ''' <summary>
    ''' Reader for the hex record file. OpenDatFile loads its lines, and LoadHexData then fetches
    ''' them by index through GetListCount and GetListLine.
    ''' </summary>
    Private fVXHexDat As New VXdatFiles
    ''' <summary>
    ''' 64 KB memory image indexed by record address. LoadHexData refills it with &amp;HFF before
    ''' each parse, so addresses that no record writes read back as FF.
    ''' </summary>
    Private ListOfBytes(65535) As Byte
    ''' <summary>
    ''' Set by Cancel_Click and polled by the upload loops between packets. Each upload clears it
    ''' when it starts.
    ''' </summary>
    Private CancelPressed As Boolean
    ''' <summary>
    ''' Recreated on every getCRC call with that call's initial value.
    ''' </summary>
    Private crcClass As CRC16
    ''' <summary>
    ''' CRC bytes from the last getCRC call. The server uploads fill it for their closing command,
    ''' and Upload_FirmwareAC overwrites it for every probe and packet.
    ''' </summary>
    Private calcedCRC() As Byte
    ''' <summary>
    ''' Any value other than "FW" is treated as an ISD update by the constructor,
    ''' BUFirmwareUpdate_Click and TmrPending_Tick.
    ''' </summary>
    Private UpdatingWhat As String


    ''' <summary>
    ''' Stores the update type and picks the window title from the language resources. The resource
    ''' manager on mainForm is rebuilt here with case-insensitive key lookup.
    ''' </summary>
    Public Sub New(ByRef fVXSettingsSent As VXdatFiles, ByVal UpdateType As String)
        InitializeComponent()
        mainForm.RM = New Resources.ResourceManager("GardeRel.LangRes", mainForm.GetType.Assembly) With {.IgnoreCase = True}

        UpdatingWhat = UpdateType
        CancelPressed = False

        mainForm.RM = New Resources.ResourceManager("GardeRel.LangRes", mainForm.GetType.Assembly) With {.IgnoreCase = True}
        ' Option Compare Text makes this and every other = string test in the file
        ' case-insensitive, so "fw" also selects the firmware title.
        If UpdatingWhat = "FW" Then
            Me.Text = mainForm.RM.GetString("FirmwareUpdate", mainForm.culture)
        Else
            Me.Text = mainForm.RM.GetString("ISDUpdate", mainForm.culture)
        End If

    End Sub
    ''' <summary>
    ''' Lets the user pick a hex record file and converts it with the "4K" type. That type matches
    ''' no named branch in LoadHexData, so addresses 256 to 31999 are saved.
    ''' </summary>
    Private Sub BuGetHex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuGetHEX.Click
        Dim myError As Boolean = False
        Dim SecondSetNumber As Integer
        Dim OldDatafileName As String

        OldDatafileName = fVXHexDat.DataFileName

        If Me.HexOpenFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            fVXHexDat.DataFileName = HexOpenFileDialog.FileName
            myError = fVXHexDat.OpenDatFile()
            ' LoadHexData runs only when OpenDatFile returns True; any other result leaves the
            ' form unchanged.
            If myError = True Then Me.LoadHexData("4K") Else

        End If
    End Sub

    ''' <summary>
    ''' "DIG" makes LoadHexData save addresses 256 to 64767. That is 64512 bytes, the same count
    ''' Upload_Firmware sums for LCD units (4032 packets × 16 bytes).
    ''' </summary>
    Private Sub BuGetHEX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuGetHEX1.Click
        Dim myError As Boolean = False
        Dim SecondSetNumber As Integer
        Dim OldDatafileName As String

        OldDatafileName = fVXHexDat.DataFileName

        If Me.HexOpenFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            fVXHexDat.DataFileName = HexOpenFileDialog.FileName
            myError = fVXHexDat.OpenDatFile()
            If myError = True Then Me.LoadHexData("DIG") Else

        End If
    End Sub

    ''' <summary>
    ''' Parses each record line from fVXHexDat into ListOfBytes and writes a word dump into
    ''' TBHexData. It then copies a PType-dependent address range into a 64513-byte buffer and saves
    ''' it under a user-chosen name with .vxd appended. Parsing stops at the first end record, and a
    ''' checksum mismatch only shows a message: that line's data is still kept.
    ''' </summary>
    Private Sub LoadHexData(ByVal PType As String)
        'Converts hex data to list of bytes
        'Also reads the hex data eg "n:040000000B646C647363DC"
        Dim MaxItems As Integer = fVXHexDat.GetListCount
        Dim StrBuffer As String = ""
        Dim dataLength As Integer = 0
        Dim BLocation As Integer = 0
        Dim ExtendedBlockLoc As Integer = 0
        Dim BlockType As Integer = 0
        Dim CalcedChecksum As Integer = 0
        Dim HexVal4k As String = ""
        Dim SecondSetNumber As Integer
        ' One byte longer than the largest range copied below (64512 bytes). The saved file is
        ' therefore always 64513 bytes and holds zeros past the copied range.
        Dim SaveBytes(64512) As Byte
        Dim HexBytes As String = ""
        ' Blank memory is &HFF, so gaps between records show as FFFF in the dump and are saved as
        ' FF bytes.
        For i = 0 To 65535
            ListOfBytes(i) = CByte(&HFF)
        Next

        TBHexData.Text = ""

        ' Character positions assume a colon at position 1: count at 2-3, address at 4-7, record
        ' type at 8-9, data from 10, and the checksum in the last two characters.
        For j = 0 To MaxItems - 1
            StrBuffer = fVXHexDat.GetListLine(j)

            dataLength = System.Convert.ToInt32(Mid(StrBuffer, 2, 2), 16)
            BLocation = System.Convert.ToInt32(Mid(StrBuffer, 4, 4), 16)
            BlockType = System.Convert.ToInt32(Mid(StrBuffer, 8, 2), 16)

            ' Type 4 sets the extended address. Any nonzero value makes the following data records
            ' skip their writes, so only data outside an extended segment lands in ListOfBytes.
            If BlockType = 4 Then
                Dim strLength As Integer
                strLength = StrBuffer.Length
                ExtendedBlockLoc = System.Convert.ToInt32(Mid(StrBuffer, 12, dataLength), 16)
            ElseIf BlockType = 1 Then
                Exit For
            ElseIf BlockType = 0 Then
                ' Each pass reads four hex characters (two bytes), and the DLc += 1 below together
                ' with Next moves DLc by 2. For a count of 3, DLc = 0 stores bytes 0 and 1, then
                ' DLc = 2 stores byte 2 while the guard skips the missing fourth byte.
                For DLc = 0 To dataLength - 1
                    HexBytes = Mid(StrBuffer, 10 + DLc * 2, 4)
                    If ExtendedBlockLoc = 0 Then
                        ListOfBytes(BLocation + DLc) = CByte((System.Convert.ToInt32(Mid(HexBytes, 1, 2), 16)))
                        If DLc + 1 < dataLength Then ListOfBytes(BLocation + DLc + 1) = CByte((System.Convert.ToInt32(Mid(HexBytes, 3, 2), 16)))
                    End If
                    DLc += 1
                Next
            End If

            ' Sums every byte pair from the count through the last data byte, leaving the final
            ' two characters out. For ":0100000041BE" the sum is 01+00+00+00+41 = &H42, and -&H42
            ' And &HFF gives &HBE, which matches the line.
            CalcedChecksum = 0
            For c = 2 To StrBuffer.Length - 2 Step 2
                CalcedChecksum += (System.Convert.ToInt32(Mid(StrBuffer, c, 2), 16))
            Next
            CalcedChecksum = CByte(-CShort(CalcedChecksum) And &HFF)
            ' Padding keeps values below &H10 at two digits. Text comparison lets lowercase
            ' checksum digits in the file match the uppercase output of Hex.
            If Hex(CalcedChecksum).PadLeft(2, "0"c) <> Mid(StrBuffer, StrBuffer.Length - 1, 2) Then
                MsgBox("Checksum failed!")
            End If
        Next

Done:
        Dim HexVal As Integer = 0
        Dim FirmwareLocation As String = ""

        ' Builds one text row per 16 bytes from address 0 to 64527, 4033 rows in all. Each row
        ' holds its address, then eight 16-bit words each printed high byte first, so bytes &H34
        ' and &H12 at addresses 0 and 1 show as 1234.
        For ii = 0 To 64512 Step 16
            HexVal4k = FirmwareLocation + Hex(HexVal).PadLeft(4, "0"c) + "    " + Hex(ListOfBytes(ii + 1)).PadLeft(2, "0"c) + Hex(ListOfBytes(ii)).PadLeft(2, "0"c) + " " + Hex(ListOfBytes(ii + 3)).PadLeft(2, "0"c) + Hex(ListOfBytes(ii + 2)).PadLeft(2, "0"c) + " " + Hex(ListOfBytes(ii + 5)).PadLeft(2, "0"c) + Hex(ListOfBytes(ii + 4)).PadLeft(2, "0"c) + " " + Hex(ListOfBytes(ii + 7)).PadLeft(2, "0"c) + Hex(ListOfBytes(ii + 6)).PadLeft(2, "0"c) + " " + Hex(ListOfBytes(ii + 9)).PadLeft(2, "0"c) + Hex(ListOfBytes(ii + 8)).PadLeft(2, "0"c) + " " + Hex(ListOfBytes(ii + 11)).PadLeft(2, "0"c) + Hex(ListOfBytes(ii + 10)).PadLeft(2, "0"c) + " " + Hex(ListOfBytes(ii + 13)).PadLeft(2, "0"c) + Hex(ListOfBytes(ii + 12)).PadLeft(2, "0"c) + " " + Hex(ListOfBytes(ii + 15)).PadLeft(2, "0"c) + Hex(ListOfBytes(ii + 14)).PadLeft(2, "0"c) + vbCrLf
            HexVal += 16
            ' FirmwareLocation carries the accumulated text, so after the loop HexVal4k holds
            ' every row.
            FirmwareLocation = HexVal4k
        Next
        TBHexData.Text = HexVal4k

        ' Address 256 always becomes file offset 0, so the first 256 bytes of the image are never
        ' saved. Byte counts: DIG 64512, AC 64256, anything else 31744.
        If PType = "DIG" Then
            For y = 256 To 64767
                SaveBytes(y - 256) = ListOfBytes(y)
            Next
        ElseIf PType = "AC" Then
            For z = 256 To 64511
                SaveBytes(z - 256) = ListOfBytes(z)
            Next
        Else
            For zz = 256 To 31999
                SaveBytes(zz - 256) = ListOfBytes(zz)
            Next
        End If

        Dim saveFile As String = ""
        ' The .vxd extension is appended whatever name was chosen, so fw.vxd becomes fw.vxd.vxd.
        If Me.FirmwareSaveFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            saveFile = FirmwareSaveFileDialog.FileName + ".vxd"
        End If
        Try
            ' Overwrite mode, so saving to an existing name replaces that file. A cancelled dialog
            ' leaves saveFile empty, and the write then ends in the catch.
            My.Computer.FileSystem.WriteAllBytes(saveFile, SaveBytes, False)
        Catch ex As Exception
            MsgBox("Firmware file could not be created")
        End Try

    End Sub

    ''' <summary>
    ''' Sends the firmware one packet at a time over the local port and adds up the 16 payload bytes
    ''' of every packet built by Write_Firmware_Location. It then asks ReWriteFirmware to have the
    ''' device check that sum. A failed packet stops the loop and reports the packet index;
    ''' CancelPressed returns without sending the closing command.
    ''' </summary>
    Private Sub Upload_Firmware(ByVal FirmwareBytes As List(Of Byte))
        Dim retCode As Boolean = False
        Dim myError As Boolean = False
        Dim ReceivedDataBytes(19) As Byte
        Dim upDateLength As Integer
        Dim fwNumberBlocks As Double
        Dim i As Integer
        Dim FirmCheckSumL As Long = 0
        Dim Response As String
        Dim Finished As Boolean = False

        Dim AckReceived As Boolean = False

        Dim errorMsg As String = ""
        Dim counter As Integer
        Dim WorkingBytes As New List(Of Byte)
        Dim ackWaitCount As Integer = 0
        Dim VoicesPerPacket As Integer = 50
        Dim recMultiplyer As Integer = 16
        Dim LCDUnitType As Boolean
        Dim RetFW As String = ""
        Dim FWName As String = ""
        Dim fwDone As Boolean = False

        ' Device types in this list take the larger packet count; all other types use the smaller
        ' one.
        LCDUnitType = ((mainForm.fVXSerial.DeviceType = "VX5") Or _
            (mainForm.fVXSerial.DeviceType = "VX7") Or _
            (mainForm.fVXSerial.DeviceType = "VXC") Or _
            (mainForm.fVXSerial.DeviceType = "VXD") Or _
            (mainForm.fVXSerial.DeviceType = "VXG") Or _
            (mainForm.fVXSerial.DeviceType = "VXI") Or _
            (mainForm.fVXSerial.DeviceType = "VXJ") Or _
            (mainForm.fVXSerial.DeviceType = "VXH") Or _
            (mainForm.fVXSerial.DeviceType = "VXK") Or _
            (mainForm.fVXSerial.DeviceType = "VXM") Or _
            (mainForm.fVXSerial.DeviceType = "VXN") Or _
            (mainForm.fVXSerial.DeviceType = "VXO") Or _
            (mainForm.fVXSerial.DeviceType = "VXL") Or _
            (mainForm.fVXSerial.DeviceType = "VXR"))

        ' Packet indexes run from 0 to upDateLength, giving 4032 or 1984 packets. Dividing the
        ' index by fwNumberBlocks turns it into a percentage, for example 4031 / 40.31 = 100.
        If LCDUnitType = True Then
            fwProgressBar1.Maximum = 4032
            upDateLength = 4031
            fwNumberBlocks = 40.31
        Else
            fwProgressBar1.Maximum = 1984
            upDateLength = 1983
            fwNumberBlocks = 19.83
        End If
        fwProgressBar1.Value = 0
        CancelPressed = False

        For i = 0 To upDateLength
            Thread.Sleep(1)
            fwProgressBar1.Value += 1
            Me.LafwUploadProgress.Text = mainForm.RM.GetString("FWUpload", mainForm.culture) + "   " + (i / fwNumberBlocks).ToString("F0", CultureInfo.InvariantCulture) + "%"
            Me.LafwUploadProgress.Refresh()

            ' Bytes 3 to 18 of the returned packet are summed as payload. FirmCheckSumL keeps
            ' growing across all packets and is not reset inside the loop.
            ReceivedDataBytes = mainForm.fDataRdWr.Write_Firmware_Location(FirmwareBytes, i)
            For c = 3 To 18
                FirmCheckSumL += ReceivedDataBytes(c)
            Next

            ' Both flags start False because fwSendTries sends nothing when both already arrive
            ' True. myError receives the send result here, so True means the send succeeded.
            AckReceived = False

            myError = False
            fwSendTries(myError, AckReceived, ReceivedDataBytes)

            ' If either the send or the acknowledgement fails, the loop ends with a flag False,
            ' which also skips the checksum stage below.
            If myError = False Or AckReceived = False Then

                errorMsg = mainForm.RM.GetString("FWFail", mainForm.culture)
                errorMsg = errorMsg.Replace("xxxx", "at " + i.ToString)
                MessageBox.Show(errorMsg)
                Exit For
            End If

            ' Checked only after a packet has been acknowledged. Leaving here skips the checksum
            ' command entirely.
            If CancelPressed = True Then
                fwProgressBar1.Value = 0
                mainForm.fVXSerial.InfoStatus = ""
                Me.LafwUploadProgress.Text = ""
                Exit Sub
            End If

        Next

        ' Cancel stays disabled for the whole checksum stage and is enabled again below however
        ' that stage ends.
        BuCancel.Enabled = False
        If myError = True And AckReceived = True Then
            ' "P" (or "p", under text comparison) reports success. "N" means ReWriteFirmware could
            ' not send the command or hit an error, so the loop ends without another message. Any
            ' other reply, including the "F" timeout, asks the user: Yes resends the same
            ' checksum, No shows a final message.
            Do While Not Finished
                Response = ReWriteFirmware(FirmCheckSumL)
                If Response = "P" Then
                    fwProgressBar1.Value = 0
                    MessageBox.Show(mainForm.RM.GetString("FWSuccess", mainForm.culture))
                    Finished = True
                ElseIf Response = "N" Then
                    Finished = True
                Else
                    Dim result As DialogResult = MessageBox.Show(mainForm.RM.GetString("FWFailCritical", mainForm.culture), mainForm.RM.GetString("FenmenexGSMIntercom", mainForm.culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If result = Windows.Forms.DialogResult.No Then
                        fwProgressBar1.Value = 0
                        MessageBox.Show(mainForm.RM.GetString("FWFailCritical1", mainForm.culture))
                        Finished = True
                    End If
                End If
            Loop
        End If
        BuCancel.Enabled = True
        fwProgressBar1.Value = 0
        mainForm.fVXSerial.InfoStatus = ""
        Me.LafwUploadProgress.Text = ""
    End Sub

    ''' <summary>
    ''' Sends the 20-byte 'p' command carrying the low 16 bits of the payload sum, then waits for a
    ''' single printable reply byte. It returns that character; "N" if the command was not sent and
    ''' acknowledged or disabling the timer failed; or "F" once FirmwareWaitTime has counted down to
    ''' 0.
    ''' </summary>
    Private Function ReWriteFirmware(ByVal LongChecksum As Long)

        Dim UploadFirmware(19) As Byte
        Dim FWChecksum() As Byte
        Dim calcedChecksum As Byte
        Dim AckReceived As Boolean
        Dim myError As Boolean = False
        Dim ReadValue As Byte
        Dim ReceivedString As String = ""
        Dim ReturnStatus As String = ""
        Dim SucessReceived As Boolean = False


        UploadFirmware(0) = CByte(AscW("p"))
        ' On little-endian machines BitConverter puts the least significant byte first, so the sum
        ' goes out high byte then low byte and bits above 16 are dropped. A sum of &H12345 sends
        ' &H23, then &H45.
        FWChecksum = BitConverter.GetBytes(LongChecksum)
        UploadFirmware(1) = FWChecksum(1)
        UploadFirmware(2) = FWChecksum(0)
        For i = 3 To 18
            UploadFirmware(i) = CByte(255)
        Next

        ' The checksum is computed while byte 19 is still 0, then stored there.
        calcedChecksum = mainForm.fVXSerial.CalcChecksum(UploadFirmware)
        UploadFirmware(19) = calcedChecksum

        myError = False
        AckReceived = False
        fwSendTries(myError, AckReceived, UploadFirmware)

        If myError = False Or AckReceived = False Then
            ReceivedString = mainForm.RM.GetString("FWFail", mainForm.culture)
            ReceivedString = ReceivedString.Replace("xxxx", "")
            MessageBox.Show(ReceivedString)
            ReWriteFirmware = "N"
            Exit Function
        End If

        ' The wait lasts 60 ticks of TimFM. The countdown happens in TimFM_Tick, which the
        ' DoEvents calls below give a chance to run.
        mainForm.FirmwareWaitTime = 60
        fwProgressBar1.Value = 0
        fwProgressBar1.Maximum = 20
        Me.LafwUploadProgress.Text = mainForm.RM.GetString("FWUpdating", mainForm.culture)
        Me.LafwUploadProgress.Refresh()
        Me.TimFM.Enabled = True

        Try
            ' The outer loop ends on the first byte between 33 and 122, or on timeout. Spaces,
            ' control bytes and bytes of 123 and above are read and discarded.
            While mainForm.FirmwareWaitTime > 0 And SucessReceived = False
                ' Each idle pass sleeps 100 ms and advances the bar, wrapping from 20 back to 0 so
                ' it keeps moving without a known end.
                While mainForm.VXSerialPort.BytesToRead < 1 And mainForm.FirmwareWaitTime > 0
                    Thread.Sleep(100)
                    If fwProgressBar1.Value = 20 Then
                        fwProgressBar1.Value = 0
                    Else
                        fwProgressBar1.Value += 1
                    End If
                    My.Application.DoEvents()
                End While

                If mainForm.VXSerialPort.BytesToRead > 0 Then
                    ReadValue = CByte(mainForm.VXSerialPort.ReadByte)
                    If ReadValue > 32 And ReadValue < 123 Then
                        ReceivedString = ChrW(ReadValue)
                        SucessReceived = True
                    End If
                End If
            End While
        Catch ex As Exception

        End Try

        Try
            Me.TimFM.Enabled = False

            ' A timeout overrides any character read in the same pass.
            If mainForm.FirmwareWaitTime = 0 Then
                ReceivedString = "F"
            End If
        Catch ex As Exception
            ReceivedString = "N"
        End Try 'Device did not respond so programming must have failed

        ReWriteFirmware = ReceivedString

    End Function

    ''' <summary>
    ''' Sends Buffer once, waits for one acknowledgement and returns both results through the ByRef
    ''' flags. The loop allows a single attempt: a missing ack sets SendCounter to 1, sleeps 3
    ''' seconds and ends the loop, while an ack sets it to 5. Callers must reset both flags to
    ''' False, because the loop body never runs when both arrive True.
    ''' </summary>
    Private Sub fwSendTries(ByRef Sendack As Boolean, ByRef ReceivedAck As Boolean, ByRef Buffer() As Byte)
        Dim SendCounter As Integer = 0
        Dim FirstTry As Boolean = True
        ' Bytes left in the receive buffer from earlier traffic are dropped before sending, so
        ' WaitForAck starts from an empty buffer.
        mainForm.VXSerialPort.DiscardInBuffer()
        While (Sendack = False Or ReceivedAck = False) And SendCounter < 1
            If FirstTry = True Then
                Sendack = mainForm.fVXSerial.SendString(Buffer)
                FirstTry = False
            End If
            ReceivedAck = mainForm.fVXSerial.WaitForAck()
            If ReceivedAck = True Then
                SendCounter = 5
            Else
                SendCounter += 1
                Thread.Sleep(3000)
                FirstTry = True
            End If
        End While
    End Sub

    ''' <summary>
    ''' Starts a firmware or ISD update according to UpdatingWhat. It reads the chosen file, checks
    ''' its signature bytes and switches the serial port to local receive. It then uploads directly
    ''' when the unit is online locally, or queues server commands otherwise. Nothing happens unless
    ''' one of the two links is online.
    ''' </summary>
    Private Sub BUFirmwareUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BUFirmwareUpdate.Click
        Dim Filename As String
        Dim myError As Boolean = False
        Dim OldDataFilename As String

        OldDataFilename = fVXHexDat.DataFileName

        Dim FirmwareBytes As New List(Of Byte)
        Dim ISDBytes As New List(Of Byte)

        If mainForm.fVXSerial.OnlineStatus = False And mainForm.fVXSerial.ServerOnlineStatus = False Then Exit Sub
        If UpdatingWhat = "FW" Then
            If Me.HexOpenFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Filename = HexOpenFileDialog.FileName
                LoadByteData(Filename, FirmwareBytes)
                ' Bytes 24 and 25 of the file must match the family of the connected device. Byte
                ' 25 must be &HE for every family, while byte 24 differs per group. Device types
                ' not named in any branch skip the check.
                If mainForm.fVXSerial.DeviceType = "VX5" Or _
                   mainForm.fVXSerial.DeviceType = "VXC" Or _
                   mainForm.fVXSerial.DeviceType = "VXG" Or _
                   mainForm.fVXSerial.DeviceType = "VXI" Or _
                   mainForm.fVXSerial.DeviceType = "VXJ" Or _
                   mainForm.fVXSerial.DeviceType = "VXN" Or _
                   mainForm.fVXSerial.DeviceType = "VXO" Then
                    If FirmwareBytes(24) <> CByte(3) Or FirmwareBytes(25) <> CByte(&HE) Then
                        MessageBox.Show(mainForm.RM.GetString("FWFailCritical2", mainForm.culture))
                        Exit Sub
                    End If
                ElseIf mainForm.fVXSerial.DeviceType = "VX4" Or _
                    mainForm.fVXSerial.DeviceType = "VXA" Or _
                    mainForm.fVXSerial.DeviceType = "VXE" Then
                    If FirmwareBytes(24) <> CByte(1) Or FirmwareBytes(25) <> CByte(&HE) Then
                        MessageBox.Show(mainForm.RM.GetString("FWFailCritical2", mainForm.culture))
                        Exit Sub
                    End If
                ElseIf mainForm.fVXSerial.DeviceType = "VXL" Then
                    If FirmwareBytes(24) <> CByte(7) Or FirmwareBytes(25) <> CByte(&HE) Then
                        MessageBox.Show(mainForm.RM.GetString("FWFailCritical2", mainForm.culture))
                        Exit Sub
                    End If
                ElseIf mainForm.fVXSerial.DeviceType = "VXR" Then
                    If FirmwareBytes(24) <> CByte(8) Or FirmwareBytes(25) <> CByte(&HE) Then
                        MessageBox.Show(mainForm.RM.GetString("FWFailCritical2", mainForm.culture))
                        Exit Sub
                    End If
                ElseIf mainForm.fVXSerial.DeviceType = "VX6" Or _
                    mainForm.fVXSerial.DeviceType = "VXB" Or _
                    mainForm.fVXSerial.DeviceType = "VXF" Then
                    If FirmwareBytes(24) <> CByte(2) Or FirmwareBytes(25) <> CByte(&HE) Then
                        MessageBox.Show(mainForm.RM.GetString("FWFailCritical2", mainForm.culture))
                        Exit Sub
                    End If
                ElseIf mainForm.fVXSerial.DeviceType = "VX7" Or _
                    mainForm.fVXSerial.DeviceType = "VXD" Or _
                    mainForm.fVXSerial.DeviceType = "VXH" Then
                    If FirmwareBytes(24) <> CByte(5) Or FirmwareBytes(25) <> CByte(&HE) Then
                        MessageBox.Show(mainForm.RM.GetString("FWFailCritical2", mainForm.culture))
                        Exit Sub
                    End If
                ElseIf mainForm.fVXSerial.DeviceType = "VXK" Or _
                    mainForm.fVXSerial.DeviceType = "VXM" Then
                    If FirmwareBytes(24) <> CByte(6) Or FirmwareBytes(25) <> CByte(&HE) Then
                        MessageBox.Show(mainForm.RM.GetString("FWFailCritical2", mainForm.culture))
                        Exit Sub
                    End If
                End If
            Else
                Exit Sub
            End If
            ' Every early exit above happens before LocalReceive is set, so only paths that reach
            ' this point need the ResetReceive at the end.
            Me.Refresh()
            mainForm.SetSerialPort("LocalReceive")
            BUFirmwareUpdate.Enabled = False
            If mainForm.fVXSerial.OnlineStatus = True Then
                Upload_Firmware(FirmwareBytes)
            ElseIf mainForm.fVXSerial.ServerOnlineStatus = True Then
                ' Server uploads start only when mainForm.pendingRequests is empty, because their
                ' progress is measured by that queue draining.
                If mainForm.pendingRequests.Count > 0 Then
                    MsgBox(mainForm.RM.GetString("completePendingFirst", mainForm.culture), MsgBoxStyle.Information, mainForm.RM.GetString("Pending", mainForm.culture))
                Else
                    Server_FirmwareUpload(FirmwareBytes)
                End If
            End If
        Else
            ' The filter and start folder stay set on the shared dialog for later opens in this
            ' form.
            HexOpenFileDialog.Filter = "MEM files (*.mem)|*.mem|All files (*.*)|*.*"
            HexOpenFileDialog.InitialDirectory = Application.StartupPath + "\Voice"
            If Me.HexOpenFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Filename = HexOpenFileDialog.FileName
                LoadByteData(Filename, ISDBytes)
                ' Voice images must start with the byte &HCF.
                If Not (ISDBytes(0) = CByte(&HCF)) Then
                    MessageBox.Show(mainForm.RM.GetString("FWFailCritical2", mainForm.culture))
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            Me.Refresh()
            BUFirmwareUpdate.Enabled = False
            mainForm.SetSerialPort("LocalReceive")
            If mainForm.fVXSerial.OnlineStatus = True Then
                Upload_ISD(ISDBytes)
            ElseIf mainForm.fVXSerial.ServerOnlineStatus = True Then
                If mainForm.pendingRequests.Count > 0 Then
                    MsgBox(mainForm.RM.GetString("completePendingFirst", mainForm.culture), MsgBoxStyle.Information, mainForm.RM.GetString("Pending", mainForm.culture))
                Else
                    Server_ISDUpload(ISDBytes)
                End If
            End If
        End If
        ' Server_FirmwareUpload returns as soon as its commands are queued, so on that path this
        ' reset runs before TmrPending has sent them. Server_ISDUpload returns only when it has
        ' finished.
        mainForm.SetSerialPort("ResetReceive")
    End Sub

    ''' <summary>
    ''' Replaces the contents of the caller's list with every byte of the file; the same list object
    ''' is refilled.
    ''' </summary>
    Private Sub LoadByteData(ByVal ByteDatFileName As String, ByRef FirmwareBytes As List(Of Byte))
        Dim bytes() As Byte

        ' This call assumes that the file contents can fit in memory.
        bytes = File.ReadAllBytes(ByteDatFileName)
        FirmwareBytes.Clear()
        For i = 0 To bytes.Count() - 1
            FirmwareBytes.Add(bytes(i))
        Next i
    End Sub

    ''' <summary>
    ''' Counts the shared wait down by one per tick and stops at 0, which every wait loop in this
    ''' form treats as a timeout.
    ''' </summary>
    Private Sub TimFM_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimFM.Tick
        If mainForm.FirmwareWaitTime > 0 Then
            mainForm.FirmwareWaitTime -= 1
        End If
    End Sub

    ''' <summary>
    ''' Stops the queue timer and empties mainForm.pendingRequests, discarding any unsent server
    ''' commands. It then raises CancelPressed for loops still running and closes the form.
    ''' </summary>
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuCancel.Click
        TmrPending.Enabled = False
        mainForm.pendingRequests.Clear()
        CancelPressed = True
        Close()
    End Sub

    ''' <summary>
    ''' Packs the firmware into 128-byte blocks of eight 16-byte packets each, and queues one Base64
    ''' 'F' command per block. It stores a CRC of all queued data in calcedCRC and returns at once;
    ''' TmrPending_Tick then tracks the queue and sends the closing command when it empties.
    ''' </summary>
    Private Sub Server_FirmwareUpload(ByVal FirmwareBytes As List(Of Byte))
        Dim LocationBytes() As Byte
        Dim Dividend As Integer
        Dim IsLCD As Boolean
        Dim DataSize As New List(Of Byte)
        Dim crcInit As UShort = &HFFFF
        IsLCD = ((mainForm.fVXSerial.DeviceType = "VX5") Or _
          (mainForm.fVXSerial.DeviceType = "VX7") Or _
          (mainForm.fVXSerial.DeviceType = "VXC") Or _
          (mainForm.fVXSerial.DeviceType = "VXD") Or _
          (mainForm.fVXSerial.DeviceType = "VXG") Or _
          (mainForm.fVXSerial.DeviceType = "VXI") Or _
          (mainForm.fVXSerial.DeviceType = "VXJ") Or _
          (mainForm.fVXSerial.DeviceType = "VXH") Or _
          (mainForm.fVXSerial.DeviceType = "VXK") Or _
          (mainForm.fVXSerial.DeviceType = "VXM") Or _
          (mainForm.fVXSerial.DeviceType = "VXN") Or _
          (mainForm.fVXSerial.DeviceType = "VXO") Or _
          (mainForm.fVXSerial.DeviceType = "VXL") Or _
          (mainForm.fVXSerial.DeviceType = "VXR"))

        ' 504 blocks × 8 packets = 4032 and 248 × 8 = 1984, the same packet counts Upload_Firmware
        ' uses. The bars' maximum equals the number of queued commands.
        If IsLCD Then
            fwProgressBar1.Maximum = 504
            mainForm.ToolStripProgressBar1.Maximum = 504
            Dividend = 503
        Else
            fwProgressBar1.Maximum = 248
            mainForm.ToolStripProgressBar1.Maximum = 248
            Dividend = 247
        End If
        fwProgressBar1.Value = 0
        Dim i As Integer
        Dim n As Integer
        Dim FwBlock() As Byte

        ' i keeps running across blocks, so block number counter covers packets counter*8 to
        ' counter*8+7.
        For counter = 0 To Dividend
            ' ReDim gives a fresh zero-filled 128-byte block each time, so no data from the
            ' previous block carries over.
            ReDim FwBlock(63 + 64) '127
            Dim FwPacket() As Byte
            Dim StrCommand As String
            Dim firmCounter As Integer
            Dim packetStart As Integer = 0
            For packetCounter = 0 To 7
                FwPacket = mainForm.fDataRdWr.Write_Firmware_Location(FirmwareBytes, i)
                FwBlock = CType(addTodataArr(FwBlock, FwPacket, packetStart), Byte())
                packetStart += 16
                i += 1
            Next

            For firmCounter = 0 To 127
                DataSize.Add(FwBlock(firmCounter))
            Next

            ' i - 8 is the first packet index of this block: 0 for the first block, 8 for the
            ' second.
            StrCommand = ConvertToBase64("F"c, i - 8, 8, 128, FwBlock)
            mainForm.pendingRequests.Add(StrCommand)
        Next
        ' The CRC covers every block in queue order (64512 bytes for LCD units) and starts from
        ' &HFFFF.
        Dim TxBuffer() As Byte = DataSize.ToArray
        calcedCRC = CType(getCRC(TxBuffer, crcInit), Byte())
        ' From here on, TmrPending_Tick drives the progress display and the finish.
        TmrPending.Enabled = True
    End Sub

    ''' <summary>
    ''' Copies the 16 payload bytes at offsets 3 to 18 of a packet into the block at offset, then
    ''' returns the same array. Offsets 0, 16 and so on up to 112 fill a 128-byte block.
    ''' </summary>
    Private Function addTodataArr(ByRef dataArr() As Byte, ByRef Buffer() As Byte, ByVal offset As Integer)
        For iii As Integer = 0 To 15
            dataArr(iii + offset) = CType(Buffer(iii + 3), Byte)
        Next
        Return dataArr
    End Function

    ''' <summary>
    ''' Builds a command from the header character, followed by two location bytes from
    ''' CalcMemLocation and the word count when wordsToReadWrite &gt; 0, then all of dataArr when
    ''' dataLength &gt; 0. dataLength only switches the data on; the array's length decides how much
    ''' is added. A 128-byte block gives 1 + 3 + 128 = 132 bytes, which Base64 turns into 176
    ''' characters.
    ''' </summary>
    Private Function ConvertToBase64(ByVal Header As Char, ByVal readlocation As Integer, ByVal wordsToReadWrite As Byte, ByVal dataLength As Byte, ByVal dataArr() As Byte)
        Dim MaxPMLocsPerCmd As Integer = 16
        Dim datablock As New List(Of Byte)
        Dim datablock1 As New List(Of Byte)
        Dim fixedLocation() As Byte
        Dim i As Integer
        Dim i1 As Integer
        Dim i2 As Integer
        Dim i3 As Integer
        Dim StrBase64 As String

        datablock.Add(CType(AscW(Header), Byte))

        If (wordsToReadWrite > 0) Then
            datablock1 = mainForm.fVXSerial.CalcMemLocation(readlocation, MaxPMLocsPerCmd)
            datablock.Add(datablock1(0))
            datablock.Add(datablock1(1))
            datablock.Add(CType(wordsToReadWrite, Byte))
        End If

        If (dataLength > 0) Then
            For i1 = 0 To CType(dataArr.Length - 1, Integer)
                datablock.Add(dataArr(i1))
            Next
        End If

        ' The list is copied into an array because ToBase64String takes a byte array.
        fixedLocation = New Byte(datablock.Count - 1) {}

        For i2 = 0 To fixedLocation.Length - 1
            fixedLocation(i2) = CType(datablock(i2), Byte)
        Next i2

        StrBase64 = System.Convert.ToBase64String(fixedLocation)
        Return StrBase64

    End Function


    ''' <summary>
    ''' Creates a CRC16 with the given start value and returns its result untyped. Callers cast that
    ''' result to Byte() and read indexes 0 and 1.
    ''' </summary>
    Private Function getCRC(ByVal calcBytes() As Byte, ByVal crcInit As UShort)
        crcClass = New CRC16(crcInit)
        getCRC = crcClass.ComputeCRCBytes(calcBytes)
    End Function

    ''' <summary>
    ''' While the queue drains, the bar shows how many commands have gone: Maximum minus the number
    ''' left. Once the queue is empty, a firmware update sends the closing 'p' command with the CRC
    ''' and waits up to 180 ticks for mainForm.ReceivedValidConfirmation. An ISD update just stops
    ''' the timer, which is the signal Server_ISDUpload waits for.
    ''' </summary>
    Private Sub TmrPending_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrPending.Tick
        fwProgressBar1.Value = fwProgressBar1.Maximum - mainForm.pendingRequests.Count
        If mainForm.pendingRequests.Count = 0 Then
            If UpdatingWhat = "FW" Then
                Dim ISDBuffer As New List(Of Byte)
                Dim StrBase64 As String
                Dim dataPacket() As Byte
                ' &H70 is 'p', the same command letter ReWriteFirmware uses locally. Here it
                ' carries the CRC rather than a byte sum, followed by a 0 byte, for four bytes in
                ' all.
                ISDBuffer.Add(&H70)
                ISDBuffer.Add(calcedCRC(0))
                ISDBuffer.Add(calcedCRC(1))
                ISDBuffer.Add(CByte(0))
                dataPacket = New Byte(ISDBuffer.Count - 1) {}
                For i = 0 To dataPacket.Length - 1
                    dataPacket(i) = CType(ISDBuffer(i), Byte)
                Next i
                StrBase64 = System.Convert.ToBase64String(dataPacket)
                mainForm.pendingRequests.Add(StrBase64)
                CancelPressed = False
                ' Stopping the timer first also means the DoEvents calls below do not raise this
                ' tick again.
                TmrPending.Enabled = False
                mainForm.ReceivedValidConfirmation = False
                mainForm.FirmwareWaitTime = 180
                fwProgressBar1.Value = 0
                fwProgressBar1.Maximum = 20
                Me.LafwUploadProgress.Text = mainForm.RM.GetString("FWUpdating", mainForm.culture)
                Me.LafwUploadProgress.Refresh()
                Me.TimFM.Enabled = True

                Try
                    While mainForm.FirmwareWaitTime > 0 And mainForm.ReceivedValidConfirmation = False
                        Thread.Sleep(100)
                        If fwProgressBar1.Value = 20 Then
                            fwProgressBar1.Value = 0
                        Else
                            fwProgressBar1.Value += 1
                        End If
                        My.Application.DoEvents()
                    End While
                Catch ex As Exception

                End Try
                Me.TimFM.Enabled = False

                ' A timeout shows the failure message and a confirmation shows success. If neither
                ' holds, for instance when the wait loop raised an error, no message appears.
                If mainForm.FirmwareWaitTime = 0 Then
                    MessageBox.Show(mainForm.RM.GetString("FWFailCritical3", mainForm.culture))
                ElseIf mainForm.ReceivedValidConfirmation = True Then
                    fwProgressBar1.Value = 0
                    MessageBox.Show(mainForm.RM.GetString("FWSuccess", mainForm.culture))
                End If
                BuCancel.Enabled = True
                fwProgressBar1.Value = 0
                mainForm.fVXSerial.InfoStatus = ""
                Me.LafwUploadProgress.Text = ""
            Else
                TmrPending.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends the voice image over the local port in 1024-byte blocks: 64 packets per block from
    ''' Write_ISD_Location, then ReWriteISD with that block's payload sum and start address. Any
    ''' reply other than "P" stops the whole upload. UploadComplete appears only when every block
    ''' was confirmed.
    ''' </summary>
    Private Sub Upload_ISD(ByVal ISDBytes As List(Of Byte))
        Dim retCode As Boolean = False
        Dim myError As Boolean = False
        Dim ReceivedDataBytes(19) As Byte
        Dim upDateLength As Integer
        Dim fwNumberBlocks As Double
        Dim i As Integer
        Dim IsDataLength As Integer
        Dim FirmCheckSumL As Long = 0
        Dim Response As String
        Dim Finished As Boolean = False
        Dim AckReceived As Boolean = False
        Dim errorMsg As String = ""
        Dim counter As Integer
        Dim WorkingBytes As New List(Of Byte)
        Dim ackWaitCount As Integer = 0
        Dim VoicesPerPacket As Integer = 50
        Dim recMultiplyer As Integer = 16
        Dim LCDUnitType As Boolean
        Dim RetFW As String = ""
        Dim ISDName As String = ""
        Dim fwDone As Boolean = False
        Dim ISDDone As Boolean = False
        ' Index of the last block, shown in the progress text. A 4096-byte image gives 4096 / 1024
        ' - 1 = 3, so the label runs from Block 0 of 3 to Block 3 of 3.
        IsDataLength = CInt((ISDBytes.Count / 1024) - 1)

        For j As Long = 0 To ISDBytes.Count - 1 Step 1024
            ' 64 packets of 16 summed bytes cover one 1024-byte block, and i / 0.63 reaches 100 at
            ' i = 63.
            upDateLength = 63
            fwNumberBlocks = 0.63
            fwProgressBar1.Maximum = upDateLength + 1
            fwProgressBar1.Value = 0
            CancelPressed = False
            ' The sum restarts for every block because each ReWriteISD call checks one block.
            FirmCheckSumL = 0

            For i = 0 To upDateLength
                Thread.Sleep(1)
                fwProgressBar1.Value += 1
                Me.LafwUploadProgress.Text = mainForm.RM.GetString("UploadingFiles", mainForm.culture) + " (Block " + (j / 1024).ToString + " of " + IsDataLength.ToString + ") " + (i / fwNumberBlocks).ToString("F0", CultureInfo.InvariantCulture) + "%"

                Me.LafwUploadProgress.Refresh()

                ReceivedDataBytes = mainForm.fDataRdWr.Write_ISD_Location(ISDBytes, i, j)
                For c = 3 To 18
                    FirmCheckSumL += ReceivedDataBytes(c)
                Next

                AckReceived = False

                myError = False
                fwSendTries(myError, AckReceived, ReceivedDataBytes)

                ' A failed packet restores the controls and returns directly, so the completion
                ' message is not shown.
                If myError = False Or AckReceived = False Then
                    ISDName = mainForm.RM.GetString("UploadingFailed", mainForm.culture)
                    ISDName = ISDName.Replace("xxxx", "at " + i.ToString + " " + j.ToString)
                    MessageBox.Show(ISDName)
                    BuCancel.Enabled = True
                    fwProgressBar1.Value = 0
                    mainForm.fVXSerial.InfoStatus = ""
                    Me.LafwUploadProgress.Text = ""
                    Exit Sub
                End If
            Next
            ' Cancel is disabled from the first block's checksum stage onward and stays off until
            ' the end of the method.
            BuCancel.Enabled = False
            If myError = True And AckReceived = True Then
                Finished = False
                Do While Not Finished          'Upload next item of data

                    Response = ReWriteISD(FirmCheckSumL, j)                      'Write the firmware check sum
                    ' "P" moves on to the next block. "N" stops quietly, because ReWriteISD has
                    ' already shown its message or hit an error. Anything else, such as the "F"
                    ' timeout, shows UpdateFailed and stops. GoTo Done leaves both loops at once,
                    ' and ISDDone suppresses the completion message.
                    If Response = "P" Then
                        fwProgressBar1.Value = 0
                        Finished = True
                    ElseIf Response = "N" Then
                        Finished = True
                        ISDDone = True
                        GoTo Done
                    Else
                        fwProgressBar1.Value = 0
                        MessageBox.Show(mainForm.RM.GetString("UpdateFailed", mainForm.culture))
                        Finished = True
                        ISDDone = True
                        GoTo Done
                    End If
                Loop
            End If
        Next
Done:
        If ISDDone = False Then
            MessageBox.Show(mainForm.RM.GetString("UploadComplete", mainForm.culture))
            Finished = True
        End If
        BuCancel.Enabled = True
        fwProgressBar1.Value = 0
        mainForm.fVXSerial.InfoStatus = ""
        Me.LafwUploadProgress.Text = ""
    End Sub

    ''' <summary>
    ''' Same exchange as ReWriteFirmware, but with the 'j' command, which also carries the block's
    ''' start address, and with the ISD status text while waiting.
    ''' </summary>
    Private Function ReWriteISD(ByVal LongChecksum As Long, ByVal StartAddr As Long)
        Dim UploadFirmware(19) As Byte
        Dim FWChecksum() As Byte
        Dim fwLocation() As Byte
        Dim calcedChecksum As Byte
        Dim AckReceived As Boolean
        Dim myError As Boolean = False
        Dim ReadValue As Byte
        Dim ReceivedString As String = ""
        Dim ReturnStatus As String = ""
        Dim SucessReceived As Boolean = False

        UploadFirmware(0) = CByte(AscW("j"))
        FWChecksum = BitConverter.GetBytes(LongChecksum)
        ' Address bytes go out most significant first in bytes 3 to 5, 24 bits in all. A block at
        ' 66560 (&H010400) sends &H01, &H04, &H00.
        fwLocation = BitConverter.GetBytes(StartAddr)
        ' Low 16 bits of the block sum, high byte first, as in ReWriteFirmware.
        UploadFirmware(1) = FWChecksum(1)
        UploadFirmware(2) = FWChecksum(0)
        UploadFirmware(3) = fwLocation(2)
        UploadFirmware(4) = fwLocation(1)
        UploadFirmware(5) = fwLocation(0)
        For i = 6 To 18
            UploadFirmware(i) = CByte(255)
        Next

        calcedChecksum = mainForm.fVXSerial.CalcChecksum(UploadFirmware)
        UploadFirmware(19) = calcedChecksum

        myError = False
        AckReceived = False
        fwSendTries(myError, AckReceived, UploadFirmware)

        If myError = False Or AckReceived = False Then
            ReceivedString = mainForm.RM.GetString("FWFail", mainForm.culture)
            ReceivedString = ReceivedString.Replace("xxxx", "")
            MessageBox.Show(ReceivedString)
            ReWriteISD = "N"
            Exit Function
        End If

        mainForm.FirmwareWaitTime = 60
        fwProgressBar1.Value = 0
        fwProgressBar1.Maximum = 20
        Me.LafwUploadProgress.Text = mainForm.RM.GetString("ISDUpdating", mainForm.culture)
        Me.LafwUploadProgress.Refresh()
        Me.TimFM.Enabled = True

        Try
            ' Only a byte from 33 to 122 ends the wait early; a timeout turns the result into "F"
            ' below.
            While mainForm.FirmwareWaitTime > 0 And SucessReceived = False
                While mainForm.VXSerialPort.BytesToRead < 1 And mainForm.FirmwareWaitTime > 0
                    Thread.Sleep(100)
                    If fwProgressBar1.Value = 20 Then
                        fwProgressBar1.Value = 0
                    Else
                        fwProgressBar1.Value += 1
                    End If
                    My.Application.DoEvents()
                End While

                If mainForm.VXSerialPort.BytesToRead > 0 Then
                    ReadValue = CByte(mainForm.VXSerialPort.ReadByte)
                    If ReadValue > 32 And ReadValue < 123 Then
                        ReceivedString = ChrW(ReadValue)
                        SucessReceived = True
                    End If
                End If
            End While
        Catch ex As Exception

        End Try

        Try
            Me.TimFM.Enabled = False
            If mainForm.FirmwareWaitTime = 0 Then
                ReceivedString = "F"
            End If
        Catch ex As Exception
            ReceivedString = "N"
        End Try 'Device did not respond so programming must have failed


        ReWriteISD = ReceivedString

    End Function

    ''' <summary>
    ''' Queues each 1024-byte block as eight 128-byte 'F' commands and waits with DoEvents until
    ''' TmrPending_Tick reports the queue empty. It then queues a 'j' command with the block's CRC
    ''' and start address and waits up to 180 ticks for mainForm.ReceivedValidConfirmation.
    ''' mainForm.server_ISDUpdate stays True for the whole run and is cleared on every exit path.
    ''' </summary>
    Private Sub Server_ISDUpload(ByVal ISDBytes As List(Of Byte))
        Dim upDateLength As Integer
        Dim LocationBytes() As Byte
        Dim dataPacket() As Byte
        Dim fwNumberBlocks As Double
        ' Same last-block index as in Upload_ISD, used only for the block label.
        Dim NumberBlocks As Integer = CInt((ISDBytes.Count / 1024) - 1)
        Dim crcInit As UShort = &HFFFF

        mainForm.server_ISDUpdate = True
        For j As Long = 0 To ISDBytes.Count - 1 Step 1024
            upDateLength = 7
            ' i restarts at 0 for each block, so the command locations run 0, 8 and so on up to 56
            ' within a block while j selects the block.
            Dim i As Integer = 0
            mainForm.ToolStripProgressBar1.Maximum = upDateLength + 1
            Dim ISDBlock As New List(Of Byte)
            ' A maximum of 8 equals the commands queued per block, which TmrPending_Tick compares
            ' with the queue length.
            fwProgressBar1.Maximum = upDateLength + 1
            fwProgressBar1.Value = 0
            Me.LafwUploadProgress2.Text = "Block " + (j / 1024).ToString + " of " + NumberBlocks.ToString

            Dim n As Integer
            Dim VXBlock() As Byte

            For packNum = 0 To upDateLength
                ReDim VXBlock(63 + 64) '127
                Dim VXPacket() As Byte
                Dim StrCommand As String
                Dim VXCounter As Integer
                Dim packetStart As Integer = 0
                For packetCounter = 0 To 7
                    VXPacket = mainForm.fDataRdWr.Write_ISD_Location(ISDBytes, i, j)
                    VXBlock = CType(addTodataArr(VXBlock, VXPacket, packetStart), Byte())
                    packetStart += 16
                    i += 1
                Next

                For VXCounter = 0 To 127
                    ISDBlock.Add(VXBlock(VXCounter))
                Next
                StrCommand = ConvertToBase64("F"c, i - 8, 8, 128, VXBlock)
                mainForm.pendingRequests.Add(StrCommand)
            Next

            Dim TxBuffer() As Byte = ISDBlock.ToArray
            ' The CRC covers only this block's 1024 bytes and starts from &HFFFF.
            calcedCRC = CType(getCRC(TxBuffer, crcInit), Byte())
            TmrPending.Enabled = True

            ' TmrPending_Tick clears Enabled when the queue is empty, and DoEvents lets that tick
            ' and the Cancel button run. By the time CancelPressed is seen, Cancel_Click has
            ' already cleared the queue and the timer, so this only leaves.
            While TmrPending.Enabled = True
                My.Application.DoEvents()
                If CancelPressed = True Then
                    mainForm.server_ISDUpdate = False
                    Exit Sub
                End If
            End While

            Dim ISDBuffer As New List(Of Byte)

            Dim StrBase64 As String
            ISDBuffer.Add(CByte(&H6A)) 'j
            ISDBuffer.Add(calcedCRC(0))
            ISDBuffer.Add(calcedCRC(1))
            ' Unlike ReWriteISD, the address goes least significant first: 66560 (&H010400) gives
            ' &H00, &H04, &H01.
            LocationBytes = BitConverter.GetBytes(j)
            ISDBuffer.Add(LocationBytes(0))
            ISDBuffer.Add(LocationBytes(1))
            ISDBuffer.Add(LocationBytes(2))

            dataPacket = New Byte(ISDBuffer.Count - 1) {}
            For k = 0 To dataPacket.Length - 1
                dataPacket(k) = ISDBuffer(k)
            Next k

            StrBase64 = System.Convert.ToBase64String(dataPacket)
            mainForm.pendingRequests.Add(StrBase64)
            CancelPressed = False
            mainForm.ReceivedValidConfirmation = False
            mainForm.FirmwareWaitTime = 180
            fwProgressBar1.Value = 0
            fwProgressBar1.Maximum = 20
            Me.LafwUploadProgress.Text = mainForm.RM.GetString("ISDUpdating", mainForm.culture)
            Me.LafwUploadProgress.Refresh()
            Me.TimFM.Enabled = True

            Try
                While mainForm.FirmwareWaitTime > 0 And mainForm.ReceivedValidConfirmation = False
                    Thread.Sleep(100)
                    If fwProgressBar1.Value = 20 Then
                        fwProgressBar1.Value = 0
                    Else
                        fwProgressBar1.Value += 1
                    End If
                    My.Application.DoEvents()
                End While
            Catch ex As Exception

            End Try
            Me.TimFM.Enabled = False
            ' A timeout on any block stops the loop and leaves FirmwareWaitTime at 0, which also
            ' suppresses the completion message below.
            If mainForm.FirmwareWaitTime = 0 Then
                MessageBox.Show(mainForm.RM.GetString("ISDFailed", mainForm.culture))
                Exit For
            End If
        Next
        If mainForm.FirmwareWaitTime > 0 Then
            MessageBox.Show(mainForm.RM.GetString("UpdateComplete", mainForm.culture))
        End If
        BuCancel.Enabled = True
        fwProgressBar1.Value = 0
        mainForm.fVXSerial.InfoStatus = ""
        Me.LafwUploadProgress.Text = ""
        mainForm.server_ISDUpdate = False
    End Sub

    ''' <summary>
    ''' Loads a firmware file for Upload_FirmwareAC. Unlike BUFirmwareUpdate_Click, it checks
    ''' neither the link status nor the signature bytes.
    ''' </summary>
    Private Sub BuAccessFWUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuAccessFWUpdate.Click
        Dim Filename As String
        Dim myError As Boolean = False
        Dim OldDataFilename As String

        OldDataFilename = fVXHexDat.DataFileName

        Dim FirmwareBytes As New List(Of Byte)
        Dim ISDBytes As New List(Of Byte)
        If Me.HexOpenFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Filename = HexOpenFileDialog.FileName
            LoadByteData(Filename, FirmwareBytes)
        Else
            Exit Sub
        End If
        Me.Refresh()
        mainForm.SetSerialPort("LocalReceive")
        BUFirmwareUpdate.Enabled = False
        Upload_FirmwareAC(FirmwareBytes)
        mainForm.SetSerialPort("ResetReceive")
    End Sub

    ''' <summary>
    ''' First probes for the unit with an 8-byte 'O' command until one is acknowledged, Cancel is
    ''' pressed or 30 ticks of FirmwareWaitTime pass. It then sends 502 packets of 128 bytes, each
    ''' with a CRC16 trailer, summing the payload, and finishes through ReWriteFirmware like the
    ''' other local upload.
    ''' </summary>
    Private Sub Upload_FirmwareAC(ByVal FirmwareBytes As List(Of Byte))
        Dim retCode As Boolean = False
        Dim myError As Boolean = False
        Dim crcInit As UShort = &H1D0F
        Dim upDateLength As Integer
        Dim fwNumberBlocks As Double
        Dim i As Integer
        Dim FirmCheckSumL As Long = 0
        Dim Response As String
        Dim Finished As Boolean = False
        Dim AckReceived As Boolean = False
        Dim errorMsg As String = ""
        Dim counter As Integer
        Dim WorkingBytes As New List(Of Byte)
        Dim ackWaitCount As Integer = 0
        Dim VoicesPerPacket As Integer = 50
        Dim recMultiplyer As Integer = 128
        Dim LCDUnitType As Boolean
        Dim sendBuffer(7) As Byte
        Dim RetFW As String = ""
        Dim FWName As String = ""
        Dim fwDone As Boolean = False
        Dim packHeader As List(Of Byte)
        Dim tempByte() As Byte
        Dim ACFound As Boolean = False


        mainForm.FirmwareWaitTime = 30 ' seconds
        TimFM.Enabled = True
        ' The deadline is checked only between passes. Each unacknowledged probe costs 3 seconds
        ' in fwSendTries, so one pass can take 3 seconds per entry in portsList. With an empty
        ' portsList nothing is sent and the loop just waits out the timer.
        While mainForm.FirmwareWaitTime > 0
            For c = mainForm.fVXSerial.portsList.Count - 1 To 0 Step -1
                sendBuffer(0) = CByte(AscW("O"))
                sendBuffer(1) = CByte(&HFF)
                sendBuffer(2) = CByte(&HFF)
                sendBuffer(3) = CByte(&H8)
                sendBuffer(4) = CByte(&H2)
                sendBuffer(5) = CByte(&H5)
                ' Bytes 6 and 7 are zeroed before the CRC is computed, because the buffer is
                ' reused and would otherwise include the previous pass's CRC.
                sendBuffer(6) = 0
                sendBuffer(7) = 0
                calcedCRC = CType(getCRC(sendBuffer, crcInit), Byte())
                ' The CRC goes into the last two bytes, calcedCRC(1) first.
                sendBuffer(6) = calcedCRC(1)
                sendBuffer(7) = calcedCRC(0)
                myError = False
                AckReceived = False
                fwSendTries(myError, AckReceived, sendBuffer)
                If AckReceived = True Then
                    mainForm.FirmwareWaitTime = 0
                    ACFound = True
                    Exit For
                End If
                If CancelPressed = True Then
                    fwProgressBar1.Value = 0
                    mainForm.fVXSerial.InfoStatus = ""
                    Me.LafwUploadProgress.Text = ""
                    mainForm.FirmwareWaitTime = 0
                End If
            Next
            My.Application.DoEvents()
            If CancelPressed = True Then mainForm.FirmwareWaitTime = 0
        End While
        ' Without an acknowledged probe the method returns here and no upload starts.
        If ACFound = False Then Exit Sub
        ReDim tempByte(133)
        ' 502 packets × 128 bytes = 64256, the same byte count LoadHexData saves for AC (addresses
        ' 256 to 64511), and the file must hold at least that many bytes. The percentage is i /
        ' 5.01, which gives 100 at i = 501.
        fwProgressBar1.Maximum = 502
        upDateLength = 501
        fwNumberBlocks = 5.01
        fwProgressBar1.Value = 0
        CancelPressed = False


        For i = 0 To upDateLength
            Thread.Sleep(1)
            fwProgressBar1.Value += 1
            Me.LafwUploadProgress.Text = mainForm.RM.GetString("FWUpload", mainForm.culture) + "   " + (i / fwNumberBlocks).ToString("F0", CultureInfo.InvariantCulture) + "%"
            Me.LafwUploadProgress.Refresh()
            tempByte(0) = CByte(AscW("f"))
            ' Location bytes come from CalcMemLocation, called with the packet index and 128 per
            ' packet.
            packHeader = mainForm.fVXSerial.CalcMemLocation(i, recMultiplyer)
            tempByte(1) = packHeader(0)
            tempByte(2) = packHeader(1)
            tempByte(3) = CByte(128)
            For j = 0 To 127
                tempByte(j + 4) = FirmwareBytes(i * 128 + j)
            Next
            ' The trailer bytes are zeroed so that the CRC covers all 134 bytes with the trailer
            ' as 0; the CRC then replaces them.
            tempByte(132) = 0
            tempByte(133) = 0
            calcedCRC = CType(getCRC(tempByte, crcInit), Byte())
            tempByte(132) = calcedCRC(1)
            tempByte(133) = calcedCRC(0)
            ' Only the 128 payload bytes go into the sum that ReWriteFirmware later sends.
            For c = 4 To 131
                FirmCheckSumL += tempByte(c)
            Next

            AckReceived = False

            myError = False
            fwSendTries(myError, AckReceived, tempByte)

            If myError = False Or AckReceived = False Then

                errorMsg = mainForm.RM.GetString("FWFail", mainForm.culture)
                errorMsg = errorMsg.Replace("xxxx", "at " + i.ToString)
                MessageBox.Show(errorMsg)
                Exit For
            End If

            If CancelPressed = True Then
                fwProgressBar1.Value = 0
                mainForm.fVXSerial.InfoStatus = ""
                Me.LafwUploadProgress.Text = ""
                Exit Sub
            End If

        Next

        BuCancel.Enabled = False
        If myError = True And AckReceived = True Then
            ' Same finish as in Upload_Firmware: "P" succeeds, "N" stops, and anything else asks
            ' whether to resend the same sum.
            Do While Not Finished
                Response = ReWriteFirmware(FirmCheckSumL)
                If Response = "P" Then
                    fwProgressBar1.Value = 0
                    MessageBox.Show(mainForm.RM.GetString("FWSuccess", mainForm.culture))
                    Finished = True
                ElseIf Response = "N" Then
                    Finished = True
                Else
                    Dim result As DialogResult = MessageBox.Show(mainForm.RM.GetString("FWFailCritical", mainForm.culture), mainForm.RM.GetString("FenmenexGSMIntercom", mainForm.culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If result = Windows.Forms.DialogResult.No Then
                        fwProgressBar1.Value = 0
                        MessageBox.Show(mainForm.RM.GetString("FWFailCritical1", mainForm.culture))
                        Finished = True
                    End If
                End If
            Loop
        End If
        BuCancel.Enabled = True
        fwProgressBar1.Value = 0
        mainForm.fVXSerial.InfoStatus = ""
        Me.LafwUploadProgress.Text = ""
    End Sub

    ''' <summary>
    ''' Converts a hex record file with the "AC" range, addresses 256 to 64511.
    ''' </summary>
    Private Sub BuACHEX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuACHEX.Click
        Dim myError As Boolean = False
        Dim SecondSetNumber As Integer
        Dim OldDatafileName As String

        OldDatafileName = fVXHexDat.DataFileName

        If Me.HexOpenFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            fVXHexDat.DataFileName = HexOpenFileDialog.FileName
            myError = fVXHexDat.OpenDatFile()
            If myError = True Then Me.LoadHexData("AC") Else

        End If
    End Sub
End Class
