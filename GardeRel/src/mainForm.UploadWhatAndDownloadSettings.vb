' Uploads the chosen data groups to the connected intercom over the serial port, and downloads its
' settings block by reading device memory one record at a time. UploadWhat locks the user
' interface with DisableButtons, switches the port to local receive, runs each selected upload in
' a fixed order, then restores the port and calls EnableButtons. DownloadSettings sends 20-byte
' read requests ending in a checksum, waits for a 20-byte reply with retries, and hands each reply
' to fDataRdWr for storage. Option Compare Text makes the DeviceType string comparisons
' case-insensitive.
Option Compare Text

Imports System.IO.Ports
Imports System.Threading

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ten per-line update buttons, indexes 0 to 9; every slot must hold a Button before
    ''' DisableButtons or EnableButtons runs, or their loops throw NullReferenceException.
    ''' </summary>
    Dim UpdateAptLine(9) As Button
    ''' <summary>
    ''' True between DisableButtons and EnableButtons, so other code can tell the controls are
    ''' locked for a transfer.
    ''' </summary>
    Dim buttonsDisabled As Boolean

    ''' <summary>
    ''' Each Boolean selects one data group to upload; RangeFrom and RangeTo are passed only to the
    ''' call-settings uploads.
    ''' </summary>
    Private Sub UploadWhat(ByVal Settings As Boolean, ByVal CallSettings As Boolean, ByVal DialToOpen As Boolean, ByVal tempDialToOpen As Boolean, ByVal ProxKeys As Boolean, ByVal DialToOpen2 As Boolean, ByVal DialToOpen3 As Boolean, ByVal PinCodes As Boolean, ByVal RangeFrom As Integer, ByVal RangeTo As Integer)
        Dim e As Exception
        Dim r As Windows.Forms.DialogResult

        ' Refreshes the data list and view first so that FlagSaveRequired reflects the latest
        ' edits before the user is asked.
        updatedatList()
        updateView()
        If fVXDatFiles.FlagSaveRequired Then
            r = MessageBox.Show(RM.GetString("UploadWarning", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' Answering No returns before any control is disabled or the port mode is changed, so
            ' nothing needs restoring.
            If r = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If
        DisableButtons()

        ' The port stays in LocalReceive for every upload below and is only switched back by the
        ' ResetReceive call at the end.
        SetSerialPort("LocalReceive")
        Cursor = Cursors.WaitCursor
        ' Cleared before any upload so that the flag reflects failures from this run only.
        UpdateLineFail = False
        If Settings = True Then
            UploadSettings()
        End If

        If CallSettings = True Then
            ' The device type decides the call-settings upload: one list of types uses the digital
            ' variant, another the GSM variant, VXR its own variant, and every other type the
            ' generic one.
            If fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                UploadCallSettingsDigital(RangeFrom, RangeTo)
            ElseIf fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                UploadCallSettingsVX2200GSM(RangeFrom, RangeTo)
            ElseIf fVXSerial.DeviceType = "VXR" Then
                UploadCallSettingsResolute(RangeFrom, RangeTo)
            Else
                UploadCallSettings(RangeFrom, RangeTo)
            End If
        End If
        ' Remaining groups are uploaded in this fixed order: dial-to-open, temporary dial-to-open,
        ' dial-to-open 2 and 3, prox keys, then codes.
        If DialToOpen = True Then
            UploadDialToOpen()
        End If
        If tempDialToOpen = True Then
            UploadTempDTO()
        End If
        If DialToOpen2 = True Then
            UploadDialToOpen2()
        End If
        If DialToOpen3 = True Then
            UploadDialToOpen3()
        End If

        If ProxKeys = True Then
            UploadProxKeys()
        End If
        If PinCodes = True Then
            UploadCodes()
        End If
        Me.Cursor = Cursors.Default
        ' Shown after every run, including one where UpdateLineFail was set by an upload.
        MessageBox.Show(RM.GetString("UploadComplete", culture))

        ' Any leftover reply bytes are dropped before the port mode is reset; an exception here is
        ' caught so the port reset and EnableButtons still run.
        Try
            VXSerialPort.DiscardInBuffer()
        Catch ex As Exception
            e = ex
        End Try

        SetSerialPort("ResetReceive")
        EnableButtons()
    End Sub

    ''' <summary>
    ''' Disables every control that could start another serial transfer or change the data while one
    ''' is running.
    ''' </summary>
    Private Sub DisableButtons()
        Dim x As Integer

        firmwareButton.Enabled = False
        BalanceButton.Enabled = False
        SigButton.Enabled = False
        BuSetTime.Enabled = False
        BuCheckTime.Enabled = False
        commDetectButton.Enabled = False
        commRefreshButton.Enabled = False
        FileMenuItem.Enabled = False
        DataMenuItem.Enabled = False
        SortMenuItem.Enabled = False
        AboutToolStripMenuItem.Enabled = False
        UploadMenuItem.Enabled = False
        DownloadMenuItem.Enabled = False
        BuLoadEventXML.Enabled = False
        BuEventDownload.Enabled = False
        BuEventPrint.Enabled = False
        BuEventSearch.Enabled = False
        DataMenuItem.Enabled = False
        buttonsDisabled = True
        callSetupVScrollBar.Enabled = False
        dialToOpenVScrollBar.Enabled = False
        VScrollBarTempDTO.Enabled = False
        dialToOpen2VScrollBar.Enabled = False
        dialToOpen3VScrollBar.Enabled = False
        VScrollBarProx.Enabled = False
        VScrollBarCode.Enabled = False
        VScrollBarTempCode.Enabled = False

        For x = 0 To 9
            UpdateAptLine(x).Enabled = False
        Next x
        BuUploadDTO.Enabled = False
        BuUploadTempDTO.Enabled = False
        BuUploadDTO2.Enabled = False
        BuUploadDTO3.Enabled = False
        BuUploadProx.Enabled = False
        BuUploadCodes.Enabled = False
    End Sub

    ''' <summary>
    ''' Reverses DisableButtons, but DataMenuItem is only re-enabled when the device or the server
    ''' is online; otherwise it stays disabled.
    ''' </summary>
    Private Sub EnableButtons()
        Dim x As Integer

        buttonsDisabled = False
        firmwareButton.Enabled = True
        BalanceButton.Enabled = True
        SigButton.Enabled = True
        BuSetTime.Enabled = True
        BuCheckTime.Enabled = True
        commDetectButton.Enabled = True
        commRefreshButton.Enabled = True
        FileMenuItem.Enabled = True
        If fVXSerial.OnlineStatus = True Or fVXSerial.ServerOnlineStatus = True Then
            DataMenuItem.Enabled = True
        End If
        SortMenuItem.Enabled = True
        AboutToolStripMenuItem.Enabled = True
        UploadMenuItem.Enabled = True
        DownloadMenuItem.Enabled = True
        BuLoadEventXML.Enabled = True
        BuEventDownload.Enabled = True
        BuEventPrint.Enabled = True
        BuEventSearch.Enabled = True

        callSetupVScrollBar.Enabled = True
        dialToOpenVScrollBar.Enabled = True
        VScrollBarTempDTO.Enabled = True
        dialToOpen2VScrollBar.Enabled = True
        dialToOpen3VScrollBar.Enabled = True
        VScrollBarProx.Enabled = True
        VScrollBarCode.Enabled = True
        VScrollBarTempCode.Enabled = True
        For x = 0 To 9
            UpdateAptLine(x).Enabled = True
        Next x
        BuUploadDTO.Enabled = True
        BuUploadTempDTO.Enabled = True
        BuUploadDTO2.Enabled = True
        BuUploadDTO3.Enabled = True
        BuUploadProx.Enabled = True
        BuUploadCodes.Enabled = True

    End Sub

    ''' <summary>
    ''' Builds a 20-byte frame, header character in byte 0, sub-header character in byte 1, filler
    ''' bytes 2 to 18, checksum in byte 19, and sends it up to three times.
    ''' </summary>
    Private Sub Send20BytesWithHeader(ByVal Header As String, ByVal SubHeader As String)
        Dim x As Integer
        Dim RepeatSend As Integer
        Dim txBuffer(19) As Byte

        Dim CheckSumByte As Byte
        Dim SendSucess As Boolean = False

        RepeatSend = 3
        ' Asc takes the character code of the first character of each string, so only one byte per
        ' header is sent.
        txBuffer(0) = Asc(Header)
        txBuffer(1) = Asc(SubHeader)
        For x = 2 To 18
            txBuffer(x) = 20
        Next
        ' The checksum is computed while byte 19 is still zero and then written into it.
        CheckSumByte = fVXSerial.CalcChecksum(txBuffer)
        txBuffer(19) = CheckSumByte
        ' Stops after the first successful send or after three attempts; the 200 ms pause follows
        ' every attempt, successful ones included.
        Do While RepeatSend > 0 And SendSucess = False
            SendSucess = fVXSerial.SendString(txBuffer)
            RepeatSend = RepeatSend - 1
            Thread.Sleep(200)
        Loop

    End Sub

    ''' <summary>
    ''' Reads the settings records from device memory into fVXDatFiles, then, for some device types,
    ''' downloads time bands, APN and holidays.
    ''' </summary>
    Private Sub DownloadSettings()
        Dim s As Exception
        Dim StartAdd As Integer
        Dim txBuffer(19) As Byte
        Dim rxBuffer() As Byte
        Dim NumberOfBytes As Integer = 16
        Dim temp As List(Of Byte) = New List(Of Byte)
        Dim ChecksumByte As Byte
        Dim SendSucess As Boolean = False
        Dim RepeatSend As Integer
        Dim TotalRecords As Integer
        Dim LRC As Double
        Dim x As Integer
        Dim y As Integer

        ' Each device family has its own first settings address and record count; LRC is the count
        ' divided by 100, so x / LRC gives the percentage done.
        If fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VX6" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Then
            StartAdd = &H5E0
            TotalRecords = 15
            LRC = 0.15
        ElseIf fVXSerial.DeviceType = "VXR" Then
            StartAdd = &H6A4
            TotalRecords = 23
            LRC = 0.23
        ElseIf fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
            StartAdd = &HDAC
            TotalRecords = 25
            LRC = 0.25
        ElseIf fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            StartAdd = &HF98
            TotalRecords = 34
            LRC = 0.34
        End If
        ' The loop below makes TotalRecords + 1 requests, one progress step each, which is why the
        ' maximum is one more than the count.
        ToolStripProgressBar1.Maximum = TotalRecords + 1

        fVXSerial.InfoStatus = RM.GetString("DownloadingSettings", culture)
        updateView()
        ' DiscardInBuffer throws when the port is unusable; the device is then marked offline and
        ' the download is abandoned before any request is sent.
        Try
            VXSerialPort.DiscardInBuffer()
        Catch ex As Exception
            s = ex
            fVXSerial.OnlineStatus = False
            MessageBox.Show(RM.GetString("GoOnline", culture))
            updateView()
            Exit Sub
        End Try

        For x = 0 To TotalRecords
            ' Worked example for VXR: TotalRecords 23, LRC 0.23, so x = 23 gives 23 / 0.23 = 100%.
            ToolStripStatusLabel1.Text = " " + (x / LRC).ToString("F0", System.Globalization.CultureInfo.InvariantCulture) + "%"
            StatusStrip1.Refresh()
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            ' Request frame: byte 0 is the command value 101, bytes 1 and 2 hold the encoded
            ' location from CalcMemLocation for 16 bytes, bytes 3 to 18 are filler, byte 19 is the
            ' checksum.
            txBuffer(0) = 101

            temp = fVXSerial.CalcMemLocation(StartAdd, NumberOfBytes)
            txBuffer(1) = temp(0)
            txBuffer(2) = temp(1)
            For y = 3 To 18
                txBuffer(y) = 254
            Next
            ChecksumByte = fVXSerial.CalcChecksum(txBuffer)
            txBuffer(19) = ChecksumByte
            ' Up to two attempts: on a timeout the code waits 2 seconds, discards partial input
            ' and resends; any reply before the timeout, or an exception while waiting, ends the
            ' loop.
            RepeatSend = 2
            Do While RepeatSend > 0
                SendSucess = fVXSerial.SendString(txBuffer)
                fVXSerial.SerialTimeout = 5
                serialTimer.Enabled = True
                Try
                    ' DoEvents keeps the form processing messages while waiting; the wait ends
                    ' when 20 bytes are buffered or SerialTimeout has fallen to 0.
                    Do While fVXSerial.SerialTimeout > 0 And VXSerialPort.BytesToRead < 20
                        My.Application.DoEvents()
                    Loop
                Catch ex As Exception
                    s = ex
                    SendSucess = False
                    RepeatSend = 0
                End Try
                serialTimer.Enabled = False
                If fVXSerial.SerialTimeout = 0 Then
                    SendSucess = False
                    If RepeatSend > 0 Then
                        Thread.Sleep(2000)
                        VXSerialPort.DiscardInBuffer()
                        RepeatSend = RepeatSend - 1
                    End If
                Else
                    RepeatSend = 0
                End If
            Loop

            ' Only a reply of exactly 20 buffered bytes is accepted; fewer or more counts as a
            ' failure and aborts the whole download.
            If SendSucess = True AndAlso VXSerialPort.BytesToRead = 20 Then
                ' The receive record is cleared, then filled byte by byte from the port so
                ' fDataRdWr can decode it for this StartAdd.
                fVXSerial.ClearSerialRec()
                If VXSerialPort.BytesToRead > 0 Then
                    SendSucess = False
                    Do While VXSerialPort.BytesToRead > 0
                        SendSucess = fVXSerial.AddSerialRec(VXSerialPort.ReadByte())
                    Loop
                End If
                fDataRdWr.Updated_received_Settings_Location(StartAdd, fVXSerial, fVXDatFiles)
            Else
                MsgBox(RM.GetString("UnableToDownload", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Exit Sub
            End If
            ' Advances one location per request, so for VX4-type devices the requests run from
            ' &H5E0 to &H5EF.
            StartAdd = StartAdd + 1
        Next

        ' VXR devices need extra locations outside the main range, fetched with the same request,
        ' wait and retry steps as above.
        If fVXSerial.DeviceType = "VXR" Then
            For y = 0 To 1
                txBuffer(0) = 101

                ' &H8C3 + y is the same location as the decimal 2243 + y passed to the storage
                ' call below.
                temp = fVXSerial.CalcMemLocation(&H8C3 + y, NumberOfBytes)
                txBuffer(1) = temp(0)
                txBuffer(2) = temp(1)
                For x = 3 To 18
                    txBuffer(x) = 254
                Next
                ChecksumByte = fVXSerial.CalcChecksum(txBuffer)
                txBuffer(19) = ChecksumByte
                RepeatSend = 2
                Do While RepeatSend > 0
                    SendSucess = fVXSerial.SendString(txBuffer)
                    fVXSerial.SerialTimeout = 5
                    serialTimer.Enabled = True
                    Try
                        Do While fVXSerial.SerialTimeout > 0 And VXSerialPort.BytesToRead < 20
                            My.Application.DoEvents()
                        Loop
                    Catch ex As Exception
                        s = ex
                        SendSucess = False
                        RepeatSend = 0
                    End Try
                    serialTimer.Enabled = False
                    If fVXSerial.SerialTimeout = 0 Then
                        SendSucess = False
                        If RepeatSend > 0 Then
                            Thread.Sleep(2000)
                            VXSerialPort.DiscardInBuffer()
                            RepeatSend = RepeatSend - 1
                        End If
                    Else
                        RepeatSend = 0
                    End If
                Loop

                If SendSucess = True AndAlso VXSerialPort.BytesToRead = 20 Then
                    fVXSerial.ClearSerialRec()
                    If VXSerialPort.BytesToRead > 0 Then
                        SendSucess = False
                        Do While VXSerialPort.BytesToRead > 0
                            SendSucess = fVXSerial.AddSerialRec(VXSerialPort.ReadByte())
                        Loop
                    End If
                    fDataRdWr.Updated_received_Settings_Location(2243 + y, fVXSerial, fVXDatFiles)
                Else
                    MsgBox(RM.GetString("UnableToDownload", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = ""
                    updateView()
                    Exit Sub
                End If

                txBuffer(0) = 101

                ' Location &H8C5, decimal 2245, is requested on both passes of the y loop, so it
                ' is read and stored twice.
                temp = fVXSerial.CalcMemLocation(&H8C5, NumberOfBytes)
                txBuffer(1) = temp(0)
                txBuffer(2) = temp(1)
                For x = 3 To 18
                    txBuffer(x) = 254
                Next
                ChecksumByte = fVXSerial.CalcChecksum(txBuffer)
                txBuffer(19) = ChecksumByte
                RepeatSend = 2
                Do While RepeatSend > 0
                    SendSucess = fVXSerial.SendString(txBuffer)
                    fVXSerial.SerialTimeout = 5
                    serialTimer.Enabled = True
                    Try
                        Do While fVXSerial.SerialTimeout > 0 And VXSerialPort.BytesToRead < 20
                            My.Application.DoEvents()
                        Loop
                    Catch ex As Exception
                        s = ex
                        SendSucess = False
                        RepeatSend = 0
                    End Try
                    serialTimer.Enabled = False
                    If fVXSerial.SerialTimeout = 0 Then
                        SendSucess = False
                        If RepeatSend > 0 Then
                            Thread.Sleep(2000)
                            VXSerialPort.DiscardInBuffer()
                            RepeatSend = RepeatSend - 1
                        End If
                    Else
                        RepeatSend = 0
                    End If
                Loop

                If SendSucess = True AndAlso VXSerialPort.BytesToRead = 20 Then
                    fVXSerial.ClearSerialRec()
                    If VXSerialPort.BytesToRead > 0 Then
                        SendSucess = False
                        Do While VXSerialPort.BytesToRead > 0
                            SendSucess = fVXSerial.AddSerialRec(VXSerialPort.ReadByte())
                        Loop
                    End If
                    fDataRdWr.Updated_received_Settings_Location(2245, fVXSerial, fVXDatFiles)
                Else
                    MsgBox(RM.GetString("UnableToDownload", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = ""
                    updateView()
                    Exit Sub
                End If
            Next
        End If

        ' Time bands and APN are downloaded for every listed type; VX4, VX5, VX6 and VX7 are not
        ' listed and skip both.
        If fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Or fVXSerial.DeviceType = "VXR" Then
            DownloadTimebands()
            DownloadAPN()
        End If

        ' Holidays use a smaller list: VXA to VXD download time bands and APN but not holidays.
        If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Or fVXSerial.DeviceType = "VXR" Then
            DownloadHolidays()
        End If

        ' Clears the progress and status display once every part of the download has finished.
        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()
    End Sub
End Class
