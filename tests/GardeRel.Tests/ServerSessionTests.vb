Imports System.Net
Imports System.Reflection
Imports System.Threading
Imports GardeRel
Imports Panel

' The program's remote server session (mainForm.Server*.vb): the request frames it queues, the
' replies it decodes, and jobs run over a session with the panel stand-in (stubs/panel).
Public Class ServerSessionTests

    Private Shared Function Invoke(form As mainForm, name As String, ParamArray args As Object()) As Object
        Return GetType(mainForm).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, args)
    End Function

    Private Shared Function Field(form As mainForm, name As String) As Object
        Return GetType(mainForm).GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(form)
    End Function

    ' decodeServerData takes the reply as the Base64 text the panel sends.
    Private Shared Function Decode(form As mainForm, ParamArray reply As Byte()) As Integer
        Return CInt(Invoke(form, "decodeServerData", Convert.ToBase64String(reply)))
    End Function

    Private Shared Function Bytes(s As String) As Byte()
        Return System.Text.Encoding.ASCII.GetBytes(s)
    End Function

    Private Shared Sub Click(form As mainForm, handler As String, Optional sender As Object = Nothing)
        Invoke(form, handler, If(sender, New Object), EventArgs.Empty)
    End Sub

    ' Runs the form's message loop until the condition holds; the session's replies, the server
    ' timer and the message boxes of the server thread all need it.
    Private Shared Sub WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 30)
        Dim until = DateTime.Now.AddSeconds(seconds)
        Do Until condition()
            If DateTime.Now > until Then Throw New TimeoutException()
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    Private Shared Iterator Function AllControls(parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each inner In AllControls(c)
                Yield inner
            Next
        Next
    End Function

    ' Answers the next dialog that opens, on whichever thread shows it (the SMS message, a popup,
    ' the AT input box, the clear-log question): types the text, if any, into its first text
    ' box (or file name box) and presses the button; gives back the dialog's title and texts.
    Private Shared Function AnswerNext(button As String, Optional typed As String = Nothing) As Tasks.Task(Of String)
        Return Tasks.Task.Run(Function()
                                  Do
                                      Thread.Sleep(50)
                                      Try
                                          For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                                              If TypeOf f Is mainForm OrElse Not f.Visible Then Continue For
                                              Return CStr(f.Invoke(Function()
                                                                       Dim texts = f.Text & ": " & String.Join(" ", AllControls(f).Select(Function(c) c.Text))
                                                                       If typed IsNot Nothing Then AllControls(f).First(Function(c) TypeOf c Is TextBox OrElse TypeOf c Is ComboBox).Text = typed
                                                                       Dim b = AllControls(f).OfType(Of Button)().FirstOrDefault(Function(c) c.Text.Replace("&", "") = button)
                                                                       If b IsNot Nothing Then b.PerformClick() Else f.Close()
                                                                       Return texts
                                                                   End Function))
                                          Next
                                      Catch ex As InvalidOperationException
                                      End Try
                                  Loop
                              End Function)
    End Function

    ' RUN SERVER on a free loopback port, the SMS message closed, and the panel stand-in calling
    ' in as it does after the SMS; returns once the program shows the panel online.
    Private Shared Function StartSession(form As mainForm, panel As PanelCore) As Thread
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        form.LaLocalIP.Text = "127.0.0.1"
        form.TBPort.Text = port.ToString()
        Dim sms = AnswerNext("OK")
        Click(form, "BUConnectAsServer_Click")
        WaitFor(Function() sms.IsCompleted)
        ' The poll pause outlasts the 200 ms the program waits before it reads, so the poll that
        ' follows a balance reply comes in a read of its own.
        Dim session As New PanelSession(panel, "127.0.0.1:" & port) With {.PollPause = 400}
        Dim t As New Thread(AddressOf session.Run) With {.IsBackground = True}
        t.Start()
        WaitFor(Function() form.fVXSerial.ServerOnlineStatus AndAlso form.fVXSerial.DeviceType = panel.Model AndAlso form.pendingRequests.Count = 0)
        Return t
    End Function

    ' STOP SERVER at the end of a test, so no server loop outlives it.
    Private Shared Sub EndSession(form As mainForm, session As Thread)
        Click(form, "BuDisconnect_Click")
        WaitFor(Function() Not session.IsAlive)
    End Sub

    <Fact>
    Public Sub SessionUploadsACallRowAndDownloadsTheCallsBack()
        Dim form As New mainForm
        Dim panel As New PanelCore("VXE", False, "")
        Dim session = StartSession(form, panel)
        Assert.Equal(panel.Firmware, form.FirmwareVer.Substring(form.FirmwareVer.Length - panel.Firmware.Length))
        Assert.Equal(RM_Connected(form), form.LaServer.Text)

        ' Row 0 of CALL SETUP is button 1, records 0-1 and 100-101 of the panel.
        form.teleNoTextBox0.Text = "0123456789"
        form.fVXDatFiles.FlagSaveRequired = False
        Click(form, "BuUpdateApt0_Click", form.BuUpdateApt0)
        WaitFor(Function() form.pendingRequests.Count = 0)
        Dim uploaded = form.fVXDatFiles.GetListLine(50)
        Assert.NotEqual(255, panel.Memory(0))

        form.teleNoTextBox0.Text = ""
        form.updatedatList()
        Assert.NotEqual(uploaded, form.fVXDatFiles.GetListLine(50))
        form.fVXDatFiles.FlagSaveRequired = False
        Click(form, "DownloadCallsMenuItem1_Click")
        Assert.Equal(25, form.pendingRequests.Count)
        WaitFor(Function() form.pendingRequests.Count = 0)
        Assert.Equal(uploaded, form.fVXDatFiles.GetListLine(50))
        Assert.Equal("0123456789", form.teleNoTextBox0.Text)
        EndSession(form, session)
    End Sub

    <Fact>
    Public Sub SessionUploadOfTwoVXJCardsKeepsTheSecondCard()
        Dim form As New mainForm
        form.fVXSerial.DeviceType = "VXJ"
        Dim panel As New PanelCore("VXJ", False, "")
        For card = 0 To 2
            form.fVXDatFiles.UpdateListLine(Space(68) & ("ID" & card).PadRight(94), 50 + card)
        Next
        Invoke(form, "Server_UploadCalls", 0, 1)
        For Each request In form.pendingRequests
            panel.AnswerSession(Convert.FromBase64String(request))
        Next
        ' Card 1 owns records 3-5, its apartment number first.
        Assert.Equal("ID1", System.Text.Encoding.ASCII.GetString(panel.Memory, 3 * 16, 3))
    End Sub

    <Fact>
    Public Sub SessionUploadOfAVXKCardSendsAStarInWord4AsZero()
        Dim form As New mainForm
        form.fVXSerial.DeviceType = "VXK"
        form.fVXDatFiles.UpdateListLine(form.fVXDatFiles(50).PadRight(162).Substring(0, 162) & "*", 50)
        Invoke(form, "Server_UploadCalls", 0, 0)
        ' W, address, count, then the card's five words: word 4 starts at byte 4 + 64.
        Assert.Equal(0, Convert.FromBase64String(form.pendingRequests.Single())(4 + 64))
    End Sub

    <Fact>
    Public Sub SessionUploadOfTheSecondDialToOpenTableOnVXHLeavesTheThirdTablesLastRecords()
        Dim form As New mainForm
        form.fVXSerial.DeviceType = "VXH"
        Dim panel As New PanelCore("VXH", False, "")
        ' Entry 936 of the third table (record 2550 + 936) is the panel's location 3836.
        form.fVXDatFiles.UpdateListLine("936 0123456789".PadRight(98), 2550 + 936)
        Invoke(form, "Server_UploadDTO3")
        For Each request In form.pendingRequests
            panel.AnswerSession(Convert.FromBase64String(request))
        Next
        Dim third = panel.Memory.Skip(3836 * 16).Take(64 * 16).ToArray()
        form.pendingRequests.Clear()
        Invoke(form, "Server_UploadDTO2")
        Invoke(form, "Server_UploadDTO2Single", 999)
        For Each request In form.pendingRequests
            panel.AnswerSession(Convert.FromBase64String(request))
        Next
        Assert.Equal(third, panel.Memory.Skip(3836 * 16).Take(64 * 16).ToArray())
    End Sub

    <Fact>
    Public Sub TenthCodeRowAndTemporaryDialToOpenUploadWhatTheRowsShow()
        Dim form As New mainForm
        form.fVXSerial.DeviceType = "VXE"
        form.ChangeView()
        form.updateView()
        form.fVXDatFiles.DataFileName = Path.Combine(Path.GetTempPath(), "garderel-server-" & Guid.NewGuid().ToString("N") & ".dat")
        form.fVXSerial.ServerOnlineStatus = True
        Dim click = GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        click.Invoke(form.BuUpdateCode9, {EventArgs.Empty})
        Assert.NotEmpty(form.pendingRequests)
        File.Delete(form.fVXDatFiles.DataFileName)

        form.pendingRequests.Clear()
        form.TBTempDTONo0.Text = "0123456"
        form.fVXDatFiles.FlagSaveRequired = False
        click.Invoke(form.BuUploadTempDTO, {EventArgs.Empty})
        Assert.Contains("0123456", form.fVXDatFiles(4800 + CInt(form.TBTempDTOID0.Text)))
        Assert.NotEmpty(form.pendingRequests)
    End Sub

    <Fact>
    Public Sub PanelHangingUpStopsTheServer()
        Dim form As New mainForm
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        form.LaLocalIP.Text = "127.0.0.1"
        form.TBPort.Text = port.ToString()
        Dim sms = AnswerNext("OK")
        Click(form, "BUConnectAsServer_Click")
        WaitFor(Function() sms.IsCompleted)
        ' The panel calls in and hangs up without a word.
        Using panel As New Sockets.TcpClient("127.0.0.1", port)
            WaitFor(Function() form.fVXSerial.ServerOnlineStatus)
        End Using
        WaitFor(Function() form.LaServer.Text = form.RM.GetString("ServerStopped", form.culture), 10)
        Assert.False(form.fVXSerial.ServerOnlineStatus)
    End Sub

    <Fact>
    Public Sub SignalUpdateShowsTheBarsAndLevelAndTheSessionGoesOn()
        Dim form As New mainForm
        Dim panel As New PanelCore("VXE", False, "")
        Dim session = StartSession(form, panel)
        Click(form, "SigButton_Click")
        WaitFor(Function() form.pendingRequests.Count = 0, 10)
        WaitFor(Function() form.SignalLabel.Text <> "")
        Assert.Equal(form.RM.GetString("Good", form.culture) & " (" & panel.Signal & ")", form.SignalLabel.Text)
        Assert.Equal(Drawing.Color.Green, form.SigRec5.FillColor)
        Assert.Equal(RM_Connected(form), form.LaServer.Text)
        EndSession(form, session)
    End Sub

    <Fact>
    Public Sub CheckBalanceThenSpnThenStopServerRunInOneSession()
        Dim form As New mainForm
        Dim panel As New PanelCore("VXE", False, "")
        Dim session = StartSession(form, panel)
        Click(form, "BalanceButton_Click")
        WaitFor(Function() form.pendingRequests.Count = 0)
        Assert.Equal("15.00", Field(form, "BalanceLevel"))
        Dim shown = AnswerNext("OK")
        Click(form, "BuSPN_Click")
        WaitFor(Function() shown.IsCompleted, 60)
        Assert.Equal("Service Provider: " & panel.ServiceProvider & " OK", shown.Result)
        EndSession(form, session)
    End Sub

    <Fact>
    Public Sub VoiceUpdateRunsOverTheSessionIntoThePanelsLoader()
        ' FirmwareUpdate queues on the program's default mainForm.
        Global.GardeRel.My.MyProject.Forms.mainForm = Nothing
        Dim form = Global.GardeRel.My.MyProject.Forms.mainForm
        Dim panel As New PanelCore("VXE", False, "")
        Dim session = StartSession(form, panel)
        Dim voice = Enumerable.Range(0, 2048).Select(Function(i) CByte((i * 13) Mod 256)).ToList()
        voice(0) = &HCF
        Dim update As New FirmwareUpdate(form.fVXSettings, "ISD")
        ' Should the blocks never go through: Cancel, as a user would, and a word for the answerer.
        Dim giveUp As New System.Windows.Forms.Timer With {.Interval = 30000, .Enabled = True}
        AddHandler giveUp.Tick, Sub()
                                    giveUp.Stop()
                                    update.GetType().GetMethod("Cancel_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(update, {Nothing, EventArgs.Empty})
                                    MessageBox.Show("Cancelled")
                                End Sub
        ' The update ends on its message, answered here: Update Complete while its wait time is left.
        AnswerNext("OK")
        update.GetType().GetMethod("Server_ISDUpload", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(update, {voice})
        giveUp.Dispose()
        Assert.Equal(voice.ToArray(), panel.Extras.Loader.Voice)
        Assert.NotEqual(0, form.FirmwareWaitTime)
        EndSession(form, session)
        Global.GardeRel.My.MyProject.Forms.mainForm = Nothing
    End Sub

    Private Shared Function RM_Connected(form As mainForm) As String
        Return form.RM.GetString("Connected", form.culture)
    End Function

    <Fact>
    Public Sub ImeiSpnAndAtRepliesArePoppedUp()
        Dim form As New mainForm
        Dim panel As New PanelCore("VXE", False, "")
        Dim session = StartSession(form, panel)

        Dim shown = AnswerNext("OK")
        Click(form, "BuIMEI_Click")
        WaitFor(Function() shown.IsCompleted)
        Assert.Equal("IMEI: " & panel.Imei & " OK", shown.Result)

        shown = AnswerNext("OK")
        Click(form, "BuSPN_Click")
        WaitFor(Function() shown.IsCompleted)
        Assert.Equal("Service Provider: " & panel.ServiceProvider & " OK", shown.Result)

        ' The AT command is typed into an input box; the modem's answer pops up.
        Dim typed = AnswerNext("OK", "AT+CGSN")
        Click(form, "BuATTest_Click")
        Assert.Contains("Enter command", typed.Result)
        shown = AnswerNext("OK")
        WaitFor(Function() shown.IsCompleted)
        Assert.Contains(panel.Imei, shown.Result)
        Assert.StartsWith("AT REPLY", shown.Result)
        EndSession(form, session)
    End Sub

    <Fact>
    Public Sub EventLogDownloadStoresTheEventsAndClearsThePanelLog()
        Dim form As New mainForm
        Dim panel As New PanelCore("VXE", False, "")
        panel.LogEvent(3, 0)
        panel.LogEvent(9, 0)
        Dim session = StartSession(form, panel)
        Dim xml = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xml")

        ' What Server_DownloadEvents_Range does once its file dialog is answered: the header read.
        GetType(mainForm).GetField("TempXMLFileName", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, xml)
        form.pendingRequests.Add(form.ConvertToBase64("L"c, "0000", 1, 0, {}, False))
        ' Power on, calling, call ended: location 1 full, location 2 half; the log is then cleared.
        Dim clear = AnswerNext("Yes")
        WaitFor(Function() clear.IsCompleted)
        WaitFor(Function() form.pendingRequests.Count = 0)
        Dim events = CType(Field(form, "EventsArray"), List(Of List(Of String)))
        Assert.Equal({"0", "3", "9"}, events.Select(Function(ev) ev(0)))
        Assert.Equal(3, File.ReadAllText(xml).Split({"<EVENT>"}, StringSplitOptions.None).Length - 1)
        Assert.Equal(New Byte() {0, 16, 0, 0, 16}, panel.Memory.Skip(PanelCore.EventBase).Take(5))
        File.Delete(xml)
        EndSession(form, session)
    End Sub

    <Fact>
    Public Sub StopServerSendsThePanelToSleepAndResetsTheServerPanel()
        Dim form As New mainForm
        Dim panel As New PanelCore("VXE", False, "")
        Dim session = StartSession(form, panel)
        form.pendingRequests.Add("queued")

        Click(form, "BuDisconnect_Click")
        ' Only the sleep request is left; the panel answers it and ends the call.
        Assert.Equal(New Byte() {Asc("C"), 0, 0, 1}, Convert.FromBase64String(form.pendingRequests.Single()))
        WaitFor(Function() Not session.IsAlive)
        WaitFor(Function() Not CBool(Field(form, "runServer")))
        Assert.False(form.fVXSerial.ServerOnlineStatus)
        ' The stop countdown ends on the hundredth server tick.
        For i = 1 To 100
            Invoke(form, "TimerServer_Tick", form, EventArgs.Empty)
        Next
        Assert.Equal(form.RM.GetString("ServerStopped", form.culture), form.LaServer.Text)
        Assert.True(form.BUConnectAsServer.Enabled)
        Assert.False(form.SHServerRec.Visible)
        Assert.Empty(form.pendingRequests)
    End Sub

    <Fact>
    Public Sub ClearPendingDropsTheQueueAndTheSessionGoesOn()
        Dim form As New mainForm
        Dim panel As New PanelCore("VXE", False, "")
        Dim session = StartSession(form, panel)
        form.fVXDatFiles.FlagSaveRequired = False
        Click(form, "DownloadCallsMenuItem1_Click")
        Assert.Equal(25, form.pendingRequests.Count)

        Click(form, "BuClearPending_Click")
        Assert.Empty(form.pendingRequests)
        WaitFor(Function() form.fVXSerial.InfoStatus.StartsWith("0 "))
        ' The panel goes on asking and the program goes on answering "nothing queued".
        Thread.Sleep(1000)
        Assert.True(session.IsAlive)
        Assert.True(form.fVXSerial.ServerOnlineStatus)
        EndSession(form, session)
    End Sub

    <Fact>
    Public Sub RequestsAreFramedAsHeaderByteAddressCountAndData()
        Dim form As New mainForm
        Dim none(-1) As Byte
        ' Word 1504 lies at byte address 1504 * 16 = &H5E00.
        Assert.Equal(New Byte() {Asc("R"), &H5E, 0, 8}, Convert.FromBase64String(form.ConvertToBase64("R"c, "1504", 8, 0, none, False)))
        Assert.Equal(New Byte() {Asc("W"), &HC, &H80, 1, 7, 8}, Convert.FromBase64String(form.ConvertToBase64("W"c, "0200", 1, 2, New Byte() {7, 8}, False)))
        ' A part-word write carries its byte count, then the byte position within the word.
        Assert.Equal(New Byte() {Asc("b"), &H19, &H70, 1, 5, 9}, Convert.FromBase64String(form.ConvertToBase64("b"c, "0407", 5, 1, New Byte() {9}, True)))
        ' With no words the frame is the header alone, as the idle Q the session sends.
        Assert.Equal("UQ==", form.ConvertToBase64("Q"c, "", 0, 0, none, False))
    End Sub

    <Fact>
    Public Sub ReplyCodesFollowTheQueue()
        Dim form As New mainForm
        form.pendingRequests.AddRange({"r1", "r2"})
        ' An acknowledgement drops the head and asks for the next request, then for Q.
        Assert.Equal(2, Decode(form, Asc("A")))
        Assert.Equal(1, form.pendingRequests.Count)
        Assert.Equal(3, Decode(form, Asc("A")))
        Assert.Empty(form.pendingRequests)
        ' A poll leaves the queue as it is.
        form.pendingRequests.Add("r3")
        Assert.Equal(2, Decode(form, Asc("P")))
        Assert.Equal(2, Decode(form, Asc("N")))
        Assert.Single(form.pendingRequests)
        ' Text that is not Base64, and an empty reply, answer nothing.
        Assert.Equal(0, CInt(Invoke(form, "decodeServerData", "$not base64$")))
        Assert.Equal(0, Decode(form))
        Assert.Single(form.pendingRequests)
        ' During a voice update the empty queue is answered with q instead of Q.
        form.server_ISDUpdate = True
        Assert.Equal(4, Decode(form, Asc("A")))
        ' Cancel clears the queue and stops the session.
        form.pendingRequests.Add("r4")
        Assert.Equal(1, Decode(form, Asc("C")))
        Assert.Empty(form.pendingRequests)
    End Sub

    <Fact>
    Public Sub RepliesSetTypeFirmwareSignalBalanceAndConnection()
        Dim form As New mainForm
        form.frmTest = New Testfrm
        ' The type reply is "V" followed by the rest of the type name, and asks for q.
        Assert.Equal(4, Decode(form, Bytes("VXE")))
        Assert.Equal("VXE", Field(form, "recDeviceType"))
        Assert.Equal(0, Decode(form, Bytes("VX")))
        ' The firmware reply drops its last three bytes and anything outside 34..126.
        Assert.Equal(3, Decode(form, Bytes("vV 1.23abc")))
        Assert.Equal("V1.23", form.FirmwareVer)
        ' Signal: two digits of level, one of BER.
        Assert.Equal(3, Decode(form, Bytes("S153")))
        Assert.Equal(15, Field(form, "SigStrength"))
        Assert.Equal(3, Field(form, "SigBER"))
        ' Balance keeps digits and dots up to the first double quote; it answers nothing.
        Assert.Equal(0, Decode(form, Bytes("BSaldo: 12.50""rest")))
        Assert.Equal("12.50", Field(form, "BalanceLevel"))
        Assert.Equal(3, Decode(form, Bytes("s1")))
        Assert.Equal("1", Field(form, "ConnectionType"))
    End Sub

    <Fact>
    Public Sub ReadReplyStoresItsWordsInTheList()
        Dim form As New mainForm
        form.fVXSerial.DeviceType = "VXE"
        ' Dial-to-open 0 is list line 550, panel word 200, in the form an upload sends it.
        ' The number is followed by the name (16 characters) and the access level and relays.
        Dim line As String = form.fVXDatFiles.GetListLine(550)
        Dim named = line.Substring(0, 4) & "0123456789".PadRight(32) & "FRONTDOORKEYPAD1" & "5100" & line.Substring(56)
        form.fVXDatFiles.UpdateListLine(named, 550)
        Dim word As Byte() = form.fDataRdWr.Write_DTO_Location(form.fVXSerial, form.fVXDatFiles, 550, 200)
        form.fVXDatFiles.UpdateListLine(line.Substring(0, 4) & Space(32) & named.Substring(36), 550)

        Dim reply As New List(Of Byte) From {Asc("R"), &HC, &H80, 1}
        reply.AddRange(word.Skip(3).Take(16))
        form.pendingRequests.Add("read")
        Assert.Equal(3, Decode(form, reply.ToArray()))
        Assert.Equal("0123456789", form.fVXDatFiles.GetSubString(550, 4, 32).Trim())
        Assert.Equal(named, form.fVXDatFiles.GetListLine(550))
        Assert.Empty(form.pendingRequests)
    End Sub

    <Fact>
    Public Sub EventHeaderQueuesTheReadsAndBlocksAddEvents()
        Dim form As New mainForm
        form.fVXSerial.DeviceType = "VXE"
        ' Header word (address 0): end location 1 holding events in both halves (flag set), start 1.
        ' As on the serial line, that one location is read, not the whole ring.
        Dim header As New List(Of Byte) From {Asc("L"), 0, 0, 1, 0, 1 * 16, 1, 0, 1 * 16}
        header.AddRange(New Byte(10) {})
        form.pendingRequests.Add("header")
        Assert.Equal(2, Decode(form, header.ToArray()))
        Assert.Equal(New Byte() {Asc("L"), 0, &H10, 1}, Convert.FromBase64String(form.pendingRequests.Single()))
        ' End location 3 not yet written (flag clear): locations 1 and 2 are read, one word each.
        form.pendingRequests.Clear()
        header(5) = 3 * 16
        header(6) = 0
        form.pendingRequests.Add("header")
        Assert.Equal(2, Decode(form, header.ToArray()))
        Assert.Equal(2, form.pendingRequests.Count)
        form.pendingRequests.Add("third")

        ' A word holds two events: code and data bytes, then year, month, day, hour, minute, second.
        Dim block As New List(Of Byte) From {Asc("L"), 0, &H10, 1}
        block.AddRange({&H8, &H5, 14, 12, 26, 10, 30, 15, &H8, &H6, 15, 12, 26, 11, 0, 0})
        Assert.Equal(2, Decode(form, block.ToArray()))
        Dim events = CType(Field(form, "EventsArray"), List(Of List(Of String)))
        Assert.Equal(2, events.Count)
        Assert.Equal("26/12/14", events(0)(2))
        Assert.Equal("10:30:15", events(0)(3))
        Assert.Equal(2, form.pendingRequests.Count)
    End Sub
End Class
