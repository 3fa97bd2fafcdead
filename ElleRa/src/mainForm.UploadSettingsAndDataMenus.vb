' Uploads the device's general settings, caller numbers and dial-to-open numbers over the serial
' port, and wires the main form's menu items, dial pad labels and serial timer. Each upload builds
' a 20-byte message. It is the letter E, then two address bytes from CalcMemLocation, then sixteen
' payload bytes taken from fVXDatFiles, then a checksum in byte 19. The message goes to SendTries,
' which resends until an acknowledgement arrives or five attempts pass. The upload methods share
' the status strip: each sets InfoStatus and the progress bar maximum, steps the bar and
' percentage label per block, and finally clears both and calls updateView. The menu handlers only
' choose which categories DownloadWhat and UploadWhat handle.
Imports System.Text
Imports System.Globalization
Imports System.Resources
Imports System.Threading

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends one block per loop pass. MemStart both addresses the block and, through the Select
    ''' Case, chooses which fields fill it: VX2 devices use addresses 4000 to 4017 (18 blocks) and
    ''' others 500 to 506 (7 blocks). A field that fails to convert falls back to a fixed default
    ''' byte instead of stopping the upload. A block that gets no acknowledgement only raises a
    ''' message box, and the loop goes on to the next block.
    ''' </summary>
    Private Sub UploadSettings()
        ' uploads the general settings blocks to the device
        Dim sendack As Boolean = False
        Dim Receivedack As Boolean = False
        Dim checksum As Byte
        Dim MemLocation As New List(Of Byte)
        Dim PercentStep As Double
        Dim firstarg, ArrayPointer, MemStart, MaxTempSetting As Integer
        Dim TempSetting, CheckString As String
        Dim i As Integer = 0
        Dim EndPoint As Integer = 16
        TempSetting = ""
        Dim Message(19) As Byte
        firstarg = 0
        MemStart = 0
        MemLocation = New List(Of Byte)
        CheckString = ""
        ' Any device type other than VX2 takes the 500-based layout. PercentStep is chosen so that
        ' ArrayPointer / PercentStep reaches 100 on the last block: 17 / 0.17 = 100 and 6 / 0.06 =
        ' 100.
        If fVXSerial.DeviceType = "VX2" Then
            MemStart = 4000 ' first VX2 memory address
            MaxTempSetting = 17
            ToolStripProgressBar1.Maximum = 18
            PercentStep = 0.17
        Else
            MemStart = 500 ' first VX1 memory address
            MaxTempSetting = 6
            ToolStripProgressBar1.Maximum = 7
            PercentStep = 0.06
        End If
        ' Overrides the maximum set in each branch with the same value, one step per block sent.
        ToolStripProgressBar1.Maximum = MaxTempSetting + 1
        fVXSerial.InfoStatus = RM.GetString("UploadingSettings", culture)
        updateView()
        For ArrayPointer = 0 To MaxTempSetting
            Call Thread.Sleep(50)
            ToolStripStatusLabel1.Text = " " & (ArrayPointer / PercentStep).ToString("F0", CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()
            ' Any exception from stepping the bar, such as a value beyond Maximum, is swallowed so
            ' the progress display does not stop the upload.
            Try
                ToolStripProgressBar1.Value += 1
            Catch ex As Exception
            End Try
            Message(0) = Asc("E")
            ' EndPoint stays 16 for every block; CalcMemLocation turns the block address into the
            ' two address bytes placed after the E command letter.
            MemLocation = fVXSerial.CalcMemLocation(MemStart, EndPoint)
            Message(1) = MemLocation(0)
            Message(2) = MemLocation(1)
            Select Case MemStart
                Case 4000, 500
                    ' 1st4 parameter
                    Try
                        ' A value outside 0 to 255 raises an overflow on the narrowing assignment
                        ' to Byte, which lands in the Catch and gives the default. For non-VX2
                        ' devices the stored value is divided by 20 and the Double result is
                        ' rounded to a byte, so a field of 100 is sent as 5.
                        If MemStart = 4000 Then
                            Message(3) = CType(fVXDatFiles.GetSubString(0, 0, 3), Integer)
                        Else
                            Message(3) = CType(fVXDatFiles.GetSubString(0, 0, 3), Integer) / 20
                        End If
                    Catch ex As Exception
                        If MemStart = 4000 Then
                            Message(3) = 40
                        Else
                            Message(3) = 2
                        End If
                    End Try
                    ' 2nd4 parameter
                    Try
                        Message(4) = CType(Trim(fVXDatFiles.GetSubString(1, 0, 3)), Integer)
                    Catch ex As Exception
                        Message(4) = 5
                    End Try
                    ' 3rd4 parameter
                    Try
                        Message(5) = CType(Trim(fVXDatFiles.GetSubString(2, 0, 3)), Integer)
                    Catch ex As Exception
                        Message(5) = 5
                    End Try
                    ' 4th4 parameter
                    Try
                        ' VX2 expects these two values as ASCII digits, so a field of 5 is sent as
                        ' 53, the code for '5'; other devices take the raw number.
                        If fVXSerial.DeviceType = "VX2" Then
                            Message(6) = CType(fVXDatFiles.GetSubString(3, 0, 2), Integer) + Asc("0")
                            Message(7) = CType(fVXDatFiles.GetSubString(4, 0, 2), Integer) + Asc("0")
                        Else
                            Message(6) = CType(fVXDatFiles.GetSubString(3, 0, 2), Integer)
                            Message(7) = CType(fVXDatFiles.GetSubString(4, 0, 2), Integer)
                        End If
                    Catch ex As Exception
                        If fVXSerial.DeviceType = "VX2" Then
                            Message(6) = Asc("5")
                            Message(7) = Asc("5")
                        Else
                            Message(6) = 7
                            Message(7) = 7
                        End If
                    End Try
                    ' 2nd1 parameter
                    Try
                        Message(8) = CType(fVXDatFiles.GetSubString(5, 0, 2), Integer)
                    Catch ex As Exception
                        Message(8) = 90 ' Z
                    End Try
                    ' 3rd1 parameter
                    Try
                        Message(9) = CType(Trim(fVXDatFiles.GetSubString(6, 0, 3)), Integer)
                    Catch ex As Exception
                        Message(9) = 15
                    End Try
                    ' 4th1 parameter
                    Try
                        Message(10) = CType(fVXDatFiles.GetSubString(7, 0, 1), Integer)
                    Catch ex As Exception
                        Message(10) = 1
                    End Try
                    ' 4th3 parameter
                    Try
                        Message(11) = CType(fVXDatFiles.GetSubString(12, 0, 1), Integer)
                    Catch ex As Exception
                        Message(11) = 5
                    End Try
                    ' 4th2 parameter
                    Try
                        ' only 1 number
                        Message(12) = AscW(fVXDatFiles.GetSubString(13, 0, 1))
                    Catch ex As Exception
                        Message(12) = 48 ' 0
                    End Try
                    ' 4th4 parameter
                    Try
                        Message(13) = CType(fVXDatFiles.GetSubString(24, 0, 1), Integer)
                    Catch ex As Exception
                        Message(13) = 1
                    End Try
                    ' 3rd2 parameter minus the units parameter
                    Try
                        Message(14) = CType(fVXDatFiles.GetSubString(25, 0, 1), Integer)
                    Catch ex As Exception
                        Message(14) = 1
                    End Try
                    ' 2nd2 parameter usually "X"
                    Try
                        Message(15) = CType(fVXDatFiles.GetSubString(26, 0, 2), Integer)
                    Catch ex As Exception
                        Message(15) = 88
                    End Try
                    ' 3rd3 parameter usually "X"
                    Try
                        Message(16) = CType(fVXDatFiles.GetSubString(27, 0, 2), Integer)
                    Catch ex As Exception
                        Message(16) = 88
                    End Try
                    '  2nd3 parameter
                    Try
                        Message(17) = CType(fVXDatFiles.GetSubString(28, 0, 2), Integer)
                    Catch ex As Exception
                        Message(17) = 3
                    End Try
                    ' The stored value is sent as an ASCII digit one higher, so a field of 0
                    ' becomes 49 ('1') and 2 becomes 51 ('3'); the default of 49 matches a stored
                    ' 0.
                    Try
                        ' no correction to the rings otherwise hangup 0 would mean not enough rings 1 would mean nice
                        Message(18) = CType(fVXDatFiles.GetSubString(29, 0, 1), Integer) + (1 + Asc("0"))
                    Catch ex As Exception
                        Message(18) = 49 ' 1
                    End Try
                ' The 32-character field 9 is split over two consecutive addresses: characters 0
                ' to 15 go in this block and 16 to 31 in the next.
                Case 501, 4001
                    For i = 0 To 15
                        Message(i + 3) = AscW(fVXDatFiles.GetSubString(9, i, 1))
                    Next
                Case 502, 4002
                    For i = 16 To 31
                        Message(i - 16 + 3) = AscW(fVXDatFiles.GetSubString(9, i, 1))
                    Next
                ' The four characters of field 8 are written in reverse order as numeric values,
                ' so "1234" becomes bytes 4, 3, 2, 1 at positions 3 to 6, and bytes 7 to 18 are
                ' zeroed. The VX2 case 4003 does the same but with ASCII codes.
                Case 503
                    ' 2 parameters zone selection and security pin 1 
                    FirstArg = 3
                    For i = 3 To 0 Step -1
                        Message(FirstArg) = CType(fVXDatFiles.GetSubString(8, i, 1), Integer)
                        FirstArg += 1
                    Next
                    For i = 7 To 18
                        Message(i) = 0
                    Next
                Case 4003
                    FirstArg = 3
                    For i = 3 To 0 Step -1
                        Message(FirstArg) = AscW(fVXDatFiles.GetSubString(8, i, 1))
                        FirstArg += 1
                    Next
                    For i = 7 To 18
                        Message(i) = 0
                    Next
                ' A space in field 10 is sent as &HFF rather than as its ASCII code; other
                ' characters are sent as their codes.
                Case 504, 4004
                    ' nb this if for the more recent devices with an ascii 24 minute clock
                    For i = 0 To 15
                        CheckString = fVXDatFiles.GetSubString(10, i, 1)
                        If CheckString = " " Then
                            Message(i + 3) = &HFF
                        Else
                            Message(i + 3) = AscW(fVXDatFiles.GetSubString(10, i, 1))
                        End If
                    Next
                Case 505
                    ' EncryptTeleNo returns a byte list for the phone number in field 11. Its
                    ' bytes fill the payload from position 3, and the remaining positions up to 18
                    ' are zeroed.
                    MemLocation = fVXSerial.EncryptTeleNo(Trim(fVXDatFiles(11)))
                    For i = 0 To MemLocation.Count - 1
                        Message(i + 3) = MemLocation(i)
                    Next
                    For i = MemLocation.Count + 3 To 18
                        Message(i) = 0
                    Next
                Case 506
                    ' the 8 block code including spaces and other characters
                    For i = 0 To 7
                        CheckString = fVXDatFiles.GetSubString(15, i, 1)
                        Message(i + 3) = AscW(fVXDatFiles.GetSubString(15, i, 1))
                    Next
                    ' Only eight code characters are sent; the other eight payload bytes are
                    ' padded with spaces.
                    For i = 11 To 18
                        Message(i) = Asc(" ")
                    Next
                Case 4005 To 4014
                    ' the 8 block code
                    FirstArg = MemStart - 3991
                    For i = 0 To 7
                        CheckString = fVXDatFiles.GetSubString(FirstArg, i, 1)
                        Message(i + 3) = AscW(fVXDatFiles.GetSubString(FirstArg, i, 1))
                    Next
                    For i = 11 To 18
                        Message(i) = Asc(" ")
                    Next
                Case 4015
                    ' the extension code
                    For i = 0 To 15 Step 1
                        Message(i + 3) = Asc(" ")
                    Next
                Case 4016
                    ' the extension code
                    For i = 0 To 15 Step 1
                        Message(i + 3) = AscW(fVXDatFiles.GetSubString(30, i, 1))
                    Next
                Case 4017
                    ' the SIM pin number
                    CheckString = Trim(fVXDatFiles.GetSubString(31, 0, 16))
                    ' A blank SIM pin is sent as byte 192 followed by fifteen spaces instead of
                    ' sixteen characters.
                    If CheckString = "" Then
                        Message(3) = 192
                        For i = 1 To 15
                            Message(i + 3) = Asc(" ")
                        Next
                    Else
                        For i = 0 To 15 'max length data block
                            Message(i + 3) = AscW(fVXDatFiles.GetSubString(31, i, 1))
                        Next
                    End If
            End Select
            ' encode the message and transmit it
            checksum = fVXSerial.CalcChecksum(Message)
            ' The checksum that CalcChecksum computes from the assembled message goes in byte 19,
            ' so it is set only after every payload byte is in place.
            Message(19) = checksum
            ' Both flags are cleared before each block because SendTries loops only while one of
            ' them is False.
            sendack = False
            Receivedack = False
            Call SendTries(sendack, Receivedack, Message)
            ' A failed block is reported with its index put in place of xxxx in the resource text,
            ' for example 3 for the fourth block, and the upload continues.
            If Not sendack Or Not Receivedack Then
                CheckString = RM.GetString("UploadingFailed", culture)
                CheckString = CheckString.Replace("xxxx", ArrayPointer.ToString)
                MessageBox.Show(CheckString)
            End If
            ' Advancing MemStart moves to the next device address and also selects the next Case
            ' on the following pass.
            MemStart += 1
            VXSerialPort.DiscardInBuffer()
        Next
        ' Resets the shared status strip so that the next operation starts the bar from zero.
        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        Call updateView()
    End Sub

    ''' <summary>
    ''' Sends 100 encrypted phone numbers to addresses 0 to 99, two per CSV row starting at row 50,
    ''' so rows 50 to 99 are read. RowSelector alternates between characters 4 to 35 and 36 to 67 of
    ''' the same row. Address 0 takes row 50's first number, address 1 takes its second, and address
    ''' 2 takes row 51's first.
    ''' </summary>
    Private Sub UploadCallSettings()
        ' upload the regular and premium caller settings
        Dim sendack As Boolean = False
        Dim Receivedack As Boolean = False
        Dim checksum As Byte
        Dim MemLocation As New List(Of Byte)
        Dim arrayStartPoint As Integer = 0
        Dim I As Integer
        Dim EndPoint As Integer
        Dim ArrayPointer As Integer = 50 ' this is the csv offset for user start
        Dim CheckString As String
        EndPoint = 16
        CheckString = ""
        Dim Message(19) As Byte
        MemLocation = New List(Of Byte)
        Dim RowSelector As Boolean = False
        ToolStripProgressBar1.Maximum = 100
        fVXSerial.InfoStatus = RM.GetString("UploadingCallSettings", culture)
        updateView()
        For arrayStartPoint = 0 To 99
            ToolStripProgressBar1.Value += 1
            ' With 100 blocks the address itself is the percentage, so the division by 1 leaves it
            ' unchanged.
            ToolStripStatusLabel1.Text = " " & (arrayStartPoint / 1).ToString("F0", CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()
            Message(0) = Asc("E")
            MemLocation = fVXSerial.CalcMemLocation(arrayStartPoint, EndPoint)
            Message(1) = MemLocation(0)
            Message(2) = MemLocation(1)
            ' need to toggle the row from 4 to 36 to 4 to 36 to 4 etc
            If Not RowSelector Then
                MemLocation = fVXSerial.EncryptTeleNo(Trim(fVXDatFiles.GetSubString(ArrayPointer, 4, 32)))
            Else
                MemLocation = fVXSerial.EncryptTeleNo(Trim(fVXDatFiles.GetSubString(ArrayPointer, 36, 32)))
            End If
            For I = 0 To MemLocation.Count - 1
                Message(I + 3) = MemLocation(I)
            Next
            ' Message is reused across passes, so the positions after the encrypted number, up to
            ' 18, are zero-filled to keep bytes from the previous block out of this one.
            For I = MemLocation.Count + 3 To 18
                Message(I) = 0
            Next
            checksum = fVXSerial.CalcChecksum(Message)
            Message(19) = checksum
            sendack = False
            Receivedack = False
            Call SendTries(sendack, Receivedack, Message)
            If Not sendack Or Not Receivedack Then
                CheckString = RM.GetString("UploadingCallFailed", culture)
                CheckString = CheckString.Replace("xxxx", arrayStartPoint.ToString)
                MessageBox.Show(CheckString)
            End If
            ' The row advances only after its second number has been sent.
            If RowSelector Then ArrayPointer += 1
            RowSelector = Not RowSelector
        Next
        ' blank the toolstrip status
        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        Call updateView()
    End Sub

    ''' <summary>
    ''' Uploads a range of records that the user chooses. Each record is four consecutive 20-byte
    ''' blocks read from one CSV row, and the row is 50 plus the record number.
    ''' </summary>
    Private Sub UploadCallSettingsDigital()
        ' upload the regular and premium caller settings
        Dim sendack As Boolean = False
        Dim Receivedack As Boolean = False
        Dim checksum As Byte
        Dim MemLocation, MemLocation2 As New List(Of Byte)
        Dim CheckString As String
        Dim arrayStartPoint As Integer
        Dim I, start_number, end_number, percent, counter As Integer
        Dim swapNumber As Integer
        Dim ki As Double
        Dim ArrayPointer As Integer = 50 ' this is the csv offset for user start
        Dim EndPoint As Integer = 16
        Dim Message(19) As Byte
        CheckString = ""
        MemLocation = New List(Of Byte)
        MemLocation2 = New List(Of Byte)
        start_number = ToolStripComboBoxFromRange.SelectedIndex
        end_number = ToolStripComboBoxTooRange.SelectedIndex
        ' A SelectedIndex of -1 means no list entry is chosen, so the typed text is parsed
        ' instead. Text that is not a number shows a prompt and leaves before anything is sent.
        if start_number = -1 Then
            Try
            start_number = CType(ToolStripComboBoxFromRange.Text,Integer)
            Catch ex As Exception
             MsgBox(RM.GetString("EnterRangeFrom",culture))
             Exit Sub
            End Try
        End if
        if end_number = -1 Then
            Try
            end_number = CType(ToolStripComboBoxTooRange.Text,Integer)
            Catch ex As Exception
             MsgBox(RM.GetString("EnterRangeTo",culture))
             Exit Sub
            End Try
        End if

        ' A reversed range is swapped so that the loop runs upwards.
        If start_number > end_number Then
            swapNumber = end_number
            end_number = start_number
            start_number = swapNumber
        End If
        ' ki is one percent of the record span, so percent / ki gives the shown percentage. For
        ' records 0 to 50, ki is 0.5, and after 10 records 10 / 0.5 shows 20%. A single-record
        ' range gives ki = 0, which is shown as 100 instead of dividing by zero.
        ki = (end_number - start_number) / 100
        percent = 0
        ToolStripProgressBar1.Maximum =(end_number - start_number)+1
        fVXSerial.InfoStatus = RM.GetString("UploadingAPT",culture ) 
        updateView()
        ' correct the array pointer for any difference in start number
        ArrayPointer += start_number
        ' Record numbers become device addresses at four blocks per record. Records 3 to 5 give
        ' base addresses 12, 16 and 20, and the inner loop adds 0 to 3, covering addresses 12 to
        ' 23.
        end_number *= 4 ' 4 records per APT
        start_number *= 4 ' 4 records per APT
        For arrayStartPoint = start_number To end_number Step 4
            ToolStripProgressBar1.Value += 1
            ToolStripStatusLabel1.Text = " " & (If(ki = 0, 100, percent / ki)).ToString("F0", CultureInfo.InvariantCulture) & "%"
            percent += 1
            StatusStrip1.Refresh()
            For counter = 0 To 3
                Message(0) = Asc("E")
                MemLocation = fVXSerial.CalcMemLocation(arrayStartPoint + counter, EndPoint)
                Message(1) = MemLocation(0)
                Message(2) = MemLocation(1)
                ' Blocks 0 and 1 carry the two encrypted numbers from characters 4 to 35 and 36 to
                ' 67 of the row.
                If counter = 0 Then
                    MemLocation = fVXSerial.EncryptTeleNo(Trim(fVXDatFiles.GetSubString(ArrayPointer, 4, 32)))
                ElseIf counter = 1 Then
                    MemLocation = fVXSerial.EncryptTeleNo(Trim(fVXDatFiles.GetSubString(ArrayPointer, 36, 32)))
                ElseIf counter = 2 Then
                    ' Block 2 holds 14 bytes and leaves positions 17 and 18 zeroed. They are six
                    ' bytes from characters 68 to 73 and six from 90 to 95. Next comes '1' if
                    ' character 96 is "1" and '2' for anything else. Last comes the code of
                    ' character 97, or '0' when that character compares greater than "9".
                    MemLocation = fVXSerial.StringToBytes(Trim(fVXDatFiles.GetSubString(ArrayPointer, 68, 6)), 6)
                    MemLocation2 =fVXSerial.StringToBytes(Trim(fVXDatFiles.GetSubString(ArrayPointer, 90, 6)), 6)
                    For I = 0 To 5
                        MemLocation.Add (MemLocation2(I))  
                    Next
                    If fVXDatFiles.GetSubString(ArrayPointer,96,1) = "1" Then
                        MemLocation.Add (Asc("1"))
                    Else
                        MemLocation.Add (Asc("2"))
                    End If
                    If fVXDatFiles.GetSubString(ArrayPointer,97,1) > "9" Then
                        MemLocation.Add (Asc("0"))
                    Else
                        MemLocation.Add (Asc(fVXDatFiles.GetSubString(ArrayPointer,97,1)))
                    End If 
                ElseIf counter = 3 Then
                    ' Block 3 carries the 16 characters at positions 74 to 89.
                    MemLocation = fVXSerial.StringToBytes(Trim(fVXDatFiles.GetSubString(ArrayPointer, 74, 16)), 16) 
                End If
                For I = 0 To MemLocation.Count - 1
                    Message(I + 3) = MemLocation(I)
                Next
                For I = MemLocation.Count + 3 To 18
                    Message(I) = 0
                Next
                checksum = fVXSerial.CalcChecksum(Message)
                Message(19) = checksum
                sendAck = False
                Receivedack = False
                ' Failures are reported per block, with the record number recovered by dividing
                ' the base address by 4; for example, address 12 is record 3.
                SendTries(sendack, receivedAck, message)
                If Not sendack Or Not Receivedack Then
                    CheckString = RM.GetString("UploadingCallFailed", culture)
                    CheckString = CheckString.Replace("xxxx", (arrayStartPoint / 4).ToString)
                    MessageBox.Show(CheckString)
                End If
            Next
            ' Each record moves to the next CSV row after its four blocks.
            ArrayPointer += 1
        Next
        ' blank the toolstrip status
        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        Call updateView()
    End Sub

    ''' <summary>
    ''' Sends Buffer and waits for an acknowledgement, resending after each miss, for at most five
    ''' attempts. Results come back through the ByRef flags, which must both start False or the loop
    ''' never runs. A received acknowledgement sets tries to 5, ending the loop after a 5 ms pause.
    ''' Each miss waits one second before resending, so a block that is never acknowledged costs
    ''' about five seconds.
    ''' </summary>
    Private Sub SendTries(ByRef Sendack As Boolean, ByRef ReceivedAck As Boolean, ByRef Buffer() As Byte)
        Dim tries As Integer = 0
        Dim firsttry As Boolean = True
        ' Bytes already waiting in the input buffer are dropped first, so they cannot be read as
        ' this block's acknowledgement.
        VXSerialPort.DiscardInBuffer()
        While ( Not Sendack Or Not ReceivedAck) And tries < 5
            ' The block is written only at the start of an attempt; after a miss, firsttry is set
            ' again so that the next pass resends it.
            If firsttry Then
                sendack = fVXSerial.SendString(Buffer)
                firsttry = False
            End If
            ReceivedAck = fVXSerial.WaitForAck()
            If ReceivedAck Then
                tries = 5
                Thread.Sleep(5)
            Else
                tries += 1
                Thread.Sleep(1000)
                firsttry = True
            End If
        End While
    End Sub

    ''' <summary>
    ''' Sends 250 encrypted dial-to-open numbers to device addresses 200 to 449, one per CSV row
    ''' from 550 to 799, each taken from characters 4 to 35 of its row.
    ''' </summary>
    Private Sub UploadDialToOpen()
        ' upload the dial to open numbers
        Dim sendack As Boolean = False
        Dim Receivedack As Boolean = False
        Dim checksum As Byte
        Dim MemLocation As New List(Of Byte)
        Dim arrayStartPoint As Integer = 0
        Dim I As Integer
        Dim EndPoint As Integer = 16
        Dim ArrayPointer As Integer = 550 ' this is the csv offset for the DTO names
        Dim CheckString As String
        CheckString = ""
        Dim Message(19) As Byte
        MemLocation = New List(Of Byte)
        Dim RowSelector As Boolean = False
        ToolStripProgressBar1.Maximum = 250
        fVXSerial.InfoStatus = RM.GetString("UploadingDTO", culture)
        updateView()
        For arrayStartPoint = 200 To 449
            ' The input buffer is cleared before each block here, as well as inside SendTries.
            VXSerialPort.DiscardInBuffer()
            ToolStripProgressBar1.Value += 1
            ' Dividing the offset by 2.5 scales 250 blocks to 100%, so the last block, at offset
            ' 249, gives 99.6, which is formatted as 100.
            ToolStripStatusLabel1.Text = " " & ((arrayStartPoint - 200) / 2.5).ToString("F0", CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()
            Message(0) = Asc("E")
            MemLocation = fVXSerial.CalcMemLocation(arrayStartPoint, EndPoint)
            Message(1) = MemLocation(0)
            Message(2) = MemLocation(1)
            MemLocation = fVXSerial.EncryptTeleNo(Trim(fVXDatFiles.GetSubString(ArrayPointer, 4, 32)))
            For I = 0 To MemLocation.Count - 1
                Message(I + 3) = MemLocation(I)
            Next
            For I = MemLocation.Count + 3 To 18
                Message(I) = 0
            Next
            checksum = fVXSerial.CalcChecksum(Message)
            Message(19) = checksum
            sendack = False
            Receivedack = False
            Call SendTries(sendack, Receivedack, Message)
            If Not sendack Or Not Receivedack Then
                CheckString = RM.GetString("UploadingDTOFailed", culture)
                CheckString = CheckString.Replace("xxxx", arrayStartPoint.ToString)
                MessageBox.Show(CheckString)
            End If
            ArrayPointer += 1
        Next
        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        Call updateView()
    End Sub

    ''' <summary>
    ''' Handles the on-screen dial pad. The key is the 15th character of the clicked label's name.
    ''' Letters A to E act as star, hash, clear, dial and hang up, and any other character is
    ''' appended to the display. PhoneDisabled marks a call in progress and blocks further dialling
    ''' until clear or hang up resets it.
    ''' </summary>
    Private Sub mobileDigLabel1_Click(sender As Object, e As EventArgs)
        Dim Message(19) As Byte
        Dim KeyString As String
        Dim label As System.Windows.Forms.Label
        Dim sendack As Boolean
        Dim checksum As Byte
        Dim MemLocation As New List(Of Byte)
        Dim CheckString As String
        Dim ArrayPointer As Integer = 0
        Dim I, J As Integer
        label = CType(sender, System.Windows.Forms.Label)
        MemLocation = New List(Of Byte)
        KeyString = Mid(label.Name, 15, 1)
        Select Case KeyString
            Case "A"
                mobileDisplayTextBox.Text += "*"
            Case "B"
                mobileDisplayTextBox.Text += "#"
            Case "C"
                mobileDisplayTextBox.Text = ""
                PhoneDisabled = False
            Case "D"
                CheckString = Trim(mobileDisplayTextBox.Text)
                ' Nothing is dialled for an empty number, a number over 17 characters, or while a
                ' call is active. 17 is the most that fits between the D command byte and a
                ' terminator in byte 18.
                If CheckString.Length = 0 Or CheckString.Length > 17 Or PhoneDisabled Then
                    Exit Sub
                End If
                Message(0) = Asc("D")
                For I = 1 To CheckString.Length
                    Message(I) = AscW(Mid(CheckString, I, 1))
                Next
                ' A double-quote byte ends the number, and the remaining payload up to byte 18 is
                ' filled with 254. With 17 digits the quote lands in byte 18 and the fill loop
                ' does not run.
                Message(CheckString.Length + 1) = Asc(Chr(34))
                For J = CheckString.Length + 2 To 18
                    Message(J) = 254
                Next
                checksum = fVXSerial.CalcChecksum(Message)
                Message(19) = checksum
                ' This send bypasses SendTries, so no acknowledgement is awaited. The call is
                ' marked active only when the send reports success, though the display shows the
                ' calling text either way.
                sendack = fVXSerial.SendString(Message)
                If sendack Then
                    PhoneDisabled = True
                End If
                mobileDisplayTextBox.Text = RM.GetString("Calling", culture)
            Case "E"
                ' The hang-up is sent only while a call is marked active.
                If PhoneDisabled Then
                    Call Send20BytesWithHeader("H")
                    mobileDisplayTextBox.Text = ""
                    PhoneDisabled = False
                End If
            Case Else
                mobileDisplayTextBox.Text += KeyString
        End Select
    End Sub


    ''' <summary>
    ''' The three flags select settings, calls and dial-to-open respectively, going by the menu
    ''' items that pass them.
    ''' </summary>
    Private Sub DownloadSettingsMenuItem_Click(sender As Object, e As EventArgs)
        DownloadWhat(True, False, False)
    End Sub

    Private Sub DownloadCallsMenuItem1_Click(sender As Object, e As EventArgs)
        DownloadWhat(False, True, False)
    End Sub


    Private Sub DownloadDialToOpensMenuItem_Click(sender As Object, e As EventArgs)
        DownloadWhat(False, False, True)
    End Sub

    Private Sub UploadAllMenuItem_Click(sender As Object, e As EventArgs)

        Dim uploadMasterFile As Boolean
        ' Upload All sends settings and calls for every device type, and adds the third category,
        ' the one the dial-to-open item selects, only for VX1 and VX3.
        If fVXSerial.DeviceType = "VX1" Or fVXSerial.DeviceType = "VX3" Then
            uploadMasterFile = True
        Else
            uploadMasterFile = False
        End If
        UploadWhat(True, True, uploadMasterFile)
    End Sub

    Private Sub UploadSettingsMenuItem_Click(sender As Object, e As EventArgs)
        UploadWhat(True, False, False)
    End Sub

    Private Sub UploadCallsMenuItem_Click(sender As Object, e As EventArgs)
        UploadWhat(False, True, False)
    End Sub

    Private Sub UploadDialToOpenMenuItem_Click(sender As Object, e As EventArgs)
        UploadWhat(False, False, True)
    End Sub

    ''' <summary>
    ''' Counts SerialTimeout down once per tick. When it reaches zero, the port's input buffer and
    ''' the received data are cleared through ClearSerialRec. On the next tick, with the count
    ''' already at zero, the timer disables itself, so it runs again only when SerialTimeout is set
    ''' and the timer is re-enabled elsewhere.
    ''' </summary>
    Private Sub serialTimer_Tick(sender As Object, e As EventArgs)
        If fVXSerial.SerialTimeout > 0 Then
            fVXSerial.SerialTimeout -= 1
            If (fVXSerial.SerialTimeout = 0) Then
                VXSerialPort.DiscardInBuffer()
                fVXSerial.ClearSerialRec()
            End If
        Else
            serialTimer.Enabled = False
        End If
    End Sub


    Private Sub callTimeNumericUpDown_ValueChanged(sender As Object, e As EventArgs)
        ' Any change to the call time marks the data as needing a save.
        fVXDatFiles.FlagSaveRequired = True
    End Sub

End Class
