' Tests a connected device over the serial port from this form. It writes test settings into
' device memory, reads memory back to check it, sends a clock check, relabels the keypad for the
' chosen hand-held type and reconnects over RS485 at 19200 baud. UploadSettings and
' TestDownloadSettings share mainForm.VXSerialPort: each switches it to local receive mode with
' SetSerialPort, sends 20-byte frames and reads replies straight from the port. Each frame holds a
' header, two address bytes from CalcMemLocation, 16 data bytes and a checksum in byte 19;
' afterwards the port goes back to ResetReceive. Option Compare Text makes every string comparison
' here case-insensitive, so "vx7" matches "VX7" and a reply of "p" counts as "P".
Option Compare Text

#Region " Imports "

Imports System.Threading
Imports System.Text
Imports Microsoft.Win32.SafeHandles
Imports System.Runtime.InteropServices
Imports System.Resources
Imports Newtonsoft
Imports GardeRel.tVXSerial
Imports GardeRel.MainForm
Imports Newtonsoft.Json

#End Region

Partial Public Class Testfrm
    Inherits System.Windows.Forms.Form

#Region "Class Testfrm: Upload Settings"

    ''' <summary>
    ''' Writes two frames in turn: first a fixed settings block at a device-type address, then
    ''' either the encrypted test phone number or the fob code. Each frame is sent up to three times
    ''' until any byte comes back.
    ''' </summary>
    Private Sub UploadSettings()
        Dim TestSendBuffer(19) As Byte
        Dim i As Integer
        Dim FilterCodeValid As Boolean = False
        Dim Letter As String = ""
        ' Passed with every address to CalcMemLocation, which returns the two address bytes placed
        ' in bytes 1 and 2.
        Dim BlankByte As Byte = 16

        Dim FobNumber As UInt32 = 0
        Dim RecCodeBytes() As Byte
        Dim NewMemoryLocation As List(Of Byte) = New List(Of Byte)
        Dim x As Integer

        'Setting format:
        'byte 0: Header: "E" in decimal
        'byte 1: Memory Location Address
        'byte 2:        "  "        "
        'byte 3: Byte 2
        'byte 4: Byte 3
        'byte 5: Byte 4
        'byte 6: Byte 5
        'byte 7: Byte 6   
        'byte 8: Byte 7
        'byte 9: Byte 8 
        'byte 10: Byte 9
        'byte 11: Byte 10
        'byte 12: Byte 11
        'byte 13: Byte 12
        'byte 14: Byte 13
        'byte 15: Byte 14
        'byte 16: Byte 15
        'byte 17: Byte 16
        'byte 18: Byte 17
        'byte 19: Checksum

        SetSerialPort("LocalReceive")
        ' If the input buffer cannot be cleared, the port is put back to ResetReceive before
        ' leaving, so the main receive handler is not left bypassed.
        Try
            mainForm.VXSerialPort.DiscardInBuffer() 'reset incoming data 
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            SetSerialPort("ResetReceive")
            Exit Sub
        End Try

        Dim TestTime As Integer = 0
        Select Case tVXSerial.DeviceType

            Case "VX5", "VXC", "VXG", "VXI", "VXJ", "VXN", "VXO"

                TestTime = 3500

            Case "VX7", "VXD", "VXH", "VXK", "VXM"


                TestTime = 3992

            Case Else

                TestTime = 1504

        End Select

        Thread.Sleep(500)


        ' This second selection decides the first address. VX7, VXD, VXH, VXK and VXM give 4024,
        ' VXR gives 1715, the VX5 group gives 3515 and any other type gives 1511.
        Select Case tVXSerial.DeviceType

            Case "VX5", "VXC", "VXG", "VXI", "VXJ", "VXN", "VXO"

                TestTime = 3515

            Case "VX7", "VXD", "VXH", "VXK", "VXM"

                TestTime = 4024

            Case "VXR"

                TestTime = 1715

            Case Else

                TestTime = 1511

        End Select

        TestSendBuffer(0) = 69 'hex "45" or letter "E"


        NewMemoryLocation = tVXSerial.CalcMemLocation(TestTime, BlankByte)
        TestSendBuffer(1) = NewMemoryLocation(0)
        TestSendBuffer(2) = NewMemoryLocation(1)

        ' All four values set just above are listed here, so bytes 3 to 18 are always filled for
        ' the first frame.
        Select Case TestTime

            Case 1511, 1715, 3515, 4024

                TestSendBuffer(3) = 0
                TestSendBuffer(4) = 1
                TestSendBuffer(5) = 2
                TestSendBuffer(6) = 0
                TestSendBuffer(7) = 0
                TestSendBuffer(8) = 0

                ' The data bytes differ by family. The VX7 group gets 1 and &H96 in bytes 9 and
                ' 10, VXR gets 1 and 0, and every other type gets 0 and 0.
                If tVXSerial.DeviceType = "VX7" Or tVXSerial.DeviceType = "VXD" Or tVXSerial.DeviceType = "VXH" Or tVXSerial.DeviceType = "VXK" Or tVXSerial.DeviceType = "VXM" Then
                    TestSendBuffer(9) = 1
                    TestSendBuffer(10) = &H96
                Else
                    If tVXSerial.DeviceType = "VXR" Then
                        TestSendBuffer(9) = 1
                    Else
                        TestSendBuffer(9) = 0
                    End If
                    TestSendBuffer(10) = 0
                End If

                TestSendBuffer(11) = 0
                TestSendBuffer(12) = 0
                TestSendBuffer(13) = 0
                TestSendBuffer(14) = 0
                TestSendBuffer(15) = 0
                TestSendBuffer(16) = 0
                TestSendBuffer(17) = 0
                TestSendBuffer(18) = 0

        End Select

        ' The checksum is taken only after bytes 0 to 18 are final, because any later change to
        ' the buffer would need a new checksum.
        Dim checksum As Byte = tVXSerial.CalcChecksum(TestSendBuffer)

        TestSendBuffer(19) = checksum


        ' Sends up to three times with a 100 ms wait after each send. Any received byte ends the
        ' retries, but only a "P" sets PReceived. PReceived is never cleared here, so a "P" from
        ' an earlier call stays set.
        i = 3
        Do While i > 0
            FilterCodeValid = tVXSerial.SendString(TestSendBuffer)
            Thread.Sleep(100)
            If mainForm.VXSerialPort.BytesToRead > 0 Then
                Letter = ChrW(mainForm.VXSerialPort.ReadByte)
                If Letter = "P" Then tVXSerial.PReceived = True
                i = 0
            Else
                i -= 1
            End If
        Loop

        ' Clears any extra reply bytes before the second frame is built, so they are not read as
        ' the answer to it.
        Try
            mainForm.VXSerialPort.DiscardInBuffer() 'reset incoming data 
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            SetSerialPort("ResetReceive")
            Exit Sub
        End Try
        Thread.Sleep(500)

        ' The second frame's contents depend on the family. The VX7 group gets the test phone
        ' number at &H2E9; every other type gets the fob code at &HBC4 (VX5 group) or &H4BC.
        If tVXSerial.DeviceType = "VX7" Or tVXSerial.DeviceType = "VXD" Or tVXSerial.DeviceType = "VXH" Or tVXSerial.DeviceType = "VXK" Or tVXSerial.DeviceType = "VXM" Then
            TestTime = &H2E9
            TestSendBuffer(0) = 69 'hex "45" or letter "E"


            NewMemoryLocation = tVXSerial.CalcMemLocation(TestTime, BlankByte)
            TestSendBuffer(1) = NewMemoryLocation(0)
            TestSendBuffer(2) = NewMemoryLocation(1)

            ' The encrypted number is copied from byte 3 upward, so it fits only if EncryptTeleNo
            ' returns at most 16 bytes. The following loop zeroes the rest up to byte 18.
            NewMemoryLocation = tVXSerial.EncryptTeleNo(Trim(TBTestTeleNo.Text))
            For x = 0 To NewMemoryLocation.Count - 1
                TestSendBuffer(x + 3) = NewMemoryLocation(x)
            Next
            For x = NewMemoryLocation.Count + 3 To 18
                TestSendBuffer(x) = 0
            Next


            checksum = tVXSerial.CalcChecksum(TestSendBuffer)
            TestSendBuffer(19) = checksum
        Else
            If tVXSerial.DeviceType = "VX5" Or tVXSerial.DeviceType = "VXC" Or tVXSerial.DeviceType = "VXG" Or tVXSerial.DeviceType = "VXI" Or tVXSerial.DeviceType = "VXJ" Or tVXSerial.DeviceType = "VXN" Or tVXSerial.DeviceType = "VXO" Then
                TestTime = &HBC4
            Else
                TestTime = &H4BC
            End If

            TestSendBuffer(0) = 69 'hex "45" or letter "E"


            NewMemoryLocation = tVXSerial.CalcMemLocation(TestTime, BlankByte)
            TestSendBuffer(1) = NewMemoryLocation(0)
            TestSendBuffer(2) = NewMemoryLocation(1)

            For x = 3 To 18
                TestSendBuffer(x) = 0
            Next
            TestSendBuffer(11) = &H0
            TestSendBuffer(12) = 0
            ' An empty or non-numeric fob code leaves bytes 13 and 14 at zero, as they were set by
            ' the loop above.
            If Trim(TBFobCode.Text) = "" Or Not IsNumeric(Trim(TBFobCode.Text)) Then
                TestSendBuffer(13) = 0
                TestSendBuffer(14) = 0
            Else
                Try

                    ' IsNumeric accepts text such as "-5" or "1.5" that UInt32.Parse rejects. The
                    ' empty Catch then keeps bytes 13 and 14 at zero, and the frame is still sent.
                    FobNumber = UInt32.Parse(Trim(TBFobCode.Text))
                    RecCodeBytes = BitConverter.GetBytes(FobNumber)

                    ' Only the low 16 bits are sent, high byte first. For example, 12345 = &H3039
                    ' gives byte 13 = &H30 and byte 14 = &H39, and 70000 = &H11170 gives &H11 and
                    ' &H70.
                    TestSendBuffer(14) = RecCodeBytes(0)
                    TestSendBuffer(13) = RecCodeBytes(1)

                Catch ex As Exception

                End Try
            End If
            checksum = tVXSerial.CalcChecksum(TestSendBuffer)
            TestSendBuffer(19) = checksum
        End If

        ' Same three-try send-and-wait as for the first frame.
        i = 3
        Do While i > 0
            FilterCodeValid = tVXSerial.SendString(TestSendBuffer)
            Thread.Sleep(100)
            If mainForm.VXSerialPort.BytesToRead > 0 Then
                Letter = ChrW(mainForm.VXSerialPort.ReadByte)
                If Letter = "P" Then tVXSerial.PReceived = True
                i = 0
            Else
                i -= 1
            End If
        Loop


        Try
            mainForm.VXSerialPort.DiscardInBuffer() 'reset incoming data 
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


        mainForm.VXSerialPort.DiscardInBuffer() 'reset incoming data 
        ' Hands serial receiving back to the main receive handler.
        SetSerialPort("ResetReceive")

    End Sub

    ''' <summary>
    ''' Builds a text dump of the frame with "0x" before each byte and a space after it. Hex adds no
    ''' leading zero, so {69, 1} gives "0x45 0x1 ".
    ''' </summary>
    Private Sub CaptureSend(ByVal Buffer() As Byte)

        Dim c As Integer
        Dim M As String = ""

        For c = 0 To Buffer.Length - 1
            M = M & "0x" & Hex(Buffer(c)).ToString & " "
        Next

    End Sub

    ''' <summary>
    ''' Returns True only if both reads complete and pass their checks, and False on any clearing
    ''' error, failed read or wrong content.
    ''' </summary>
    Private Function TestDownloadSettings()
        'Reads back test memory locations from the device and checks their contents.
        Dim TestReceiveBuffer(19) As Byte

        Dim x As Integer
        Dim y As Integer
        Dim Location As Integer
        Dim LoopCount As Integer
        Dim BlankByte As Byte = 16
        Dim StringToReturn As String = ""

        Dim ReceiveOK As Boolean = False
        Dim NewMemoryLocation As List(Of Byte) = New List(Of Byte)
        Dim checksum As Byte

        Dim xList As Integer

        Try
            mainForm.VXSerialPort.DiscardInBuffer() 'reset incoming data 
            mainForm.fVXSerial.ClearSerialRec()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try

        'Set Serial port to Local receive, which by-passes the main serialreceiveevent, so that the local serial port receive can be used
        SetSerialPort("LocalReceive")

        ' Blocks the UI thread for five seconds before the first read request.
        Thread.Sleep(5000)

        ' Two passes: pass 0 reads an address chosen from the radio buttons, and pass 1 reads
        ' address 0.
        For xList = 0 To 1

            'Read length of vehicle identity addresses for V and VR5 type device
            If xList = 0 Then

                ' RBDIG takes priority, then 2200/2870, then Resolute. Any other selection,
                ' including RB4K and RBVR, reads &H5E3, the only first-pass address whose contents
                ' are checked below.
                If RBDIG.Checked = True Then
                    Location = &HDAF 'decimal 3503
                Else
                    If RB2200.Checked = True Or RB2870.Checked = True Then
                        Location = &HF98 'decimal 3992
                    Else
                        If RBResolute.Checked = True Then
                            Location = &H6A7 'decimal 1703
                        Else
                            Location = &H5E3 'decimal 1507
                        End If
                    End If
                End If


            ElseIf xList = 1 Then

                Location = 0

            End If

            ' The lower-case "e" header marks a read request, where the upload frames use "E".
            TestReceiveBuffer(0) = 101 'hex "65" or letter "e"


            NewMemoryLocation = tVXSerial.CalcMemLocation(Location, BlankByte)
            TestReceiveBuffer(1) = NewMemoryLocation(0)
            TestReceiveBuffer(2) = NewMemoryLocation(1)

            ' Bytes 3 to 18 carry 254 as filler, since a read request has no data to send.
            For x = 3 To 18
                TestReceiveBuffer(x) = 254
            Next


            checksum = tVXSerial.CalcChecksum(TestReceiveBuffer)

            TestReceiveBuffer(19) = checksum

            ' Allows two attempts, with a two-second pause after each short reply.
            LoopCount = 2
            Do While LoopCount > 0

                ReceiveOK = tVXSerial.SendString(TestReceiveBuffer)

                ' The wait below ends only when SerialTimeout reaches zero or 20 bytes have
                ' arrived; nothing in this method lowers SerialTimeout. DoEvents keeps the form
                ' responsive meanwhile.
                tVXSerial.SerialTimeout = 5

                Try 'This try was added to catch data greater than limit exception
                    While tVXSerial.SerialTimeout > 0 And mainForm.VXSerialPort.BytesToRead < 20
                        My.Application.DoEvents()
                    End While
                Catch ex As Exception
                    ' An exception while waiting ends the retries at once, and the byte count
                    ' check below then decides the outcome.
                    LoopCount = 0
                End Try

                ' Fewer than 20 bytes marks the read as failed. With 20 or more, ReceiveOK keeps
                ' the result of SendString.
                If mainForm.VXSerialPort.BytesToRead < 20 Then
                    ReceiveOK = False
                    x = mainForm.VXSerialPort.BytesToRead
                    If LoopCount > 0 Then
                        Thread.Sleep(2000)
                        LoopCount -= 1
                    End If

                Else
                    LoopCount = 0
                End If

            Loop

            If ReceiveOK = True Then


                tVXSerial.ClearSerialRec()

                ' Every waiting byte is moved into tVXSerial's receive store, which the checks
                ' below read through GetSerialRec and ReceivedBytes.
                If mainForm.VXSerialPort.BytesToRead > 0 Then
                    Do While mainForm.VXSerialPort.BytesToRead > 0
                        ReceiveOK = tVXSerial.AddSerialRec(mainForm.VXSerialPort.ReadByte)
                    Loop
                End If


                y = Location

                If y = &H5E3 Then


                    ' Reads received positions 4 down to 1, skips any that return 9999 and joins
                    ' the rest as decimal text.
                    For x = 4 To 1 Step -1

                        Dim dummy As Integer = tVXSerial.GetSerialRec(x)
                        If dummy <> 9999 Then 'then data was found
                            StringToReturn = StringToReturn & dummy
                        End If


                    Next

                    ' For example, four positions each holding 1 give "1111" and pass. A 9999 at
                    ' one position leaves "111" and fails.
                    If StringToReturn <> "1111" Then
                        Return False
                    End If

                ElseIf y = 0 Then

                    ' At address 0 only the second received byte is checked, and it must equal
                    ' &HC0.
                    If tVXSerial.ReceivedBytes(1) <> &HC0 Then
                        Return False
                    End If

                End If


            Else
                ' A failed read shows the localized "Unable to read memory" message and restores
                ' normal receiving before returning False.
                x = mainForm.VXSerialPort.BytesToRead
                MsgBox(mainForm.RM.GetString("Unabletoreadmemory", mainForm.culture))
                SetSerialPort("ResetReceive")
                Return False

            End If

        Next

        mainForm.VXSerialPort.DiscardInBuffer() 'reset incoming data 
        SetSerialPort("ResetReceive")


        Return True

    End Function

#End Region

#Region "Control: LaTestClock Text"

    'Shows the clock result - the default time 99/12/31,23:59 shows an error in red, any other time shows OK in green
    Private Sub LaTestClock_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LaTestClock.TextChanged

        ' The comparison trims spaces and ignores case. Blank text matches neither branch, so the
        ' label and colour keep their previous state.
        If Trim(LaTestClock.Text) = "99/12/31,23:59" Then
            LaClockOK.Text = mainForm.RM.GetString("CLOCKERROR", mainForm.culture)
            TestClockShape.BackColor = Drawing.Color.Red
        ElseIf Trim(LaTestClock.Text) <> "" Then
            LaClockOK.Text = mainForm.RM.GetString("CLOCKOK", mainForm.culture)
            TestClockShape.BackColor = Drawing.Color.Green
        End If

    End Sub

#End Region

#Region "Control: BuTestClock Click"

    'Sends the clock check command to the GSM unit
    Private Sub BuTestClock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuTestClock.Click

        ' Leaves diagnostic mode before sending the clock command.
        If DiagnosticMode Then
            ExitDiagnostics()
        End If

        Try
            mainForm.VXSerialPort.DiscardInBuffer() 'reset incoming data 
            mainForm.fVXSerial.ClearSerialRec()
            ' SerialTimeout is zeroed here. An error while clearing is only shown, and the clock
            ' command is still sent afterwards.
            mainForm.fVXSerial.SerialTimeout = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


        'Clock check

        Send20BytesWithHeaderNoHandshake("T", &H20, &H20)

        RTBDIAGNOSTIC.AppendText(mainForm.RM.GetString("Clockchecksent", mainForm.culture) & vbCrLf)

    End Sub

#End Region

#Region "Control: RB4K Checked Changed"
    'Will change the labels depending on which type of hand held is selected
    Private Sub RB4K_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB4K.CheckedChanged, RBDIG.CheckedChanged, RBVR.CheckedChanged, RB2200.CheckedChanged, RB2870.CheckedChanged, RBResolute.CheckedChanged

        ' One handler serves all six radio buttons. The first checked one in the order DIG, VR,
        ' 2200, 2870, Resolute wins, and the final branch covers RB4K or no selection.
        If RBDIG.Checked Then

            a1Shape.Visible = False
            b2Shape.Visible = True
            c3Shape.Visible = True
            d4Shape.Visible = True
            e5Shape.Visible = False
            f6Shape.Visible = False
            g7Shape.Visible = False
            a8Shape.Visible = False

            Label5.Text = "TR"
            Label6.Text = "AI"
            Label7.Text = "PE"

            Label4.Visible = False
            Label5.Visible = True
            Label6.Visible = True
            Label7.Visible = True
            Label8.Visible = False
            Label9.Visible = False
            Label11.Visible = False
            Label12.Visible = False

            ' Label4 keeps whatever text it had before, since this branch only hides it.
            Label13.Text = "5 DIGIT PROXIMITY FOB NUMBER"

        ElseIf RBVR.Checked Then

            a1Shape.Visible = True
            b2Shape.Visible = True
            c3Shape.Visible = True
            d4Shape.Visible = True
            e5Shape.Visible = True
            f6Shape.Visible = True
            g7Shape.Visible = False
            a8Shape.Visible = False

            Label5.Text = "b2"
            Label6.Text = "c3"
            Label7.Text = "d4"

            Label4.Visible = True
            Label5.Visible = True
            Label6.Visible = True
            Label7.Visible = True
            Label8.Visible = True
            Label9.Visible = True
            Label11.Visible = False
            Label12.Visible = False

            Label4.Text = "a1"
            Label8.Text = "a5"
            Label9.Text = "b6"

            Label13.Text = "5 DIGIT PROXIMITY FOB NUMBER"


        ElseIf RB2200.Checked Then

            a1Shape.Visible = True
            b2Shape.Visible = True
            c3Shape.Visible = True
            d4Shape.Visible = False
            e5Shape.Visible = False
            f6Shape.Visible = False
            g7Shape.Visible = False
            a8Shape.Visible = False

            Label4.Visible = True
            Label5.Visible = True
            Label6.Visible = True
            Label7.Visible = False
            Label8.Visible = False
            Label9.Visible = False
            Label11.Visible = False
            Label12.Visible = False

            Label4.Text = "A1"
            Label5.Text = "A2"
            Label6.Text = "A3"

            Label13.Text = "5 DIGIT PROXIMITY FOB NUMBER"

        ElseIf RB2870.Checked Then

            a1Shape.Visible = True
            b2Shape.Visible = True
            c3Shape.Visible = False
            d4Shape.Visible = False
            e5Shape.Visible = False
            f6Shape.Visible = False
            g7Shape.Visible = False
            a8Shape.Visible = False

            Label4.Visible = True
            Label5.Visible = True
            Label6.Visible = False
            Label7.Visible = False
            Label8.Visible = False
            Label9.Visible = False
            Label11.Visible = False
            Label12.Visible = False

            Label4.Text = "A1"
            Label5.Text = "A2"

            Label13.Text = "5 DIGIT PROXIMITY FOB NUMBER"

        ElseIf RBResolute.Checked Then

            Label4.Text = "B1"

            a1Shape.Visible = True
            b2Shape.Visible = True
            c3Shape.Visible = True
            d4Shape.Visible = True
            e5Shape.Visible = True
            f6Shape.Visible = True
            g7Shape.Visible = True
            a8Shape.Visible = True

            Label5.Text = "B2"
            Label6.Text = "B3"
            Label7.Text = "B4"

            Label4.Visible = True
            Label5.Visible = True
            Label6.Visible = True
            Label7.Visible = True
            Label8.Visible = True
            Label9.Visible = True
            Label11.Visible = True
            Label12.Visible = True

            Label8.Text = "B5"
            Label9.Text = "B6"
            Label11.Text = "B7"
            Label12.Text = "B8"

            ' Resolute is the only type that asks for a 10-digit fob number; every other branch
            ' asks for 5 digits.
            Label13.Text = "10 DIGIT PROXIMITY FOB NUMBER"

        Else

            Label4.Text = "a1"

            a1Shape.Visible = True
            b2Shape.Visible = True
            c3Shape.Visible = True
            d4Shape.Visible = True
            e5Shape.Visible = True
            f6Shape.Visible = True
            g7Shape.Visible = True
            a8Shape.Visible = True

            Label5.Text = "b2"
            Label6.Text = "c3"
            Label7.Text = "d4"

            Label4.Visible = True
            Label5.Visible = True
            Label6.Visible = True
            Label7.Visible = True
            Label8.Visible = True
            Label9.Visible = True
            Label11.Visible = True
            Label12.Visible = True

            Label8.Text = "e5"
            Label9.Text = "f6"
            Label11.Text = "g7"
            Label12.Text = "a8"

            Label13.Text = "5 DIGIT PROXIMITY FOB NUMBER"


        End If

    End Sub

#End Region

#Region "Control: button1 click"
    Private Sub TestConnect485_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestConnect485.Click

        'disables the serial port
        Try
            ' The port is closed before the baud rate changes. Any error here is ignored, so the
            ' reconnect is still attempted.
            mainForm.VXSerialPort.DiscardInBuffer() 'discard serial port
            mainForm.VXSerialPort.DiscardOutBuffer() 'discard serial port
            mainForm.VXSerialPort.Close() 'close serial port
        Catch ex As Exception

        End Try
        'sets the RS485 baudrate to 19200
        Try
            mainForm.VXSerialPort.BaudRate = 19200
            Me.RTBDIAGNOSTIC.AppendText(mainForm.RM.GetString("ConnectingRS485", mainForm.culture) & vbCrLf) 'said that its connecting
        Catch ex As Exception

        End Try
        GetConnected_Test_RS485() 'does the connect and loop


        ' GetConnected_Test_RS485 leaves the result in tVXSerial.OnlineStatus, and False shows the
        ' localized RS485 failure message.
        If tVXSerial.OnlineStatus = False Then
            MsgBox(mainForm.RM.GetString("UnableRS485", mainForm.culture))
        End If

    End Sub

#End Region

End Class
