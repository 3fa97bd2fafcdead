' Runs the device test screen over the shared serial port: starting and stopping the automatic I/O
' test, calling a test number, requesting signal strength, a final format-and-disconnect, and a
' periodic diagnostics refresh. Commands go out as 20-byte frames with a header byte, subheader
' bytes, padding and a checksum from CalcChecksum in the last byte. One sender resends up to three
' times and waits for a "P" byte from the device; the other sends once and pauses. Sequences
' switch to local reception with SetSerialPort("LocalReceive") while they read bytes themselves,
' then restore it with "ResetReceive". Option Compare Text makes the string tests here, such as
' the device types and "P", case-insensitive.
Option Compare Text

Partial Public Class Testfrm
    Inherits System.Windows.Forms.Form

    Private Sub BuTEST_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BuTEST.Click
        Dim EEsetupComplete As Boolean = False
        Dim rec As String = ""
        Dim timeoutcount As Integer = 0
        ' The listed device types are tested through a call and need a test number; any other type
        ' needs a fob code. Unchecking the button on a refusal keeps the toggle showing the idle
        ' state.
        If tVXSerial.DeviceType = "VX7" Or tVXSerial.DeviceType = "VXD" Or tVXSerial.DeviceType = "VXH" Or tVXSerial.DeviceType = "VXK" Or _
          tVXSerial.DeviceType = "VXM" Then
            If Trim(TBTestTeleNo.Text) = "" Then
                MsgBox(mainForm.RM.GetString("testtelefirst", mainForm.culture))
                BuTEST.Checked = False
                Exit Sub
            End If
        Else
            If Trim(TBFobCode.Text) = "" Then
                MsgBox(mainForm.RM.GetString("testfobfirst", mainForm.culture))
                BuTEST.Checked = False
                Exit Sub
            End If
        End If
        'exit diagnostics mode if required
        If DiagnosticMode Then ExitDiagnostics()
        ' Old bytes are dropped so the later waits for "P" react only to replies to the commands
        ' sent below. If the port throws here, nothing is sent.
        Try
            mainForm.VXSerialPort.DiscardInBuffer()
            mainForm.fVXSerial.ClearSerialRec()
            mainForm.fVXSerial.SerialTimeout = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Try
            If BuTEST.Checked Then
                ' Resets the eleven result flags, indices 0 to 10, before a new run.
                For i = 0 To 10
                    TestResults(i) = False
                Next

                BuTEST.BackColor = Color.Green
                RTBDIAGNOSTIC.AppendText(mainForm.RM.GetString("Automatictest", mainForm.culture) + vbNewLine)
                Me.Cursor = Cursors.WaitCursor
                tVXSerial.PReceived = False
                'send setup header
                Send20BytesWithHeader("t", "5")
                ' Send20BytesWithHeader ends by resetting reception, so local reception is
                ' switched on again to read the formatting reply straight from the port.
                SetSerialPort("LocalReceive")
                RTBDIAGNOSTIC.AppendText(mainForm.RM.GetString("FormattingEE", mainForm.culture) + vbNewLine)
                ' 260 polls of 200 ms allow about 52 seconds for formatting. Bytes other than "P"
                ' are read and dropped. If no "P" arrives, the loop simply ends and programming
                ' still follows.
                timeoutcount = 260
                EEsetupComplete = False
                While timeoutcount > 0 And EEsetupComplete = False
                    Threading.Thread.Sleep(200)
                    timeoutcount -= 1
                    My.Application.DoEvents()
                    If mainForm.VXSerialPort.BytesToRead > 0 Then
                        rec = ChrW(mainForm.VXSerialPort.ReadByte())
                        If rec = "P" Then
                            EEsetupComplete = True
                            RTBDIAGNOSTIC.AppendText(mainForm.RM.GetString("EEformattingcomplete", mainForm.culture) + vbNewLine)
                        End If
                    End If
                End While
                RTBDIAGNOSTIC.AppendText(mainForm.RM.GetString("Programmingtestsettings", mainForm.culture) + vbNewLine)
                UploadSettings()
                RTBDIAGNOSTIC.AppendText(mainForm.RM.GetString("Programmingcomplete", mainForm.culture) + vbNewLine)
                'start the auto test
                mainForm.VXSerialPort.DiscardInBuffer()
                ' Subheader "3" starts the I/O test, only after the test settings are programmed.
                Send20BytesWithHeader("t", "3")
                SetSerialPort("LocalReceive")
                RTBDIAGNOSTIC.AppendText(mainForm.RM.GetString("StartingIOtest", mainForm.culture) + vbNewLine)
                Me.Cursor = Cursors.Default
            Else
                BuTEST.BackColor = Color.LightGray
                RTBDIAGNOSTIC.AppendText(mainForm.RM.GetString("ExitingIOtest", mainForm.culture) + vbNewLine)
                'send close connection header
                Send20BytesWithHeader("t", "4")
                SetSerialPort("LocalReceive")
                RTBDIAGNOSTIC.AppendText(mainForm.RM.GetString("Exitcomplete", mainForm.culture) + vbNewLine)
            End If

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            BuTEST.Checked = False
            BuTEST.BackColor = Color.LightGray
            MessageBox.Show(ex.Message)
        End Try
        ' Reached after either branch and after a caught exception, so the port always returns to
        ' normal reception when this handler finishes past its first checks.
        SetSerialPort("ResetReceive")
    End Sub
    ''' <summary>
    ''' Builds and sends a handshaked frame: byte 0 is the header code, byte 1 the subheader code,
    ''' bytes 2 to 18 hold 20, byte 19 the checksum. For ("t","5") that is 116, 53, seventeen 20s,
    ''' then the checksum. PReceived is set only when a "P" reply arrives.
    ''' </summary>
    Private Sub Send20BytesWithHeader(ByVal Header As String, ByVal SubHeader As String)
        Dim data(19) As Byte
        Dim success As Boolean = False
        Dim chk As Byte
        Dim rec As String
        Dim tryCount As Integer = 3
        SetSerialPort("LocalReceive")
        Try
            If Not mainForm.VXSerialPort.IsOpen Then Exit Sub
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        data(0) = Asc(Header)
        data(1) = Asc(SubHeader)
        For i = 2 To 18
            data(i) = 20
        Next
        chk = tVXSerial.CalcChecksum(data)
        data(19) = chk
        mainForm.VXSerialPort.DiscardInBuffer()
        tVXSerial.PReceived = False
        rec = ""
        Try
            ' Each pass sends the frame once, then waits with Timer2 enabled until testTimeout
            ' reaches zero. Inside this loop testTimeout is zeroed only when a "P" arrives.
            While tryCount > 0
                success = tVXSerial.SendString(data)
                Try
                    testTimeout = 3
                    Timer2.Enabled = True
                    While testTimeout > 0
                        My.Application.DoEvents()
                        If mainForm.VXSerialPort.BytesToRead > 0 Then
                            rec = ChrW(mainForm.VXSerialPort.ReadByte)
                            ' On "P", tryCount becomes 0 and the decrement below makes it -1, so
                            ' the outer loop ends after this send. Without any "P", tryCount goes
                            ' 3, 2, 1, 0 for three sends.
                            If rec = "P" Then
                                tVXSerial.PReceived = True
                                tryCount = 0
                                testTimeout = 0
                            End If
                        End If
                    End While
                    tryCount -= 1
                Catch ex As Exception
                    ' An exception during a wait counts as a failed attempt instead of ending the
                    ' retries.
                    tryCount -= 1
                End Try
            End While
            ' The timer stops and leftover bytes are dropped so they do not reach the next reader.
            Timer2.Enabled = False
            mainForm.VXSerialPort.DiscardInBuffer()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        SetSerialPort("ResetReceive")
    End Sub
    ''' <summary>
    ''' Sends a frame with two raw subheader bytes at positions 1 and 2 and padding from 3 to 18.
    ''' There is no wait for "P"; the 200 ms sleep gives the device time before reception is reset.
    ''' </summary>
    Private Sub Send20BytesWithHeaderNoHandshake(ByVal Header As String, ByVal SubHeader1 As Byte, ByVal SubHeader2 As Byte)
        Dim data(19) As Byte
        Dim success As Boolean = False
        Dim chk As Byte
        SetSerialPort("LocalReceive")
        Try
            If Not mainForm.VXSerialPort.IsOpen Then Exit Sub
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        data(0) = Asc(Header)
        data(1) = SubHeader1
        data(2) = SubHeader2
        For i = 3 To 18
            data(i) = 20
        Next
        chk = tVXSerial.CalcChecksum(data)
        data(19) = chk
        mainForm.VXSerialPort.DiscardInBuffer()
        tVXSerial.PReceived = False
        Try
            success = tVXSerial.SendString(data)
            Threading.Thread.Sleep(200)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        SetSerialPort("ResetReceive")
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Nothing runs while the form is hidden.
        If Not Me.Visible Then Exit Sub
        updateTestView()
        If DiagnosticMode Then
            BuDiagnostics.Enabled = False
            ' The counter falls by 3 each tick. From 180 that is 60 ticks before the "t","6"
            ' refresh is sent again. The diagnostics button stays disabled while diagnostic mode
            ' is on.
            DiagnosticRefresh -= 3
            If DiagnosticRefresh <= 0 Then
                'refresh data
                DiagnosticRefresh = 180
                Send20BytesWithHeader("t", "6")
            End If
        End If
    End Sub


    ''' <summary>
    ''' Dial frame layout: byte 0 is 68, then the character codes of the number, a 34 terminator,
    ''' 254 fill up to byte 18, and the checksum. For "12345": bytes 1 to 5 are the digits, byte 6
    ''' is 34, and bytes 7 to 18 are 254. Numbers up to 17 characters fit. With 18 characters the
    ''' terminator lands on byte 19 and the checksum overwrites it. Longer numbers go past the
    ''' array, and the exception is caught and shown. It is sent once with no handshake.
    ''' </summary>
    Private Sub BuNetworkTest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BuNetworkTest.Click
        Dim data(19) As Byte
        Dim tss As Boolean
        Dim chk As Byte
        Dim tPass As String
        Dim i, ii, iiLen As Integer

        If DiagnosticMode Then ExitDiagnostics()
        Me.Cursor = Cursors.WaitCursor
        BuNetworkTest.Enabled = False
        mainForm.fVXSerial.ClearSerialRec()
        mainForm.fVXSerial.ClearSerialRec()
        'load telephone numbers
        Try
        tPass = Trim(TBTestTeleNo.Text)
        If Trim(tPass) <> "" Then
            data(0) = 68
            ii = 1
            For i = ii To tPass.Length
                data(i) = AscW(Mid(tPass, i, 1))
            Next
            data(tPass.Length + 1) = 34
            For i = tPass.Length + 2 To 18
                data(i) = 254
            Next
            chk = mainForm.fVXSerial.CalcChecksum(data)
            data(19) = chk
            tss = mainForm.fVXSerial.SendString(data)
            If tss Then RTBDIAGNOSTIC.AppendText(mainForm.RM.GetString("Callingtestnumber", mainForm.culture) + vbNewLine)
        End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
        BuNetworkTest.Enabled = True
    End Sub

    Private Sub BuSignal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuSignal.Click

        If DiagnosticMode Then ExitDiagnostics()
        Try
            mainForm.VXSerialPort.DiscardInBuffer()
            mainForm.fVXSerial.ClearSerialRec()
            mainForm.fVXSerial.SerialTimeout = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        'send setup header
        Send20BytesWithHeaderNoHandshake("S", 32, 32)
        RTBDIAGNOSTIC.AppendText(mainForm.RM.GetString("Requestsig", mainForm.culture) + vbNewLine)
    End Sub

    Private Sub BuDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuDisconnect.Click
        Dim EEsetupComplete As Boolean = False
        Dim rec As String = ""
        Dim timeoutcount As Integer = 0
        If DiagnosticMode Then ExitDiagnostics()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' A threshold of 4500 bytes keeps the port's DataReceived event from firing on small
            ' replies while this handler reads the port directly. Both exits put it back to 1.
            mainForm.VXSerialPort.ReceivedBytesThreshold = 4500
            mainForm.VXSerialPort.DiscardInBuffer()
            mainForm.fVXSerial.ClearSerialRec()
            mainForm.fVXSerial.SerialTimeout = 0
        Catch ex As Exception
            mainForm.VXSerialPort.ReceivedBytesThreshold = 1
            Me.Cursor = Cursors.Default
            MsgBox(mainForm.RM.GetString("USBCABLEDISCONNECTED", mainForm.culture) + " (" & ex.Message & ")")
            Exit Sub
        End Try
        RTBDIAGNOSTIC.AppendText(mainForm.RM.GetString("contactingdevice", mainForm.culture) + vbNewLine)
        Send20BytesWithHeader("t", "5")
        SetSerialPort("LocalReceive")
        RTBDIAGNOSTIC.AppendText(mainForm.RM.GetString("FormattingEE", mainForm.culture) + vbNewLine)
        ' 150 polls of 200 ms allow about 30 seconds for the "P" that marks formatting complete.
        timeoutcount = 150
        EEsetupComplete = False
        While timeoutcount > 0 And EEsetupComplete = False
            Threading.Thread.Sleep(200)
            timeoutcount -= 1
            My.Application.DoEvents()
            If mainForm.VXSerialPort.BytesToRead > 0 Then
                rec = ChrW(mainForm.VXSerialPort.ReadByte())
                If rec = "P" Then
                    EEsetupComplete = True
                    RTBDIAGNOSTIC.AppendText(mainForm.RM.GetString("EEformattingcomplete", mainForm.culture) + vbNewLine)
                End If
            End If
        End While
        ' Without a "P", the result of TestDownloadSettings decides whether the sequence counts as
        ' complete.
        If Not EEsetupComplete Then EEsetupComplete = TestDownloadSettings()
        Me.Cursor = Cursors.Default
        If EEsetupComplete Then
            MsgBox(mainForm.RM.GetString("TESTCOMPLETE", mainForm.culture))
            ' Success marks the device offline.
            tVXSerial.OnlineStatus = False
        Else
            MsgBox(mainForm.RM.GetString("REPEATFORMATANDDISCONNECT", mainForm.culture))
        End If
        mainForm.VXSerialPort.ReceivedBytesThreshold = 1
    End Sub

    Private Sub Testfrm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Sends the close-connection frame if the port is open. Errors are ignored so the form
            ' always closes and the main form is shown again.
            If mainForm.VXSerialPort.IsOpen Then Send20BytesWithHeader("t", "4")
        Catch ex As Exception

        End Try
        DiagnosticMode = False
        mainForm.InTest = False
        mainForm.Show()
    End Sub

End Class
