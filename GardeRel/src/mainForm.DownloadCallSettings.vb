' Downloads call-related settings from a connected panel over the serial port, one 20-byte record
' at a time, and hands each checked record to fDataRdWr, which stores it in fVXDatFiles. Each
' routine follows the same sequence: build a request, send it through fVXSerial, then collect the
' reply with ClearSerialRec and AddSerialRec until ReceivedBytes holds 20 bytes. The reply must
' then pass CheckChecksum before any Update_received_* call sees it. The routines also share the
' status strip, whose progress bar and percentage label are advanced per record and reset to empty
' on every exit path. Option Compare Text makes the DeviceType string tests case-insensitive.
Option Compare Text
Imports System.Threading
Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

#Region "Variable Declarations"

#End Region

#Region "Download call data routines"
    ''' <summary>
    ''' Reads 200 records at addresses 0 to 199 and pairs them so that each pair of records maps to
    ''' one button slot. Any send failure, short reply or bad checksum stops the whole download at
    ''' that record, with a message. Records already stored stay stored.
    ''' </summary>
    Private Sub DownloadCallSettings()
        ' TD is passed unchanged to every CalcMemLocation call in this method.
        Dim TD As Integer = 16
        Dim SendBytes(0 To 19) As Byte
        Dim DB0L As List(Of Byte) = New List(Of Byte)
        Dim ChkSumCalc As Byte
        Dim i As Integer
        Dim temp_ok As Boolean = False
        ' FSRec is the slot number handed to the update routine; it starts at 50 and advances once
        ' per pair of records.
        Dim FSRec As Integer = 50
        ' IsDB0 flips after every record, so records with an even rr are passed with False and
        ' records with an odd rr with True.
        Dim IsDB0 As Boolean = False
        Dim CheckSumOK As Boolean
        Dim DB0Sw As Stopwatch = New Stopwatch()
        ' Stopwatch.Frequency is ticks per second, so Frequency * 0.001 is ticks per millisecond,
        ' and times 3000 gives a 3-second reply window in ticks.
        Dim ResponseTimer As Double = (Stopwatch.Frequency * 0.001) * (3000)

        ' Maximum matches the 200 loop passes. The bar is incremented without first being set to
        ' 0, so it relies on every earlier exit path having reset Value to 0.
        ToolStripProgressBar1.Maximum = 200
        fVXSerial.InfoStatus = RM.GetString("DownloadingCalls", culture)
        updateView()
        ' Clear receive buffer
        Try
            ' DiscardInBuffer throws when the port is not open, so a failure here is treated as
            ' being offline and nothing is sent.
            VXSerialPort.DiscardInBuffer()
        Catch ex As Exception
            fVXSerial.OnlineStatus = False
            updateView()
            MessageBox.Show(RM.GetString("GoOnline", culture))
            Return
        End Try

        'Send serial command to receive MEM data
        For rr = 0 To 199
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            ' rr / 2 turns the 0 to 199 record index into a rough percentage, for example rr = 100
            ' shows 50%.
            ToolStripStatusLabel1.Text = " " & (CStr((rr / 2).ToString("F0", System.Globalization.CultureInfo.InvariantCulture))) & "%"
            StatusStrip1.Refresh()

            'Send SendBytes array for DB0  
            SendBytes(0) = &H65
            ' CalcMemLocation turns the record index into the two address bytes placed at
            ' positions 1 and 2 of the request; bytes 3 to 18 are filler and byte 19 carries the
            ' checksum.
            DB0L = fVXSerial.CalcMemLocation(CInt(rr), TD)
            SendBytes(1) = DB0L(0)
            SendBytes(2) = DB0L(1)
            For z = 3 To 18
                SendBytes(z) = &HFE
            Next
            ChkSumCalc = fVXSerial.CalcChecksum(SendBytes)
            SendBytes(19) = ChkSumCalc

            ' Up to two send attempts. After a failed attempt it waits 2 seconds and empties the
            ' input buffer so stale bytes are not read as the reply. When both attempts fail, i
            ' reaches 0 with temp_ok still False.
            i = 2
            While i > 0
                temp_ok = fVXSerial.SendString(SendBytes)
                If temp_ok = False Then
                    If i > 0 Then
                        Thread.Sleep(2000)
                        VXSerialPort.DiscardInBuffer()
                        i = i - 1
                    End If
                Else
                    i = 0 'OK, so we can exit the loop                  
                End If
            End While

            If temp_ok = True Then
                ' The receive buffer must be emptied before collecting, because the wait below
                ' counts ReceivedBytes up to 20.
                fVXSerial.ClearSerialRec()
                temp_ok = False
                ResponseTimer = (Stopwatch.Frequency * 0.001) * (3000)
                DB0Sw.Restart()
                ' Busy-polls the port one byte at a time until a full 20-byte record has arrived
                ' or 3 seconds have passed, whichever comes first.
                While (fVXSerial.ReceivedBytes.Count < 20) And (DB0Sw.ElapsedTicks < ResponseTimer)
                    If VXSerialPort.BytesToRead > 0 Then
                        temp_ok = fVXSerial.AddSerialRec(CByte(VXSerialPort.ReadByte))
                    End If
                End While
                DB0Sw.Stop()

                ' Fewer than 20 bytes means the window ran out; this and the checksum failure
                ' below show the same DownloadError1 message.
                If fVXSerial.ReceivedBytes.Count < 20 Then
                    MsgBox(RM.GetString("DownloadError1", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = ""
                    updateView()
                    Exit Sub
                End If
                CheckSumOK = fVXSerial.CheckChecksum()
                If CheckSumOK = False Then
                    MsgBox(RM.GetString("DownloadError1", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = ""
                    updateView()
                    Exit Sub
                End If
                'Only update data structure if checksum OK
                fDataRdWr.Update_received_4810_150_Buttons_Location(fVXSerial, fVXDatFiles, CInt(FSRec), CInt(rr), CBool(IsDB0))
            Else
                MsgBox(RM.GetString("UnableToDownload", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Exit Sub
            End If
            ' Trace: rr 0 and 1 use slot 50, rr 2 and 3 use slot 51, and so on up to rr 98 and 99
            ' using slot 99. After rr = 99 the slot resets to 50, so rr 100 to 199 fill slots 50
            ' to 99 a second time as the second set.
            If IsDB0 = True Then
                If rr = 99 Then
                    FSRec = 50 'First Set of buttons
                Else
                    FSRec = FSRec + 1 'Second Set of buttons
                End If
            End If
            IsDB0 = Not IsDB0

        Next

        ' Clears the progress bar and status text after a full download, leaving the same state as
        ' the error exits.
        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()
    End Sub

    ''' <summary>
    ''' Downloads in three phases within one progress run: 200 button records at addresses 0 to 199,
    ''' then 10 records at addresses 2234 to 2243, then one record at address 1724. Each phase uses
    ''' the same send, retry, 3-second wait and checksum steps as DownloadCallSettings, and any
    ''' failure ends the whole method.
    ''' </summary>
    Private Sub DownloadCallSettingsResolute()

        Dim TD As Integer = 16
        Dim SendBytes(0 To 19) As Byte
        Dim DB0L As List(Of Byte) = New List(Of Byte)
        Dim ChkSumCalc As Byte
        Dim i As Integer
        Dim temp_ok As Boolean = False
        Dim FSRec As Integer = 50
        Dim CheckSumOK As Boolean
        Dim DB0Sw As Stopwatch = New Stopwatch()
        Dim ResponseTimer As Double = (Stopwatch.Frequency * 0.001) * (3000)

        ' 211 = 200 + 10 + 1, one bar step per record across all three phases.
        ToolStripProgressBar1.Maximum = 211
        fVXSerial.InfoStatus = RM.GetString("DownloadingCalls", culture)
        updateView()
        ' Clear receive buffer
        Try
            VXSerialPort.DiscardInBuffer()
        Catch ex As Exception
            fVXSerial.OnlineStatus = False
            updateView()
            MessageBox.Show(RM.GetString("GoOnline", culture))
            Return
        End Try

        'Send serial command to receive MEM data
        For rr = 0 To 199
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            ' Dividing by 2.11 scales the 211 steps to about 100%, for example rr = 199 shows 94%.
            ToolStripStatusLabel1.Text = " " & (CStr((rr / 2.11).ToString("F0", System.Globalization.CultureInfo.InvariantCulture))) & "%"
            StatusStrip1.Refresh()

            'Send SendBytes array for DB0  
            SendBytes(0) = &H65
            DB0L = fVXSerial.CalcMemLocation(CInt(rr), TD)
            SendBytes(1) = DB0L(0)
            SendBytes(2) = DB0L(1)
            For z = 3 To 18
                SendBytes(z) = &HFE
            Next
            ChkSumCalc = fVXSerial.CalcChecksum(SendBytes)
            SendBytes(19) = ChkSumCalc

            i = 2
            While i > 0
                temp_ok = fVXSerial.SendString(SendBytes)
                If temp_ok = False Then
                    If i > 0 Then
                        Thread.Sleep(2000)
                        VXSerialPort.DiscardInBuffer()
                        i = i - 1
                    End If
                Else
                    i = 0 'OK, so we can exit the loop                  
                End If
            End While

            If temp_ok = True Then
                fVXSerial.ClearSerialRec()
                temp_ok = False
                ResponseTimer = (Stopwatch.Frequency * 0.001) * (3000)
                DB0Sw.Restart()
                While (fVXSerial.ReceivedBytes.Count < 20) And (DB0Sw.ElapsedTicks < ResponseTimer)
                    If VXSerialPort.BytesToRead > 0 Then
                        temp_ok = fVXSerial.AddSerialRec(CByte(VXSerialPort.ReadByte))
                    End If
                End While
                DB0Sw.Stop()

                If fVXSerial.ReceivedBytes.Count < 20 Then
                    MsgBox(RM.GetString("DownloadError1", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = ""
                    updateView()
                    Exit Sub
                End If
                CheckSumOK = fVXSerial.CheckChecksum()
                If CheckSumOK = False Then
                    MsgBox(RM.GetString("DownloadError1", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = ""
                    updateView()
                    Exit Sub
                End If
                'Only update data structure if checksum OK
                fDataRdWr.Update_received_Resolute_Buttons_Location(fVXSerial, fVXDatFiles, CInt(FSRec), CInt(rr))
            Else
                MsgBox(RM.GetString("UnableToDownload", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Exit Sub
            End If
            ' The slot advances after every tenth record: rr 0 to 9 use slot 50, rr 10 to 19 use
            ' slot 51, and rr 190 to 199 use slot 69.
            If ((rr + 1) Mod 10) = 0 Then FSRec = FSRec + 1
        Next

        ' The second phase restarts the slot numbering at 50, one slot per record, so addresses
        ' 2234 to 2243 map to slots 50 to 59.
        FSRec = 50
        For rr = 0 To 9
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            ' 94.7867298578199 is 200 / 2.11, so this phase continues the percentage where the
            ' first phase stopped, for example rr = 9 gives about 99.05, shown as 99%.
            ToolStripStatusLabel1.Text = " " & (CStr((rr / 2.11 + 94.7867298578199).ToString("F0", System.Globalization.CultureInfo.InvariantCulture))) & "%"
            StatusStrip1.Refresh()

            'Send SendBytes array for DB0  
            SendBytes(0) = &H65
            ' Addresses are fixed rather than derived from rr alone: rr = 0 reads 2234 and rr = 9
            ' reads 2243.
            DB0L = fVXSerial.CalcMemLocation(2234 + rr, TD)
            SendBytes(1) = DB0L(0)
            SendBytes(2) = DB0L(1)
            For z = 3 To 18
                SendBytes(z) = &HFE
            Next
            ChkSumCalc = fVXSerial.CalcChecksum(SendBytes)
            SendBytes(19) = ChkSumCalc

            i = 2
            While i > 0
                temp_ok = fVXSerial.SendString(SendBytes)
                If temp_ok = False Then
                    If i > 0 Then
                        Thread.Sleep(2000)
                        VXSerialPort.DiscardInBuffer()
                        i = i - 1
                    End If
                Else
                    i = 0 'OK, so we can exit the loop                  
                End If
            End While

            If temp_ok = True Then
                fVXSerial.ClearSerialRec()
                temp_ok = False
                ResponseTimer = (Stopwatch.Frequency * 0.001) * (3000)
                DB0Sw.Restart()
                While (fVXSerial.ReceivedBytes.Count < 20) And (DB0Sw.ElapsedTicks < ResponseTimer)
                    If VXSerialPort.BytesToRead > 0 Then
                        temp_ok = fVXSerial.AddSerialRec(CByte(VXSerialPort.ReadByte))
                    End If
                End While
                DB0Sw.Stop()

                If fVXSerial.ReceivedBytes.Count < 20 Then
                    MsgBox(RM.GetString("DownloadError1", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = ""
                    updateView()
                    Exit Sub
                End If
                CheckSumOK = fVXSerial.CheckChecksum()
                If CheckSumOK = False Then
                    MsgBox(RM.GetString("DownloadError1", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = ""
                    updateView()
                    Exit Sub
                End If
                'Only update data structure if checksum OK
                fDataRdWr.Update_received_Resolute_ButtonActiveTimebands_Location(fVXSerial, fVXDatFiles, CInt(FSRec))
            Else
                MsgBox(RM.GetString("UnableToDownload", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Exit Sub
            End If

            FSRec = FSRec + 1 'Second Set of buttons
        Next

        ' The final single record is the 211th bar step; 99.5260663507109 is 210 / 2.11.
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        ToolStripStatusLabel1.Text = " " & (CStr((99.5260663507109).ToString("F0", System.Globalization.CultureInfo.InvariantCulture))) & "%"
        StatusStrip1.Refresh()

        'Send SendBytes array for DB0  
        SendBytes(0) = &H65
        ' One record at address 1724, read once with no loop, and stored through a routine that
        ' takes no slot or index.
        DB0L = fVXSerial.CalcMemLocation(1724, TD)
        SendBytes(1) = DB0L(0)
        SendBytes(2) = DB0L(1)
        For z = 3 To 18
            SendBytes(z) = &HFE
        Next
        ChkSumCalc = fVXSerial.CalcChecksum(SendBytes)
        SendBytes(19) = ChkSumCalc

        i = 2
        While i > 0
            temp_ok = fVXSerial.SendString(SendBytes)
            If temp_ok = False Then
                If i > 0 Then
                    Thread.Sleep(2000)
                    VXSerialPort.DiscardInBuffer()
                    i = i - 1
                End If
            Else
                i = 0 'OK, so we can exit the loop                  
            End If
        End While

        If temp_ok = True Then
            fVXSerial.ClearSerialRec()
            temp_ok = False
            ResponseTimer = (Stopwatch.Frequency * 0.001) * (3000)
            DB0Sw.Restart()
            While (fVXSerial.ReceivedBytes.Count < 20) And (DB0Sw.ElapsedTicks < ResponseTimer)
                If VXSerialPort.BytesToRead > 0 Then
                    temp_ok = fVXSerial.AddSerialRec(CByte(VXSerialPort.ReadByte))
                End If
            End While
            DB0Sw.Stop()

            If fVXSerial.ReceivedBytes.Count < 20 Then
                MsgBox(RM.GetString("DownloadError1", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Exit Sub
            End If
            CheckSumOK = fVXSerial.CheckChecksum()
            If CheckSumOK = False Then
                MsgBox(RM.GetString("DownloadError1", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Exit Sub
            End If
            'Only update data structure if checksum OK
            fDataRdWr.Update_received_Resolute_DND_DivertTo_All(fVXSerial, fVXDatFiles)
        Else
            MsgBox(RM.GetString("UnableToDownload", culture))
            ToolStripProgressBar1.Value = 0
            fVXSerial.InfoStatus = ""
            ToolStripStatusLabel1.Text = ""
            updateView()
            Exit Sub
        End If

        ' This reset is reached only when all 211 records were read and passed their checksum.
        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()
    End Sub

    ''' <summary>
    ''' Requests the data once with a single command and then only reads: the panel's reply is
    ''' consumed in blocks of several 20-byte records each. Every failure path, including
    ''' exceptions, sets DownloadAbort. Unlike the other routines it waits with DoEvents and
    ''' serialTimer instead of a Stopwatch.
    ''' </summary>
    Private Sub DownloadCallSettingsDigitalALL()
        Dim TD As Integer = 16
        Dim SendBytes(0 To 19) As Byte
        Dim DB0Y As Double
        Dim DB0L As List(Of Byte) = New List(Of Byte)
        Dim ChkSumCalc As Byte
        Dim i As Integer
        Dim temp_ok As Boolean = False
        Dim FSRec As Integer = 50
        Dim CheckSumOK As Boolean
        Dim r1 As Integer
        Dim r2 As Integer


        ' Device type picks four linked values: r2 + 1 blocks, r1 + 1 records per block, i = (r1 +
        ' 1) * 20 bytes awaited per block, and DB0Y = (r2 + 1) / 100 for the percentage. For
        ' example, VX5 gives 500 blocks of 6 records, 120 bytes each.
        If (fVXSerial.DeviceType = "VX5") Or (fVXSerial.DeviceType = "VXC") Or (fVXSerial.DeviceType = "VXG") Then
            r2 = 499
            r1 = 5
            ToolStripProgressBar1.Maximum = 500
            DB0Y = 5
            i = 120
        ElseIf (fVXSerial.DeviceType = "VXI") Or (fVXSerial.DeviceType = "VXN") Then
            r2 = 749
            r1 = 3
            ToolStripProgressBar1.Maximum = 750
            DB0Y = 7.5
            i = 80
        ElseIf (fVXSerial.DeviceType = "VXJ") Or (fVXSerial.DeviceType = "VXO") Then
            r2 = 999
            r1 = 2
            ToolStripProgressBar1.Maximum = 1000
            DB0Y = 10
            i = 60
        Else
            r2 = 999
            r1 = 3
            ToolStripProgressBar1.Maximum = 1000
            DB0Y = 10
            i = 80
        End If

        fVXSerial.InfoStatus = RM.GetString("DownloadingAPT", culture)

        updateView()
        ' Clear receive buffer
        Try
            VXSerialPort.DiscardInBuffer()
        Catch ex As Exception
            fVXSerial.OnlineStatus = False
            updateView()
            MessageBox.Show(RM.GetString("GoOnline", culture))
            ' DownloadAbort is set here but not by the other download routines in this file.
            DownloadAbort = True
            Return
        End Try

        'Send serial command to receive digital data
        SendBytes(0) = &H52
        ' Builds the single request: a command byte, filler in positions 1 to 18 and the checksum
        ' in 19. No address is sent, unlike the per-record requests elsewhere.
        For z = 1 To 18
            SendBytes(z) = &HFE
        Next
        ChkSumCalc = fVXSerial.CalcChecksum(SendBytes)
        SendBytes(19) = ChkSumCalc

        Dim PanelResponse As Boolean = False
        Dim IsPage As Boolean = False
        ' SendTries sends the request; both flags are read afterwards, and only when both are True
        ' does the download go on.
        SendTries(PanelResponse, IsPage, SendBytes)

        If PanelResponse = False Or IsPage = False Then
            MessageBox.Show(RM.GetString("PanelNoResponse", culture))
            DownloadAbort = True
            Exit Sub
        End If
        ' The timer stays off until each block wait begins, and is turned off again after each
        ' wait.
        serialTimer.Enabled = False

        Try
            ' The outer Try turns any exception in the read loop into DownloadAbort = True,
            ' followed by the normal status reset below, with no message.
            For rr = 0 To r2
                ToolStripStatusLabel1.Text = " " & (CStr((rr / DB0Y).ToString("F0", System.Globalization.CultureInfo.InvariantCulture))) & "%"
                StatusStrip1.Refresh()

                ' Each block gets a fresh SerialTimeout of 5. The wait ends when i bytes are
                ' buffered or SerialTimeout reaches 0. DoEvents keeps the form's messages,
                ' including timer ticks, flowing during the wait.
                fVXSerial.SerialTimeout = 5
                serialTimer.Enabled = True
                While fVXSerial.SerialTimeout > 0 And VXSerialPort.BytesToRead < i
                    My.Application.DoEvents()
                End While

                serialTimer.Enabled = False
                ' A block that did not fully arrive ends the download with DownloadError, a
                ' different message from the checksum error.
                If VXSerialPort.BytesToRead < i Then
                    MsgBox(RM.GetString("DownloadError", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = ""
                    updateView()
                    DownloadAbort = True
                    Exit Sub
                End If

                ' Because at least i bytes are already buffered, each of the r1 + 1 records can be
                ' read as exactly 20 ReadByte calls without waiting.
                For y = 0 To r1
                    fVXSerial.ClearSerialRec()
                    IsPage = False
                    For f = 1 To 20
                        IsPage = fVXSerial.AddSerialRec(VXSerialPort.ReadByte)
                    Next
                    ' A single bad record checksum aborts the whole download, with records before
                    ' it already stored.
                    CheckSumOK = fVXSerial.CheckChecksum()
                    If CheckSumOK = False Then
                        MsgBox(RM.GetString("DownloadError1", culture))
                        ToolStripProgressBar1.Value = 0
                        fVXSerial.InfoStatus = ""
                        ToolStripStatusLabel1.Text = ""
                        updateView()
                        DownloadAbort = True
                        Exit Sub
                    End If
                    ' A failure while storing one record only sets DownloadAbort; the loop carries
                    ' on with the next record.
                    Try
                        fDataRdWr.Update_received_Digital_Apartments(fVXSerial, fVXDatFiles, CInt(FSRec), CInt(rr), CInt(y))
                    Catch ex As Exception
                        DownloadAbort = True
                    End Try
                Next
                ' The bar advances once per block, so it ends at r2 + 1, which equals Maximum.
                ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            Next
        Catch ex As Exception
            ' Reaching here skips the rest of the blocks but still runs the reset below.
            DownloadAbort = True
        End Try

        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()

    End Sub

#End Region

#Region "Download call setup for VX2200 GSM"
    ''' <summary>
    ''' Reads 900 records as 180 groups of 5 consecutive addresses. Each record goes through the
    ''' same request, retry, 3-second wait and checksum steps as DownloadCallSettings and is stored
    ''' with its group and position.
    ''' </summary>
    Private Sub DownloadCallSettingsVX2200GSM()

        Dim TD As Integer = 16
        Dim SendBytes(0 To 19) As Byte
        Dim DB0Y As Double
        Dim DB0L As List(Of Byte) = New List(Of Byte)
        Dim ChkSumCalc As Byte
        Dim i As Integer
        Dim temp_ok As Boolean = False
        Dim FSRec As Integer = 50
        Dim IsDB0 As Boolean = False
        Dim CheckSumOK As Boolean
        Dim DB0Sw As Stopwatch = New Stopwatch()
        Dim ResponseTimer As Double = (Stopwatch.Frequency * 0.001) * (3000)

        ' Unlike DownloadCallSettings, the bar is zeroed first, so its 180 increments cannot
        ' exceed Maximum whatever state an earlier run left.
        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Maximum = 180
        ' DB0Y = 180 / 100, so rr / DB0Y maps the group index to a percentage, for example rr = 90
        ' shows 50%.
        DB0Y = 1.8

        fVXSerial.InfoStatus = RM.GetString("DownloadingCalls", culture)
        updateView()
        ' Clear receive buffer
        Try
            VXSerialPort.DiscardInBuffer()
        Catch ex As Exception
            fVXSerial.OnlineStatus = False
            updateView()
            MessageBox.Show(RM.GetString("GoOnline", culture))
            Return
        End Try

        'Send serial command to receive MEM data
        For rr = 0 To 179
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            ToolStripStatusLabel1.Text = " " & (CStr((rr / DB0Y).ToString("F0", System.Globalization.CultureInfo.InvariantCulture))) & "%"
            StatusStrip1.Refresh()

            ' The bar and percentage move once per group of five records, not once per record.
            For y = 0 To 4

                'Send SendBytes array for DB0  
                SendBytes(0) = &H65
                ' Record address is rr * 5 + y, so groups cover addresses 0 to 899 without gaps,
                ' for example rr = 3, y = 2 reads address 17.
                DB0L = fVXSerial.CalcMemLocation(CInt((rr * 5)) + CInt(y), TD)
                SendBytes(1) = DB0L(0)
                SendBytes(2) = DB0L(1)
                For z = 3 To 18
                    SendBytes(z) = &HFE
                Next
                ChkSumCalc = fVXSerial.CalcChecksum(SendBytes)
                SendBytes(19) = ChkSumCalc

                ' The input buffer is not emptied between tries. If both sends fail, the download
                ' stops with UnableToDownload.
                i = 2
                While i > 0
                    temp_ok = fVXSerial.SendString(SendBytes)
                    If temp_ok = False Then
                        If i > 0 Then
                            Thread.Sleep(2000)
                            i = i - 1
                        End If
                    Else
                        i = 0 'OK, so we can exit the loop                  
                    End If
                End While

                If temp_ok = True Then
                    fVXSerial.ClearSerialRec()
                    temp_ok = False
                    ResponseTimer = (Stopwatch.Frequency * 0.001) * (3000)
                    DB0Sw.Restart()
                    While (fVXSerial.ReceivedBytes.Count < 20) And (DB0Sw.ElapsedTicks < ResponseTimer)
                        If VXSerialPort.BytesToRead > 0 Then
                            temp_ok = fVXSerial.AddSerialRec(CByte(VXSerialPort.ReadByte))
                        End If
                    End While
                    DB0Sw.Stop()


                    If fVXSerial.ReceivedBytes.Count < 20 Then
                        MsgBox(RM.GetString("DownloadError1", culture))
                        ToolStripProgressBar1.Value = 0
                        fVXSerial.InfoStatus = ""
                        ToolStripStatusLabel1.Text = ""
                        updateView()
                        Exit Sub
                    End If
                    CheckSumOK = fVXSerial.CheckChecksum()
                    If CheckSumOK = False Then
                        MsgBox(RM.GetString("DownloadError1", culture))
                        ToolStripProgressBar1.Value = 0
                        fVXSerial.InfoStatus = ""
                        ToolStripStatusLabel1.Text = ""
                        updateView()
                        Exit Sub
                    End If
                    'Only update data structure if checksum OK
                    Try
                        ' FSRec stays 50 for every record here; the record is placed by rr and y.
                        ' A storing failure is ignored and the download continues.
                        fDataRdWr.Update_received_2270_Apartments(fVXSerial, fVXDatFiles, CInt(FSRec), CInt(rr), CInt(y))
                    Catch ex As Exception
                    End Try

                Else
                    MsgBox(RM.GetString("UnableToDownload", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = ""
                    updateView()
                    Exit Sub
                End If
            Next
        Next

        ' Reached only after all 900 records were read and passed their checksum.
        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()

    End Sub

#End Region

End Class
