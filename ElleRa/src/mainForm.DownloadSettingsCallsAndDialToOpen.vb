' Reads configuration from a serial-connected device into the list of 98-character lines held by
' fVXDatFiles, one 20-byte request frame at a time. Each routine builds a frame (command byte,
' address or filler bytes, checksum at index 19), sends it, then polls with DoEvents until
' SerialTimeout reaches zero or enough reply bytes are buffered. The buffered bytes are then moved
' into fVXSerial's receive record with ClearSerialRec and AddSerialRec, read back through
' GetSerialRec, GetTeleAsString or ReceivedBytes, and spliced into fixed columns of a line through
' GetSubString, GetSubStringToEnd and UpdateListLine. The four routines share the status label,
' progress bar and InfoStatus, which a finished download and most failures clear before returning.
Imports System.Threading

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the general settings blocks one after another and files each field into its own list
    ''' line; a block that cannot be read after the retries shows UnableToDownload and ends the
    ''' download, while lines filled by earlier blocks stay updated.
    ''' </summary>
    Private Sub DownloadSettings()
        Dim TryCtr As Integer
        Dim SendCtr As Integer
        Dim ByteString(19) As Byte
        Dim PhoneNumber As String = ""
        Dim CorectAnswerReceived As Boolean = False
        ' Divisor for the percentage: with 0.17 the last of 18 blocks (i = 17) shows 17 / 0.17 =
        ' 100%, with 0.06 the last of 7 blocks (i = 6) shows 100%.
        Dim NoBytesToDownload As Double
        Dim MemLocation As Integer
        Dim CurrentMemLocation As Integer
        Dim MemStart As Integer
        Dim MemLocationNo As Integer
        Dim i As Integer
        Dim msR As Integer
        Dim k As Integer

        Dim Checksum As Byte
        Dim MemLocationArray As New List(Of Byte)
        Dim tempString As New List(Of String)

        NoBytesToDownload = 0

        ' The value 16 is passed to CalcMemLocation for every block; the replies carry their data
        ' in positions 1 to 16.
        MemLocationNo = 16
        TryCtr = 0
        ReDim ByteString(19)
        MemLocationArray = New List(Of Byte)


        ' VX2 reads addresses 4000 to 4017 (msR = 17, 18 blocks); any other type reads 500 to 506
        ' (7 blocks). The Select Case below has cases only for these two ranges.
        If fVXSerial.DeviceType = "VX2" Then
            MemStart = 4000
            msR = 17
            NoBytesToDownload = 0.17

        Else
            MemStart = 500
            msR = 6
            NoBytesToDownload = 0.06
        End If
        ' One step per block, so the bar is full after the last block.
        ToolStripProgressBar1.Maximum = msR + 1


        fVXSerial.InfoStatus = RM.GetString("DownloadingSettings", culture)
        updateView()

        ' SerialPort.DiscardInBuffer throws when the port is not open; that is treated as being
        ' offline, the user is told to go online and nothing is read.
        Try
            VXSerialPort.DiscardInBuffer()
        Catch ex As Exception
            fVXSerial.OnlineStatus = False
            MessageBox.Show(RM.GetString("GoOnline", culture))
            updateView()
            Exit Sub
        End Try

        CurrentMemLocation = MemStart
        For i = 0 To msR
            ' The division yields a Double shown with no decimals, e.g. i = 3 on VX2 gives 17.6,
            ' shown as 18%.
            ToolStripStatusLabel1.Text = " " & (i / NoBytesToDownload).ToString("F0", System.Globalization.CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            ' Request frame: byte 0 is the read command 101, bytes 1 and 2 the address from
            ' CalcMemLocation, bytes 3 to 18 the filler 254 and byte 19 the CalcChecksum result.
            ByteString(0) = 101
            MemLocationArray = fVXSerial.CalcMemLocation(CurrentMemLocation, MemLocationNo)
            ByteString(1) = MemLocationArray.Item(0)
            ByteString(2) = MemLocationArray.Item(1)
            For MemLocation = 3 To 18
                ByteString(MemLocation) = 254
            Next MemLocation
            Checksum = fVXSerial.CalcChecksum(ByteString)
            ByteString(19) = Checksum

            ' Outer retry loop: each pass sends the request up to twice and accepts the reply only
            ' if its first byte echoes 101. TryCtr counts rejected replies; after the sixth
            ' (TryCtr = 6) the block is abandoned.
            Do
                If TryCtr > 5 Then
                    CorectAnswerReceived = False
                    GoTo 1001
                End If
                ' Two send attempts per pass; a reply that does not reach 20 bytes in time costs a
                ' 2 s pause and a flushed input buffer before the second attempt.
                SendCtr = 2
                Do While SendCtr > 0
                    CorectAnswerReceived = fVXSerial.SendString(ByteString)
                    ' The wait below ends when SerialTimeout is zero or the 20-byte reply is
                    ' buffered; DoEvents keeps the form processing messages while it polls.
                    fVXSerial.SerialTimeout = 5
                    serialTimer.Enabled = True
                    Try
                        Do While fVXSerial.SerialTimeout > 0 And VXSerialPort.BytesToRead < 20
                            My.Application.DoEvents()
                        Loop
                    Catch ex As Exception
                        ' A port failure while polling ends the send attempts at once and the
                        ' block is treated as failed.
                        CorectAnswerReceived = False
                        SendCtr = 0
                    End Try
                    serialTimer.Enabled = False
                    ' A timeout leaves CorectAnswerReceived False, and if both attempts time out
                    ' the loop ends with SendCtr at zero and the block fails. A reply that arrives
                    ' in time ends the loop keeping the flag returned by SendString.
                    If fVXSerial.SerialTimeout = 0 Then
                        CorectAnswerReceived = False

                        If SendCtr > 0 Then
                            Thread.Sleep(2000)
                            SendCtr = SendCtr - 1
                            VXSerialPort.DiscardInBuffer()
                        End If
                    Else
                        SendCtr = 0
                    End If
                Loop

                serialTimer.Enabled = False
                ' Fails the block without using the outer retries: False here means both sends
                ' timed out, the port failed, or SendString returned False.
                If CorectAnswerReceived = False Then
                    GoTo 1001
                End If
                ' Everything buffered is moved into the receive record; the flag from AddSerialRec
                ' is not consulted afterwards, only byte 0 decides acceptance.
                fVXSerial.ClearSerialRec()

                If VXSerialPort.BytesToRead > 0 Then
                    CorectAnswerReceived = False
                    Do While VXSerialPort.BytesToRead > 0
                        CorectAnswerReceived = fVXSerial.AddSerialRec(VXSerialPort.ReadByte)
                    Loop
                End If

                ' Any other first byte counts as one retry and the whole request is sent again.
                If fVXSerial.GetSerialRec(0) = 101 Then
                    Exit Do
                End If
                TryCtr = TryCtr + 1
            Loop
            ' Reset so each block gets its own six retries.
            TryCtr = 0

            ' CurrentMemLocation selects how data bytes 1 to 16 are decoded and which list line
            ' they go to; a GetSerialRec value of 9999 is skipped in every case, and each stored
            ' value is right-padded with spaces to 98 characters.
            Select Case CurrentMemLocation
                Case 500, 4000
                    For j = 1 To 8
                        k = fVXSerial.GetSerialRec(j)
                        If k <> 9999 Then
                            ' On the 500 range byte 1 is stored multiplied by 20 and zero-padded
                            ' when the result has two digits, e.g. k = 3 gives "60" then "060"; k
                            ' = 0 stays "0" and k = 5 or more already has three or more digits.
                            If j = 1 And CurrentMemLocation = 500 Then
                                PhoneNumber = (k * 20).ToString
                                If PhoneNumber.Length = 2 Then
                                    PhoneNumber = "0" & PhoneNumber
                                End If
                            Else
                                ' On VX2 bytes 4 and 5 are stored less &H30, the code of the
                                ' character 0, so a digit character becomes its number, e.g. &H37
                                ' becomes 7.
                                If (j = 4 Or j = 5) And CurrentMemLocation = 4000 Then
                                    PhoneNumber = (k - &H30).ToString
                                Else
                                    PhoneNumber = k.ToString
                                End If

                            End If

                            PhoneNumber = PhoneNumber & Space(98 - PhoneNumber.Length)
                            fVXDatFiles.UpdateListLine(PhoneNumber, j - 1)
                        End If
                    Next j

                    For j = 9 To 10
                        k = fVXSerial.GetSerialRec(j)
                        If k <> 9999 Then
                            ' Byte 10 is stored as a character, with zero replaced by &H30 so it
                            ' reads as the character 0; byte 9 is stored as its decimal number
                            ' through the implicit Integer-to-String conversion.
                            If j = 10 Then
                                If k = 0 Then
                                    k = &H30
                                End If
                                PhoneNumber = ChrW(k)
                            Else
                                PhoneNumber = k
                            End If
                            PhoneNumber = PhoneNumber & Space(98 - PhoneNumber.Length)
                            fVXDatFiles.UpdateListLine(PhoneNumber, j + 3)
                        End If
                    Next j

                    For j = 11 To 16
                        k = fVXSerial.GetSerialRec(j)
                        If k <> 9999 Then
                            If j = 16 Then
                                ' Byte 16 is stored less &H31, so the character 1 becomes 0, 2
                                ' becomes 1 and so on.
                                PhoneNumber = k - &H31
                            Else
                                PhoneNumber = k
                            End If
                            PhoneNumber = PhoneNumber & Space(98 - PhoneNumber.Length)
                            fVXDatFiles.UpdateListLine(PhoneNumber, j + 13)
                        End If
                    Next j
                    ' Cleared so the next block, 501 or 4001, starts its text from empty.
                    PhoneNumber = ""


                Case 501, 502, 4001, 4002
                    For j = 1 To 16
                        k = fVXSerial.GetSerialRec(j)
                        If k <> 9999 AndAlso k <> 255 Then
                            PhoneNumber = PhoneNumber & ChrW(k)
                        End If
                    Next j
                    If CurrentMemLocation = 502 Or CurrentMemLocation = 4002 Then
                        PhoneNumber = PhoneNumber & Space(98 - PhoneNumber.Length)
                        fVXDatFiles.UpdateListLine(PhoneNumber, 9)
                        PhoneNumber = ""
                    End If


                Case 503
                    For j = 4 To 1 Step -1
                        k = fVXSerial.GetSerialRec(j)
                        If k <> 9999 Then
                            PhoneNumber = PhoneNumber & k
                        End If
                    Next j
                    PhoneNumber = PhoneNumber & Space(98 - PhoneNumber.Length)
                    fVXDatFiles.UpdateListLine(PhoneNumber, 8)
                    PhoneNumber = ""

                Case 4003
                    For j = 4 To 1 Step -1
                        k = fVXSerial.GetSerialRec(j)
                        If k <> 9999 Then
                            PhoneNumber = PhoneNumber & ChrW(k)
                        End If
                    Next j
                    PhoneNumber = PhoneNumber & Space(98 - PhoneNumber.Length)
                    fVXDatFiles.UpdateListLine(PhoneNumber, 8)
                    PhoneNumber = ""


                Case 504, 4004
                    For j = 1 To 16
                        k = fVXSerial.GetSerialRec(j)
                        If k <> 9999 Then
                            If k <> 255 Then
                                PhoneNumber = PhoneNumber & ChrW(k)
                            Else
                                j = 16
                            End If
                        End If
                    Next j
                    PhoneNumber = PhoneNumber & Space(98 - PhoneNumber.Length)
                    fVXDatFiles.UpdateListLine(PhoneNumber, 10)
                    PhoneNumber = ""

                Case 505
                    tempString.Clear()
                    MemLocationArray.Clear()
                    PhoneNumber = ""
                    MemLocationArray.Add(101)
                    For j = 1 To 16
                        k = fVXSerial.GetSerialRec(j)
                        If k <> 9999 Then
                            MemLocationArray.Add(k)
                        End If
                    Next j
                    PhoneNumber = fVXSerial.DecryptTeleNo(MemLocationArray)
                    PhoneNumber = PhoneNumber & Space(98 - PhoneNumber.Length)
                    fVXDatFiles.UpdateListLine(PhoneNumber, 11)
                    PhoneNumber = ""


                Case 506
                    For j = 1 To 8
                        k = fVXSerial.GetSerialRec(j)
                        If k <> 9999 Then
                            If k <> 255 Then
                                PhoneNumber = PhoneNumber & ChrW(k)
                            Else
                                j = 8
                            End If
                        End If
                    Next j
                    PhoneNumber = PhoneNumber & Space(98 - PhoneNumber.Length)
                    fVXDatFiles.UpdateListLine(PhoneNumber, 15)
                    PhoneNumber = ""

                Case 4005 To 4014
                    For j = 1 To 8
                        k = fVXSerial.GetSerialRec(j)
                        If k <> 9999 Then
                            If k <> 255 Then
                                PhoneNumber = PhoneNumber & ChrW(k)
                            Else
                                j = 8
                            End If
                        End If
                    Next j
                    k = CurrentMemLocation - 3991

                    PhoneNumber = PhoneNumber & Space(98 - PhoneNumber.Length)
                    fVXDatFiles.UpdateListLine(PhoneNumber, k)
                    PhoneNumber = ""

                Case 4015
                    For j = 1 To 16
                        k = fVXSerial.GetSerialRec(j)
                        If k <> 9999 Then
                            If k <> 255 Then
                                PhoneNumber = PhoneNumber & ChrW(k)
                            End If
                        End If
                    Next j
                    PhoneNumber = ""

                Case 4016
                    For j = 1 To 16
                        k = fVXSerial.GetSerialRec(j)
                        If k <> 9999 Then
                            If k <= 123 Then
                                PhoneNumber = PhoneNumber & ChrW(k)
                            End If
                        End If
                    Next j
                    PhoneNumber = PhoneNumber & Space(98 - PhoneNumber.Length)
                    fVXDatFiles.UpdateListLine(PhoneNumber, 30)
                    PhoneNumber = ""

                Case 4017
                    For j = 1 To 16
                        k = fVXSerial.GetSerialRec(j)
                        If k <> 9999 Then
                            If k <= 123 Then
                                PhoneNumber = PhoneNumber & ChrW(k)
                            End If
                        End If
                    Next j
                    PhoneNumber = PhoneNumber & Space(98 - PhoneNumber.Length)
                    fVXDatFiles.UpdateListLine(PhoneNumber, 31)
                    PhoneNumber = ""


            End Select
            CurrentMemLocation = CurrentMemLocation + 1
            ' Continue For skips the failure block under label 1001, which is reached only through
            ' the GoTo statements in the retry loop.
            Continue For
1001:
            ' Failure path: clears the progress display and leaves; lines written by earlier
            ' blocks keep their new values.
            MsgBox(RM.GetString("UnableToDownload", culture))
            ToolStripProgressBar1.Value = 0
            fVXSerial.InfoStatus = ""
            ToolStripStatusLabel1.Text = ""
            updateView()
            Exit Sub
        Next i

        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()
    End Sub

    Private Sub DownloadCallSettings()
        Dim BytesToStringLenght As Integer
        Dim TryCtr As Integer
        Dim ByteString(19) As Byte
        Dim PhoneNumber As String = ""
        Dim CorectAnswerReceived As Boolean = False
        Dim CurrentLine As Integer = 50
        Dim MemLocationNo, MemLocation As Integer

        Dim Checksum As Byte
        Dim MemLocationArray As New List(Of Byte)
        ' Alternates after every block and selects which 32-column half of the current line is
        ' replaced.
        Dim HiByte As Boolean = False

        MemLocationNo = 16

        TryCtr = 0
        ReDim ByteString(19)
        MemLocationArray = New List(Of Byte)

        ToolStripProgressBar1.Maximum = 100

        fVXSerial.InfoStatus = RM.GetString("DownloadingCalls", culture)
        updateView()
        Try
            VXSerialPort.DiscardInBuffer()
        Catch ex As Exception
            fVXSerial.OnlineStatus = False
            updateView()
            MessageBox.Show(RM.GetString("GoOnline", culture))
            Exit Sub
        End Try
        For CurrentMemLocation = 0 To 99
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            ' The "/" operator turns the Integer into a Double for the "F0" format; the block
            ' number is itself the percent, 0 to 99.
            ToolStripStatusLabel1.Text = " " & (CurrentMemLocation / 1).ToString("F0", System.Globalization.CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()
            ByteString(0) = 101
            MemLocationArray = fVXSerial.CalcMemLocation(CurrentMemLocation, MemLocationNo)
            ByteString(1) = MemLocationArray.Item(0)
            ByteString(2) = MemLocationArray.Item(1)
            For MemLocation = 3 To 18
                ByteString(MemLocation) = 254
            Next MemLocation
            Checksum = fVXSerial.CalcChecksum(ByteString)
            ByteString(19) = Checksum
            ' Here TryCtr counts send attempts: SendString is tried up to twice, with a 2 s pause
            ' after a False result.
            TryCtr = 2
            Do While TryCtr > 0
                CorectAnswerReceived = fVXSerial.SendString(ByteString)
                If CorectAnswerReceived = False Then
                    If TryCtr > 0 Then
                        Thread.Sleep(2000)
                        TryCtr = TryCtr - 1
                    End If
                Else
                    TryCtr = 0
                End If
            Loop

            ' The full 20-byte reply is awaited for up to SerialTimeout ticks, and a reply that
            ' does not arrive in time stops the download.
            If CorectAnswerReceived = True Then
                fVXSerial.SerialTimeout = 5
                serialTimer.Enabled = True
                Do While fVXSerial.SerialTimeout > 0 And VXSerialPort.BytesToRead < 20
                    My.Application.DoEvents()
                Loop
                serialTimer.Enabled = False
                CorectAnswerReceived = (VXSerialPort.BytesToRead >= 20)
            End If

            If CorectAnswerReceived = True Then
                ' A 50 ms pause follows the wait for the reply.
                Thread.Sleep(50)
                ' The buffered reply is moved into the receive record; the text GetTeleAsString
                ' then returns is what goes into the line.
                fVXSerial.ClearSerialRec()

                If VXSerialPort.BytesToRead > 0 Then
                    CorectAnswerReceived = False

                    Do While VXSerialPort.BytesToRead > 0
                        CorectAnswerReceived = fVXSerial.AddSerialRec(VXSerialPort.ReadByte)
                    Loop
                End If

                ' Padding is 32 minus the text length, capped so Space never gets a negative
                ' count: a 20-character text gets 12 spaces, a 40-character text gets none and is
                ' inserted whole.
                BytesToStringLenght = fVXSerial.GetTeleAsString.Count
                If BytesToStringLenght > 32 Then
                    BytesToStringLenght = 32
                End If
                ' Splice: keep columns 0 to 3 (even block) or 0 to 35 (odd block), insert the
                ' 32-column field, then keep everything from column 36 or 68 to the end.
                If HiByte = False Then
                    PhoneNumber = fVXDatFiles.GetSubString(CurrentLine, 0, 4) & fVXSerial.GetTeleAsString & Space(32 - BytesToStringLenght) & fVXDatFiles.GetSubStringToEnd(CurrentLine, 36)
                Else
                    PhoneNumber = fVXDatFiles.GetSubString(CurrentLine, 0, 36) & fVXSerial.GetTeleAsString & Space(32 - BytesToStringLenght) & fVXDatFiles.GetSubStringToEnd(CurrentLine, 68)
                End If
                fVXDatFiles.UpdateListLine(PhoneNumber, CurrentLine)
            Else
                ' An unsent request or a reply under 20 bytes aborts the whole download; lines
                ' written for earlier blocks stay.
                MsgBox(RM.GetString("UnableToDownload", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Exit Sub
            End If

            ' The line advances only after the odd block, so each line receives two blocks.
            If HiByte = True Then
                CurrentLine = CurrentLine + 1
            End If
            HiByte = Not (HiByte)

        Next CurrentMemLocation

        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()
    End Sub

    Private Sub DownloadCallSettingsDigitalALL()
        Dim BytesToStringLenght As Integer
        Dim ByteString(19) As Byte
        Dim PhoneNumber As String = ""
        Dim CorectAnswerReceived As Boolean = False
        Dim CurrentLine As Integer = 50
        Dim MemLocation As Integer

        Dim Checksum As Byte
        Dim MemLocationArray As New List(Of Byte)
        Dim FirstBytePerCall As New List(Of Byte)

        ReDim ByteString(19)
        MemLocationArray = New List(Of Byte)
        FirstBytePerCall = New List(Of Byte)

        ToolStripProgressBar1.Maximum = 1000
        Dim Read80Bytes As Boolean = False

        fVXSerial.InfoStatus = RM.GetString("DownloadingAPT", culture)
        updateView()
        Try
            VXSerialPort.DiscardInBuffer()
        Catch ex As Exception
            fVXSerial.OnlineStatus = False
            updateView()
            MessageBox.Show(RM.GetString("GoOnline", culture))
            Exit Sub
        End Try

        Read80Bytes = False

        ' This frame carries no address: byte 0 is 82, bytes 1 to 18 are 254 and byte 19 the
        ' checksum.
        ByteString(0) = 82
        For MemLocation = 1 To 18
            ByteString(MemLocation) = 254
        Next MemLocation
        Checksum = fVXSerial.CalcChecksum(ByteString)
        ByteString(19) = Checksum

        CorectAnswerReceived = False
        Read80Bytes = False
        ' SendTries is handed both flags and the frame; the download proceeds only when both flags
        ' are True afterwards.
        SendTries(CorectAnswerReceived, Read80Bytes, ByteString)

        If CorectAnswerReceived = False Or Read80Bytes = False Then
            MessageBox.Show(RM.GetString("PanelNoResponse", culture))
            Exit Sub
        End If

        ' The buffer is flushed and the code waits 200 ms, so the first record is counted only
        ' from bytes that are still to arrive.
        VXSerialPort.DiscardInBuffer()
        serialTimer.Enabled = False

        Thread.Sleep(200)
        For i = 0 To 999
            ' Percent is i / 10, so the last record shows 99.9 rounded to 100.
            ToolStripStatusLabel1.Text = " " & (i / 10).ToString("F0", System.Globalization.CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()

            ' A record must be fully buffered (80 bytes) before SerialTimeout, set to 3, runs out,
            ' otherwise the download stops with DownlaodError.
            fVXSerial.SerialTimeout = 3
            serialTimer.Enabled = True

            Do While fVXSerial.SerialTimeout > 0 And VXSerialPort.BytesToRead < 80
                My.Application.DoEvents()
            Loop
            serialTimer.Enabled = False

            If VXSerialPort.BytesToRead < 80 Then
                MsgBox(RM.GetString("DownlaodError", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Exit Sub
            End If

            ' Frame j is loaded into the receive record and must pass CheckChecksum, or the
            ' download stops with DownloadError1; j decides which columns of line CurrentLine + i
            ' change.
            For j = 0 To 3
                fVXSerial.ClearSerialRec()
                CorectAnswerReceived = False
                For c = 1 To 20
                    CorectAnswerReceived = fVXSerial.AddSerialRec(VXSerialPort.ReadByte)
                Next c
                CorectAnswerReceived = fVXSerial.CheckChecksum()
                If CorectAnswerReceived = False Then
                    MsgBox(RM.GetString("DownloadError1", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = ""
                    updateView()
                    Exit Sub
                End If


                ' This length is not capped: a text longer than 32 characters makes Space throw,
                ' which the empty Catch below absorbs, leaving that line as it was while the
                ' download continues.
                BytesToStringLenght = fVXSerial.GetTeleAsString.Count

                Try
                    ' Frames 0 and 1 fill columns 4 to 35 and 36 to 67, the same halves
                    ' DownloadCallSettings uses.
                    If j = 0 Then
                        PhoneNumber = fVXDatFiles.GetSubString(CurrentLine + i, 0, 4) & fVXSerial.GetTeleAsString & Space(32 - BytesToStringLenght) & fVXDatFiles.GetSubStringToEnd(CurrentLine + i, 36)
                    ElseIf j = 1 Then
                        PhoneNumber = fVXDatFiles.GetSubString(CurrentLine + i, 0, 36) & fVXSerial.GetTeleAsString & Space(32 - BytesToStringLenght) & fVXDatFiles.GetSubStringToEnd(CurrentLine + i, 68)
                    ElseIf j = 2 Then
                        ' Frame 2 comes from ReceivedBytes: bytes 0 to 6 become 6 columns at 68 to
                        ' 73, columns 74 to 89 are kept, bytes 6 to 12 become 6 columns at 90 to
                        ' 95 (byte 6 is in both lists), then one character each for bytes 13 and
                        ' 14, ending at column 97.
                        FirstBytePerCall = fVXSerial.ReceivedBytes
                        MemLocationArray.Clear()
                        For k = 0 To 6
                            MemLocationArray.Add(FirstBytePerCall.Item(k))
                        Next k
                        PhoneNumber = fVXDatFiles.GetSubString(CurrentLine + i, 0, 68) & fVXSerial.BytesToString(MemLocationArray, 6) & Space(6 - fVXSerial.BytesToString(MemLocationArray, 6).Count)
                        MemLocationArray.Clear()
                        For k = 6 To 12
                            MemLocationArray.Add(FirstBytePerCall.Item(k))
                        Next k
                        PhoneNumber = PhoneNumber & fVXDatFiles.GetSubString(CurrentLine + i, 74, 16) & fVXSerial.BytesToString(MemLocationArray, 6) & Space(6 - fVXSerial.BytesToString(MemLocationArray, 6).Count)

                        ' Byte 13 equal to 49, the character 1, writes "1"; any other value writes
                        ' "2".
                        If (FirstBytePerCall.Item(13)) = 49 Then
                            PhoneNumber = PhoneNumber & "1"
                        Else
                            PhoneNumber = PhoneNumber & "2"
                        End If
                        ' Byte 14 is kept only when it is a digit character (48 to 57); otherwise
                        ' "0" is written, e.g. 53 gives "5" and 65 gives "0".
                        If FirstBytePerCall.Item(14) >= 48 AndAlso (FirstBytePerCall.Item(14) - 48) <= 9 Then
                            PhoneNumber = PhoneNumber & ChrW(FirstBytePerCall.Item(14))
                        Else
                            PhoneNumber = PhoneNumber & "0"
                        End If

                    ElseIf j = 3 Then
                        FirstBytePerCall = fVXSerial.ReceivedBytes
                        ' Frame 3 fills columns 74 to 89, the span frame 2 kept, with up to 16
                        ' characters and leaves column 90 onward as frame 2 wrote it.
                        PhoneNumber = fVXDatFiles.GetSubString(CurrentLine + i, 0, 74) & fVXSerial.BytesToString(FirstBytePerCall, 16) & Space(16 - fVXSerial.BytesToString(FirstBytePerCall, 16).Count) & fVXDatFiles.GetSubStringToEnd(CurrentLine + i, 90)
                    End If
                    fVXDatFiles.UpdateListLine(PhoneNumber, CurrentLine + i)
                Catch ex As Exception

                End Try


            Next j
            ' One bar step per record, matching the maximum of 1000.
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

        Next i

        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()
    End Sub

    ''' <summary>
    ''' Reads 250 blocks at addresses 200 to 449 and places one per line from 550 to 799, each in
    ''' columns 4 to 35; every block is sent once, so the first unsent request or short reply aborts
    ''' the download.
    ''' </summary>
    Private Sub DownloadDialToOpen()
        Dim BytesToStringLenght As Integer
        Dim ByteString(19) As Byte
        Dim PhoneNumber As String = ""
        Dim CorectAnswerReceived As Boolean = False
        Dim CurrentLine As Integer = 550
        Dim MemLocationNo, MemLocation As Integer

        Dim Checksum As Byte
        Dim MemLocationArray As New List(Of Byte)

        MemLocationNo = 16

        ReDim ByteString(19)
        MemLocationArray = New List(Of Byte)

        ToolStripProgressBar1.Maximum = 250

        fVXSerial.InfoStatus = RM.GetString("DownloadingDTO", culture)
        updateView()
        Try
            VXSerialPort.DiscardInBuffer()
        Catch ex As Exception
            fVXSerial.OnlineStatus = False
            updateView()
            MessageBox.Show(RM.GetString("GoOnline", culture))
            Exit Sub
        End Try

        For CurrentMemLocation = 200 To 449
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            ' Maps 250 blocks onto 0 to 99.6%, e.g. address 325 gives 125 / 2.5 = 50%.
            ToolStripStatusLabel1.Text = " " & ((CurrentMemLocation - 200) / 2.5).ToString("F0", System.Globalization.CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()
            ByteString(0) = 101
            MemLocationArray = fVXSerial.CalcMemLocation(CurrentMemLocation, MemLocationNo)
            ByteString(1) = MemLocationArray.Item(0)
            ByteString(2) = MemLocationArray.Item(1)
            For MemLocation = 3 To 18
                ByteString(MemLocation) = 254
            Next MemLocation
            Checksum = fVXSerial.CalcChecksum(ByteString)
            ByteString(19) = Checksum

            CorectAnswerReceived = fVXSerial.SendString(ByteString)

            ' The full 20-byte reply is awaited for up to SerialTimeout ticks, and a reply that
            ' does not arrive in time stops the download.
            If CorectAnswerReceived = True Then
                fVXSerial.SerialTimeout = 5
                serialTimer.Enabled = True
                Do While fVXSerial.SerialTimeout > 0 And VXSerialPort.BytesToRead < 20
                    My.Application.DoEvents()
                Loop
                serialTimer.Enabled = False
                CorectAnswerReceived = (VXSerialPort.BytesToRead >= 20)
            End If

            If CorectAnswerReceived = True Then
                ' A 50 ms pause, as in DownloadCallSettings, before the buffered bytes are moved
                ' into the receive record.
                Thread.Sleep(50)
                fVXSerial.ClearSerialRec()
                If VXSerialPort.BytesToRead > 0 Then
                    CorectAnswerReceived = False

                    Do While VXSerialPort.BytesToRead > 0
                        CorectAnswerReceived = fVXSerial.AddSerialRec(VXSerialPort.ReadByte)
                    Loop
                End If

                ' No 32-character cap here: a longer text makes Space throw, which the Catch
                ' reports as DownloadError before ending the download.
                BytesToStringLenght = fVXSerial.GetTeleAsString.Count
                Try
                    PhoneNumber = fVXDatFiles.GetSubString(CurrentLine, 0, 4) & fVXSerial.GetTeleAsString & Space(32 - BytesToStringLenght) & fVXDatFiles.GetSubStringToEnd(CurrentLine, 36)
                    fVXDatFiles.UpdateListLine(PhoneNumber, CurrentLine)
                Catch ex As Exception
                    MsgBox(RM.GetString("DownloadError", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = " "
                    updateView()
                    Exit Sub
                End Try

            Else
                MsgBox(RM.GetString("UnableToDownload", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Exit Sub
            End If

            CurrentLine = CurrentLine + 1

        Next CurrentMemLocation

        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()
    End Sub

End Class
