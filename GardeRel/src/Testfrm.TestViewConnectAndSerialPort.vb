' Refreshes the test screen from shared test state and connects that screen to a device over
' mainForm's serial port. updateTestLabels paints the keypad, IR and test-result indicators from
' the CodelockTest and TestResults arrays, draws the signal bars from SignalLev, and moves any
' pending TestReturn text into the diagnostic log. updateTestView enables or disables controls
' according to whether tVXSerial reports the unit online and whether a test or ISD programming is
' running. When it finds the unit offline it sets SignalLev to 99, which makes updateTestLabels
' skip the bars. testConnect_Click closes and reconfigures the port and then calls
' GetConnected_Test. GetConnected_Test raises the receive threshold while it probes ports,
' restores it, picks a protocol radio button from the reported device type and finishes with
' updateTestView. Option Compare Text makes every string "=" and Select Case in the file
' case-insensitive, including the DeviceType checks.
Option Compare Text
Imports System.IO.Ports
Imports System.Threading
Imports System.Text
Imports HIDLibrary
Imports Newtonsoft.Json
Partial Public Class Testfrm
    Inherits System.Windows.Forms.Form

#Region "Updating Labels & Views"
    'This function updates the colors of the test labels
    Public Sub updateTestLabels()
        ' CodelockTest indexes map 0 to 8 to keys 1 to 9, 9 to E, 10 to 0, 11 to C, and 12 and 13
        ' to the two IR labels. A true entry paints green only if the label is not green already.
        ' A false entry paints red on every call, so a label that has turned green turns red again
        ' if its flag later drops back to false.
        If (CodelockTest(0) = True) And (LaKeypad1.BackColor <> Color.Green) Then
            'first column
            LaKeypad1.BackColor = Color.Green
        ElseIf (CodelockTest(0) = False) Then
            LaKeypad1.BackColor = Color.Red
        End If
        If (CodelockTest(1) = True) And (LaKeypad2.BackColor <> Color.Green) Then
            LaKeypad2.BackColor = Color.Green
        ElseIf (CodelockTest(1) = False) Then
            LaKeypad2.BackColor = Color.Red
        End If
        If (CodelockTest(2) = True) And (LaKeypad3.BackColor <> Color.Green) Then
            LaKeypad3.BackColor = Color.Green
        ElseIf (CodelockTest(2) = False) Then
            LaKeypad3.BackColor = Color.Red
        End If
        If (CodelockTest(3) = True) And (LaKeypad4.BackColor <> Color.Green) Then
            'second column
            LaKeypad4.BackColor = Color.Green
        ElseIf (CodelockTest(3) = False) Then
            LaKeypad4.BackColor = Color.Red
        End If
        If (CodelockTest(4) = True) And (LaKeypad5.BackColor <> Color.Green) Then
            LaKeypad5.BackColor = Color.Green
        ElseIf (CodelockTest(4) = False) Then
            LaKeypad5.BackColor = Color.Red
        End If
        If (CodelockTest(5) = True) And (LaKeypad6.BackColor <> Color.Green) Then
            LaKeypad6.BackColor = Color.Green
        ElseIf (CodelockTest(5) = False) Then
            LaKeypad6.BackColor = Color.Red
        End If
        If (CodelockTest(6) = True) And (LaKeypad7.BackColor <> Color.Green) Then
            'third column
            LaKeypad7.BackColor = Color.Green
        ElseIf (CodelockTest(6) = False) Then
            LaKeypad7.BackColor = Color.Red
        End If
        If (CodelockTest(7) = True) And (LaKeypad8.BackColor <> Color.Green) Then
            LaKeypad8.BackColor = Color.Green
        ElseIf (CodelockTest(7) = False) Then
            LaKeypad8.BackColor = Color.Red
        End If
        If (CodelockTest(8) = True) And (LaKeypad9.BackColor <> Color.Green) Then
            LaKeypad9.BackColor = Color.Green
        ElseIf (CodelockTest(8) = False) Then
            LaKeypad9.BackColor = Color.Red
        End If
        If (CodelockTest(9) = True) And (LaKeypadE.BackColor <> Color.Green) Then
            'fourth column
            LaKeypadE.BackColor = Color.Green
        ElseIf (CodelockTest(9) = False) Then
            LaKeypadE.BackColor = Color.Red
        End If
        If (CodelockTest(10) = True) And (LaKeypad0.BackColor <> Color.Green) Then
            LaKeypad0.BackColor = Color.Green
        ElseIf (CodelockTest(10) = False) Then
            LaKeypad0.BackColor = Color.Red
        End If
        If (CodelockTest(11) = True) And (LaKeypadC.BackColor <> Color.Green) Then
            LaKeypadC.BackColor = Color.Green
        ElseIf (CodelockTest(11) = False) Then
            LaKeypadC.BackColor = Color.Red
        End If
        If (CodelockTest(12) = True) And (La4903PTE1.BackColor <> Color.Green) Then
            'IR switches
            La4903PTE1.BackColor = Color.Green
        ElseIf (CodelockTest(12) = False) Then
            La4903PTE1.BackColor = Color.Red
        End If
        If (CodelockTest(13) = True) And (La4903PTE2.BackColor <> Color.Green) Then
            'IR switches
            La4903PTE2.BackColor = Color.Green
        ElseIf (CodelockTest(13) = False) Then
            La4903PTE2.BackColor = Color.Red
        End If
        ' TestResults indexes 0 to 10 drive the eleven shapes in the same green and red way.
        ' updateTestView clears exactly these eleven entries when the unit goes offline, so every
        ' shape then shows red on the next refresh.
        If (TestResults(0) = True) And (M1Shape.BackColor <> Color.Green) Then
            'first column
            M1Shape.BackColor = Color.Green
        ElseIf (TestResults(0) = False) Then
            M1Shape.BackColor = Color.Red
        End If
        If (TestResults(1) = True) And (M2Shape.BackColor <> Color.Green) Then
            M2Shape.BackColor = Color.Green
        ElseIf (TestResults(1) = False) Then
            M2Shape.BackColor = Color.Red
        End If
        If (TestResults(2) = True) And (M3Shape.BackColor <> Color.Green) Then
            M3Shape.BackColor = Color.Green
        ElseIf (TestResults(2) = False) Then
            M3Shape.BackColor = Color.Red
        End If
        If (TestResults(3) = True) And (a1Shape.BackColor <> Color.Green) Then
            'second column
            a1Shape.BackColor = Color.Green
        ElseIf (TestResults(3) = False) Then
            a1Shape.BackColor = Color.Red
        End If
        If (TestResults(4) = True) And (b2Shape.BackColor <> Color.Green) Then
            b2Shape.BackColor = Color.Green
        ElseIf (TestResults(4) = False) Then
            b2Shape.BackColor = Color.Red
        End If
        If (TestResults(5) = True) And (c3Shape.BackColor <> Color.Green) Then
            c3Shape.BackColor = Color.Green
        ElseIf (TestResults(5) = False) Then
            c3Shape.BackColor = Color.Red
        End If
        If (TestResults(6) = True) And (d4Shape.BackColor <> Color.Green) Then
            'third column
            d4Shape.BackColor = Color.Green
        ElseIf (TestResults(6) = False) Then
            d4Shape.BackColor = Color.Red
        End If
        If (TestResults(7) = True) And (e5Shape.BackColor <> Color.Green) Then
            e5Shape.BackColor = Color.Green
        ElseIf (TestResults(7) = False) Then
            e5Shape.BackColor = Color.Red
        End If
        If (TestResults(8) = True) And (f6Shape.BackColor <> Color.Green) Then
            f6Shape.BackColor = Color.Green
        ElseIf (TestResults(8) = False) Then
            f6Shape.BackColor = Color.Red
        End If
        If (TestResults(9) = True) And (g7Shape.BackColor <> Color.Green) Then
            'fourth column
            g7Shape.BackColor = Color.Green
        ElseIf (TestResults(9) = False) Then
            g7Shape.BackColor = Color.Red
        End If
        If (TestResults(10) = True) And (a8Shape.BackColor <> Color.Green) Then
            a8Shape.BackColor = Color.Green
        ElseIf (TestResults(10) = False) Then
            a8Shape.BackColor = Color.Red
        End If
        'updates the signal lvl graphic in test view
        If (SignalLev <> 99) Then
            ' Bars are redrawn only when the level differs from the last one drawn. This block
            ' first sets all bars gray, then colours the lit ones; updateTestView also sets them
            ' gray when the unit is offline. For example, 15 lights bars 1 to 5 red and bars 6 and
            ' 7 green (bar n lights when the level is above 2n) and leaves bars 8 to 16 gray.
            If (SignalLev <> GotSignalLevel) = True Then
                SigRec1.BackColor = Color.Gray
                SigRec2.BackColor = Color.Gray
                SigRec3.BackColor = Color.Gray
                SigRec4.BackColor = Color.Gray
                SigRec5.BackColor = Color.Gray
                SigRec6.BackColor = Color.Gray
                SigRec7.BackColor = Color.Gray
                SigRec8.BackColor = Color.Gray
                SigRec9.BackColor = Color.Gray
                SigRec10.BackColor = Color.Gray
                SigRec11.BackColor = Color.Gray
                SigRec12.BackColor = Color.Gray
                SigRec13.BackColor = Color.Gray
                SigRec14.BackColor = Color.Gray
                SigRec15.BackColor = Color.Gray
                SigRec16.BackColor = Color.Gray

                If (SignalLev > 2) Then
                    SigRec1.BackColor = Color.Red
                End If
                If (SignalLev > 4) Then
                    SigRec2.BackColor = Color.Red
                End If
                If (SignalLev > 6) Then
                    SigRec3.BackColor = Color.Red
                End If
                If (SignalLev > 8) Then
                    SigRec4.BackColor = Color.Red
                End If
                If (SignalLev > 10) Then
                    SigRec5.BackColor = Color.Red
                End If
                If (SignalLev > 12) Then
                    SigRec6.BackColor = Color.Green
                End If
                If (SignalLev > 14) Then
                    SigRec7.BackColor = Color.Green
                End If
                If (SignalLev > 16) Then
                    SigRec8.BackColor = Color.Green
                End If
                If (SignalLev > 18) Then
                    SigRec9.BackColor = Color.Green
                End If
                If (SignalLev > 20) Then
                    SigRec10.BackColor = Color.Green
                End If
                If (SignalLev > 22) Then
                    SigRec11.BackColor = Color.Green
                End If
                If (SignalLev > 24) Then
                    SigRec12.BackColor = Color.Green
                End If
                If (SignalLev > 26) Then
                    SigRec13.BackColor = Color.Green
                End If
                If (SignalLev > 28) Then
                    SigRec14.BackColor = Color.Green
                End If
                If (SignalLev > 30) Then
                    SigRec15.BackColor = Color.Green
                End If
                If (SignalLev > 32) Then
                    SigRec16.BackColor = Color.Green
                End If
                'Updates the signal level label
                LaSig.Text = SignalLev.ToString
                ' GotSignalLevel holds the last level drawn, and the outer check compares against
                ' it. Repeated calls with an unchanged level therefore leave the bars and LaSig
                ' untouched.
                GotSignalLevel = SignalLev
            End If
        End If

        ' The clock text is copied on every call. updateTestView blanks TestClockVal when offline,
        ' so the label then shows nothing.
        LaTestClock.Text = TestClockVal
        ' TestReturn acts as a one-message mailbox. Clearing it after the append means each
        ' message is logged once, and an empty string means nothing is pending.
        If (TestReturn <> "") Then
            'Update diagnostic log in Diagnostics menu
            RTBDIAGNOSTIC.AppendText(TestReturn + vbNewLine)
            TestReturn = ""
        End If
    End Sub
    ''' <summary>
    ''' Puts the controls in one of three states. Online and idle, with no test and no ISD
    ''' programming checked, enables the working buttons. Offline disables them and resets the
    ''' clock, the bars, the results and the signal level. Online but busy disables most buttons but
    ''' keeps a checked test or ISD toggle usable. After that, the protocol group boxes are set in
    ''' every case.
    ''' </summary>
    Public Sub updateTestView()
        If (tVXSerial.OnlineStatus = True And (BuTEST.Checked = False) And (ISDProgCB.Checked = False)) Then
            testConnectionPB.Visible = False
            testConnectPB1.Visible = True
            BuTEST.Enabled = True
            BuTestClock.Enabled = True
            ' ISD programming is offered only for the 4K and DIG protocols, so GetConnected_Test
            ' must set the protocol radio button before this runs.
            If (RB4K.Checked = True) Or (RBDIG.Checked = True) Then
                ISDProgCB.Enabled = True
            Else
                ISDProgCB.Enabled = False
            End If
            BuDisconnect.Enabled = True
            BuSignal.Enabled = True
            ' The network test is unavailable for the 2200 and 2870 protocols. The same two
            ' protocols disable GroupBox2 and GroupBox5 at the end of this method.
            If (RB2200.Checked Or RB2870.Checked) = True Then
                BuNetworkTest.Enabled = False
            Else
                BuNetworkTest.Enabled = True
            End If

            testConnect.Enabled = True
            TestConnect485.Enabled = True
            BuClearCDiag.Enabled = True
            BuDiagnostics.Enabled = True
        Else
            If (tVXSerial.OnlineStatus = False) Then

                BuClearCDiag.Enabled = False
                BuDiagnostics.Enabled = False
                ' BuCR stays as it is when CBg3Mode is checked; otherwise it is disabled along
                ' with the other diagnostic buttons.
                If (Me.CBg3Mode.Checked = False) Then
                    BuCR.Enabled = False
                End If
                BuExitDiag.Enabled = False
                BuSelfDiag.Enabled = False
                TestClockVal = ""
                LaClockOK.Text = ""

                testConnectionPB.Visible = True
                testConnectPB1.Visible = False
                BuTEST.Enabled = False
                BuTestClock.Enabled = False
                ISDProgCB.Enabled = False
                BuSignal.Enabled = False

                BuDisconnect.Enabled = False
                BuNetworkTest.Enabled = False
                SigRec1.BackColor = Color.Gray
                SigRec2.BackColor = Color.Gray
                SigRec3.BackColor = Color.Gray
                SigRec4.BackColor = Color.Gray
                SigRec5.BackColor = Color.Gray
                SigRec6.BackColor = Color.Gray
                SigRec7.BackColor = Color.Gray
                SigRec8.BackColor = Color.Gray
                SigRec9.BackColor = Color.Gray
                SigRec10.BackColor = Color.Gray
                SigRec11.BackColor = Color.Gray
                SigRec12.BackColor = Color.Gray
                SigRec13.BackColor = Color.Gray
                SigRec14.BackColor = Color.Gray
                SigRec15.BackColor = Color.Gray
                SigRec16.BackColor = Color.Gray

                ' Only TestResults is reset here. CodelockTest keeps its values, so the keypad and
                ' IR labels still show their last state while offline.
                For i As Integer = 0 To 10 Step 1
                    TestResults(i) = False
                Next
                ' 99 is the marker that updateTestLabels tests for to skip drawing the bars, so
                ' the gray bars set above stay gray while offline.
                SignalLev = 99
                TestClockShape.BackColor = Color.Red
            Else

                BuClearCDiag.Enabled = False
                BuDiagnostics.Enabled = False
                If (Me.CBg3Mode.Checked = False) Then
                    BuCR.Enabled = False
                End If
                BuExitDiag.Enabled = False
                BuSelfDiag.Enabled = False

                ' A checked toggle stays enabled so the user can uncheck it and end the running
                ' test or programming mode. Unchecked toggles are locked until the unit is idle
                ' again.
                If (BuTEST.Checked = False) Then
                    BuTEST.Enabled = False
                End If
                If (ISDProgCB.Checked = False) Then
                    ISDProgCB.Enabled = False
                End If
                BuSignal.Enabled = False
                BuDisconnect.Enabled = False

                BuNetworkTest.Enabled = False
                testConnect.Enabled = False
                TestConnect485.Enabled = False
            End If
        End If
        If (RB2200.Checked Or RB2870.Checked) = True Then
            GroupBox2.Enabled = False
            GroupBox5.Enabled = False
        Else
            GroupBox2.Enabled = True
            GroupBox5.Enabled = True
        End If
    End Sub
#End Region


#Region "Serial Port"
    ''' <summary>
    ''' Errors from discarding and closing are swallowed, for example when the port is not open yet,
    ''' so the reconnect always goes ahead. The baud rate is set while the port is closed, before
    ''' any probing starts.
    ''' </summary>
    Private Sub testConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles testConnect.Click
        Try
            mainForm.VXSerialPort.DiscardInBuffer()
            mainForm.VXSerialPort.DiscardOutBuffer()
            mainForm.VXSerialPort.Close()
        Catch ex As Exception

        End Try
        Try
            mainForm.VXSerialPort.BaudRate = 115200
            RTBDIAGNOSTIC.AppendText(mainForm.RM.GetString("ConnectingUSB", mainForm.culture) + vbNewLine)
        Catch ex As Exception

        End Try
        GetConnected_Test()
        ' GetConnected_Test has already updated OnlineStatus, so the error box appears only when
        ' every probe failed.
        If (tVXSerial.OnlineStatus = False) Then
            MsgBox(mainForm.RM.GetString("USBErr", mainForm.culture))
        End If
    End Sub
    ''' <summary>
    ''' Finds the device and configures the test view. The combo's port is tried first, and a full
    ''' port scan runs only if that fails. The scan makes at most two CheckPorts attempts with a
    ''' one-second sleep after each failure, which blocks the UI thread for up to two seconds. The
    ''' raised receive threshold covers the whole probe and is restored before the results are used.
    ''' </summary>
    Private Sub GetConnected_Test()
        Dim tries As Integer = 2
        Me.Cursor = Cursors.WaitCursor

        ' Unchecking BuTEST lets updateTestView take the online-and-idle branch when the device is
        ' found.
        BuTEST.Checked = False
        ''Start Getting connected 
        SetSerialPort("LocalReceive")
        ' The combo is filled only when it is blank. Ports are added from the end of portsList
        ' backwards, so Items(0), the one displayed, is the last entry of portsList. With no
        ' ports, Items(0) throws and the catch leaves the text empty.
        If Trim(testPortsComboBox.Text) = "" Then
            testPortsComboBox.Items.Clear()
            Try
                'Add available ports
                For u As Integer = tVXSerial.portsList.Count - 1 To 0 Step -1
                    testPortsComboBox.Items.Add(tVXSerial.portsList(u))
                Next

                'After filling the Combo, show the first port in it
                testPortsComboBox.Text = testPortsComboBox.Items(0)

            Catch ex As Exception
            End Try
        End If

        tVXSerial.checkSelectedPort(testPortsComboBox.Text, True)

        If (tVXSerial.OnlineStatus = False) Then
            ' The loop ends when testOnlineStatus is true or tries reaches zero. A successful
            ' CheckPorts sets tries to 0 to leave at once. Trace from tries 2: first failure gives
            ' tries 1 and a sleep; second failure gives tries 0 and a sleep; the loop then exits
            ' after two attempts.
            While ((testOnlineStatus = False) And (tries > 0))
                If (testOnlineStatus = False) Then
                    'We test the ports to see if we find the VXE
                    tVXSerial.CheckPorts()

                    If (tVXSerial.OnlineStatus = True) Then
                        tries = 0
                    End If
                Else
                    'If the VXE is online, set tries to 0
                    tries = 0
                End If
                If (tries > 0) Then
                    tries -= 1

                    Thread.Sleep(1000)

                End If

            End While
        End If

        'set to original received data length
        SetSerialPort("ResetReceive")

        If (tVXSerial.OnlineStatus = True) Then

            testPortsComboBox.Text = mainForm.VXSerialPort.PortName
            CBUpdateComsDiag.Text = mainForm.VXSerialPort.PortName
            RTBDIAGNOSTIC.AppendText(mainForm.RM.GetString("Devicefoundon", mainForm.culture) + " " + mainForm.VXSerialPort.PortName + vbNewLine)
            'Check here to select the winning protocol in the test view
            If (tVXSerial.DeviceType = "VX5" Or tVXSerial.DeviceType = "VXC" Or tVXSerial.DeviceType = "VXG" Or tVXSerial.DeviceType = "VXI" Or tVXSerial.DeviceType = "VXJ" Or tVXSerial.DeviceType = "VXN" Or tVXSerial.DeviceType = "VXO") Then
                'Winning protocol is DIG
                RBDIG.Checked = True
            ElseIf (tVXSerial.DeviceType = "VX6" Or tVXSerial.DeviceType = "VXB" Or tVXSerial.DeviceType = "VXF") Then
                'Winning protocol is VR
                RBVR.Checked = True
            ElseIf (tVXSerial.DeviceType = "VX7" Or tVXSerial.DeviceType = "VXD" Or tVXSerial.DeviceType = "VXH") Then
                'Winning protocol is 2200
                RB2200.Checked = True
            ElseIf (tVXSerial.DeviceType = "VXK" Or tVXSerial.DeviceType = "VXM") Then
                ' VXK and VXM select the 2870 protocol.
                RB2870.Checked = True
            ElseIf (tVXSerial.DeviceType = "VXR") Then
                'Winning protocol is Resolute
                RBResolute.Checked = True
            Else
                'Winning protocol is 4K
                RB4K.Checked = True
            End If
        End If
        ' The device type is copied to mainForm's serial handler even when no device was found, so
        ' it also carries a failed or empty result.
        mainForm.fVXSerial.DeviceType = tVXSerial.DeviceType

        updateTestView()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Invoke target for LocalReceive when SetSerialPort is called off the UI thread; the value
    ''' matches the inline branch below.
    ''' </summary>
    Public Sub SetSerialPortThresholdLocal()
        mainForm.VXSerialPort.ReceivedBytesThreshold = 4500
    End Sub
    ''' <summary>
    ''' Invoke target for ResetReceive, matching its inline branch.
    ''' </summary>
    Public Sub SetSerialPortThresholdReset()
        mainForm.VXSerialPort.ReceivedBytesThreshold = 1
    End Sub
    ''' <summary>
    ''' "LocalReceive" sets a 4500-byte receive threshold and "ResetReceive" sets 1; any other
    ''' setting does nothing. With SerialPort, DataReceived fires only once the threshold count of
    ''' bytes is buffered, so 4500 holds events back during probing and 1 fires them per byte. Calls
    ''' from other threads are marshalled with Invoke. Any exception marks tVXSerial offline.
    ''' </summary>
    Private Sub SetSerialPort(ByVal Setting As String)
        Try
            Select Case Setting
                Case "LocalReceive"

                    If Me.InvokeRequired Then
                        Me.Invoke(New DoSetSerialPortLocal(AddressOf SetSerialPortThresholdLocal))
                    Else
                        ' Set the receive threshold of the serial port
                        mainForm.VXSerialPort.ReceivedBytesThreshold = 4500
                    End If
                Case "ResetReceive"

                    If Me.InvokeRequired Then
                        Me.Invoke(New DoSetSerialPortReset(AddressOf SetSerialPortThresholdReset))
                    Else
                        ' Set the receive threshold of the serial port
                        mainForm.VXSerialPort.ReceivedBytesThreshold = 1
                    End If

            End Select

        Catch ex As Exception
            tVXSerial.OnlineStatus = False
        End Try
    End Sub
    ''' <summary>
    ''' Leaves diagnostics mode first, then tries up to three times to send the ISD command: "t"/"1"
    ''' when checking, after which the unit powers down, and "t"/"2" when unchecking. A 2-second
    ''' sleep follows every attempt, even a successful one, so three failures block the UI for about
    ''' 6 seconds. If every attempt fails, only the cursor is restored.
    ''' </summary>
    Private Sub ISDProgCB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ISDProgCB.CheckedChanged

        Dim tries As Integer = 3
        If DiagnosticMode = True Then
            ExitDiagnostics()
        End If
        Me.Cursor = Cursors.WaitCursor
        RTBDIAGNOSTIC.AppendText((mainForm.RM.GetString("contactingdevice", mainForm.culture)) + vbNewLine)
        While tries > 0
            If (ISDProgCB.Checked = True) Then ' the vxe powers down
                ' Before the power-down command, stale input and old receive state are cleared and
                ' SerialTimeout is zeroed. If this throws, the message is shown and tries becomes
                ' 0, but the command below is still sent once before the loop ends.
                Try
                    mainForm.VXSerialPort.DiscardInBuffer()
                    mainForm.fVXSerial.ClearSerialRec()
                    mainForm.fVXSerial.SerialTimeout = 0
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    tries = 0
                End Try
                Send20BytesWithHeader("t", "1")
            Else
                Send20BytesWithHeader("t", "2")
            End If

            ' PReceived is read straight after the send returns, with no wait between them. On
            ' success the two ISD pictures swap visibility to match the checkbox, and tries is
            ' zeroed to end the loop.
            If (tVXSerial.PReceived = True) Then
                If (ISDProgCB.Checked = True) Then
                    ISDPB1.Visible = True
                    ISDPB.Visible = False
                    RTBDIAGNOSTIC.AppendText((mainForm.RM.GetString("ISDReady", mainForm.culture)) + vbNewLine)
                Else
                    ISDPB1.Visible = False
                    ISDPB.Visible = True
                    RTBDIAGNOSTIC.AppendText((mainForm.RM.GetString("portsreset", mainForm.culture)) + vbNewLine)
                End If

                tries = 0
            End If
            Thread.Sleep(2000)

            tries -= 1
        End While
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Only backspace (code 8) and the digits 0 to 9 (codes 48 to 57) get through. Any other typed
    ''' key is marked handled, so it never reaches the text box.
    ''' </summary>
    Private Sub TBTestTeleNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TBTestTeleNo.KeyPress
        If (Asc(e.KeyChar) <> 8) Then
            If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) Then
                e.Handled = True
            End If
        End If
    End Sub
#End Region

End Class
