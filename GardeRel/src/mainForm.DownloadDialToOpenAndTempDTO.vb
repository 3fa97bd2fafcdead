' Reads blocks of device memory over the serial port one location at a time and passes each reply
' to fDataRdWr for storage, showing progress in the status strip. Every request is a 20-byte
' frame: 0x65, two address bytes from CalcMemLocation, sixteen 0xFE filler bytes and a checksum
' byte. After each send the code waits for up to 20 reply bytes, then passes the reply along with
' a running blank_location index. The fVXSerial.DeviceType value picks the address ranges.
' DownloadDialToOpen calls DownloadTempDTO at its end for some device types. With Option Compare
' Text, every DeviceType comparison with = ignores case.
Option Compare Text
Imports System
Imports System.Text
Imports System.Resources
Imports System.Globalization
Imports System.Threading
Imports System.Threading.Thread
Imports System.ComponentModel.ByteConverter
Imports System.IO.Ports
Imports Newtonsoft.Json
Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs a main pass over one address range. For some device types it then runs a second pass
    ''' over another range, and for others it then runs DownloadTempDTO. Each pass stops at the
    ''' first send failure or storage exception, showing a message and resetting the status display.
    ''' </summary>
    Private Sub DownloadDialToOpen()
        Dim loop_cnt As Integer
        Dim write_out(19) As Byte
        Dim loop_cnt1 As Integer
        Dim bol_ret As Boolean = False
        Dim loop_cnt2 As Integer
        Dim start_loc As Integer
        ' Passed to CalcMemLocation with every address; it is 16 in every pass in this file.
        Dim max_loop_cnt As Integer = 16
        Dim progress_bar_divisor As Double
        Dim to_location_int As Integer
        Dim from_loc_byte As New List(Of Byte)
        Dim data_byte As Byte
        Dim comm_error As System.Exception
        Dim Error_hit As System.Exception
        ' Index passed with each reply. It starts at 550, or 1050 for VXN/VXO, and advances by one
        ' per location in the main pass.
        Dim blank_location As Integer = 550


        ' In every branch the progress Maximum equals the number of locations in the range, so
        ' each iteration moves the bar one step. The divisor turns the offset into a percent: for
        ' 200 to 1199 the offset runs 0 to 999, and 999 / 10 shows "100%".
        If fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VX6" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or _
           fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Then
            ToolStripProgressBar1.Maximum = 1000
            start_loc = 200
            to_location_int = 1199
            progress_bar_divisor = 10
        ElseIf fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
            ToolStripProgressBar1.Maximum = 200
            start_loc = 3802
            to_location_int = 4001
            progress_bar_divisor = 2
            blank_location = 1050
        ElseIf fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            ToolStripProgressBar1.Maximum = 1000
            start_loc = 900
            to_location_int = 1899
            progress_bar_divisor = 10
        ElseIf fVXSerial.DeviceType = "VXR" Then
            ToolStripProgressBar1.Maximum = 1000
            start_loc = 200
            to_location_int = 1199
            progress_bar_divisor = 10
        Else
            ToolStripProgressBar1.Maximum = 250
            start_loc = 200
            to_location_int = 449
            progress_bar_divisor = 2.5
        End If

        fVXSerial.InfoStatus = RM.GetString("DownloadingDTO", culture)
        updateView()
        Try
            ' Stale input would be mixed into the first reply, so the buffer is cleared first. If
            ' the port can't be touched, the form is marked offline and nothing is sent.
            VXSerialPort.DiscardInBuffer()
        Catch comm_error
            fVXSerial.OnlineStatus = False
            updateView()
            MessageBox.Show(RM.GetString("GoOnline", culture))
            Exit Sub

        End Try

        ' write_out is reused, but bytes 0 to 19 are all rewritten on each pass, so nothing from
        ' the previous request carries over.
        For loop_cnt = start_loc To to_location_int
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            ' The percent uses the invariant culture, so it is always formatted the same way. For
            ' example, loop_cnt 699 with start 200 gives 499 / 10 = 49.9, shown as " 50%".
            ToolStripStatusLabel1.Text = " " & ((loop_cnt - start_loc) / progress_bar_divisor).ToString("F0", CultureInfo.InvariantCulture) + "%"
            ' Refresh repaints the strip right away, because the loop blocks the normal paint
            ' cycle until DoEvents runs.
            StatusStrip1.Refresh()
            write_out(0) = &H65  'E

            'calculate the bytes from location
            from_loc_byte = fVXSerial.CalcMemLocation(loop_cnt, max_loop_cnt)


            ' The first two entries of the list from CalcMemLocation become request bytes 1 and 2.
            write_out(1) = from_loc_byte(0)
            write_out(2) = from_loc_byte(1)

            'write null value for rest of bytes
            For loop_cnt2 = 3 To 18
                write_out(loop_cnt2) = &HFE
            Next loop_cnt2

            'calculate and write checksum
            data_byte = fVXSerial.CalcChecksum(write_out)
            ' The checksum is computed after the command, address and filler are in place, and it
            ' fills the last byte of the frame.
            write_out(19) = data_byte
            bol_ret = fVXSerial.SendString(write_out)

            If bol_ret = True Then
                ' The receive record is cleared before the wait, so AddSerialRec collects only
                ' this location's reply.
                fVXSerial.ClearSerialRec()
                fVXSerial.SerialTimeout = 3
                serialTimer.Enabled = True
                ' The wait ends once 20 bytes are buffered or SerialTimeout is no longer above
                ' zero. SerialTimeout starts at 3, and serialTimer is enabled only around this
                ' loop. DoEvents keeps the form processing messages meanwhile.
                While (fVXSerial.SerialTimeout > 0 And VXSerialPort.BytesToRead < 20)
                    My.Application.DoEvents()
                End While
                serialTimer.Enabled = False

                If VXSerialPort.BytesToRead > 0 Then
                    bol_ret = False
                End If

                ' Every buffered byte is moved into the receive record, including any beyond 20. A
                ' short or missing reply does not stop the loop here.
                While VXSerialPort.BytesToRead > 0
                    bol_ret = fVXSerial.AddSerialRec(CByte(VXSerialPort.ReadByte))
                End While

                Try
                    ' The record held in fVXSerial is stored under the current blank_location. If
                    ' storage throws, the download stops and shows DownloadError.
                    Call fDataRdWr.Update_received_DTO_Locations(fVXSerial, fVXDatFiles, blank_location)
                Catch Error_hit
                    MsgBox(RM.GetString("DownloadError", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = " "
                    updateView()
                    Exit Sub

                End Try

            Else 'unable to send request
                MsgBox(RM.GetString("UnableToDownload", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Exit Sub

            End If

            ' Each location gets the next index: with VXN the first location 3802 uses 1050, and
            ' 3803 uses 1051.
            blank_location = blank_location + 1

        Next loop_cnt
        ' Second pass for these types only. VX4, VX6, VX7, VXI, VXJ and unlisted types skip it.
        If fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXE" Or _
        fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXK" Or _
        fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXN" Or _
        fVXSerial.DeviceType = "VXO" Or _
        fVXSerial.DeviceType = "VXR" Then


            'program 2's
            If fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                ' VXN/VXO read 13 locations, 4002 to 4014. The divisor 0.13 makes the last offset,
                ' 12, show as "92%".
                blank_location = 1050
                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Maximum = 13
                start_loc = 4002
                to_location_int = 4014
                progress_bar_divisor = 0.13
            Else
                ' Other types read 64 locations, and their index restarts at 550. The start
                ' address depends on the type: 3900 for VXD/VXH/VXK/VXM, 1816 for VXR, and 1655
                ' otherwise.
                blank_location = 550
                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Maximum = 64
                If fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                    start_loc = 3900
                    to_location_int = 3963
                Else
                    If fVXSerial.DeviceType = "VXR" Then
                        start_loc = 1816
                        to_location_int = 1879
                    Else
                        start_loc = 1655
                        to_location_int = 1718
                    End If
                End If

                ' 63 / 0.64 = 98.4, so the last location shows "98%".
                progress_bar_divisor = 0.64
            End If
            For loop_cnt1 = start_loc To to_location_int
                ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
                ToolStripStatusLabel1.Text = " " & ((loop_cnt1 - start_loc) / progress_bar_divisor).ToString("F0", CultureInfo.InvariantCulture) + "%"
                StatusStrip1.Refresh()
                write_out(0) = &H65

                'calculate the bytes from location
                from_loc_byte = fVXSerial.CalcMemLocation(loop_cnt1, max_loop_cnt)

                write_out(1) = from_loc_byte(0)
                write_out(2) = from_loc_byte(1)

                'write null value for rest of bytes
                For loop_cnt2 = 3 To 18
                    write_out(loop_cnt2) = &HFE
                Next loop_cnt2

                'calculate and write checksum
                data_byte = fVXSerial.Calcchecksum(write_out)
                write_out(19) = data_byte

                bol_ret = fVXSerial.SendString(write_out)

                If bol_ret = True Then
                    fVXSerial.ClearSerialRec()
                    fVXSerial.SerialTimeout = 3
                    serialTimer.Enabled = True
                    While (fVXSerial.SerialTimeout > 0 And VXSerialPort.BytesToRead < 20)
                        My.Application.DoEvents()
                    End While
                    serialTimer.Enabled = False

                    If VXSerialPort.BytesToRead > 0 Then
                        bol_ret = False
                    End If

                    While VXSerialPort.BytesToRead > 0
                        bol_ret = fVXSerial.AddSerialRec(CByte(VXSerialPort.ReadByte))
                    End While


                    ' No Try surrounds this call, so an exception here is not handled in this
                    ' method and goes to the caller.
                    fDataRdWr.Update_received_DTOAccessLevel_Locations(fVXSerial, fVXDatFiles, blank_location)
                    ' The index advances by 16 (&H10) per location in this pass, not by one. The
                    ' first location uses 550, the next 566.
                    blank_location = blank_location + &H10
                Else 'unable to send request
                    MsgBox(RM.GetString("UnableToDownload", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = ""
                    updateView()
                    Exit Sub

                End If
            Next loop_cnt1
        End If

        ' These types also read the temp locations. VXI and VXJ appear here even though they skip
        ' the second pass; VXA, VXB and VXD do the second pass but not this.
        If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Or _
        fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Or fVXSerial.DeviceType = "VXR" Then

            DownloadTempDTO()

        End If

        ' Reached after every pass succeeds. DownloadTempDTO clears the same display when it
        ' finishes, and clearing again here is harmless.
        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()

    End Sub
    ''' <summary>
    ''' Reads 32 single locations, then two more whose raw replies are handed over directly. Both
    ''' passes start their index at 4800. It does not clear the input buffer first and relies on
    ''' whatever the caller left there.
    ''' </summary>
    Private Sub DownloadTempDTO()
        Dim loop_cnt3 As Integer
        Dim bol_ret As Boolean = False
        Dim write_out(19) As Byte
        Dim max_loop_cnt As Integer = 16
        Dim data_byte As Byte
        Dim loop_cnt4 As Integer
        Dim start_loc As Integer
        Dim to_location_int As Integer
        Dim loop_cnt_1 As Integer
        Dim progress_bar_divisor As Double
        Dim location_list As New List(Of Byte)
        Dim loop_cnt_2 As Integer
        Dim Error_hit As System.Exception
        Dim blank_location As Integer

        ' Each range yields 32 requests. VXH/VXK/VXM scan 3976 to 4079 but jump over the middle,
        ' as done at the end of the loop body.
        If fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            start_loc = 3976
            to_location_int = 4079
        ElseIf fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or _
               fVXSerial.DeviceType = "VXO" Then
            start_loc = 4048
            to_location_int = 4079
        ElseIf fVXSerial.DeviceType = "VXR" Then
            start_loc = 1750
            to_location_int = 1781
        Else
            start_loc = 1589
            to_location_int = 1620
        End If
        blank_location = 4800
        ' 31 / 0.34 gives 91.2, so the last location shows "91%".
        progress_bar_divisor = 0.34
        ' The bar is reset here because this method can start while the caller's bar still holds a
        ' value.
        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Maximum = 32
        fVXSerial.InfoStatus = RM.GetString("DownloadingDTO", culture)
        updateView()

        'program 2nd F's
        For loop_cnt3 = start_loc To to_location_int
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            ' For the types that jump addresses, the percent text is not updated, because the
            ' offset from start_loc grows past the range after the jump.
            If fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                'skip at 3991
            Else
                ToolStripStatusLabel1.Text = " " & ((loop_cnt3 - start_loc) / progress_bar_divisor).ToString("F0", CultureInfo.InvariantCulture) + "%"
            End If

            StatusStrip1.Refresh()
            write_out(0) = &H65
            'calculate the bytes from location
            
            location_list = fVXSerial.CalcMemLocation(loop_cnt3, max_loop_cnt)


            write_out(1) = location_list(0)


            write_out(2) = location_list(1)
           

            'write null value for rest of bytes
            For loop_cnt4 = 3 To 18
                write_out(loop_cnt4) = &HFE
            Next loop_cnt4

            'calculate and write checksum
           
            data_byte = fVXSerial.CalcChecksum(write_out)
            write_out(19) = data_byte
            ' The list is emptied once its two address bytes are copied into the frame.
            location_list.Clear()


            bol_ret = fVXSerial.SendString(write_out)

            If bol_ret = True Then
                fVXSerial.ClearSerialRec()
                fVXSerial.SerialTimeout = 3
                serialTimer.Enabled = True
                While (fVXSerial.SerialTimeout > 0 And VXSerialPort.BytesToRead < 20)
                    My.Application.DoEvents()
                End While
                serialTimer.Enabled = False

                If VXSerialPort.BytesToRead > 0 Then
                    bol_ret = False
                End If

                While VXSerialPort.BytesToRead > 0
                    bol_ret = fVXSerial.AddSerialRec(CByte(VXSerialPort.ReadByte))
                End While
                Try
                    ' Each reply is stored under blank_location, starting at 4800 and rising by
                    ' one per location.
                    Call fDataRdWr.Update_received_TempDTO_Locations(fVXSerial, fVXDatFiles, blank_location)
                Catch Error_hit
                    MsgBox(RM.GetString("DownloadError", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = " "
                    updateView()
                    Exit Sub

                End Try
            Else 'unable to send request
                MsgBox(RM.GetString("UnableToDownload", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Exit Sub

            End If
            blank_location = blank_location + 1

            If fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                ' For these types, setting the counter to 4063 makes Next continue at 4064. That
                ' reads 3976 to 3991 and 4064 to 4079, 16 locations each, for a total of 32.
                If loop_cnt3 = 3991 Then
                    loop_cnt3 = 4063
                End If
            End If
        Next loop_cnt3
        updateView()
        ' The final pass reads two adjacent locations: 4082 and 4083 for
        ' VXH/VXI/VXJ/VXK/VXM/VXN/VXO, 1784 and 1785 for VXR, and 1623 and 1624 otherwise.
        If fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            start_loc = 4082
            to_location_int = 4083
        ElseIf fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
            start_loc = 4082
            to_location_int = 4083
        ElseIf fVXSerial.DeviceType = "VXR" Then
            start_loc = 1784
            to_location_int = 1785
        Else
            start_loc = 1623
            to_location_int = 1624
        End If
        blank_location = 4800

        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Maximum = 2
        ' With two locations the offsets are 0 and 1, so the label shows "0%" and then 1 / 0.01 =
        ' "100%".
        progress_bar_divisor = 0.01

        For loop_cnt_1 = start_loc To to_location_int
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            ToolStripStatusLabel1.Text = " " & ((loop_cnt_1 - start_loc) / progress_bar_divisor).ToString("F0", CultureInfo.InvariantCulture) + "%"
            StatusStrip1.Refresh()
            write_out(0) = &H65
            'calculate the bytes from location
            location_list = fVXSerial.CalcMemLocation(loop_cnt_1, max_loop_cnt)
            write_out(1) = location_list(0)
            write_out(2) = location_list(1)

            For loop_cnt_2 = 3 To 18
                write_out(loop_cnt_2) = &HFE
            Next loop_cnt_2

            'calculate and write checksum

            data_byte = fVXSerial.CalcChecksum(write_out)
            write_out(19) = data_byte
            location_list.Clear()


            bol_ret = fVXSerial.SendString(write_out)

            If bol_ret = True Then

                ' Unlike the earlier loops, the receive record is not cleared here, because the
                ' reply is collected into location_list instead.
                fVXSerial.SerialTimeout = 3
                serialTimer.Enabled = True
                While (fVXSerial.SerialTimeout > 0 And VXSerialPort.BytesToRead < 20)
                    My.Application.DoEvents()
                End While
                serialTimer.Enabled = False

                ' Here an empty reply counts as a failure and ends the download with
                ' UnableToDownload. The earlier loops would still store a reply that came back
                ' empty.
                If VXSerialPort.BytesToRead > 0 Then
                    bol_ret = False
                Else
                    MsgBox(RM.GetString("UnableToDownload", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = ""
                    updateView()
                    Exit Sub
                End If

                While VXSerialPort.BytesToRead > 0


                    ' location_list was emptied after the address was copied, so it now holds only
                    ' this reply's bytes.
                    location_list.Add(CByte(VXSerialPort.ReadByte))

                End While

                ' The raw reply bytes are passed directly. The index starts at 4800 and rises by
                ' 16 per location, so the two calls use 4800 and 4816.
                fDataRdWr.Update_received_TempDTOHours_Locations(fVXSerial, fVXDatFiles, blank_location, location_list)
                blank_location = blank_location + &H10
            Else 'unable to send request
                MsgBox(RM.GetString("UnableToDownload", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Exit Sub

            End If
        Next loop_cnt_1

        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()

    End Sub


    ''' <summary>
    ''' Like the main pass of DownloadDialToOpen, but it always reads 1900 to 2899 whatever the
    ''' device type, and the status is prefixed "(2) ". Only VXK and VXM get a second pass
    ''' afterwards.
    ''' </summary>
    Private Sub DownloadDialToOpen2()
        Dim loop_cnt As Integer
        Dim write_out(19) As Byte
        Dim loop_cnt1 As Integer
        Dim loop_cnt2 As Integer
        Dim start_loc As Integer
        Dim to_location_int As Integer
        Dim progress_bar_divisor As Double
        Dim max_loop_cnt As Integer = 16
        Dim from_loc_byte As New List(Of Byte)
        Dim data_byte As Byte
        Dim comm_error As System.Exception
        Dim Error_hit As System.Exception
        ' The index starts at 1550 and rises by one per location, so 1900 uses 1550 and 2899 uses
        ' 2549.
        Dim blank_location As Integer = 1550
        Dim tobool_ret As Boolean = False


        ' 1000 locations: offset 999 / 10 shows "100%".
        ToolStripProgressBar1.Maximum = 1000
        start_loc = 1900 : to_location_int = 2899
        progress_bar_divisor = 10

        fVXSerial.InfoStatus = "(2) " & RM.GetString("DownloadingDTO", culture)
        updateView()
        Try
            VXSerialPort.DiscardInBuffer()
        Catch comm_error
            fVXSerial.OnlineStatus = False
            updateView()
            MessageBox.Show(RM.GetString("GoOnline", culture))
            Exit Sub

        End Try
        For loop_cnt = start_loc To to_location_int

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            ToolStripStatusLabel1.Text = " " & ((loop_cnt - start_loc) / progress_bar_divisor).ToString("F0", CultureInfo.InvariantCulture) + "%"
            StatusStrip1.Refresh()
            write_out(0) = &H65  'E

            'calculate the bytes from location
            from_loc_byte = fVXSerial.CalcMemLocation(loop_cnt, max_loop_cnt)


            write_out(1) = from_loc_byte(0)
            write_out(2) = from_loc_byte(1)

            'write null value for rest of bytes
            For loop_cnt2 = 3 To 18
                write_out(loop_cnt2) = &HFE
            Next loop_cnt2

            'calculate and write checksum
            data_byte = fVXSerial.CalcChecksum(write_out)
            write_out(19) = data_byte
            tobool_ret = fVXSerial.SendString(write_out)

            If tobool_ret = True Then
                fVXSerial.ClearSerialRec()
                fVXSerial.SerialTimeout = 3
                serialTimer.Enabled = True
                While (fVXSerial.SerialTimeout > 0 And VXSerialPort.BytesToRead < 20)
                    My.Application.DoEvents()
                End While
                serialTimer.Enabled = False

                If VXSerialPort.BytesToRead > 0 Then
                    tobool_ret = False
                End If

                While VXSerialPort.BytesToRead > 0
                    tobool_ret = fVXSerial.AddSerialRec(CByte(VXSerialPort.ReadByte))
                End While

                Try
                    ' These replies go through the same storage routine that DownloadTempDTO uses.
                    ' A storage exception stops the download with DownloadError.
                    Call fDataRdWr.Update_received_TempDTO_Locations(fVXSerial, fVXDatFiles, blank_location)
                Catch Error_hit
                    MsgBox(RM.GetString("DownloadError", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = " "
                    updateView()
                    Exit Sub

                End Try

            Else 'unable to send request
                MsgBox(RM.GetString("UnableToDownload", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Exit Sub

            End If

            blank_location = blank_location + 1

        Next loop_cnt


        ' For VXK and VXM only, 64 more locations, 3836 to 3899, are read with the index restarted
        ' at 1550 and stepped by 16.
        If fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then

            blank_location = 1550

            ToolStripProgressBar1.Value = 0
            ToolStripProgressBar1.Maximum = 64
            start_loc = 3836
            to_location_int = 3899


            progress_bar_divisor = 0.64
            For loop_cnt1 = start_loc To to_location_int
                ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
                ToolStripStatusLabel1.Text = " " & ((loop_cnt1 - start_loc) / progress_bar_divisor).ToString("F0", CultureInfo.InvariantCulture) + "%"
                StatusStrip1.Refresh()
                write_out(0) = &H65

                'calculate the bytes from location
                from_loc_byte = fVXSerial.CalcMemLocation(loop_cnt1, max_loop_cnt)

                write_out(1) = from_loc_byte(0)
                write_out(2) = from_loc_byte(1)

                'write null value for rest of bytes
                For loop_cnt2 = 3 To 18
                    write_out(loop_cnt2) = &HFE
                Next loop_cnt2

                'calculate and write checksum
                data_byte = fVXSerial.CalcChecksum(write_out)
                write_out(19) = data_byte
                tobool_ret = fVXSerial.SendString(write_out)

                If tobool_ret = True Then
                    fVXSerial.ClearSerialRec()
                    fVXSerial.SerialTimeout = 3
                    serialTimer.Enabled = True
                    While (fVXSerial.SerialTimeout > 0 And VXSerialPort.BytesToRead < 20)
                        My.Application.DoEvents()
                    End While
                    serialTimer.Enabled = False

                    If VXSerialPort.BytesToRead > 0 Then
                        tobool_ret = False
                    End If

                    While VXSerialPort.BytesToRead > 0
                        tobool_ret = fVXSerial.AddSerialRec(CByte(VXSerialPort.ReadByte))
                    End While


                    ' Like the second pass in DownloadDialToOpen, this call has no Try around it,
                    ' so an exception goes to the caller.
                    fDataRdWr.Update_received_DTO2AccessLevel_Locations(fVXSerial, fVXDatFiles, blank_location)
                    blank_location = blank_location + &H10
                Else 'unable to send request
                    MsgBox(RM.GetString("UnableToDownload", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = ""
                    updateView()
                    Exit Sub

                End If
            Next loop_cnt1
        End If



        ' Reached only when every request succeeded; every failure path returns earlier after
        ' clearing the display itself.
        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()
    End Sub


End Class
