Option Compare Text

Imports System.Globalization

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads up to three timeband ranges, one address per command, with the ranges chosen by
    ''' DeviceType. Each reply goes to fDataRdWr under its own index. A send failure or a unit that
    ''' does not answer shows a message, clears the progress display and stops. Replies already
    ''' handed on are not undone here. With Option Compare Text, the DeviceType comparisons ignore
    ''' case.
    ''' </summary>
    Private Sub DownloadTimebands()
        Dim memlocation As Integer = &H10
        Dim cmdtoSend(19) As Byte
        Dim cmdComplete As Boolean = False
        Dim Checksum As Byte
        Dim dl As New List(Of Byte)
        Dim tb_index As Integer
        Dim MemLoopStart As Integer        ' start of memory download loop -memory location
        Dim MemLoopEnd As Integer        ' end of memory download loop -memory location
        Dim i As Integer

        Dim dHash As Double
        Dim timebands_location As Boolean

        ToolStripProgressBar1.Value = 0
        ' Thirty steps cover at most three ranges of ten addresses each, e.g. &H66D to &H676.
        ' Setting Value above Maximum throws, so a longer range needs a larger Maximum.
        ToolStripProgressBar1.Maximum = 30
        dHash = 0.3
        MemLoopStart = &H66D   ' memory location for start of timeband download
        MemLoopEnd = &H676 '
        ' check for VX-GSM DeviceType
        timebands_location = (fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL")
        If timebands_location Then
            ' timebands at location &H66D - &H676
            MemLoopStart = &H66D   ' memory location for start of timeband download
            MemLoopEnd = &H676
        Else
            timebands_location = (fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO")
            If timebands_location Then
            ' timebands are at location &HDC5 - &HDCE
                MemLoopStart = &HDC5   ' memory location for start of timeband download
                MemLoopEnd = &HDCE
            Else
                timebands_location = (fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM")
                If timebands_location Then
                ' timebands are at location &HFBA - &HFC3
                    MemLoopStart = &HFBA   ' memory location for start of timeband download
                    MemLoopEnd = &HFC3
                Else
                    timebands_location = fVXSerial.DeviceType = "VXR"
                    If timebands_location Then
                        ' timebands are at location &H70E - &H717
                        MemLoopStart = &H70E   ' memory location for start of timeband download
                        MemLoopEnd = &H717
                    Else
                        ' An unknown DeviceType leaves before any status text is shown, so only
                        ' the progress bar has been touched at this point.
                        Return
                    End If
                End If
            End If
        End If
        ' Each range has its own index series, 5000, 5100 and 5200, with one index per address
        ' read in rising address order.
        tb_index = 5000     ' start of 5000 series of timband memory locations
        fVXSerial.InfoStatus = RM.GetString("DownloadingTimebands", culture)
        updateView()
        Try
            ' Drops stale bytes so the BytesToRead checks below count only replies to this
            ' download. DiscardInBuffer throws when the port is not open, and that is treated as
            ' the unit being offline.
            Me.VXSerialPort.DiscardInBuffer()
        Catch ex As Exception
            fVXSerial.OnlineStatus = False
            updateView()
            MessageBox.Show(RM.GetString("GoOnline", culture))
            Return
        End Try
        'Download Free timeband locations
        For index = MemLoopStart To MemLoopEnd
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            ' The label restarts for each range. Offset 0 shows 0%, and offset 9 / 0.3 = 30 shows
            ' 30%.
            ToolStripStatusLabel1.Text = " " & ((index - MemLoopStart) / dHash).ToString("F0", CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()
            ' The frame is always 20 bytes: &H65, two address bytes, sixteen bytes of &HFE, then
            ' the checksum. Every byte is rewritten on each pass.
            cmdtoSend(0) = &H65
            dl = fVXSerial.CalcMemLocation(index, memlocation)
            cmdtoSend(1) = dl.Item(0)
            cmdtoSend(2) = dl.Item(1)

            ' Pad the rest of the command with &HFE
            For i = 3 To 18
                cmdtoSend(i) = &HFE
            Next
            Checksum = fVXSerial.CalcChecksum(cmdtoSend)
            cmdtoSend(19) = Checksum
            ' dl is the list CalcMemLocation returned, and it is reused as the receive buffer.
            ' Clear it only after its two address bytes have been copied into the frame, or bytes
            ' 1 and 2 would be lost.
            dl.Clear()

            cmdComplete = fVXSerial.SendString(cmdtoSend)
            If cmdComplete Then
                Me.fVXSerial.SerialTimeout = 3
                serialTimer.Enabled = True
                ' Waits until a full 20-byte reply is buffered or SerialTimeout reaches zero.
                ' DoEvents keeps the message loop running, and a Windows Forms timer can only
                ' raise Tick while messages are pumped.
                While Me.fVXSerial.SerialTimeout > 0 And VXSerialPort.BytesToRead < 20

                    My.Application.DoEvents()
                End While
                serialTimer.Enabled = False
                ' Only a full 20-byte reply is accepted, and everything buffered is drained into
                ' dl. A shorter reply left when the wait ends aborts the download.
                If Me.VXSerialPort.BytesToRead >= 20 Then
                    cmdComplete = False
                    While (Me.VXSerialPort.BytesToRead > 0)
                        dl.Add(Me.VXSerialPort.ReadByte())
                    End While
                Else '========================================================= no data
                    MsgBox(RM.GetString("UnableToDownload", culture))
                    ' Every failure path resets the bar, the info text and the percent label
                    ' before returning, so the next download starts from an empty display.
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = ""

                    updateView()

                    Return
                End If
                fDataRdWr.Update_received_FreeTimeband_Location(tb_index, Me.fVXSerial, Me.fVXDatFiles, dl)
                tb_index = tb_index + 1
            Else '=================================================================== send command failure
                MsgBox(RM.GetString("UnableToDownload", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Return
            End If
        Next

        ' Determine next set of timeband locations
        timebands_location = (fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL")
        ' The second and third ranges exist only for the model groups tested here. VXN and VXO
        ' have ranges of their own, although their first range is shared with VXC, VXG, VXI and
        ' VXJ.
        If timebands_location Then
            ' timebands at location &H7EB - &H7F4
            MemLoopStart = &H7EB   ' memory location for start of timeband download
            MemLoopEnd = &H7F4
        Else
            timebands_location = (fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM")
            If timebands_location Then
                ' timebands are at location &HFC4 - &HFCD
                MemLoopStart = &HFC4   ' memory location for start of timeband download
                MemLoopEnd = &HFCD
            Else
                timebands_location = (fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO")
                If timebands_location Then
                    ' timebands are at location &HDCF - &HDD8
                    MemLoopStart = &HDCF   ' memory location for start of timeband download
                    MemLoopEnd = &HDD8
                Else
                    timebands_location = fVXSerial.DeviceType = "VXR"
                    If timebands_location Then
                        ' timebands are at location &H8B0 - &H8B9
                        MemLoopStart = &H8B0   ' memory location for start of timeband download
                        MemLoopEnd = &H8B9
                    Else
                        ' VXC, VXG, VXI and VXJ match none of the second-set models. For them the
                        ' download ends here after the first range, and the progress display is
                        ' cleared.
                        ToolStripProgressBar1.Value = 0
                        fVXSerial.InfoStatus = ""
                        ToolStripStatusLabel1.Text = ""
                        updateView()
                        Return
                    End If
                End If
            End If
        End If
        tb_index = 5100     ' start of 5100 series of timband memory locations
        'Download Set1 timeband locations
        For index = MemLoopStart To MemLoopEnd

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            ToolStripStatusLabel1.Text = " " & ((index - MemLoopStart) / dHash).ToString("F0", CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()
            cmdtoSend(0) = &H65
            dl = fVXSerial.CalcMemLocation(index, memlocation)
            cmdtoSend(1) = dl.Item(0)
            cmdtoSend(2) = dl.Item(1)

            ' Pad the rest of the command with &HFE
            For i = 3 To 18
                cmdtoSend(i) = &HFE
            Next
            Checksum = fVXSerial.CalcChecksum(cmdtoSend)
            cmdtoSend(19) = Checksum
            dl.Clear()

            cmdComplete = fVXSerial.SendString(cmdtoSend)
            If cmdComplete Then
                Me.fVXSerial.SerialTimeout = 3
                serialTimer.Enabled = True
                While Me.fVXSerial.SerialTimeout > 0 And VXSerialPort.BytesToRead < 20

                    My.Application.DoEvents()
                End While
                serialTimer.Enabled = False
                If Me.VXSerialPort.BytesToRead >= 20 Then
                    cmdComplete = False
                    While (Me.VXSerialPort.BytesToRead > 0)
                        dl.Add(Me.VXSerialPort.ReadByte())
                    End While
                Else '========================================================= no data
                    MsgBox(RM.GetString("UnableToDownload", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = ""
                    updateView()

                    Return
                End If
                ' The second range goes to the access timeband handler with the 5100 series. The
                ' ranges, handlers and index series must stay paired in this order.
                fDataRdWr.Update_received_AccessTimeband_Location(tb_index, Me.fVXSerial, Me.fVXDatFiles, dl)
                tb_index = tb_index + 1
            Else '=================================================================== send command failure
                MsgBox(RM.GetString("UnableToDownload", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Return
            End If
        Next
        ' Determine next set of timeband locations
        timebands_location = (fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL")
        If timebands_location Then
            ' timebands at location &H7E1 - &H7EA
            MemLoopStart = &H7E1   ' memory location for start of timeband download
            MemLoopEnd = &H7EA
        Else
            timebands_location = (fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM")
            If timebands_location Then
                ' timebands are at location &HFCE - &HFD7
                MemLoopStart = &HFCE   ' memory location for start of timeband download
                MemLoopEnd = &HFD7
            Else
                timebands_location = (fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO")
                If timebands_location Then
                    ' timebands are at location &HE50 - &HE59
                    MemLoopStart = &HE50   ' memory location for start of timeband download
                    MemLoopEnd = &HE59
                Else
                    timebands_location = fVXSerial.DeviceType = "VXR"
                    If timebands_location Then
                        ' timebands are at location &H8A6 - &H8AF
                        MemLoopStart = &H8A6   ' memory location for start of timeband download
                        MemLoopEnd = &H8AF
                    Else
                        ToolStripProgressBar1.Value = 0
                        fVXSerial.InfoStatus = ""
                        ToolStripStatusLabel1.Text = ""
                        updateView()
                        Return
                    End If
                End If
            End If
        End If

        tb_index = 5200     ' start of 5200 series of timband memory locations
        ' Download Set2 TimeBand locations
        For index = MemLoopStart To MemLoopEnd

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            ToolStripStatusLabel1.Text = " " & ((index - MemLoopStart) / dHash).ToString("F0", CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()
            cmdtoSend(0) = &H65
            dl = fVXSerial.CalcMemLocation(index, memlocation)
            cmdtoSend(1) = dl.Item(0)
            cmdtoSend(2) = dl.Item(1)

            ' Pad the rest of the command with &HFE
            For i = 3 To 18
                cmdtoSend(i) = &HFE
            Next
            Checksum = fVXSerial.CalcChecksum(cmdtoSend)
            cmdtoSend(19) = Checksum
            dl.Clear()

            cmdComplete = fVXSerial.SendString(cmdtoSend)
            If cmdComplete Then
                Me.fVXSerial.SerialTimeout = 3
                serialTimer.Enabled = True
                While Me.fVXSerial.SerialTimeout > 0 And VXSerialPort.BytesToRead < 20

                    My.Application.DoEvents()
                End While
                serialTimer.Enabled = False
                If Me.VXSerialPort.BytesToRead >= 20 Then
                    cmdComplete = False
                    While (Me.VXSerialPort.BytesToRead > 0)
                        dl.Add(Me.VXSerialPort.ReadByte())
                    End While
                Else '========================================================= no data
                    MsgBox(RM.GetString("UnableToDownload", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = ""
                    updateView()
                    Return
                End If
                ' The third range goes to the access levels handler with the 5200 series.
                fDataRdWr.Update_received_AccessLevels_Location(tb_index, Me.fVXSerial, Me.fVXDatFiles, dl)
                tb_index = tb_index + 1
            Else '=================================================================== send command failure
                MsgBox(RM.GetString("UnableToDownload", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Return
            End If
        Next

        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()
    End Sub

    ''' <summary>
    ''' Reads the six APN addresses for the DeviceType, building APN_Name across the replies. It
    ''' fails the same way as the timeband download: a message, a cleared progress display and an
    ''' early return.
    ''' </summary>
    Private Sub DownloadAPN()
        Dim memlocation As Integer = &H10
        Dim cmdtoSend(19) As Byte
        Dim cmdComplete As Boolean = False
        Dim reco_byte(0) As Byte
        Dim Checksum As Byte
        Dim dl As New List(Of Byte)
        Dim xNdx1 As Integer
        Dim xNdx2 As Integer
        Dim LoopCount As Double
        Dim APN_Name As String = ""
        Dim i As Integer
        Dim cr As Boolean = False
        Dim APN_location As Boolean
        Dim bLastCharTest As Boolean

        ToolStripProgressBar1.Value = 0
        ' There are six addresses per model, e.g. &H713 to &H718, and each one is a step. Offset /
        ' 0.05 gives 20% per address, so offset 5 shows 100%.
        ToolStripProgressBar1.Maximum = 6  '
        LoopCount = 0.05
        APN_location = (fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL")
        If APN_location Then
            ' APN at location &H713
            xNdx1 = &H713    ' memory location for start of APN download
            xNdx2 = &H718    ' memory location for end of APN download
        Else
            APN_location = (fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO")
            If APN_location Then
                ' APN at location &HFF4
                xNdx1 = &HFF4    ' memory location for start of APN download
                xNdx2 = &HFF9    ' memory location for end of APN download
            Else
                APN_location = (fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM")
                ' VXD, VXH, VXK and VXM read the same &HFF4 to &HFF9 range as the VXC group above.
                If APN_location Then
                    ' APN at location &HFF4
                    xNdx1 = &HFF4    ' memory location for start of APN download
                    xNdx2 = &HFF9    ' memory location for end of APN download
                Else
                    APN_location = (fVXSerial.DeviceType = "VXR")
                    If APN_location Then
                        ' APN at location &H7D8
                        xNdx1 = &H7D8    ' memory location for start of APN download
                        xNdx2 = &H7DD    ' memory location for end of APN download
                    Else
                        Return
                    End If
                End If
            End If
        End If

        fVXSerial.InfoStatus = RM.GetString("DownloadingAPN", culture)
        updateView()
        Try
            Me.VXSerialPort.DiscardInBuffer()
        Catch ex As Exception
            fVXSerial.OnlineStatus = False
            updateView()
            MessageBox.Show(RM.GetString("GoOnline", culture))
            Return
        End Try

        For ndx = xNdx1 To xNdx2

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            ToolStripStatusLabel1.Text = " " & ((ndx - xNdx1) / LoopCount).ToString("F0", CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()
            cmdtoSend(0) = &H65
            dl = fVXSerial.CalcMemLocation(ndx, memlocation)
            cmdtoSend(1) = dl.Item(0)
            cmdtoSend(2) = dl.Item(1)
            ' Pad the rest of the command with &HFE
            For i = 3 To 18
                cmdtoSend(i) = &HFE
            Next
            Checksum = fVXSerial.CalcChecksum(cmdtoSend)
            cmdtoSend(19) = Checksum
            dl.Clear()

            cmdComplete = fVXSerial.SendString(cmdtoSend)
            If cmdComplete Then
                Me.fVXSerial.SerialTimeout = 3
                serialTimer.Enabled = True
                While Me.fVXSerial.SerialTimeout > 0 And VXSerialPort.BytesToRead < 20

                    My.Application.DoEvents()
                End While
                serialTimer.Enabled = False
                If Me.VXSerialPort.BytesToRead >= 20 Then
                    cmdComplete = False
                    While (Me.VXSerialPort.BytesToRead > 0)
                        dl.Add(Me.VXSerialPort.ReadByte())
                    End While
                Else '========================================================= no data
                    MsgBox(RM.GetString("UnableToDownload", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = ""
                    updateView()
                    Return
                End If

                'check for last character reached and ignore these characters
                bLastCharTest = (ndx = xNdx2)
                ' cr is False only for the last address. APN_Name carries the text built so far
                ' into each call, and the returned value replaces it.
                If bLastCharTest Then
                    cr = False ' end of download
                Else
                    cr = True
                End If
                APN_Name = fDataRdWr.Update_received_APN_Location(Me.fVXSerial, Me.fVXDatFiles, dl, APN_Name, cr)
            Else '=================================================================== send command failure
                MsgBox(RM.GetString("UnableToDownload", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Return
            End If
        Next
        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()
    End Sub

    ''' <summary>
    ''' Reads the holiday area for the DeviceType. VXA, VXB, VXC and VXD match no branch, so for
    ''' them the method returns without reading anything.
    ''' </summary>
    Private Sub DownloadHolidays()
        Dim memlocation As Integer = &H10
        Dim cmdtoSend(19) As Byte
        Dim cmdComplete As Boolean = False
        Dim reco_byte(0) As Byte
        Dim Checksum As Byte
        Dim dl As New List(Of Byte)
        Dim hol_name As String = ""
        Dim hol_index As Integer = 5400  'Holidays from 5400 n upwards
        Dim startloc As Integer
        Dim endloc As Integer
        Dim i As Integer
        Dim LoopCount As Double
        Dim loc_holidays As Boolean

        ToolStripProgressBar1.Value = 0
        ' Every model's range spans 25 addresses, e.g. &H5F0 to &H608. Offset / 0.25 = 4 × offset,
        ' so the label tops out at 24 × 4 = 96% before it is cleared.
        ToolStripProgressBar1.Maximum = 25
        LoopCount = 0.25
        ' check for VX-GSM DeviceType
        loc_holidays = (fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL")
        If loc_holidays Then
            ' Holidays at location &H5F0 - &H608
            startloc = &H5F0
            endloc = &H608
        Else ' Holidays at location &HFB5 - &HFCD
            loc_holidays = (fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO")
            If loc_holidays Then
                ' Holidays at location &HFB5 - &HFCD
                startloc = &HFB5
                endloc = &HFCD
            Else ' Holidays at location &HF23 - &HF3B
                ' Only VXH uses &HF23 to &HF3B. VXK and VXM, which share VXH's timeband and APN
                ' addresses, keep their holidays at &HEE3 instead.
                loc_holidays = (fVXSerial.DeviceType = "VXH")
                If loc_holidays Then
                    ' Holidays at location &HF23 - &HF3B
                    startloc = &HF23
                    endloc = &HF3B
                Else ' Holidays at location &HEE3 - &HEFB
                    loc_holidays = (fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM")
                    If loc_holidays Then
                        ' Holidays at location &HEE3 - &HEFB
                        startloc = &HEE3
                        endloc = &HEFB
                    Else ' Holidays at location &H6BD - &H6D5
                        loc_holidays = fVXSerial.DeviceType = "VXR"
                        If loc_holidays Then
                            ' Holidays at location &H6BD - &H6D5
                            startloc = &H6BD
                            endloc = &H6D5
                        Else
                            Return
                        End If
                    End If
                End If
            End If
        End If
        fVXSerial.InfoStatus = RM.GetString("DownloadingHolidays", culture)
        updateView()
        Try
            ' As in the other downloads, this must happen before the first command so leftover
            ' bytes are not read as its reply.
            Me.VXSerialPort.DiscardInBuffer()
        Catch ex As Exception
            fVXSerial.OnlineStatus = False
            updateView()
            MessageBox.Show(RM.GetString("GoOnline", culture))
            Return
        End Try
        For index = startloc To endloc

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            ToolStripStatusLabel1.Text = " " & ((index - startloc) / LoopCount).ToString("F0", CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()
            cmdtoSend(0) = &H65
            dl = fVXSerial.CalcMemLocation(index, memlocation)
            cmdtoSend(1) = dl.Item(0)
            cmdtoSend(2) = dl.Item(1)

            ' Pad the rest of the command with &HFE
            For i = 3 To 18
                cmdtoSend(i) = &HFE
            Next
            Checksum = fVXSerial.CalcChecksum(cmdtoSend)
            cmdtoSend(19) = Checksum
            dl.Clear()

            cmdComplete = fVXSerial.SendString(cmdtoSend)
            If cmdComplete Then
                Me.fVXSerial.SerialTimeout = 3
                serialTimer.Enabled = True
                While Me.fVXSerial.SerialTimeout > 0 And VXSerialPort.BytesToRead < 20

                    My.Application.DoEvents()
                End While
                serialTimer.Enabled = False
                If Me.VXSerialPort.BytesToRead >= 20 Then
                    cmdComplete = False
                    While (Me.VXSerialPort.BytesToRead > 0)
                        dl.Add(Me.VXSerialPort.ReadByte())
                    End While
                Else '========================================================= no data
                    MsgBox(RM.GetString("UnableToDownload", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = ""
                    updateView()
                    Return
                End If

                Me.fDataRdWr.Update_received_Holidays_Locations(Me.fVXSerial, Me.fVXDatFiles, hol_index, dl)
                ' Each address moves the holiday index on by 4, so 25 reads use indexes 5400, 5404
                ' … 5496. A longer range would run past that.
                hol_index = hol_index + 4
            Else '=================================================================== send command failure
                MsgBox(RM.GetString("UnableToDownload", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Return
            End If
        Next
        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()
    End Sub

End Class
