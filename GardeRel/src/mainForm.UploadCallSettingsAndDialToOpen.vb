' Pushes call/line button settings and dial-to-open code tables from the form's data to the
' connected unit over the serial link, one record at a time. Each upload method picks ranges and
' line numbers by device type, asks fDataRdWr to build each record buffer, and hands it to
' SendTries, which sends it, waits for an acknowledgement and resends up to five times. Most loops
' share the form-level UpdateLineFail flag: a failure shows a message and sets it, a success
' clears it, and a second failure in a row returns at once. Progress is shown in the status strip
' and cleared at the end, and UploadDialToOpen finishes with UploadTempDTO for some device types.
' Option Compare Text makes every DeviceType string comparison case-insensitive.
Option Compare Text

Imports System.Threading
Imports System.IO.Ports
Imports System.Globalization


Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

#Region "Properties"

#End Region

#Region "Form Functions "

    '================================================================================================
    '                        Upload Call/Line settings APT  25 to 41   
    '                 RangeFrom and RangeTo =  start index to end i.e. 25 to 41
    '================================================================================================
    Private Sub UploadCallSettings(ByVal indexFrom As Integer, ByVal indexTo As Integer)
        Dim msg As String = ""
        Dim Buffer() As Byte
        Dim ReceivedACK As Boolean
        Dim SEND_COMMAND As Boolean

        Dim ReceivedACK1 As Boolean = False
        Dim SEND_COMMAND1 As Boolean = False

        Dim KEYBD_LOCKED As Boolean
        Dim address As Integer
        Dim size As Integer
        Dim Count As Integer
        Dim Temp As Double
        Dim msgTitle As String = ""

        address = 0
        size = 16
        ReDim Buffer(19)
        KEYBD_LOCKED = False
        msgTitle = ""

        ' The bar maximum is the number of indices in the inclusive range, and Temp is one percent
        ' of the index span, so Count / Temp is the percentage; 25 to 41 gives 17 steps and Temp
        ' 0.16, so Count 16 shows 100%.
        ToolStripProgressBar1.Maximum = ((indexTo) - (indexFrom) + 1)
        Temp = (((indexTo) - (indexFrom)) / 100)
        Count = 0
        fVXSerial.InfoStatus = RM.GetString("UploadingCallSettings", culture)
        updateView()

        Dim APT_line As Integer = indexFrom + 50

        For i = (indexFrom) To (indexTo)
            ' Upload    "Button1=APT,Shortcut and not locked"
            Buffer = fDataRdWr.Write_FunctionalButtons_Location(fVXSerial, fVXDatFiles, APT_line, i * 2, False)
            ' Both flags are cleared before each call because SendTries only sends while one of
            ' them is False; if they were left True from the previous record, nothing would be
            ' sent.
            SEND_COMMAND = False
            ReceivedACK = False
            SendTries(SEND_COMMAND, ReceivedACK, Buffer)

            ' A failure of one of the first three records only shows a message and leaves
            ' UpdateLineFail as it is, so the upload carries on.
            If (SEND_COMMAND = False) Or (ReceivedACK = False) Then
                msg = RM.GetString("UploadingCallFailed", culture)
                msg = msg.Replace("xxxx", i.ToString)
                MessageBox.Show(msg)
            End If

            ' Upload    "Button1=APT, not shortcut and not locked"
            Buffer = fDataRdWr.Write_FunctionalButtons_Location(fVXSerial, fVXDatFiles, APT_line, i * 2 + 1, True)
            SEND_COMMAND = False
            ReceivedACK = False
            SendTries(SEND_COMMAND, ReceivedACK, Buffer)

            If (SEND_COMMAND = False) Or (ReceivedACK = False) Then
                msg = RM.GetString("UploadingCallFailed", culture)
                msg = msg.Replace("xxxx", i.ToString)
                MessageBox.Show(msg)
            End If

            ' Upload    "Button2=APT,Shortcut and not locked"
            Buffer = fDataRdWr.Write_FunctionalButtons_Location(fVXSerial, fVXDatFiles, APT_line, (i * 2) + 100, False)
            SEND_COMMAND = False
            ReceivedACK = False
            SendTries(SEND_COMMAND, ReceivedACK, Buffer)

            If (SEND_COMMAND = False) Or (ReceivedACK = False) Then
                msg = RM.GetString("UploadingCallFailed", culture)
                msg = msg.Replace("xxxx", i.ToString)
                MessageBox.Show(msg)
            End If

            ' Upload    "Button2=APT, not shortcut and not locked"
            Buffer = fDataRdWr.Write_FunctionalButtons_Location(fVXSerial, fVXDatFiles, APT_line, (i * 2) + 101, True)
            SEND_COMMAND = False
            ReceivedACK = False
            SendTries(SEND_COMMAND, ReceivedACK, Buffer)

            If (SEND_COMMAND = False) Or (ReceivedACK = False) Then
                msg = RM.GetString("UploadingCallFailed", culture)
                msg = msg.Replace("xxxx", i.ToString)
                ' Only this fourth record drives UpdateLineFail: if the previous check had already
                ' failed, the method returns here and leaves the bar and status text showing;
                ' otherwise the message is shown and the flag is set, so two failing indices in a
                ' row end the upload.
                If (UpdateLineFail = True) Then Exit Sub Else MessageBox.Show(msg)
                UpdateLineFail = True
            Else
                UpdateLineFail = False
            End If
            APT_line = APT_line + 1

            ToolStripProgressBar1.Value += 1
            ' With a single index Temp is 0, so 100% is shown rather than dividing by zero.
            ToolStripStatusLabel1.Text = " " & (If(Temp = 0, 100, Count / Temp)).ToString("F0", CultureInfo.InvariantCulture) & "%"
            Count = Count + 1
            StatusStrip1.Refresh()
        Next i

        ' Resets the bar and texts so the next upload starts from zero; updateView then shows the
        ' cleared InfoStatus.
        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()

    End Sub
    '================================================================================================
    '                        Upload Call/Line settings Resolute  
    '================================================================================================
    Private Sub UploadCallSettingsResolute(ByVal indexFrom As Integer, ByVal indexTo As Integer)
        Dim msg As String = ""
        Dim Buffer() As Byte
        Dim ReceivedACK As Boolean
        Dim SEND_COMMAND As Boolean = False

        Dim ReceivedACK1 As Boolean = False
        Dim SEND_COMMAND1 As Boolean = False

        Dim KEYBD_LOCKED As Boolean
        Dim address As Integer
        Dim size As Integer
        Dim Count As Integer
        Dim Temp As Double
        Dim msgTitle As String = ""

        address = 0
        size = 16
        ReDim Buffer(19)
        KEYBD_LOCKED = False
        msgTitle = ""

        ToolStripProgressBar1.Maximum = ((indexTo) - (indexFrom) + 1)
        Temp = (((indexTo) - (indexFrom)) / 100)
        Count = 0
        fVXSerial.InfoStatus = RM.GetString("UploadingCallSettings", culture)
        updateView()

        ' As in UploadCallSettings, line numbers start 50 above the first index and move up by one
        ' per index.
        Dim APT_line As Integer = indexFrom + 50
        Dim t As Integer
        For i = (indexFrom) To (indexTo)
            ' Upload    "APT Menu"
            For t = 0 To 9
                ' Ten menu records per index, t from 0 to 9, all sent for the same line and index;
                ' a failure only shows a message, and this method never reads or sets
                ' UpdateLineFail.
                Buffer = fDataRdWr.Write_ResoluteButtons_Location(fVXSerial, fVXDatFiles, APT_line, i, t)
                ReceivedACK = False
                SEND_COMMAND = False
                SendTries(SEND_COMMAND, ReceivedACK, Buffer)

                If (SEND_COMMAND = False) Or (ReceivedACK = False) Then
                    msg = RM.GetString("UploadingCallFailed", culture)
                    msg = msg.Replace("xxxx", i.ToString)
                    MessageBox.Show(msg)
                End If
            Next t

            ' One active-timeband record follows the ten button records; its failure message
            ' reports i + indexTo, so index 3 in a 1 to 8 upload reports 11.
            Buffer = fDataRdWr.Write_ResoluteButtonActiveTimebands_Location(fVXSerial, fVXDatFiles, APT_line, i)
            ReceivedACK = False
            SEND_COMMAND = False
            SendTries(SEND_COMMAND, ReceivedACK, Buffer)

            If (SEND_COMMAND = False) Or (ReceivedACK = False) Then
                msg = RM.GetString("UploadingCallFailed", culture)
                msg = msg.Replace("xxxx", (i + indexTo).ToString)
                MessageBox.Show(msg)
            End If
            APT_line = APT_line + 1

            ToolStripProgressBar1.Value += 1
            ToolStripStatusLabel1.Text = " " & (If(Temp = 0, 100, Count / Temp)).ToString("F0", CultureInfo.InvariantCulture) & "%"
            Count = Count + 1
            StatusStrip1.Refresh()
        Next i

        'Upload DND/Divert to all and diversion status value
        Buffer = fDataRdWr.Write_Resolute_DND_DivertTo_All(fVXSerial, fVXDatFiles)
        ReceivedACK = False
        SEND_COMMAND = False
        SendTries(SEND_COMMAND, ReceivedACK, Buffer)
        If (SEND_COMMAND = False) Or (ReceivedACK = False) Then
            msg = RM.GetString("UploadingCallFailed", culture)
            msg = msg.Replace("xxxx", (indexTo + 11).ToString)
            MessageBox.Show(msg)
        End If

        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()

    End Sub
    '============================================================================================================
    '                        Upload Call/Line settings Images, Digital, Non-MSCP or other company varients   
    '============================================================================================================
    Private Sub UploadCallSettingsDigital(ByVal RangeFrom As Integer, ByVal RangeTo As Integer)
        Dim msg As String = ""
        Dim Buffer() As Byte

        Dim ReceivedACK As Boolean
        Dim SEND_COMMAND As Boolean = False

        Dim ReceivedACK1 As Boolean = False
        Dim SEND_COMMAND1 As Boolean = False

        Dim KEYBD_LOCKED As Boolean
        Dim address As Integer
        Dim size As Integer
        Dim Count As Integer
        Dim Temp As Double
        Dim msgTitle As String = ""
        Dim APT_line As Integer = 50
        Dim DTO_line As Integer

        Dim NoOfFieldsPer_APT_DTO_Keys As Integer
        Dim Packet_Len As Integer

        Dim Bfrom As Integer
        Dim Bto As Integer

        Dim i, j, k, l As Integer

        address = 0
        size = 16 '  BYTESPERLINE
        ReDim Buffer(19)
        KEYBD_LOCKED = False
        msgTitle = ""

        Packet_Len = 16
        ' The device type sets how many fields go per line and the stride between base offsets;
        ' the inner loop runs from 0 to NoOfFieldsPer_APT_DTO_Keys inclusive, so VXI and VXN send
        ' 4 records per line, VXJ and VXO send 3, and every other type sends 6, which matches Bto
        ' in each case.
        If fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN" Then
            NoOfFieldsPer_APT_DTO_Keys = 3
            Bto = 4
        ElseIf fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXO" Then
            NoOfFieldsPer_APT_DTO_Keys = 2
            Bto = 3
        Else
            NoOfFieldsPer_APT_DTO_Keys = 5
            Bto = 6
        End If

        Temp = ((RangeTo) - (RangeFrom)) / 100
        Count = 0
        ToolStripProgressBar1.Maximum = (RangeTo) - (RangeFrom) + 1

        ' Upload all call/ line settings
        fVXSerial.InfoStatus = RM.GetString("UploadingAPT", culture)
        updateView()

        ' Line numbers start 50 above RangeFrom and move up by one per line.
        APT_line = APT_line + RangeFrom

        RangeTo = RangeTo * Bto
        RangeFrom = RangeFrom * Bto

        For Bfrom = RangeFrom To RangeTo Step Bto
            ' Progress moves at the start of each line, before its records are sent; the
            ' percentage is only rewritten from the second line on, and only when the range spans
            ' more than one line, so the first line keeps the earlier text.
            ToolStripProgressBar1.Value += 1
            If (Count > 0 And Temp > 0) Then
                ToolStripStatusLabel1.Text = " " + ((Count) / Temp).ToString("F0", CultureInfo.InvariantCulture) + "%"
            End If
            Count = Count + 1
            StatusStrip1.Refresh()

            For i = 0 To NoOfFieldsPer_APT_DTO_Keys
                Buffer = fDataRdWr.Write_DigitalCalls_Location(fVXSerial, fVXDatFiles, APT_line, Bfrom, i)
                SEND_COMMAND = False
                ReceivedACK = False
                SendTries(SEND_COMMAND, ReceivedACK, Buffer)
                If (SEND_COMMAND = False) Or (ReceivedACK = False) Then
                    msg = RM.GetString("UploadingAPTFailed", culture)
                    msg = msg.Replace("xxxx", (Bfrom / 4).ToString())
                    ' Here UpdateLineFail is checked after every field, so two failing records in
                    ' a row, even on the same line, return at once with the progress left showing.
                    If (UpdateLineFail = True) Then Exit Sub Else MessageBox.Show(msg)
                    UpdateLineFail = True
                Else
                    UpdateLineFail = False
                End If
            Next i
            APT_line = APT_line + 1 '  goto next line 
        Next Bfrom

        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()

    End Sub

    '========================================================================================
    '                   Upload    2270  GSM   
    '=========================================================================================
    Private Sub UploadCallSettingsVX2200GSM(ByVal RangeFrom As Integer, ByVal RangeTo As Integer)
        Dim msg As String = ""
        Dim Buffer() As Byte

        Dim ReceivedACK As Boolean
        Dim SEND_COMMAND As Boolean = False

        Dim ReceivedACK1 As Boolean = False
        Dim SEND_COMMAND1 As Boolean = False

        Dim KEYBD_LOCKED As Boolean
        Dim address As Integer
        Dim size As Integer
        Dim Count As Integer
        Dim Temp As Double
        Dim msgTitle As String = ""

        Dim APT_line As Integer = 50

        Dim Bfrom As Integer
        Dim Bto As Integer
        Dim j As Integer

        address = 0
        size = 16 '  BYTESPERLINE
        ReDim Buffer(19)
        KEYBD_LOCKED = False
        msgTitle = ""

        Temp = ((RangeTo) - (RangeFrom)) / 100
        Count = 0
        ToolStripProgressBar1.Maximum = (RangeTo) - (RangeFrom) + 1

        ' Upload all call/ line settings
        fVXSerial.InfoStatus = RM.GetString("UploadingAPT", culture)
        updateView()

        APT_line = APT_line + RangeFrom

        RangeTo = RangeTo * 5
        RangeFrom = RangeFrom * 5

        For Bfrom = (RangeFrom) To (RangeTo) Step 5
            ToolStripProgressBar1.Value += 1
            ' With a single line Temp is 0, so 100% is shown rather than dividing by zero.
            ToolStripStatusLabel1.Text = " " + (If(Temp = 0, 100, Count / Temp)).ToString("F0", CultureInfo.InvariantCulture) + "%"
            Count = Count + 1
            StatusStrip1.Refresh()

            For j = 0 To 4
                Buffer = fDataRdWr.Write_2270Calls_Location(fVXSerial, fVXDatFiles, APT_line, Bfrom, j)
                SEND_COMMAND = False
                ReceivedACK = False
                SendTries(SEND_COMMAND, ReceivedACK, Buffer)
                If (SEND_COMMAND = False) Or (ReceivedACK = False) Then
                    msg = RM.GetString("UploadingAPTFailed", culture)
                    msg = msg.Replace("xxxx", (Bfrom / 4).ToString())
                    ' As in the digital upload, the flag is checked per record, so any two failing
                    ' records in a row end the upload.
                    If (UpdateLineFail = True) Then Exit Sub Else MessageBox.Show(msg)
                    UpdateLineFail = True
                Else
                    UpdateLineFail = False
                End If
            Next j
            APT_line = APT_line + 1 '  goto next line 
        Next Bfrom

        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()

    End Sub
#End Region

#Region "Send Functions "
    '=======================================================================================================================================
    ' This will send the command attempting several times to detect a transmission error 
    '=======================================================================================================================================
    Private Sub SendTries(ByRef Sendack As Boolean, ByRef ReceivedAck As Boolean, ByRef Buffer() As Byte)
        ' Request marks that the buffer must be sent before the next wait; trycounter counts waits
        ' that brought no ack.
        Dim Request As Boolean = True
        Dim trycounter As Integer = 0
        Try
            ' Stale bytes are dropped so WaitForAck only sees the reply to this send; if the port
            ' throws here, the method returns with both flags as the caller set them, and the
            ' caller reports a failure.
            VXSerialPort.DiscardInBuffer()
        Catch ex As Exception
            Exit Sub
        End Try
        ' The loop runs while either flag is False and fewer than five waits have failed, so there
        ' are at most five sends and about 15 seconds of sleeps before it gives up.
        Do While ((Sendack = False Or ReceivedAck = False) And trycounter < 5)
            ' try repeateadly only a few times in case of fail            
            If (Request = True) Then
                ' Sendack keeps only the result of the latest send.
                Sendack = fVXSerial.SendString(Buffer)
                Request = False
            End If
            'Wait for response ack
            ReceivedAck = fVXSerial.WaitForAck()
            If (ReceivedAck = True) Then
                Thread.Sleep(10)
                ' An ack ends the loop by forcing trycounter to 5, even when the last SendString
                ' returned False; the caller then still sees Sendack False and treats the record
                ' as failed.
                trycounter = 5
            Else
                trycounter = trycounter + 1
                ' After a missed ack the loop waits three seconds and sets Request, so the same
                ' buffer is sent again.
                Thread.Sleep(3000)
                Request = True
            End If
        Loop

    End Sub
    '===============================================================================
    '         DIAL TO OPEN
    ' UPLOAD DTO
    '==============================================================================
    Private Sub UploadDialToOpen()
        Dim msg As String = ""
        Dim Buffer() As Byte
        Dim Count As Integer
        Dim Temp As Double
        Dim RangeMin, RangeMax As Integer
        Dim ReceivedACK As Boolean
        Dim SEND_COMMAND As Boolean = False
        Dim ReceivedACK1 As Boolean = False
        Dim SEND_COMMAND1 As Boolean = False
        Dim KEYBD_LOCKED As Boolean = False

        Dim size As Integer
        Dim address As Integer
        Dim TempDTO As Integer
        Dim TempVal As String
        Dim startDTOCode As Integer
        size = 16
        address = 0
        ReDim Buffer(19)
        KEYBD_LOCKED = False
        ' This is the line number sent with each code record: 550, unless the type branch below
        ' sets 1050.
        Dim StartLine As Integer = 550

        TempVal = ""

        ToolStripProgressBar1.Value = 0
        ' Each branch picks the code range, a bar maximum equal to its size and Temp as one
        ' percent of it; codes 200 to 1199 give 1000 records with Temp 10, so code 700 shows 50%,
        ' and the default 200 to 449 gives 250 records with Temp 2.5. VXI and VXJ fall to the
        ' default.
        If fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VX6" Or _
         fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or _
        fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Then
            ToolStripProgressBar1.Maximum = 1000
            startDTOCode = 200
            RangeMax = 1199
            Temp = (10)
        ElseIf fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or _
        fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            ToolStripProgressBar1.Maximum = 1000
            startDTOCode = 900
            RangeMax = 1899
            Temp = (10)
        ElseIf fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
            ToolStripProgressBar1.Maximum = 200
            startDTOCode = 3802
            RangeMax = 4001
            Temp = (2)
            StartLine = 1050
        ElseIf fVXSerial.DeviceType = "VXR" Then
            ToolStripProgressBar1.Maximum = 1000
            startDTOCode = 200
            RangeMax = 1199
            Temp = (10)
        Else

            ToolStripProgressBar1.Maximum = 250
            startDTOCode = 200
            RangeMax = 449
            Temp = (2.5)
        End If

        fVXSerial.InfoStatus = RM.GetString("UploadingDTO", culture)
        updateView()

        For TempDTO = startDTOCode To RangeMax
            Try
                ' An error here is ignored, but SendTries discards again and returns early on the
                ' same error, so the record is then reported as failed.
                VXSerialPort.DiscardInBuffer()
            Catch ex As Exception
            End Try

            ToolStripProgressBar1.Value += 1
            ToolStripStatusLabel1.Text = " " + ((TempDTO - startDTOCode) / Temp).ToString("F0", CultureInfo.InvariantCulture) + "%"
            StatusStrip1.Refresh()

            Buffer = fDataRdWr.Write_DTO_Location(fVXSerial, fVXDatFiles, StartLine, TempDTO)
            SEND_COMMAND = False
            ReceivedACK = False
            SendTries(SEND_COMMAND, ReceivedACK, Buffer)

            If (SEND_COMMAND = False) Or (ReceivedACK = False) Then
                msg = RM.GetString("UploadDTOFailed", culture)
                msg = msg.Replace("xxxx", TempDTO.ToString())
                ' Two failing codes in a row return here, skipping the access levels, the
                ' temporary codes and the reset of the progress display.
                If (UpdateLineFail = True) Then Exit Sub Else MessageBox.Show(msg)
                UpdateLineFail = True
            Else
                UpdateLineFail = False
            End If
            ' One line per code in this loop.
            StartLine = StartLine + 1
        Next TempDTO

        ' Upload DTO Access Levels
        If fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or _
        fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Or fVXSerial.DeviceType = "VXR" Then

            If fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Maximum = 13
                Temp = (0.13)
                startDTOCode = 4002
                RangeMax = 4014
                StartLine = 1050
                RangeMin = 2049
            Else
                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Maximum = 64
                Temp = (0.64)
                If fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                    startDTOCode = 3900
                    RangeMax = 3963
                ElseIf fVXSerial.DeviceType = "VXR" Then
                    startDTOCode = 1816
                    RangeMax = 1879
                Else
                    startDTOCode = 1655
                    RangeMax = 1718
                End If
                StartLine = 550
                RangeMin = 1549
            End If
            For TempDTO = startDTOCode To RangeMax
                ' Unlike the first loop, DiscardInBuffer is not wrapped in Try here, so an
                ' exception from it reaches the caller.
                VXSerialPort.DiscardInBuffer()
                ToolStripProgressBar1.Value += 1
                ToolStripStatusLabel1.Text = " " + ((TempDTO - startDTOCode) / Temp).ToString("F0", CultureInfo.InvariantCulture) + "%"
                StatusStrip1.Refresh()

                Buffer = fDataRdWr.Write_DTOAccessLevels_Location(fVXSerial, fVXDatFiles, StartLine, TempDTO)
                SEND_COMMAND = False
                ReceivedACK = False
                ' Lines move up by 16 per code, and only codes whose line is at most RangeMin are
                ' sent; with 64 codes from 550 the 64th code lands on 1558, above 1549, so 63 are
                ' sent, while VXN and VXO only reach 1242 and send all 13. The bar still advances
                ' for a skipped code.
                If StartLine <= RangeMin Then
                    SendTries(SEND_COMMAND, ReceivedACK, Buffer)

                    If (SEND_COMMAND = False) Or (ReceivedACK = False) Then
                        msg = RM.GetString("UploadDTOFailed", culture)
                        msg = msg.Replace("xxxx", TempDTO.ToString())
                        If (UpdateLineFail = True) Then Exit Sub Else MessageBox.Show(msg)
                        UpdateLineFail = True
                    Else
                        UpdateLineFail = False
                    End If
                End If
                StartLine = StartLine + 16
            Next TempDTO
        End If

        ' Temporary codes are uploaded only for these types, and only when none of the loops above
        ' returned early.
        If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or _
           fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Or fVXSerial.DeviceType = "VXR" Then

            UploadTempDTO()
        End If

        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()
    End Sub
    '===============================================================================
    '         TEMP DIAL TO OPEN
    ' UPLOAD TEMP DTO
    '==============================================================================
    Private Sub UploadTempDTO()
        Dim msg As String = ""
        Dim Buffer() As Byte
        Dim Buffer_MS() As Byte
        Dim Count As Integer
        Dim Temp As Double
        Dim RangeMin, RangeMax As Integer
        Dim ReceivedACK As Boolean
        Dim SEND_COMMAND As Boolean = False
        Dim ReceivedACK1 As Boolean = False
        Dim SEND_COMMAND1 As Boolean = False
        Dim KEYBD_LOCKED As Boolean = False

        Dim size As Integer
        Dim address As Integer
        Dim i As Integer
        Dim TempDTO As Integer
        Dim TempVal As String
        Dim TempDTOName As String
        Dim startDTOCode As Integer
        Dim tmpStartLine As Integer

        size = 16
        address = 0
        ReDim Buffer(19)
        ReDim Buffer_MS(19)
        KEYBD_LOCKED = False
        Dim StartLine As Integer = 550

        TempVal = ""
        TempDTOName = ""
        Count = 0

        ' Each branch yields 32 codes: 4048 to 4079, 1750 to 1781 or 1589 to 1620, or for VXH, VXK
        ' and VXM 3976 to 3991 and then 4064 to 4079 after the skip below.
        If fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            startDTOCode = 3976
            RangeMax = 4079
        ElseIf fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or _
        fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
            startDTOCode = 4048
            RangeMax = 4079
        ElseIf fVXSerial.DeviceType = "VXR" Then
            startDTOCode = 1750
            RangeMax = 1781
        Else
            startDTOCode = 1589
            RangeMax = 1620
        End If

        ' These records use their own line numbers, starting at 4800 and moving up by one per
        ' code, apart from StartLine.
        tmpStartLine = 4800
        ToolStripProgressBar1.Value = 0

        ToolStripProgressBar1.Maximum = 34
        Temp = (0.34)
        fVXSerial.InfoStatus = RM.GetString("UploadingDTO", culture)
        updateView()

        For TempDTO = startDTOCode To RangeMax
            VXSerialPort.DiscardInBuffer()
            ToolStripProgressBar1.Value += 1
            ToolStripStatusLabel1.Text = " " + ((TempDTO - startDTOCode) / Temp).ToString("F0", CultureInfo.InvariantCulture) + "%"
            StatusStrip1.Refresh()
            Buffer = fDataRdWr.Write_TempDTO_Location(fVXSerial, fVXDatFiles, tmpStartLine, TempDTO)
            SEND_COMMAND = False
            ReceivedACK = False
            SendTries(SEND_COMMAND, ReceivedACK, Buffer)

            If (SEND_COMMAND = False) Or (ReceivedACK = False) Then
                msg = RM.GetString("UploadDTOFailed", culture)
                msg = msg.Replace("xxxx", TempDTO.ToString())
                ' Two failing codes in a row return here, so the minutes and hours records are not
                ' sent.
                If (UpdateLineFail = True) Then Exit Sub Else MessageBox.Show(msg)
                UpdateLineFail = True
            Else
                UpdateLineFail = False
            End If
            tmpStartLine = tmpStartLine + 1

            'VXH, VXK and VXM Temp DTO jump a block of numbers after 3991
            If fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                ' Setting the loop variable to 4063 makes Next go on at 4064, skipping 3992 to
                ' 4063, which is 72 codes, while tmpStartLine keeps counting by one.
                If TempDTO = 3991 Then
                    TempDTO = 3991 + 72
                End If
            End If

        Next TempDTO

        ' Upload Temp DTO - Store time minutes and time hours of the temp DTO 
        If fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            ' Two more codes hold the minutes and hours of the temporary codes; the VXH, VXK and
            ' VXM group and the VXI, VXJ, VXN and VXO group both use 4080 and 4081.
            startDTOCode = 4080
            RangeMax = 4081
        ElseIf fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or _
        fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
            startDTOCode = 4080
            RangeMax = 4081
        ElseIf fVXSerial.DeviceType = "VXR" Then
            startDTOCode = 1782
            RangeMax = 1783
        Else
            startDTOCode = 1621
            RangeMax = 1622
        End If

        tmpStartLine = 4800
        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Maximum = 2
        ' Temp 0.01 makes the label read 0% for the first code and 100% for the second; the bar
        ' Value is not advanced in this loop.
        Temp = (0.01)
        For TempDTO = startDTOCode To RangeMax
            ToolStripStatusLabel1.Text = " " + ((TempDTO - startDTOCode) / Temp).ToString("F0", CultureInfo.InvariantCulture) + "%"
            StatusStrip1.Refresh()
            ' The minutes and hours buffers for a code are both built from the same line before
            ' tmpStartLine moves on, and the minutes record is sent first.
            Buffer = fDataRdWr.Write_TempDTOTimeMin_Location(fVXSerial, fVXDatFiles, tmpStartLine, TempDTO)
            Buffer_MS = fDataRdWr.Write_TempDTOTimeHr_Location(fVXSerial, fVXDatFiles, tmpStartLine, TempDTO)
            tmpStartLine = tmpStartLine + 16
            SEND_COMMAND = False
            ReceivedACK = False
            SendTries(SEND_COMMAND, ReceivedACK, Buffer)

            If (SEND_COMMAND = False) Or (ReceivedACK = False) Then
                msg = RM.GetString("UploadCodeFailed", culture)
                msg = msg.Replace("xxxx", TempDTO.ToString())
                If (UpdateLineFail = True) Then Exit Sub Else MessageBox.Show(msg)
                UpdateLineFail = True
            Else
                UpdateLineFail = False
            End If

            ' Upload the time hours
            SEND_COMMAND = False
            ReceivedACK = False
            ' The minutes result has already set or cleared UpdateLineFail, so a failure here
            ' straight after a failed minutes record returns at once.
            SendTries(SEND_COMMAND, ReceivedACK, Buffer_MS)

            If (SEND_COMMAND = False) Or (ReceivedACK = False) Then
                msg = RM.GetString("UploadCodeFailed", culture)
                msg = msg.Replace("xxxx", TempDTO.ToString())
                If (UpdateLineFail = True) Then Exit Sub Else MessageBox.Show(msg)
                UpdateLineFail = True
            Else
                UpdateLineFail = False
            End If

        Next TempDTO

        ' Clears the progress display only after both temporary-code loops have finished without
        ' returning early.
        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()
    End Sub

#End Region

End Class
