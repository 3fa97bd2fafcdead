Option Compare Text

Imports System.Globalization

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form


    Private Sub DownloadDialToOpen3()  'new method 10/11/2013
        '***************************************************************************************
        'downloading the VX dial no to addlineerror and addlinegoodrec in the VXDAT file. 
        'vxc download dial from locations 2900-3899  for the VXH it is 2550-4549
        'It uses contact table 16 entries at a time
        '****************************************************************************************
        Dim KeyPresent As Boolean = False
        Dim SendByteArray(19) As Byte
        Dim contTabNo As Integer = 2550  'contact table location for first 16 entries VXA contact tab 1 to 499
        'For the VXH 501-4078
        Dim entriesHandled As Integer = 16
        Dim CheckSumValue As Byte
        Dim SerialReceivedList As New List(Of Byte) 'from serial port
        Dim DownloadCompleted As Boolean = False
        Dim entriesSent As Integer = 0
        Dim EPROMloc As String = ""
        Dim dataItemToWrite As Integer  'the number to write to the screen

        Dim cycle As Integer
        Dim ArrayIndex As Integer
        Dim locNo1, locNo2 As Integer
        Dim diff As Double

        ' One tick per block: 2900 to 3899 is 1000 blocks. Maximum and diff must change together
        ' with locNo1 and locNo2.
        ToolStripProgressBar1.Maximum = 1000
        locNo1 = 2900 ' start of the location no
        locNo2 = 3899 '   final location no
        diff = 10
        fVXSerial.InfoStatus = "(3) " + RM.GetString("DownloadingDTO", culture)
        updateView()

        Try
            ' Clearing stale bytes first keeps an old reply from counting toward the 20-byte wait.
            ' On failure the unit is marked offline before any request is sent.
            VXSerialPort.DiscardInBuffer()  'dump the serial buffer
        Catch ex As Exception    'will get an exception if device disconnected
            fVXSerial.OnlineStatus = False
            updateView()
            MessageBox.Show(RM.GetString("GoOnline", culture))
            Exit Sub
        End Try

        For cycle = locNo1 To locNo2
            ' Value is not reset here. It relies on every earlier exit having set it back to 0,
            ' because 1000 increments from a non-zero start would pass Maximum and throw.
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            ' Percent = (cycle - locNo1) / diff, with diff = blocks / 100. For example, cycle 3400
            ' gives 500 / 10 = 50%. The last block gives 99.9, which "F0" shows as 100.
            ToolStripStatusLabel1.Text = " " & ((cycle - locNo1) / diff).ToString("F0", CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()
            SendByteArray(0) = &H65    'msg type no 101 = ready to receive contact names
            SerialReceivedList = fVXSerial.CalcMemLocation(cycle, entriesHandled)  'LSB at location 1 MSB at location 2
            SendByteArray(1) = SerialReceivedList(0)
            SendByteArray(2) = SerialReceivedList(1)

            For ArrayIndex = 3 To 18
                SendByteArray(ArrayIndex) = &HFE  'filling the rest with empty values
            Next
            ' Every request is 20 bytes: type 101, two location bytes, 16 filler bytes of &HFE,
            ' then the checksum. The checksum is taken after bytes 0 to 18 are set.
            CheckSumValue = fVXSerial.CalcChecksum(SendByteArray)
            SendByteArray(19) = CheckSumValue
            KeyPresent = fVXSerial.SendString(SendByteArray)
            If KeyPresent Then
                fVXSerial.ClearSerialRec()
                fVXSerial.SerialTimeout = 3
                serialTimer.Enabled = True
                ' Wait until a full 20-byte reply is buffered or SerialTimeout reaches zero.
                ' DoEvents keeps the form, including serialTimer ticks, processed meanwhile.
                Do While (fVXSerial.SerialTimeout > 0) And (VXSerialPort.BytesToRead < 20)
                    My.Application.DoEvents()
                Loop
                ' Stop the timer straight after the wait, so it runs only while a reply is
                ' awaited.
                serialTimer.Enabled = False
                If VXSerialPort.BytesToRead > 0 Then
                    KeyPresent = False
                    Do While VXSerialPort.BytesToRead > 0
                        ' Drains everything buffered, even past 20 bytes, into fVXSerial's receive
                        ' buffer, which was cleared just before sending. KeyPresent ends up
                        ' holding the result for the last byte.
                        KeyPresent = fVXSerial.AddSerialRec(VXSerialPort.ReadByte)
                    Loop
                End If

                'Call copy string procedure which will copy back the original buffer with the updated date time data

                Try
                    ' The reply is taken from fVXSerial's buffer. SerialReceivedList here still
                    ' holds the two location bytes.
                    fDataRdWr.Update_received_TempDTO_Locations(fVXSerial, fVXDatFiles, contTabNo)
                Catch ex As Exception
                    MsgBox(RM.GetString("DownloadError", culture))
                    ' Each error exit resets the progress bar, status and percentage text, so the
                    ' next download starts its count from 0.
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

            contTabNo = contTabNo + 1
        Next

        'if VX A,B,E,F add lines for 364 entries
        If fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Then
            ' Restart at the first line of the first pass, so these values go to the same lines,
            ' 16 per block instead of one.
            contTabNo = 2550
            ToolStripProgressBar1.Value = 0
            ToolStripProgressBar1.Maximum = 64
            locNo1 = 1655     'start of final location no for VXA 1
            locNo2 = 1718     'end location 
            diff = 0.64

            For cycle = locNo1 To locNo2
                ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
                ToolStripStatusLabel1.Text = " " & ((cycle - locNo1) / diff).ToString("F0", CultureInfo.InvariantCulture) & "%"
                StatusStrip1.Refresh()
                SendByteArray(0) = &H65    'msg type no 101 = ready to receive contact names
                SerialReceivedList = fVXSerial.CalcMemLocation(cycle, entriesHandled)  'LSB at location 1 MSB at location 2
                SendByteArray(1) = SerialReceivedList(0)
                SendByteArray(2) = SerialReceivedList(1)

                For ArrayIndex = 3 To 18
                    SendByteArray(ArrayIndex) = &HFE  'filling the rest with empty values
                Next
                CheckSumValue = fVXSerial.CalcChecksum(SendByteArray)
                SendByteArray(19) = CheckSumValue
                KeyPresent = fVXSerial.SendString(SendByteArray)
                If KeyPresent Then
                    fVXSerial.ClearSerialRec()
                    fVXSerial.SerialTimeout = 3
                    serialTimer.Enabled = True
                    Do While (fVXSerial.SerialTimeout > 0) And (VXSerialPort.BytesToRead < 20)
                        My.Application.DoEvents()
                    Loop
                    serialTimer.Enabled = False
                    If VXSerialPort.BytesToRead > 0 Then
                        KeyPresent = False
                        Do While VXSerialPort.BytesToRead > 0
                            KeyPresent = fVXSerial.AddSerialRec(VXSerialPort.ReadByte)
                        Loop
                    End If
                    SerialReceivedList = fVXSerial.ReceivedBytes
                    If SerialReceivedList.Count < 17 Then
                        MsgBox(RM.GetString("UnableToDownload", culture))
                        ToolStripProgressBar1.Value = 0
                        fVXSerial.InfoStatus = ""
                        ToolStripStatusLabel1.Text = ""
                        updateView()
                        Exit Sub
                    End If

                    For ArrayIndex = 0 To 15
                        If contTabNo <= 3549 Then
                            EPROMloc = fVXDatFiles(contTabNo)
                            ' Reply byte 0 is skipped, so bytes 1 to 16 go to 16 consecutive
                            ' lines.
                            dataItemToWrite = SerialReceivedList(ArrayIndex + 1)
                            ' Column 53 holds one character, so 0 to 9 is written as its digit and
                            ' any larger value as "X".
                            If dataItemToWrite <= 9 Then
                                ' The Mid$ assignment needs the line to be at least 53 characters
                                ' long.
                                Mid$(EPROMloc, 53, 1) = dataItemToWrite.ToString()
                            Else
                                Mid$(EPROMloc, 53, 1) = "X"
                            End If
                            fVXDatFiles.UpdateListLine(EPROMloc, contTabNo)
                            contTabNo = contTabNo + 1
                        End If
                    Next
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

        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()
    End Sub

    ''' <summary>
    ''' Reads prox keys in blocks into data file lines from 1550, or from 6000 for VXH, VXK and VXM.
    ''' For the models listed before the second pass, it then reads access levels over the same
    ''' lines.
    ''' </summary>
    Private Sub DownloadProxKeys()  'new method 07/02/2014
        '***************************************************************************************
        'downloading the VX prox keys. 
        '***************************************************************************************
        Dim KeyPresent As Boolean = False
        Dim SendByteArray(19) As Byte
        Dim contTabNo As Integer
        Dim entriesHandled As Integer = 16
        Dim CheckSumValue As Byte
        Dim SerialReceivedList As New List(Of Byte) 'from serial port
        Dim cycle As Integer
        Dim ArrayIndex As Integer
        Dim locNo1, locNo2 As Integer
        Dim diff As Double

        ' The model chooses the location range and the first line. Any type not named in the first
        ' three branches, including VXA, VXB, VXE, VXF and VXL, takes the 250-block range in the
        ' last branch.
        If fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" _
        Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
            ToolStripProgressBar1.Maximum = 500
            locNo1 = 3000   'start of the location no
            locNo2 = 3499   'end location
            ' 500 blocks with diff 5, so the last block shows (3499 - 3000) / 5 = 99.8%.
            diff = 5
            contTabNo = 1550 'for VXC to VXO a maximum of 500
        ElseIf fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            ToolStripProgressBar1.Maximum = 500
            If fVXSerial.DeviceType = "VXH" Then
                locNo1 = 2400   'start of the location no
                locNo2 = 2899   'end location
            Else
                locNo1 = 2900   'start of the location no
                locNo2 = 3399   'end location
            End If
            diff = 5
            contTabNo = 6000 'for VXH to VXM from 1000 to 5530
        ElseIf fVXSerial.DeviceType = "VXR" Then
            ToolStripProgressBar1.Maximum = 500
            locNo1 = 1200   'start of the location no
            locNo2 = 1699   'end location
            diff = 5
            contTabNo = 1550 'for VXC to VXO a maximum of 500
        Else
            ToolStripProgressBar1.Maximum = 250
            locNo1 = 1200   'start of the location no
            locNo2 = 1449  'end location
            ' 250 blocks with diff 2.5, so block 1449 shows 249 / 2.5 = 99.6%.
            diff = 2.5
            contTabNo = 1550 ' for VXA/VXB 1000 to 1240 
        End If

        fVXSerial.InfoStatus = RM.GetString("DownloadingProxKeys", culture)
        updateView()

        Try
            VXSerialPort.DiscardInBuffer()  'dump the serial buffer
        Catch ex As Exception    'will get an exception if device disconnected
            fVXSerial.OnlineStatus = False
            updateView()
            MessageBox.Show(RM.GetString("GoOnline", culture))
            Exit Sub
        End Try

        For cycle = locNo1 To locNo2
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            ToolStripStatusLabel1.Text = " " & ((cycle - locNo1) / diff).ToString("F0", CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()
            SendByteArray(0) = &H65    'msg type no 101 = ready to receive contact names
            SerialReceivedList = fVXSerial.CalcMemLocation(cycle, entriesHandled)  'LSB at location 1 MSB at location 2
            SendByteArray(1) = SerialReceivedList(0)
            SendByteArray(2) = SerialReceivedList(1)

            For ArrayIndex = 3 To 18
                SendByteArray(ArrayIndex) = &HFE  'filling the rest with empty values
            Next
            CheckSumValue = fVXSerial.CalcChecksum(SendByteArray)
            SendByteArray(19) = CheckSumValue
            ' The list returned by CalcMemLocation is reused for the reply, so it is cleared first
            ' to drop the two location bytes.
            SerialReceivedList.Clear()
            KeyPresent = fVXSerial.SendString(SendByteArray)
            If KeyPresent Then
                fVXSerial.SerialTimeout = 3
                serialTimer.Enabled = True
                Do While (fVXSerial.SerialTimeout > 0) And (VXSerialPort.BytesToRead < 20)
                    My.Application.DoEvents()
                Loop
                serialTimer.Enabled = False
                If VXSerialPort.BytesToRead > 0 Then
                    KeyPresent = False
                    Do While VXSerialPort.BytesToRead > 0
                        SerialReceivedList.Add(VXSerialPort.ReadByte)
                    Loop
                Else
                    ' Unlike the dial-to-open download, getting no reply at all stops the download
                    ' here.
                    MsgBox(RM.GetString("UnableToDownload", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = ""
                    updateView()
                    Exit Sub
                End If

                fDataRdWr.Update_received_Prox_Locations(fVXSerial, fVXDatFiles, contTabNo, SerialReceivedList)
                contTabNo = contTabNo + 4
            Else
                MsgBox(RM.GetString("UnableToDownload", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Exit Sub
            End If
        Next

        'if VX A,B,E,F I/K/N lines for 192 entries for 104 entries for the VX H,K,M
        If fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXH" _
        Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" _
        Or fVXSerial.DeviceType = "VXR" Then

            If fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                ' Start again at the first line of the key pass, so access levels go to the same
                ' lines, 16 per block instead of 4.
                contTabNo = 6000
                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Maximum = 128
                locNo1 = 3400  'start of final location no for VXA 1
                locNo2 = 3527   'end location 
                ' 128 blocks, so the last one shows (3527 - 3400) / 1.28 = 99.2%.
                diff = 1.28
            ElseIf fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                contTabNo = 1550
                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Maximum = 128
                locNo1 = 3674  'start of final location no for VXA 1
                locNo2 = 3801  'end location 
                diff = 1.28
            ElseIf fVXSerial.DeviceType = "VXR" Then
                contTabNo = 1550
                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Maximum = 128
                locNo1 = 1880  'start of final location no for VXA 1
                locNo2 = 2007  'end location 
                diff = 1.28
            Else
                contTabNo = 1550
                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Maximum = 64
                locNo1 = 1719  'start of final location no for VXA 1
                locNo2 = 1782  'end location 
                diff = 0.64
            End If

            For cycle = locNo1 To locNo2
                ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
                ToolStripStatusLabel1.Text = " " & ((cycle - locNo1) / diff).ToString("F0", CultureInfo.InvariantCulture) & "%"
                StatusStrip1.Refresh()
                SendByteArray(0) = &H65    'msg type no 101 = ready to receive contact names
                SerialReceivedList = fVXSerial.CalcMemLocation(cycle, entriesHandled)  'LSB at location 1 MSB at location 2
                SendByteArray(1) = SerialReceivedList(0)
                SendByteArray(2) = SerialReceivedList(1)

                For ArrayIndex = 3 To 18
                    SendByteArray(ArrayIndex) = &HFE  'filling the rest with empty values
                Next
                CheckSumValue = fVXSerial.CalcChecksum(SendByteArray)
                SendByteArray(19) = CheckSumValue
                KeyPresent = fVXSerial.SendString(SendByteArray)
                If KeyPresent Then
                    fVXSerial.ClearSerialRec()
                    fVXSerial.SerialTimeout = 3
                    serialTimer.Enabled = True
                    Do While (fVXSerial.SerialTimeout > 0) And (VXSerialPort.BytesToRead < 20)
                        My.Application.DoEvents()
                    Loop
                    serialTimer.Enabled = False
                    If VXSerialPort.BytesToRead > 0 Then
                        KeyPresent = False
                        Do While VXSerialPort.BytesToRead > 0
                            KeyPresent = fVXSerial.AddSerialRec(VXSerialPort.ReadByte)
                        Loop
                    End If

                    ' As in the dial-to-open download, the reply goes through fVXSerial's buffer,
                    ' not SerialReceivedList.
                    If fVXSerial.ReceivedBytes.Count < 17 Then
                        MsgBox(RM.GetString("UnableToDownload", culture))
                        ToolStripProgressBar1.Value = 0
                        fVXSerial.InfoStatus = ""
                        ToolStripStatusLabel1.Text = ""
                        updateView()
                        Exit Sub
                    End If
                    fDataRdWr.Update_received_ProxAccessLevel_Locations(fVXSerial, fVXDatFiles, contTabNo)
                    contTabNo = contTabNo + 16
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

        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()
    End Sub

    ''' <summary>
    ''' Reads three ranges under one progress count: 200 code blocks, 16 temporary code blocks and 2
    ''' hour blocks. Only the locations depend on the model; the lines used do not.
    ''' </summary>
    Private Sub DownloadCodes()  'new method 12/02/2014
        '***************************************************************************************
        'downloading the VX  codes.  Even with more prox keys, these locations do not change.
        '***************************************************************************************
        Dim KeyPresent As Boolean = False
        Dim SendByteArray(19) As Byte
        Dim contTabNo As Integer
        Dim entriesHandled As Integer = 16
        Dim CheckSumValue As Byte
        Dim SerialReceivedList As New List(Of Byte) 'from serial port
        Dim cycle As Integer
        Dim ArrayIndex As Integer
        Dim locNo1, locNo2 As Integer
        Dim diff As Double

        ' 218 = 200 + 16 + 2 blocks over three ranges. The bar is not reset between them, so
        ' changing any range means changing this Maximum, diff and the +200 and +216 offsets
        ' together.
        ToolStripProgressBar1.Maximum = 218
        diff = 2.18

        ' VXH, VXK and VXM, and VXR, each use their own locations. Every other type takes the last
        ' branch, and the same split is repeated for the later two ranges.
        If fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            locNo1 = 3528   'start of the location no
            locNo2 = 3727   'end location
        ElseIf fVXSerial.DeviceType = "VXR" Then
            locNo1 = 2014   'start of the location no
            locNo2 = 2213   'end location
        Else
            locNo1 = 1817   'start of the first location no
            locNo2 = 2016   'end location
        End If
        contTabNo = 4000 'for VXH to  Prox no 1000 

        fVXSerial.InfoStatus = RM.GetString("DownloadingCodes", culture)
        updateView()

        Try
            VXSerialPort.DiscardInBuffer()  'dump the serial buffer
        Catch ex As Exception    'will get an exception if device disconnected
            fVXSerial.OnlineStatus = False
            updateView()
            MessageBox.Show(RM.GetString("GoOnline", culture))
            Exit Sub
        End Try

        For cycle = locNo1 To locNo2
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            ToolStripStatusLabel1.Text = " " & ((cycle - locNo1) / diff).ToString("F0", CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()
            SendByteArray(0) = &H65    'msg type no 101 = ready to receive contact names
            SerialReceivedList = fVXSerial.CalcMemLocation(cycle, entriesHandled)  'LSB at location 1 MSB at location 2
            SendByteArray(1) = SerialReceivedList(0)
            SendByteArray(2) = SerialReceivedList(1)

            For ArrayIndex = 3 To 18
                SendByteArray(ArrayIndex) = &HFE  'filling the rest with empty values
            Next
            CheckSumValue = fVXSerial.CalcChecksum(SendByteArray)
            SendByteArray(19) = CheckSumValue
            ' Drops the two location bytes, so only the reply is passed on.
            SerialReceivedList.Clear()

            KeyPresent = fVXSerial.SendString(SendByteArray)
            If KeyPresent Then
                fVXSerial.SerialTimeout = 3
                serialTimer.Enabled = True
                Do While (fVXSerial.SerialTimeout > 0) And (VXSerialPort.BytesToRead < 20)
                    My.Application.DoEvents()
                Loop
                serialTimer.Enabled = False
                If VXSerialPort.BytesToRead > 0 Then
                    KeyPresent = False
                    Do While VXSerialPort.BytesToRead > 0
                        SerialReceivedList.Add(VXSerialPort.ReadByte)
                    Loop
                Else
                    MsgBox(RM.GetString("UnableToDownload", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = ""
                    updateView()
                    Exit Sub
                End If

                'simply load the codes to the new datafile. Because this download will be used by other software
                'and the codes will be listed as ready for downloading. If they are allocated then the new file will have to 
                'change the status byte to a spare H"F1" status when reading from the file.
                fDataRdWr.Update_received_Codes_Locations(fVXSerial, fVXDatFiles, contTabNo, SerialReceivedList)
                contTabNo = contTabNo + 2

            Else
                MsgBox(RM.GetString("UnableToDownload", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Exit Sub
            End If
        Next

        updateView()
        If fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            locNo1 = 3728   'start of the location no
            locNo2 = 3743   'end location
        ElseIf fVXSerial.DeviceType = "VXR" Then
            locNo1 = 1786   'start of the location no
            locNo2 = 1801   'end location
        Else
            locNo1 = 1625   'start of the location no
            locNo2 = 1640   'end location
        End If
        contTabNo = 4900 'for VXH to  
        For cycle = locNo1 To locNo2
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            ' The +200 carries the percentage on from the first range: the first block here shows
            ' 200 / 2.18 = 91.7%, the last 215 / 2.18 = 98.6%.
            ToolStripStatusLabel1.Text = " " & ((cycle - locNo1 + 200) / diff).ToString("F0", CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()
            SendByteArray(0) = &H65    'msg type no 101 = ready to receive contact names
            SerialReceivedList = fVXSerial.CalcMemLocation(cycle, entriesHandled)  'LSB at location 1 MSB at location 2
            SendByteArray(1) = SerialReceivedList(0)
            SendByteArray(2) = SerialReceivedList(1)

            For ArrayIndex = 3 To 18
                SendByteArray(ArrayIndex) = &HFE  'filling the rest with empty values
            Next
            CheckSumValue = fVXSerial.CalcChecksum(SendByteArray)
            SendByteArray(19) = CheckSumValue
            SerialReceivedList.Clear()
            KeyPresent = fVXSerial.SendString(SendByteArray)

            If KeyPresent Then
                fVXSerial.SerialTimeout = 3
                serialTimer.Enabled = True
                Do While (fVXSerial.SerialTimeout > 0) And (VXSerialPort.BytesToRead < 20)
                    My.Application.DoEvents()
                Loop
                serialTimer.Enabled = False
                If VXSerialPort.BytesToRead > 0 Then
                    KeyPresent = False
                    Do While VXSerialPort.BytesToRead > 0
                        SerialReceivedList.Add(VXSerialPort.ReadByte)
                    Loop
                Else
                    MsgBox(RM.GetString("UnableToDownload", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = ""
                    updateView()
                    Exit Sub
                End If

                fDataRdWr.Update_received_TempCodes_Locations(fVXSerial, fVXDatFiles, contTabNo, SerialReceivedList)
                contTabNo = contTabNo + 2

            Else
                MsgBox(RM.GetString("UnableToDownload", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Exit Sub
            End If
        Next
        updateView()

        If fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            locNo1 = 3746   'start of the location no
            locNo2 = 3747   'end location
        ElseIf fVXSerial.DeviceType = "VXR" Then
            locNo1 = 1804   'start of the location no
            locNo2 = 1805   'end location
        Else
            locNo1 = 1643   'start of the location no
            locNo2 = 1644   'end location
        End If
        ' Starts again at 4900, the first line the temporary codes used, and advances 16 lines per
        ' block instead of 2.
        contTabNo = 4900 'for VXH to  
        For cycle = locNo1 To locNo2
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            ' The +216 carries on after the first two ranges: 216 / 2.18 = 99.1% and 217 / 2.18 =
            ' 99.5%.
            ToolStripStatusLabel1.Text = " " & ((cycle - locNo1 + 216) / diff).ToString("F0", CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()
            SendByteArray(0) = &H65    'msg type no 101 = ready to receive contact names
            SerialReceivedList = fVXSerial.CalcMemLocation(cycle, entriesHandled)  'LSB at location 1 MSB at location 2
            SendByteArray(1) = SerialReceivedList(0)
            SendByteArray(2) = SerialReceivedList(1)

            For ArrayIndex = 3 To 18
                SendByteArray(ArrayIndex) = &HFE  'filling the rest with empty values
            Next
            CheckSumValue = fVXSerial.CalcChecksum(SendByteArray)
            SendByteArray(19) = CheckSumValue
            SerialReceivedList.Clear()

            KeyPresent = fVXSerial.SendString(SendByteArray)
            If KeyPresent Then
                fVXSerial.SerialTimeout = 3
                serialTimer.Enabled = True
                Do While (fVXSerial.SerialTimeout > 0) And (VXSerialPort.BytesToRead < 20)
                    My.Application.DoEvents()
                Loop
                serialTimer.Enabled = False
                If VXSerialPort.BytesToRead > 0 Then
                    KeyPresent = False
                    Do While VXSerialPort.BytesToRead > 0
                        SerialReceivedList.Add(VXSerialPort.ReadByte)
                    Loop
                Else
                    MsgBox(RM.GetString("UnableToDownload", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = ""
                    updateView()
                    Exit Sub
                End If

                fDataRdWr.Update_received_TempCodeHours_Locations(fVXSerial, fVXDatFiles, contTabNo, SerialReceivedList)
                contTabNo = contTabNo + 16

            Else
                MsgBox(RM.GetString("UnableToDownload", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Exit Sub
            End If
        Next

        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()
    End Sub


End Class
