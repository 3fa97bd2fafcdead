Option Compare Text
Imports System.Threading
Partial Public Class Testfrm
    Inherits System.Windows.Forms.Form

    'System

    ''' <summary>
    ''' Self-test steps run one after another on the UI thread. Each step waits up to about 2 s (200
    ''' polls of 10 ms) and ends early on the first non-printable byte, which is taken as the end of
    ''' the reply.
    ''' </summary>
    Private Sub BuSelfDiag_Click(sender As System.Object, e As System.EventArgs) Handles BuSelfDiag.Click
        Dim i As Integer                                                'loop counter
        Dim b As Byte = 0                                               '1 byte
        Dim s As String = ""                                            'GSM status
        RTBDIAGNOSTIC.AppendText(mainForm.RM.GetString("Startingselftest", mainForm.culture) + vbCrLf)  'Report start To screen
        'UART CONNECT **************************************************************************
        SendATcommand("AT")                                             'send command
        i = 200                                                         'wait 2s for reply
        While (i > 0)
            i -= 1                                                      'dec timeout
            Thread.Sleep(10)                                            'wait for reply
            If mainForm.VXSerialPort.BytesToRead > 0 Then
                b = CByte(mainForm.VXSerialPort.ReadByte())
                If b >= 32 And b <= 126 Then
                    s = s + ChrW(b)                                   'add byte to string
                ElseIf s = "AT" Then
                    s = ""                                            'drop command echo
                ElseIf s.Length > 0 Then
                    ' A non-printable byte after reply text ends the wait
                    ' with whatever has been collected.
                    i = 0
                End If
            End If
        End While
        ' Both the numeric result code "0" and the verbose "OK" are accepted as a working link.
        If s = "0" Then
            With RTBDIAGNOSTIC                                          'report result
                .SelectionColor = Color.Blue
                .AppendText(mainForm.RM.GetString("UARTCON", mainForm.culture) + " OK" + vbCrLf)
            End With
        ElseIf s = "OK" Then
            With RTBDIAGNOSTIC                                          'report result
                .SelectionColor = Color.Blue
                .AppendText(mainForm.RM.GetString("UARTCON", mainForm.culture) + " OK" + vbCrLf)
            End With
        Else
            With RTBDIAGNOSTIC                                          'report result
                .SelectionColor = Color.Blue
                .AppendText(mainForm.RM.GetString("UARTCON", mainForm.culture) + " ERROR" + vbCrLf)
            End With
        End If
        s = ""                                                          'clear string contents
        ' The refresh comes before the sleep because Thread.Sleep blocks painting of the results
        ' just added.
        Me.Refresh()
        Thread.Sleep(1000)
        'FIRMWARE VERSION **************************************************************************
        ' What is left of the previous answer (the LF after OK) is emptied before each next command,
        ' so each step reads its own answer.
        mainForm.VXSerialPort.DiscardInBuffer()
        If tVXSerial.DeviceType = "VXI" Or tVXSerial.DeviceType = "VXJ" Or tVXSerial.DeviceType = "VXF" Or _
            tVXSerial.DeviceType = "VXE" Or tVXSerial.DeviceType = "VXG" Or tVXSerial.DeviceType = "VXH" Or _
            tVXSerial.DeviceType = "VXK" Or tVXSerial.DeviceType = "VXM" Or tVXSerial.DeviceType = "VXL" Or _
            tVXSerial.DeviceType = "VXN" Or tVXSerial.DeviceType = "VXO" Or tVXSerial.DeviceType = "VXR" Then
            ' The device types in this list query firmware with AT+SIMCOMATI and skip the IMEI and
            ' SIM steps. All other types use AT+CGMR.
            SendATcommand("AT+SIMCOMATI")                                     'send command
        Else
            SendATcommand("AT+CGMR")
        End If
        i = 200                                                         'wait 2s for reply
        While (i > 0)
            i -= 1                                                      'dec timeout
            Thread.Sleep(10)                                            'wait for reply
            If mainForm.VXSerialPort.BytesToRead > 0 Then
                b = CByte(mainForm.VXSerialPort.ReadByte())
                If b >= 32 And b <= 126 Then
                    ' Only a leading "P" is dropped. A "P" later in the reply is kept.
                    If s.Length = 0 Then
                        'get rid of P in the VXF, VXE, VXG string
                        If ChrW(b) <> "P" Then
                            s = s + ChrW(b)                              'add byte to string
                        End If
                    Else
                        s = s + ChrW(b)                                  'add byte to string
                    End If
                ElseIf s = "AT+SIMCOMATI" Or s = "AT+CGMR" Then
                    s = ""                                              'drop command echo
                ElseIf s.Length > 0 Then
                    ' The version is reported only when a terminator byte arrives. If the reply
                    ' times out without one, nothing is printed.
                    With RTBDIAGNOSTIC                                  'report result
                        .SelectionColor = Color.Blue
                        .AppendText(mainForm.RM.GetString("FIRMWAREVERSION", mainForm.culture) + " " + s + vbCrLf)
                    End With
                    i = 0
                End If
            End If
        End While
        s = ""                                                          'clear string contents
        Me.Refresh()
        Thread.Sleep(1000)
        'IMEI ***************************************************************************************
        If tVXSerial.DeviceType = "VXI" Or tVXSerial.DeviceType = "VXJ" Or tVXSerial.DeviceType = "VXF" Or _
            tVXSerial.DeviceType = "VXE" Or tVXSerial.DeviceType = "VXG" Or tVXSerial.DeviceType = "VXH" Or _
            tVXSerial.DeviceType = "VXK" Or tVXSerial.DeviceType = "VXM" Or tVXSerial.DeviceType = "VXL" Or _
            tVXSerial.DeviceType = "VXN" Or tVXSerial.DeviceType = "VXO" Or tVXSerial.DeviceType = "VXR" Then
        Else
            mainForm.VXSerialPort.DiscardInBuffer()
            SendATcommand("AT+CGSN")                                     'send command
            i = 200                                                     'wait 2s for reply
            While (i > 0)
                i -= 1                                                  'dec timeout
                Thread.Sleep(10)                                        'wait for reply
                If mainForm.VXSerialPort.BytesToRead > 0 Then
                    b = CByte(mainForm.VXSerialPort.ReadByte())
                    If b >= 32 And b <= 126 Then
                        If s.Length = 0 Then
                            'get rid of P in the VXF, VXE, VXG string
                            If ChrW(b) <> "P" Then
                                s = s + ChrW(b)                         'add byte to string 
                            End If
                        Else
                            s = s + ChrW(b)                             'add byte to string
                        End If
                    ElseIf s = "AT+CGSN" Then
                        s = ""                                          'drop command echo
                    ElseIf s.Length > 0 Then
                        With RTBDIAGNOSTIC                                  'report result
                            .SelectionColor = Color.Blue
                            .AppendText(mainForm.RM.GetString("IMEINUMBER", mainForm.culture) + " " + s + vbCrLf)
                        End With
                        i = 0
                    End If
                End If
            End While
            s = ""                                                     'clear string contents
        End If
        Me.Refresh()
        Thread.Sleep(3000)
        'SIM ***************************************************************************************
        If tVXSerial.DeviceType = "VXI" Or tVXSerial.DeviceType = "VXJ" Or tVXSerial.DeviceType = "VXF" Or _
            tVXSerial.DeviceType = "VXE" Or tVXSerial.DeviceType = "VXG" Or tVXSerial.DeviceType = "VXH" Or _
            tVXSerial.DeviceType = "VXK" Or tVXSerial.DeviceType = "VXM" Or tVXSerial.DeviceType = "VXL" Or _
            tVXSerial.DeviceType = "VXN" Or tVXSerial.DeviceType = "VXO" Or tVXSerial.DeviceType = "VXR" Then
        Else
            mainForm.VXSerialPort.DiscardInBuffer()
            SendATcommand("AT#QSS?")                                     'send command
            i = 200                                                 'wait 2s for reply
            While (i > 0)
                i -= 1                                              'dec timeout
                ' This is the only self-test loop that calls DoEvents, so the screen can update
                ' during the SIM wait.
                My.Application.DoEvents()                           'refresh screen
                Thread.Sleep(10)                                    'wait for reply
                If mainForm.VXSerialPort.BytesToRead > 0 Then
                    b = CByte(mainForm.VXSerialPort.ReadByte())
                    If b >= 32 And b <= 126 Then
                        s = s + ChrW(b)                             'add byte to string
                    Else
                        Dim a As Integer
                        For a = 1 To s.Length
                            ' s is cleared after each received line, so the search finds the
                            ' first comma in the current line only.
                            If Mid(s, a, 1) = "," Then              'reply is +QSS=,1 or +QSS=,0 last numerical digit is detection status
                                ' A "0" status prints ERROR but leaves i running, so the loop
                                ' keeps reading until a non-zero status or the 2 s limit. A
                                ' non-zero status prints OK and ends the wait.
                                If Mid(s, a + 1, 1) = "0" Then
                                    With RTBDIAGNOSTIC              'report result
                                        .SelectionColor = Color.Blue
                                        .AppendText(mainForm.RM.GetString("SIMDETECT", mainForm.culture) + " ERROR" + vbCrLf)
                                    End With
                                Else
                                    With RTBDIAGNOSTIC              'report result
                                        .SelectionColor = Color.Blue
                                        .AppendText(mainForm.RM.GetString("SIMDETECT", mainForm.culture) + " OK" + vbCrLf)
                                    End With
                                    i = 0
                                End If
                                Exit For
                            End If
                        Next
                        s = ""                                      'start next line
                    End If
                End If
            End While
            s = ""                                                  'erase string data
        End If
        RTBDIAGNOSTIC.AppendText(mainForm.RM.GetString("Testcomplete", mainForm.culture) + vbCrLf)  'Report finished To screen
    End Sub
    ''' <summary>
    ''' Terminal mode. While checked, this handler stays inside the loop below and prints every
    ''' received byte, and DoEvents keeps the form usable. Unchecking raises this handler again from
    ''' inside DoEvents. That nested call skips the loop and runs the restore block, and then the
    ''' outer loop exits and reaches the same block.
    ''' </summary>
    Private Sub CBg3Mode_Click(sender As System.Object, e As System.EventArgs) Handles CBg3Mode.Click
        Dim x As Boolean                                            'loop control
        Dim b As Byte = 0                                           '1 byte
        x = True
        'we are going to change the comms, so clear the existing comms so that any data 
        'in the buffer doesn't affect the operation and that the IO is closed before we change the comms
        Try
            ' The port is emptied and closed before SetSerialPort changes it, so leftover bytes
            ' are not shown as terminal output. Errors are ignored because the port may already be
            ' closed.
            mainForm.VXSerialPort.DiscardInBuffer()
            mainForm.VXSerialPort.DiscardOutBuffer()
            mainForm.VXSerialPort.Close()
        Catch ex As Exception
        End Try
        If CBg3Mode.Checked = True Then
            BuCR.Enabled = True
            SetSerialPort("LocalReceive")                           'set port to accpet commands
            BuSSLCert.Enabled = True
        End If
        While CBg3Mode.Checked = True 'loop until checkbox is unchecked
            Application.DoEvents()
            ' Read errors are swallowed so that the loop keeps running until the box is unchecked.
            Try
                If mainForm.VXSerialPort.BytesToRead > 0 Then      'test to see if any bytes are in the buffer
                    b = CByte(mainForm.VXSerialPort.ReadByte())  'set ByteIn
                    If b >= 32 And b <= 126 Then                 'Test printable ASCII character
                        ' x is True at the start of a received line, so the timestamp prefix is
                        ' written once per line.
                        If x = True Then
                            With RTBDIAGNOSTIC
                                .SelectionColor = Color.DarkGreen
                                .AppendText("< " + DateTime.Now.ToString("HH:mm:ss:fff") + ": ")
                            End With
                            x = False
                        End If
                        With RTBDIAGNOSTIC
                            .SelectionColor = Color.Blue
                            .AppendText(ChrW(b))               'print ASCII character to screen
                        End With
                    ElseIf b = 13 Then                           'Test for CR
                        If x = True Then
                            With RTBDIAGNOSTIC
                                .SelectionColor = Color.DarkGreen
                                .AppendText("< " + DateTime.Now.ToString("HH:mm:ss:fff") + ": ")
                            End With
                        End If
                        With RTBDIAGNOSTIC
                            .SelectionColor = Color.Blue
                            .AppendText("<CR>" + vbCrLf)               'print ASCII character to screen
                        End With
                        TBATCOMMAND.Focus()
                        RTBDIAGNOSTIC.ScrollToCaret()
                        x = True
                    End If
                End If
            Catch ex As Exception
            End Try
        End While
        ' Normal comms are restored only when the form is not in diagnostic mode. In diagnostic
        ' mode the terminal port settings are left as they are.
        If DiagnosticMode = False Then  'IF not Diagnostic mode Then restore normal comms
            BuCR.Enabled = False
            SetSerialPort("ResetReceive")                                   'recover previous settings
            mainForm.VXSerialPort.DiscardInBuffer()
            mainForm.VXSerialPort.DiscardOutBuffer()
            mainForm.VXSerialPort.Close()
            BuSSLCert.Enabled = False
        End If
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        UpdateCommsList()
    End Sub
  
    ''' <summary>
    ''' Uploads a certificate file to the module. It only runs while CBg3Mode is checked, and it
    ''' opens the port at 115200 bps if it is not already open. It sends the AT#SSLSECDATA header,
    ''' then each line ending in LF, then Ctrl+Z, and echoes every reply byte to the screen.
    ''' </summary>
    Private Sub BuSSLCert_Click(sender As System.Object, e As System.EventArgs) Handles BuSSLCert.Click
        Dim Bytes As Integer
        Dim bufferComm() As Byte
        Dim open As Boolean = False
        Dim w As Integer
        Dim t As Double
        Dim stopWatch As New Stopwatch
        Dim b As Byte = 0                                           '1 byte
        Dim c As String

        If CBg3Mode.Checked = False Then Exit Sub

        Try     'open serial port if not open
            If Not mainForm.VXSerialPort.IsOpen() Then
                'test if serial comm is auto or nothing has been selected. if does go no further
                If Trim(CBUpdateComsDiag.Text) = "" Then Exit Sub
                mainForm.VXSerialPort.BaudRate = 115200
                RTBDIAGNOSTIC.AppendText("Connecting via USB..." + vbCrLf)
                mainForm.VXSerialPort.PortName = CBUpdateComsDiag.Text
                RTBDIAGNOSTIC.AppendText("Checking " + CBUpdateComsDiag.Text + " (" + mainForm.VXSerialPort.BaudRate.ToString + "bps) Please wait..." + vbCrLf)
                mainForm.VXSerialPort.Open()
            End If
        Catch ex As Exception
            RTBDIAGNOSTIC.AppendText("Unable to open port..." + vbCrLf)
            Exit Sub
        End Try
        If SSLOpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then  'open certificate file
            fSSLFile.DataFileName = SSLOpenFileDialog1.FileName
            open = fSSLFile.OpenDatFile()                                       'open and save to list
        End If
        If open = True Then
            'count bytes
            With RTBDIAGNOSTIC
                .SelectionColor = Color.Tomato
                .AppendText("Line = " & fSSLFile.GetListCount & vbCrLf)
                .Update()
            End With
            Bytes = 0
            For w = 0 To fSSLFile.GetListCount - 1
                c = fSSLFile(w)
                Bytes = Bytes + c.Length
            Next
            ' Each line is sent with one LF after it, so the declared size is the sum of line
            ' lengths plus the line count. Example: lines of 64, 64 and 20 characters give 148 + 3
            ' = 151.
            Bytes += fSSLFile.GetListCount  'termination /n
            With RTBDIAGNOSTIC
                .AppendText("Bytes = " & Bytes.ToString + vbCrLf)
                .Update()
            End With
            'send AT#SSLSECDATA
            c = "AT#SSLSECDATA=1,1,1," & Bytes.ToString
            With RTBDIAGNOSTIC                             'report to screen
                .SelectionColor = Color.Red
                .AppendText(c + vbCrLf)
                .Update()
            End With
            ' A VB upper bound of c.Length gives c.Length + 1 elements, which leaves the last slot
            ' for the CR.
            ReDim bufferComm(c.Length)                                  'message size
            For Bytes = 0 To Trim(c).Length - 1                         'convert object to byte
                bufferComm(Bytes) = Asc(Mid$(c, Bytes + 1, 1))
            Next
            bufferComm(c.Length) = &HD                                  'add termination CR
            ' Bytes is reused here as a byte index, because its count is already inside c. The
            ' loop runs to c.Length so that the CR is sent too.
            For Bytes = 0 To c.Length
                mainForm.VXSerialPort.Write(bufferComm, Bytes, 1)
                ' This is the number of Stopwatch ticks in 50 ms. At a frequency of 10,000,000 it
                ' is 500,000 ticks. Sending one byte per 50 ms means a 25 byte header takes about
                ' 1.3 s.
                t = Stopwatch.Frequency * 0.001 * 50                    'delay to give the GPRS time to recover
                stopWatch.Restart()
                ' This is a busy wait. DoEvents keeps the form painting and responding during the
                ' gap.
                While stopWatch.ElapsedTicks < t
                    Application.DoEvents()
                    If CBg3Mode.Checked = False Then Exit Sub
                End While
                stopWatch.Stop()
            Next Bytes
            t = Stopwatch.Frequency * 0.001 * 100                       '100ms wait for serial rec to finish i.e. no serial comms within 100ms
            stopWatch.Restart()
            While stopWatch.ElapsedTicks < t
                Application.DoEvents()
                If CBg3Mode.Checked = False Then Exit Sub
                ' The wait lasts at least 100 ms and keeps reading for as long as bytes are still
                ' arriving. It ends only after the time has passed and the input buffer is empty.
                While stopWatch.ElapsedTicks < t Or mainForm.VXSerialPort.BytesToRead > 0
                    Application.DoEvents()
                    If CBg3Mode.Checked = False Then Exit Sub
                    If mainForm.VXSerialPort.BytesToRead > 0 Then
                        b = CByte(mainForm.VXSerialPort.ReadByte())  'set ByteIn
                        If b = 13 Then                           'Test for CR
                            With RTBDIAGNOSTIC
                                .SelectionColor = Color.Blue
                                .AppendText("<CR>" + vbCrLf)               'print ASCII character to screen
                                RTBDIAGNOSTIC.ScrollToCaret()
                            End With
                        ElseIf b = 10 Then                           'Test for LF
                            With RTBDIAGNOSTIC
                                .SelectionColor = Color.Blue
                                .AppendText("<LF>" + vbCrLf)               'print ASCII character to screen
                                RTBDIAGNOSTIC.ScrollToCaret()
                            End With
                        Else
                            With RTBDIAGNOSTIC
                                .SelectionColor = Color.Blue
                                .AppendText(ChrW(b))               'print to screen
                            End With
                        End If
                    End If
                End While
            End While
            stopWatch.Stop()
            For Bytes = 0 To fSSLFile.GetListCount - 1                  'loop for number of lines in the file
                'write every line of the list to the serial port
                With RTBDIAGNOSTIC                                      'output to user screen
                    .SelectionColor = Color.Blue
                    .AppendText(fSSLFile(Bytes) + vbCrLf)
                    RTBDIAGNOSTIC.ScrollToCaret()
                    .Update()
                End With
                ' An upper bound of Length + 1 gives Length + 2 elements. Index Length holds the
                ' LF.
                ReDim bufferComm(fSSLFile(Bytes).Length + 1)                'message size + 1 for line termination
                For w = 0 To fSSLFile(Bytes).Length - 1                     'convert object to bytes
                    bufferComm(w) = Asc(Mid$(fSSLFile(Bytes), w + 1, 1))
                Next
                bufferComm(fSSLFile(Bytes).Length) = &HA                    'add line termination
                ' The loop sends the line length plus one byte, that is the text plus the LF
                ' counted in the header.
                For w = 0 To fSSLFile(Bytes).Length                         'send line
                    mainForm.VXSerialPort.Write(bufferComm, w, 1)
                    t = Stopwatch.Frequency * 0.001 * 50                    'delay to give the GPRS time to recover
                    stopWatch.Restart()
                    While stopWatch.ElapsedTicks < t
                        Application.DoEvents()
                        If CBg3Mode.Checked = False Then Exit Sub
                    End While
                    stopWatch.Stop()
                Next
                t = Stopwatch.Frequency * 0.001 * 100                   '100ms wait for serial rec to finish i.e. no serial comms within 100ms
                stopWatch.Restart()
                While stopWatch.ElapsedTicks < t
                    Application.DoEvents()
                    If CBg3Mode.Checked = False Then Exit Sub
                    While stopWatch.ElapsedTicks < t Or mainForm.VXSerialPort.BytesToRead > 0       'look for char from module reply
                        Application.DoEvents()
                        If CBg3Mode.Checked = False Then Exit Sub
                        If mainForm.VXSerialPort.BytesToRead > 0 Then
                            b = CByte(mainForm.VXSerialPort.ReadByte())  'set ByteIn
                            If b = 13 Then                           'Test for CR
                                With RTBDIAGNOSTIC
                                    .SelectionColor = Color.Blue
                                    .AppendText("<CR>" + vbCrLf)               'print ASCII character to screen
                                    RTBDIAGNOSTIC.ScrollToCaret()
                                End With
                            ElseIf b = 10 Then                           'Test for LF
                                With RTBDIAGNOSTIC
                                    .SelectionColor = Color.Blue
                                    .AppendText("<LF>" + vbCrLf)               'print ASCII character to screen
                                    RTBDIAGNOSTIC.ScrollToCaret()
                                End With
                            Else
                                With RTBDIAGNOSTIC
                                    .SelectionColor = Color.Blue
                                    .AppendText(ChrW(b))               'print to screen
                                End With
                            End If
                        End If
                    End While
                End While
                stopWatch.Stop()
            Next Bytes
            ReDim bufferComm(0)                                         'message size
            ' Ctrl+Z ends the data block that was opened by AT#SSLSECDATA.
            bufferComm(0) = &H1A                                        'add CTRL+Z
            mainForm.VXSerialPort.Write(bufferComm, 0, 1)
            t = Stopwatch.Frequency * 0.001 * 1000                      '1s wait for serial rec to finish i.e. no serial comms within 1s
            stopWatch.Restart()
            While stopWatch.ElapsedTicks < t
                Application.DoEvents()
                If CBg3Mode.Checked = False Then Exit Sub
                While stopWatch.ElapsedTicks < t Or mainForm.VXSerialPort.BytesToRead > 0
                    Application.DoEvents()
                    If CBg3Mode.Checked = False Then Exit Sub
                    If mainForm.VXSerialPort.BytesToRead > 0 Then
                        b = CByte(mainForm.VXSerialPort.ReadByte())  'set ByteIn
                        If b = 13 Then                           'Test for CR
                            With RTBDIAGNOSTIC
                                .SelectionColor = Color.Blue
                                .AppendText("<CR>" + vbCrLf)               'print ASCII character to screen
                                RTBDIAGNOSTIC.ScrollToCaret()
                            End With
                        ElseIf b = 10 Then                           'Test for LF
                            With RTBDIAGNOSTIC
                                .SelectionColor = Color.Blue
                                .AppendText("<LF>" + vbCrLf)               'print ASCII character to screen
                                RTBDIAGNOSTIC.ScrollToCaret()
                            End With
                        Else
                            With RTBDIAGNOSTIC
                                .SelectionColor = Color.Blue
                                .AppendText(ChrW(b))               'print to screen
                            End With
                        End If
                    End If
                End While
            End While
            stopWatch.Stop()
        End If
    End Sub
    ''' <summary>
    ''' SerialTimeout is counted in Timer2 ticks. The receive state is cleared only on the tick that
    ''' takes it from 1 to 0.
    ''' </summary>
    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        If tVXSerial.SerialTimeout > 0 Then
            tVXSerial.SerialTimeout -= 1
            If tVXSerial.SerialTimeout = 0 Then 'ERROR timeout
                mainForm.VXSerialPort.DiscardInBuffer()
                tVXSerial.ClearSerialRec()              'clear the serial rec array index
            End If
        End If
        ' testTimeout counts down to zero and stays at zero.
        If testTimeout > 0 Then testTimeout -= 1        'decrement timeout
    End Sub
    ''' <summary>
    ''' The send depends on the mode. In terminal mode the send goes through SendATcommandg3. In
    ''' diagnostic mode the trimmed box text is sent with Ctrl+Z. In any other state nothing is
    ''' sent.
    ''' </summary>
    Private Sub BuCtrlZ_Click(sender As System.Object, e As System.EventArgs) Handles BuCtrlZ.Click
        If CBg3Mode.Checked = True Then
            SendATcommandg3()
        ElseIf DiagnosticMode Then
            TBATCOMMAND.Text = Trim(TBATCOMMAND.Text)           'remove space characters
            SendATcommandCTRLZ(TBATCOMMAND.Text)
            TBATCOMMAND.Text = ""   'clear box after send
        End If
    End Sub

    Private Sub Timer3_Tick(sender As System.Object, e As System.EventArgs) Handles Timer3.Tick
        updateTestLabels()
    End Sub
End Class
