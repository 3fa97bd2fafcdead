' Finds the connected device and runs an interactive diagnostic console with it over the shared
' main-form serial port. GetConnected_Test_RS485 probes the selected port, retrying a scan, and
' maps the reported device type to a model radio button. A diagnostic session starts with a
' "t"/"6" header sent by BuDiagnostics_Click, which then polls the port in a loop on the UI thread
' and echoes the replies into RTBDIAGNOSTIC. ExitDiagnostics clears DiagnosticMode to end that
' loop and sends "t"/"4". Typed commands are either packed into 20-byte checksummed frames queued
' through fVXSerial, or, in g3 mode, written raw to the port. Option Compare Text makes string
' comparisons, including the device-type checks, case-insensitive.
Option Compare Text

Partial Public Class Testfrm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' SetSerialPort("LocalReceive") is set before probing and ResetReceive after it, whether or
    ''' not a device answers.
    ''' </summary>
    Private Sub GetConnected_Test_RS485() 'TEST COMMS
        Dim retries As Integer = 2
        Me.Cursor = Cursors.WaitCursor
        BuTEST.Checked = False
        SetSerialPort("LocalReceive")
        If Trim(testPortsComboBox1.Text) = "" Then
            testPortsComboBox1.Items.Clear()
            Try
                ' Ports are added in reverse, so Items(0) is the last entry of portsList; with an
                ' empty list Items(0) throws, the error is swallowed and the box stays blank.
                For i As Integer = tVXSerial.portsList.Count - 1 To 0 Step -1
                    testPortsComboBox1.Items.Add(tVXSerial.portsList.Item(i))
                Next
                testPortsComboBox1.Text = testPortsComboBox1.Items(0)
            Catch ex As Exception
            End Try
        End If

        tVXSerial.checkSelectedPort(testPortsComboBox1.Text, True)
        If tVXSerial.OnlineStatus = False Then
            ' With retries at 2, CheckPorts runs at most twice, with a one-second sleep after each
            ' failed scan; success sets retries to 0 so the loop ends without sleeping.
            While testOnlineStatus = False And retries > 0
                If testOnlineStatus = False Then
                    tVXSerial.CheckPorts()
                    If tVXSerial.OnlineStatus Then
                        retries = 0
                    End If
                Else
                    retries = 0
                End If

                If retries > 0 Then
                    retries -= 1
                    System.Threading.Thread.Sleep(1000)
                End If
            End While
        End If

        SetSerialPort("ResetReceive")
        If tVXSerial.OnlineStatus = True Then
            testPortsComboBox.Text = mainForm.VXSerialPort.PortName
            CBUpdateComsDiag.Text = mainForm.VXSerialPort.PortName
            RTBDIAGNOSTIC.AppendText(mainForm.RM.GetString("Devicefoundon", mainForm.culture) & " " & mainForm.VXSerialPort.PortName & vbCrLf)
            ' Any type not listed, including an empty one, falls to RB4K.
            If tVXSerial.DeviceType = "VX5" Or tVXSerial.DeviceType = "VXC" Or tVXSerial.DeviceType = "VXG" Or tVXSerial.DeviceType = "VXI" Or tVXSerial.DeviceType = "VXJ" Or tVXSerial.DeviceType = "VXN" Or tVXSerial.DeviceType = "VXO" Then
                RBDIG.Checked = True
            ElseIf tVXSerial.DeviceType = "VX6" Or tVXSerial.DeviceType = "VXB" Or tVXSerial.DeviceType = "VXF" Then
                RBVR.Checked = True
            ElseIf tVXSerial.DeviceType = "VX7" Or tVXSerial.DeviceType = "VXD" Or tVXSerial.DeviceType = "VXH" Then
                RB2200.Checked = True
            ElseIf tVXSerial.DeviceType = "VXK" Or tVXSerial.DeviceType = "VXM" Then
                RB2870.Checked = True
            ElseIf tVXSerial.DeviceType = "VXR" Then
                RBResolute.Checked = True
            Else
                RB4K.Checked = True
            End If
            ' Copies the detected type to the main form's serial object so later frames there use
            ' the same device type.
            mainForm.fVXSerial.DeviceType = tVXSerial.DeviceType
        End If
        updateTestView()

        Me.Cursor = Cursors.Default
    End Sub


    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        UpdateCommsList()
    End Sub

    ''' <summary>
    ''' Fills all three port boxes from portsList in reverse order; testPortsComboBox1 keeps any
    ''' text already entered, and an empty list leaves the boxes empty because the Items(0) error is
    ''' swallowed.
    ''' </summary>
    Private Sub UpdateCommsList()
        CBUpdateComsDiag.Items.Clear()
        testPortsComboBox.Items.Clear()
        testPortsComboBox1.Items.Clear()
        Try
            For i As Integer = tVXSerial.portsList.Count - 1 To 0 Step -1
                CBUpdateComsDiag.Items.Add(tVXSerial.portsList.Item(i))
                testPortsComboBox.Items.Add(tVXSerial.portsList.Item(i))
                testPortsComboBox1.Items.Add(tVXSerial.portsList.Item(i))
            Next
            CBUpdateComsDiag.Text = testPortsComboBox.Items(0)
            testPortsComboBox.Text = testPortsComboBox.Items(0)
            If Trim(testPortsComboBox1.Text) = "" Then testPortsComboBox1.Text = testPortsComboBox.Items(0)
        Catch ex As Exception
        End Try
    End Sub


    Private Sub BuDiagnostics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuDiagnostics.Click
        Dim newLine As Boolean
        Dim oneByte As Byte
        newLine = True
        oneByte = 0

        ' The port is reconfigured only when closed; an open port keeps its current name and baud
        ' rate.
        If mainForm.VXSerialPort.IsOpen = False Then
            Try
                mainForm.VXSerialPort.Close()
                mainForm.VXSerialPort.PortName = testPortsComboBox.Text
                mainForm.VXSerialPort.BaudRate = 115200
                mainForm.VXSerialPort.Open()

            Catch ex As Exception
                MsgBox(mainForm.RM.GetString("Unableopenport", mainForm.culture))
                ' Leaves before any diagnostic frame is sent or buttons are enabled.
                Return
            End Try
        End If
        BuSelfDiag.Enabled = True
        BuExitDiag.Enabled = True
        BuCR.Enabled = True
        RTBDIAGNOSTIC.AppendText(mainForm.RM.GetString("Enteringdiagnosticmode", mainForm.culture) & vbCrLf)

        Send20BytesWithHeader("t", "6")
        RTBDIAGNOSTIC.AppendText(mainForm.RM.GetString("Nowindiagnosticmode", mainForm.culture) & vbCrLf)
        DiagnosticMode = True 'now in diagnostic mode
        DiagnosticRefresh = 180
        SetSerialPort("LocalReceive")

        BuDiagnostics.Enabled = False
        ' Runs on the UI thread; DoEvents lets the Exit button click reach ExitDiagnostics, which
        ' clears DiagnosticMode so this loop ends. One byte is read per pass.
        While (DiagnosticMode)

            Application.DoEvents()

            Try
                If mainForm.VXSerialPort.BytesToRead > 0 Then
                    oneByte = mainForm.VXSerialPort.ReadByte()
                    ' Printable ASCII is shown in blue, with a green timestamp at the start of
                    ' each line. CR closes the line with a "<CR>" marker, and every other byte is
                    ' dropped, so "OK" CR LF shows as "< time: OK<CR>" and the LF is discarded.
                    If oneByte >= 32 And oneByte <= 126 Then
                        If newLine = True Then
                            Dim timeStr As String = System.DateTime.Now.ToString("HH:mm:ss:fff")
                            With RTBDIAGNOSTIC
                                .SelectionColor = Color.DarkGreen
                                .AppendText("< " & timeStr & ": ")
                            End With
                            newLine = False
                        End If
                        With RTBDIAGNOSTIC
                            .SelectionColor = Color.Blue
                            .AppendText(ChrW(oneByte))
                        End With
                    ElseIf oneByte = 13 Then
                        ' A bare CR with no text before it still gets its own timestamped line.
                        If newLine = True Then
                            Dim timeStr As String = System.DateTime.Now.ToString("HH:mm:ss:fff")
                            With RTBDIAGNOSTIC
                                .SelectionColor = Color.DarkGreen
                                .AppendText("< " & timeStr & ": ")
                            End With
                        End If
                        With RTBDIAGNOSTIC
                            .SelectionColor = Color.Blue
                            .AppendText("<CR>" & vbCrLf)
                        End With
                        TBATCOMMAND.Focus()
                        RTBDIAGNOSTIC.ScrollToCaret()
                        newLine = True

                    End If

                End If
            Catch ex As Exception
                ' Any read failure, such as the port closing, ends the session loop.
                DiagnosticMode = False
            End Try

        End While
        Try
            RTBDIAGNOSTIC.AppendText(mainForm.RM.GetString("Exiteddiagnosticmode", mainForm.culture) & vbCrLf)
        Catch ex As Exception
        End Try
    End Sub


    Private Sub BuExitDiag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuExitDiag.Click
        ExitDiagnostics()
    End Sub

    ''' <summary>
    ''' DiagnosticMode is cleared first so the polling loop stops before the exit frame goes out;
    ''' pending input is then discarded so leftover diagnostic output is not parsed by normal
    ''' receive.
    ''' </summary>
    Private Sub ExitDiagnostics()
        DiagnosticMode = False
        BuDiagnostics.Enabled = True
        DiagnosticMode = False
        Send20BytesWithHeader("t", "4")
        Try
            mainForm.VXSerialPort.DiscardInBuffer()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        SetSerialPort("ResetReceive") 'resume normal operation
        BuDiagnostics.Enabled = True
        BuSelfDiag.Enabled = False
        BuExitDiag.Enabled = False
    End Sub


    ''' <summary>
    ''' Frame layout: bytes 0-1 "t","7", then the command characters from byte 2, then CR, 0xFE
    ''' padding up to byte 18, checksum in byte 19. For "AT" that is t,7,A,T,CR, fourteen 0xFE bytes
    ''' and the checksum; the CR must land at byte 18 at most, so commands fit up to 16 characters.
    ''' </summary>
    Private Sub SendATcommand(ByVal ATString As String)
        Dim msg(19) As Byte
        Dim lRes As Boolean
        Dim checkSumByte As Byte

        ' Only sent while a diagnostic session is active.
        If DiagnosticMode = False Then Exit Sub
        If Trim(ATString) = "" Then Exit Sub
        Dim timeStr As String = System.DateTime.Now.ToString("HH:mm:ss:fff")
        With RTBDIAGNOSTIC
            .SelectionColor = Color.DarkGreen
            .AppendText("> " & timeStr & ": ")
        End With
        With RTBDIAGNOSTIC
            .SelectionColor = Color.Red
            .AppendText(ATString & vbCrLf)
        End With

        msg(0) = Asc("t") 'message type
        msg(1) = Asc("7") 'AT command
        For i = 2 To ATString.Length + 1
            msg(i) = AscW(Mid(ATString, i - 1, 1)) 'ASCII AT commands
        Next
        msg(ATString.Length + 2) = &HD 'CR 
        For i = ATString.Length + 3 To 18
            msg(i) = &HFE 'pad
        Next
        ' The checksum is computed while byte 19 is still zero.
        checkSumByte = mainForm.fVXSerial.CalcChecksum(msg)
        msg(19) = checkSumByte
        lRes = mainForm.fVXSerial.SendString(msg) 'put on the queue
    End Sub
    ''' <summary>
    ''' Same frame as SendATcommand, but ended with 26 (Ctrl+Z) instead of CR.
    ''' </summary>
    Private Sub SendATcommandCTRLZ(ByVal ATString As String)
        Dim msg(19) As Byte
        Dim lRes As Boolean
        Dim checkSumByte As Byte

        If DiagnosticMode = False Then Exit Sub
        If Trim(ATString) = "" Then Exit Sub
        Dim timeStr As String = System.DateTime.Now.ToString("HH:mm:ss:fff")
        With RTBDIAGNOSTIC
            .SelectionColor = Color.DarkGreen
            .AppendText("> " & timeStr & ": ")
        End With
        With RTBDIAGNOSTIC
            .SelectionColor = Color.Red
            .AppendText(ATString & vbCrLf)
        End With

        msg(0) = Asc("t") 'message type
        msg(1) = Asc("7") 'AT command
        For i = 2 To ATString.Length + 1
            msg(i) = AscW(Mid(ATString, i - 1, 1)) 'ASCII AT commands
        Next
        msg(ATString.Length + 2) = 26 'CTRLZ 
        For i = ATString.Length + 3 To 18
            msg(i) = &HFE 'pad
        Next
        checkSumByte = mainForm.fVXSerial.CalcChecksum(msg)
        msg(19) = checkSumByte
        lRes = mainForm.fVXSerial.SendString(msg) 'put on the queue
    End Sub
    ''' <summary>
    ''' g3 mode bypasses the framed queue and DiagnosticMode entirely, opening the port from
    ''' CBUpdateComsDiag if needed.
    ''' </summary>
    Private Sub SendATcommandg3()
        Dim msg() As Byte


        If CBUpdateComsDiag.Text = "" Then Exit Sub 'combobox for comports not set

        Try
            If mainForm.VXSerialPort.IsOpen = False Then
                mainForm.VXSerialPort.BaudRate = 115200
                mainForm.VXSerialPort.PortName = CBUpdateComsDiag.Text
                mainForm.VXSerialPort.Open()
            End If
        Catch ex As Exception
            MsgBox(mainForm.RM.GetString("Unabletoopenport", mainForm.culture))
            Exit Sub
        End Try

        If Trim(TBATCOMMAND.Text) = "" Then Exit Sub
        Dim timeStr As String = System.DateTime.Now.ToString("HH:mm:ss:fff")
        With RTBDIAGNOSTIC
            .SelectionColor = Color.DarkGreen
            .AppendText("> " & timeStr & ": ")
        End With
        With RTBDIAGNOSTIC
            .SelectionColor = Color.Red
            ' The log shows the untrimmed text, but the bytes sent are built from the trimmed
            ' text.
            .AppendText(TBATCOMMAND.Text & vbCrLf)
        End With


        ' ReDim to the trimmed length gives one extra slot, which holds the CR.
        ReDim msg(Trim(TBATCOMMAND.Text).Length) 'for CR
        For i = 0 To Trim(TBATCOMMAND.Text).Length - 1
            msg(i) = Asc(Mid(Trim(TBATCOMMAND.Text), i + 1, 1))
        Next
        msg(Trim(TBATCOMMAND.Text).Length) = &HD
        ' Writes one byte at a time with a 100 ms gap, so "AT" plus CR takes about 300 ms.
        For i = 0 To Trim(TBATCOMMAND.Text).Length
            mainForm.VXSerialPort.Write(msg, i, 1)
            System.Threading.Thread.Sleep(100)
        Next i
        TBATCOMMAND.Text = ""

    End Sub


    Private Sub BuCR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuCR.Click

        ' g3 mode is checked first and works outside a diagnostic session; the framed path needs
        ' DiagnosticMode.
        If CBg3Mode.Checked Then
            SendATcommandg3()
        ElseIf DiagnosticMode = False Then
            Exit Sub
        Else
            TBATCOMMAND.Text = Trim(TBATCOMMAND.Text)
            SendATcommand(TBATCOMMAND.Text)
            TBATCOMMAND.Text = ""
        End If

    End Sub

    Private Sub BuNoATorCR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuNoATorCR.Click
        TBNoATorCR.Text = Trim(TBNoATorCR.Text)
        SendATcommand_NoATorCR(TBNoATorCR.Text)
        TBNoATorCR.Text = ""
    End Sub

    ''' <summary>
    ''' Sends a "t","8" frame with no terminator appended and no DiagnosticMode check. Bytes after
    ''' the text stay zero, and the text can run to byte 18, allowing 17 characters; the checksum
    ''' still goes in byte 19.
    ''' </summary>
    Private Sub SendATcommand_NoATorCR(ByVal ATString As String)
        Dim msg(19) As Byte
        Dim lRes As Boolean
        Dim checkSumByte As Byte

        If Trim(ATString) = "" Then Exit Sub
        Dim timeStr As String = System.DateTime.Now.ToString("HH:mm:ss:fff")
        With RTBDIAGNOSTIC
            .SelectionColor = Color.DarkGreen
            .AppendText("> " & timeStr & ": ")
        End With
        With RTBDIAGNOSTIC
            .SelectionColor = Color.Red
            .AppendText(ATString & vbCrLf)
        End With

        msg(0) = Asc("t") 'message type
        msg(1) = Asc("8") 'AT command with no CR AT added
        For i = 2 To ATString.Length + 1
            msg(i) = AscW(Mid(ATString, i - 1, 1)) 'ASCII AT commands
        Next
        For i = ATString.Length + 3 To 18
            msg(i) = &H0 'pad with NULLs
        Next
        checkSumByte = mainForm.fVXSerial.CalcChecksum(msg)
        msg(19) = checkSumByte

        lRes = mainForm.fVXSerial.SendString(msg) 'put on the queue

    End Sub

    Private Sub BuClearCDiag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuClearCDiag.Click
        RTBDIAGNOSTIC.Text = ""
    End Sub
End Class
