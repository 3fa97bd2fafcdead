Imports System.Reflection
Imports System.Threading
Imports GardeRel

' Firmware and voice uploads, Test Mode and the VoLTE files form against the panel stand-in.
Public Class FirmwareTestModeVoLTETests
    Implements IClassFixture(Of PanelLineFixture), IDisposable
    ''' <summary>
    ''' Shared by every test of the class through the fixture: Port names the serial line the
    ''' program talks on, Core is the far end whose memory, clock, loader and modem state the
    ''' asserts read, and Folder is where scratch files go.
    ''' </summary>
    Private ReadOnly Line As PanelLineFixture
    ''' <summary>
    ''' The program's default mainForm instance, so the connection, test mode flag and serial mode
    ''' one test leaves are what the next test starts from.
    ''' </summary>
    Private ReadOnly Form As mainForm = Global.GardeRel.My.MyProject.Forms.mainForm
    ' What the message boxes the program showed said, closed as they came up.
    Private ReadOnly Shown As New List(Of String)
    ''' <summary>
    ''' Declared WithEvents so the Handles clause follows whichever timer is assigned; assigning a
    ''' new one moves the Tick handler to it.
    ''' </summary>
    Private WithEvents Closer As System.Windows.Forms.Timer

    Public Sub New(line As PanelLineFixture)
        Me.Line = line
        ' Reconnects only when the form is offline, its port is closed or it is on another port,
        ' so a connection left open by an earlier test is reused rather than opened again.
        If Not Form.fVXSerial.OnlineStatus OrElse Not Form.VXSerialPort.IsOpen OrElse Form.VXSerialPort.PortName <> line.Port Then
            ' The connection check runs between the LocalReceive and ResetReceive modes, the same
            ' bracket the upload tests put around their direct calls.
            Form.SetSerialPort("LocalReceive")
            Form.fVXSerial.checkSelectedPort(line.Port, False)
            Form.SetSerialPort("ResetReceive")
        End If
    End Sub

    ' A timer of the test's own thread closes them; it ticks while the program waits on one.
    Private Sub CloseMessageBoxes()
        ' A Windows Forms timer raises Tick on the thread that pumps its messages, so it fires
        ' during a modal message box loop, DoEvents or a blocking handler that pumps, not
        ' alongside test code on another thread.
        Closer = New System.Windows.Forms.Timer With {.Interval = 100}
        Closer.Start()
    End Sub

    ' Other tests read the message boxes they cause, so the closer goes with the test.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Nothing to do when the test never called CloseMessageBoxes.
        If Closer IsNot Nothing Then Closer.Dispose()
    End Sub

    Private Sub Closer_Tick(sender As Object, e As EventArgs) Handles Closer.Tick
        ' The box class is not public, so it is matched by type name; ToList takes a copy first
        ' because closing a form removes it from OpenForms while the loop runs.
        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            ' The box's text is read from its first private string field with "text" in the name;
            ' when none is found, the window title is recorded instead.
            Dim text = box.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).FirstOrDefault(Function(f) f.FieldType Is GetType(String) AndAlso f.Name.Contains("text"))
            Shown.Add(If(text Is Nothing, box.Text, CStr(text.GetValue(box))))
            box.Close()
        Next
    End Sub

    ''' <summary>
    ''' Looks up public or private instance methods by name, so the name must not be overloaded; for
    ''' ByRef parameters, Invoke writes the new values back into the args array, which the firmware
    ''' test relies on.
    ''' </summary>
    Private Shared Function Run(target As Object, name As String, ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public).Invoke(target, args)
    End Function

    ''' <summary>
    ''' Pumps messages between 20 ms sleeps so timers and handlers queued on this thread keep
    ''' running; on timeout it returns quietly and the caller's assert reports the failure.
    ''' </summary>
    Private Shared Sub WaitFor(condition As Func(Of Boolean), seconds As Integer)
        Dim watch = Stopwatch.StartNew()
        Do Until condition() OrElse watch.Elapsed.TotalSeconds > seconds
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    <Fact>
    Public Sub VoiceFileUploadsBlockByBlockAndThePanelConfirmsEachSum()
        Dim voice As New List(Of Byte)
        ' A fixed seed gives the same 2048 bytes on every run, so a failure can be repeated.
        Dim rnd As New Random(6)
        For i = 0 To 2047
            voice.Add(CByte(rnd.Next(256)))
        Next
        voice(0) = &HCF
        Dim update As New FirmwareUpdate(Form.fVXSettings, "ISD")
        ' The upload ends in a message box; the closer dismisses it and records its text for the
        ' final assert, which expects exactly the UploadComplete text and no other box.
        CloseMessageBoxes()
        Form.SetSerialPort("LocalReceive")
        ' The call returns only when the whole file is sent, so the far end's copy can be compared
        ' straight after.
        Run(update, "Upload_ISD", voice)
        Form.SetSerialPort("ResetReceive")
        Assert.Equal(voice.ToArray(), Line.Core.Extras.Loader.Voice)
        Assert.Equal({Form.RM.GetString("UploadComplete", Form.culture)}, Shown.ToArray())
    End Sub

    <Fact>
    Public Sub FirmwareSumTheUnitDoesNotHoldIsRefusedAndTheRightOneProgrammed()
        Dim firmware As New List(Of Byte)
        ' 8 frames of 16 bytes; each byte is i*7 mod 256, so for example i = 40 gives 280 - 256 =
        ' 24, a pattern that differs from frame to frame.
        For i = 0 To 16 * 8 - 1
            firmware.Add(CByte((i * 7) Mod 256))
        Next
        Dim update As New FirmwareUpdate(Form.fVXSettings, "FW")
        Dim sum As Long = 0
        Form.SetSerialPort("LocalReceive")
        For frame = 0 To 7
            ' Positions 3 to 18 of each frame are taken as its 16 data bytes; their running total
            ' over all 8 frames is the sum the panel is later asked to check.
            Dim bytes = Form.fDataRdWr.Write_Firmware_Location(firmware, frame)
            For c = 3 To 18 : sum += bytes(c) : Next
            ' Passed as an array so the ByRef flags fwSendTries sets come back; the second must be
            ' True, the frame accepted.
            Dim args As Object() = {False, False, bytes}
            Run(update, "fwSendTries", args)
            Assert.True(CBool(args(1)))
        Next
        ' A sum one too high is answered "F" and nothing is programmed; only the exact sum gives
        ' "P" and puts all 128 bytes into the loader.
        Assert.Equal("F", Run(update, "ReWriteFirmware", sum + 1))
        Assert.Empty(Line.Core.Extras.Loader.Firmware)
        Assert.Equal("P", Run(update, "ReWriteFirmware", sum))
        Form.SetSerialPort("ResetReceive")
        Assert.Equal(firmware.ToArray(), Line.Core.Extras.Loader.Firmware)
    End Sub

    <Fact>
    Public Sub TestModeConnectsAndShowsTheClockAndTheIOTestResults()
        Dim test As New Testfrm
        ' The main form is pointed at this test form and switched into test mode before
        ' connecting; the Finally switches it back so later tests see normal mode.
        Form.frmTest = test
        Form.InTest = True
        Try
            test.testPortsComboBox.Text = Line.Port
            Run(test, "GetConnected_Test")
            Assert.True(test.BuTEST.Enabled)

            Run(test, "BuTestClock_Click", Nothing, EventArgs.Empty)
            ' The clock reply arrives through the serial handlers, so the test pumps messages for
            ' up to 5 seconds until TestClockVal is filled.
            WaitFor(Function() test.TestClockVal <> "", 5)
            ' The invariant culture keeps "/" as the date separator whatever the machine's
            ' settings.
            Assert.Equal(Line.Core.Clock.ToString("yy/MM/dd,HH:mm", Globalization.CultureInfo.InvariantCulture), test.TestClockVal)
            test.LaTestClock.Text = test.TestClockVal
            Assert.Equal(Drawing.Color.Green, test.TestClockShape.BackColor)

            test.TBFobCode.Text = "12345"
            test.BuTEST.Checked = True
            Run(test, "BuTEST_Click", Nothing, EventArgs.Empty)
            ' Results come in over up to 10 seconds; updateTestLabels then turns them into the
            ' shape colours checked below.
            WaitFor(Function() test.TestResults.All(Function(r) r), 10)
            test.updateTestLabels()
            Assert.All(test.TestResults, Sub(r) Assert.True(r))
            Assert.Equal(Drawing.Color.Green, test.M1Shape.BackColor)
            ' The test settings went into the freshly formatted memory: the fob code at record 1212.
            Assert.Equal(New Byte() {&H30, &H39}, Line.Core.Memory.Skip(1212 * 16 + 10).Take(2).ToArray())
        Finally
            Form.InTest = False
            ' Disposed even when an assert fails, so its controls do not outlive the test.
            test.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub VoLTEFileLoadedThroughTheMenuFormAppearsInTheModemList()
        ' The name inside the file, between other bytes, is what the module stores the upload
        ' under; the whole content is later expected back byte for byte under that name.
        Dim file = Path.Combine(Line.Folder, "mcfg_sw.mbn")
        Dim content As New List(Of Byte) From {0, 1, 2}
        content.AddRange(Text.Encoding.ASCII.GetBytes("VF_UK_VoLTE"))
        content.AddRange(New Byte() {0, 255, 254, 13, 10, 62})
        IO.File.WriteAllBytes(file, content.ToArray())
        Dim listed As String() = {}
        CloseMessageBoxes()
        ' Both timers share one handler and the stage counter decides what each tick does; a tick
        ' that finds its condition unmet exits and tries again 200 ms later.
        Dim stepper As New System.Windows.Forms.Timer With {.Interval = 200}
        Dim during As New System.Windows.Forms.Timer With {.Interval = 200}
        Dim stage = 0
        ' Steps as a person takes them once the form is up: pick the port, Open (its read loop runs
        ' until the port closes, and a timer does not tick again inside its own tick, so a second
        ' one takes the later steps), then UPLOAD, then UPDATE the list, then CLOSE.
        Dim steps As EventHandler =
            Sub()
                Dim volte = Application.OpenForms.OfType(Of UploadVoLTEFile)().FirstOrDefault()
                If volte Is Nothing Then Exit Sub
                Dim combo = CType(volte.Controls.Find("CBFile", True)(0), ComboBox)
                Select Case stage
                    Case 0
                        ' Stage moves to 1 before BuComOpen_Click because that call does not
                        ' return while the port is open, and only the during timer's ticks can
                        ' advance the steps inside it.
                        stage = 1
                        stepper.Stop()
                        during.Start()
                        volte.Controls.Find("PortsComboBox", True)(0).Text = Line.Port
                        volte.Controls.Find("TBFIle", True)(0).Text = file
                        Run(volte, "BuComOpen_Click", Nothing, EventArgs.Empty)
                    Case 1
                        ' Waits until the port is really open before uploading.
                        If Not Form.VXSerialPort.IsOpen Then Exit Sub
                        stage = 2
                        Run(volte, "UploadFile")
                    Case 2
                        ' Waits until the far end's modem holds the new name, that is, until the
                        ' upload has landed there.
                        If Not Line.Core.Extras.Modem.Configs.Contains("VF_UK_VoLTE") Then Exit Sub
                        stage = 3
                        Run(volte, "UpdateVoLTEList")
                    Case 3
                        ' The list fills from the module's reply, so this waits until the combo
                        ' box has items.
                        If combo.Items.Count = 0 Then Exit Sub
                        stage = 4
                        listed = combo.Items.Cast(Of String)().ToArray()
                        ' Closing the port ends the read loop that BuComOpen_Click sits in, and
                        ' closing the form lets LoadVoLTEFile_Click return.
                        Run(volte, "BuClose_Click", Nothing, EventArgs.Empty)
                        volte.Close()
                End Select
            End Sub
        AddHandler stepper.Tick, steps
        AddHandler during.Tick, steps
        stepper.Start()
        ' Blocks until the form closes; every step above runs inside this call.
        Run(Form, "LoadVoLTEFile_Click", Nothing, EventArgs.Empty)
        during.Stop()
        ' Stage 4 shows each step was reached, not only that the form closed.
        Assert.Equal(4, stage)
        ' Entries are listed with a trailing comma after the name.
        Assert.Contains("VF_UK_VoLTE,", listed)
        Assert.Equal(content.ToArray(), Line.Core.Extras.Modem.ConfigData("VF_UK_VoLTE"))
        Assert.False(Form.fVXSerial.OnlineStatus)
    End Sub

    <Fact>
    Public Sub VoLTEWizardGoesOnPastAPortThatGivesNoOKAndLoadsTheFileOnTheModule()
        ' Two more serial devices for the wizard's list: a line that echoes what it is sent (so it
        ' answers AT with "AT", not OK) and the panel's line, the echoing one where the wizard
        ' tries it first (it tries the ports last listed first).
        Dim echoLine = Path.Combine(Line.Folder, "echo")
        ' socat makes a pseudo-terminal linked at echoLine whose other side runs cat, so every
        ' byte written to it comes back unchanged.
        Dim socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & echoLine & " EXEC:cat") With {.UseShellExecute = False})
        WaitFor(Function() File.Exists(echoLine), 5)
        ' The list is in the folder's order, which the order the links are made in sets: the echoing
        ' link (a) is made first, then last if that lists it first.
        Dim links = {"/dev/ttyACM" & Process.GetCurrentProcess().Id & "a", "/dev/ttyACM" & Process.GetCurrentProcess().Id & "b"}
        ' First a is made before b, then b before a; the first order in which GetPortNames lists a
        ' after b is kept, otherwise the links are removed and the other order tried.
        For Each first In {0, 1}
            For Each l In {first, 1 - first}
                ' -sfn replaces any link already there; index 0 points at the echoing line, 1 at
                ' the panel's.
                Process.Start("ln", "-sfn " & {echoLine, Line.Port}(l) & " " & links(l)).WaitForExit()
            Next
            Dim listed = IO.Ports.SerialPort.GetPortNames().ToList()
            If listed.IndexOf(links(0)) > listed.IndexOf(links(1)) Then Exit For
            For Each l In links : IO.File.Delete(l) : Next
        Next
        ' The module holds its stock file and the one the wizard selects and activates.
        Dim modem = Line.Core.Extras.Modem
        modem.Configs.Clear()
        modem.Configs.AddRange({"ROW_Generic_3GPP", "VF_UK_VoLTE"})
        modem.Selected = "ROW_Generic_3GPP"
        modem.Active = "ROW_Generic_3GPP"
        ' The name between two NUL bytes is what the module files the upload under, so it is
        ' looked up as WIZ_VoLTE at the end.
        Dim content = Text.Encoding.ASCII.GetBytes(vbNullChar & "WIZ_VoLTE" & vbNullChar)
        Directory.CreateDirectory(Path.Combine(Application.StartupPath, "VoLTE"))
        ' The wizard takes its file from the VoLTE folder beside the program.
        IO.File.WriteAllBytes(Path.Combine(Application.StartupPath, "VoLTE", "mcfg_sw.mbn"), content)
        Dim volte As New UploadVoLTEFile
        ' The wizard waits for Next; the timer presses it once and stops itself, and is started
        ' again before the second run.
        Dim pressNext As New System.Windows.Forms.Timer With {.Interval = 300}
        AddHandler pressNext.Tick, Sub()
                                       pressNext.Stop()
                                       Run(volte, "BuWizNext_Click", Nothing, EventArgs.Empty)
                                   End Sub
        CloseMessageBoxes()
        pressNext.Start()
        Dim replies As String = ""
        Try
            ' Returns when the wizard is done, having passed over the echoing port on the way.
            Run(volte, "BuVoLTEWizard_Click", Nothing, EventArgs.Empty)
            ' Read after the first run, the one that selects VF_UK_VoLTE.
            replies = volte.Controls.Find("TBAT_Reply", True)(0).Text
            ' A second run on the same module, which no longer holds VF_UK_VoLTE.
            modem.Active = "WIZ_VoLTE"
            modem.Configs.Remove("VF_UK_VoLTE")
            pressNext.Start()
            Run(volte, "BuVoLTEWizard_Click", Nothing, EventArgs.Empty)
        Finally
            ' In Finally so the links, socat and the folder go even when the wizard throws.
            For Each l In links : IO.File.Delete(l) : Next
            socat.Kill()
            Directory.Delete(Path.Combine(Application.StartupPath, "VoLTE"), True)
            volte.Dispose()
        End Try
        Dim success = Form.RM.GetString("VoLTESuccess", Form.culture) & vbCrLf & Form.RM.GetString("FollowInstructions", Form.culture)
        ' Exactly two boxes, one per run, both with the success text.
        Assert.Equal({success, success}, Shown.ToArray())
        Assert.Equal(content, modem.ConfigData("WIZ_VoLTE"))
        ' Each command waits for its reply: the module's OK to SELECT comes before ACTIVE is sent.
        Dim selected = replies.IndexOf("""SELECT"",""VF_UK_VoLTE""")
        ' The text from the SELECT command up to the next ACTIVE must hold the module's OK,
        ' showing ACTIVE went out only after that reply.
        Assert.Contains("OK", replies.Substring(selected, replies.IndexOf("""ACTIVE""", selected) - selected))
    End Sub

    <Fact>
    Public Sub VoLTEFormClosedFromTheMenuIsDisposedAndACollectionAfterItLeavesTheProgramRunning()
        Dim disposed = False
        ' Waits for the form to appear, hooks its Disposed event, then closes it as the user
        ' would.
        Dim closer As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    Dim volte = Application.OpenForms.OfType(Of UploadVoLTEFile)().FirstOrDefault()
                                    If volte Is Nothing Then Exit Sub
                                    closer.Stop()
                                    AddHandler volte.Disposed, Sub() disposed = True
                                    volte.Close()
                                End Sub
        closer.Start()
        ' Blocks until the form is closed.
        Run(Form, "LoadVoLTEFile_Click", Nothing, EventArgs.Empty)
        ' A collection and its finalizers run with the form gone; reaching the assert shows they
        ' did not end the program, and disposed shows the form was disposed by the time the menu
        ' handler returned.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Assert.True(disposed)
    End Sub

    <Fact>
    Public Sub DiagnosticsShowEachCommandAndReplyOnALineOfItsOwn()
        Dim test As New Testfrm
        Form.frmTest = test
        Form.InTest = True
        Dim stepper As New System.Windows.Forms.Timer With {.Interval = 200}
        ' 700 ms between steps gives each command time to be answered before the next is typed.
        Dim during As New System.Windows.Forms.Timer With {.Interval = 700}
        ' ATE1 first: the self test then reads each reply after the command's echo.
        Dim commands As New Queue(Of String)({"ATE1", "AT", "AT+CSQ", "ATI"})
        Dim selfTested = False
        ' Start Diag reads the line until Exit Diag, so the second timer types the
        ' commands, runs the self test, then leaves.
        AddHandler stepper.Tick, Sub()
                                     stepper.Stop()
                                     during.Start()
                                     ' Stays in this call until Exit Diag, so every later step
                                     ' runs from the during timer's ticks inside it.
                                     Run(test, "BuDiagnostics_Click", Nothing, EventArgs.Empty)
                                 End Sub
        AddHandler during.Tick, Sub()
                                    ' One action per tick: the next queued command, then the self
                                    ' test once, then Exit Diag.
                                    If commands.Count > 0 Then
                                        test.TBATCOMMAND.Text = commands.Dequeue()
                                        Run(test, "BuCR_Click", Nothing, EventArgs.Empty)
                                    ElseIf Not selfTested Then
                                        selfTested = True
                                        Run(test, "BuSelfDiag_Click", Nothing, EventArgs.Empty)
                                    Else
                                        during.Stop()
                                        Run(test, "BuExitDiag_Click", Nothing, EventArgs.Empty)
                                    End If
                                End Sub
        Try
            test.testPortsComboBox.Text = Line.Port
            Run(test, "GetConnected_Test")
            stepper.Start()
            ' Up to 30 seconds; both timers stopped means Exit Diag was pressed.
            WaitFor(Function() Not stepper.Enabled AndAlso Not during.Enabled, 30)
            Dim lines = test.RTBDIAGNOSTIC.Lines
            ' A line with two timestamps of the hh:mm:ss:mmm form would mean two entries ran
            ' together.
            Assert.All(lines, Sub(l) Assert.True(Text.RegularExpressions.Regex.Matches(l, "\d\d:\d\d:\d\d:\d{3}").Count <= 1, l))
            Assert.Contains(lines, Function(l) l.EndsWith(": AT+CSQ"))
            ' Replies show the carriage return as <CR>.
            Assert.Contains(lines, Function(l) l.EndsWith(": +CSQ: " & Line.Core.Signal & ",99<CR>"))
            Assert.Contains(Form.RM.GetString("UARTCON", Form.culture) & " OK", lines)
            Assert.Contains(Form.RM.GetString("FIRMWAREVERSION", Form.culture) & " Manufacturer: stand-in LTE module", lines)
        Finally
            ' ATE1 turned the far end's echo on; it is reset here because the Core is shared with
            ' later tests.
            Line.Core.Extras.Modem.Echo = False
            Form.InTest = False
            test.Dispose()
        End Try
    End Sub
End Class
