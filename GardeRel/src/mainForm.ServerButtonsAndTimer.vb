' Runs the server side of the device link. The connect button checks the dotted IP text, queues a
' base64 "v" request and starts connectAsServer on tThread1, and TimerServer then polls shared
' fields on every tick. storeRecEvents handles "L" replies. A reply at start location zero is a
' header, from which the event range is worked out and downloads are queued. Later replies are
' stored and finally saved to XML. ConvertToBase64 builds each queued request. The tick applies
' reported device types, mirrors status and pending counts onto the progress bar, counts
' StoppingServer down to tear the server down, and blinks the receive indicator.
Option Compare Text

Imports System.Net.Sockets
Imports System.Threading
Imports System.Xml


Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by storeRecEvents after it queues downloads. The next tick clears it and calls
    ''' updateprogressbar once.
    ''' </summary>
    Private UpdateServerProgress As Boolean
    ''' <summary>
    ''' Set after events are saved to XML. The next tick clears it and refreshes the event view.
    ''' </summary>
    Private UpdateServerEventView As Boolean

#Region "Server Connect And disconnect"
    '********************** Server Connect and disconnect ******************************
    Private Sub BUConnectAsServer_Click(sender As Object, e As System.EventArgs) Handles BUConnectAsServer.Click
        'Check for valid IP
        Dim validIp As Boolean = True
        ' Empty or all-blank text is rejected before any splitting.
        If Trim(LaLocalIP.Text) = "" Then
            validIp = False
        Else
            Dim words As String() = LaLocalIP.Text.Split(New Char() {"."c})
            ' The loop below runs only while validIp holds, so a text with fewer than four parts
            ' is never indexed.
            If Not words.Count = 4 Then
                validIp = False
            End If
            Dim n As Integer = 0
            While validIp And n <= 3
                ' Leaving the loop here keeps CDbl from running on non-numeric text, where it
                ' would throw.
                If Not IsNumeric(words(n)) Then
                    validIp = False
                    Exit While
                End If
                ' Each part must lie in 0 to 255, so "256" fails the whole address.
                If CDbl(words(n)) > 255 Or CDbl(words(n)) < 0 Then
                    validIp = False
                End If
                n = n + 1
            End While
        End If
        If Not validIp Then
            MsgBox(RM.GetString("IPInvalid", culture), MsgBoxStyle.Information, RM.GetString("Server", culture))
            Exit Sub
        End If

        ' An empty array; with dataLength 0, ConvertToBase64 appends no payload.
        Dim dataArr(-1) As Byte
        ' With PartWord False and a count of 1, the request is "v", the two location bytes for
        ' "0000" and the count 1, base64 encoded.
        Dim ConnectServer As String = ConvertToBase64("v"c, "0000", 1, 0, dataArr, False)
        pendingRequests.Add(ConnectServer)
        updateprogressbar()
        ' Cleared so the tick's device-type block waits until a new FirmwareVer is set.
        FirmwareVer = ""
        ' The tick aborts this same thread when the stop countdown ends.
        tThread1 = New Threading.Thread(AddressOf connectAsServer)
        tThread1.Start()
        BUConnectAsServer.Enabled = False
        LaPrimNICRefresh.Enabled = False
        BuDisconnect.Enabled = True
        BUConnectAsServer.BackColor = Color.Green
        BUConnectAsServer.Text = RM.GetString("ServerRunning", culture)
        ' Zero keeps the tick's stop countdown idle.
        StoppingServer = 0

        TimerServer.Enabled = True
    End Sub

    Private Sub BuDisconnect_Click(sender As System.Object, e As System.EventArgs) Handles BuDisconnect.Click
        Dim dataArr(-1) As Byte
        ' The queue is emptied first, so the "C" request below is the only one left.
        pendingRequests.Clear()
        If runServer Then
            Dim LetServerSleep As String = ConvertToBase64("C"c, "0000", 1, 0, dataArr, False)
            pendingRequests.Add(LetServerSleep)
            updateprogressbar()
            ' The tick counts this down once per tick and tears the server down at zero: after 100
            ' ticks when "C" was queued, after 20 when the server was not running.
            StoppingServer = 100
        Else
            StoppingServer = 20
        End If
        fVXSerial.InfoServerStatus = RM.GetString("Stoppingserver", culture)
        BuDisconnect.Enabled = False
        ' The next tick sees this and disables BuATTest, BuIMEI and BuSPN.
        fVXSerial.ServerOnlineStatus = False
    End Sub
#End Region

    ''' <summary>
    ''' Parses an "L" reply. Bytes 1 and 2 give the word location via CalcWordLocation, byte 3 gives
    ''' the word count, and the 16-byte words start at byte 4. Location zero is the header; any
    ''' other location carries event data.
    ''' </summary>
    Private Sub storeRecEvents(ByVal data() As Byte)
        Dim EventRecArr As New List(Of Byte)
        Dim eventNumber As Integer
        Dim clientHashString As String = ""
        Dim clientBitField As BitArray
        Dim twoBytes(1) As Byte
        Dim RecEventsArray As New List(Of List(Of String))
        Dim Events(15) As Byte
        Dim eventsave As Date = Date.Now

        'Header: "L"
        'Address would be given relative to start of memory: Response would be Server
        'start address, wordsToRead, bytes to read, ... data
        Dim StartEvents As Integer = fVXSerial.CalcWordLocation(data(1), data(2))
        ' Sets how many 16-byte words the normal-read loop takes from this reply.
        Dim wordsToRead As Integer = data(3)
        Dim index As Integer = 0

        '1st reading header data
        If StartEvents = 0 Then
            ' A header read starts a new download, so rows from earlier downloads are dropped.
            EventsArray = New List(Of List(Of String))

            EventRecArr.Clear()
            'Get total number of bytes to store: 2 bytes and two indexes
            EventRecArr.Add((&H4C)) 'L
            ' Copies data(4) to data(19) after the "L", so EventRecArr(n) holds data(n + 3).
            Dim n As Integer = 4 'store from 4 to 19
            While n <= 19
                EventRecArr.Add(data(n + index))
                n = n + 1
            End While
            'Total number 2 bytes
            twoBytes(1) = EventRecArr(1)
            ' EventRecArr(1) is the high byte and EventRecArr(2) the low byte. BitArray puts byte
            ' 0 in bits 0 to 7 and byte 1 in bits 8 to 15, so the ifs add the high byte's weight.
            ' For example, 0x01 and 0x20 give 32 + 256 = 288.
            twoBytes(0) = EventRecArr(2)
            clientBitField = New BitArray(twoBytes)
            eventNumber = twoBytes(0)
            If clientBitField(8) Then eventNumber = eventNumber + 256
            If clientBitField(9) Then eventNumber = eventNumber + 512
            If clientBitField(10) Then eventNumber = eventNumber + 1024
            If clientBitField(11) Then eventNumber = eventNumber + 2048
            If clientBitField(12) Then eventNumber = eventNumber + 4096
            If clientBitField(13) Then eventNumber = eventNumber + 8192
            If clientBitField(14) Then eventNumber = eventNumber + 16384
            If clientBitField(15) Then eventNumber = eventNumber + 32768

            ' The count is converted to a location index of 16 bytes each; 288 gives 18.
            EventsIndexTo = eventNumber / 16
            'Current read start event
            twoBytes(1) = EventRecArr(4)
            twoBytes(0) = EventRecArr(5)
            clientBitField = New BitArray(twoBytes)
            eventNumber = twoBytes(0)
            If clientBitField(8) Then eventNumber = eventNumber + 256
            If clientBitField(9) Then eventNumber = eventNumber + 512
            If clientBitField(10) Then eventNumber = eventNumber + 1024
            If clientBitField(11) Then eventNumber = eventNumber + 2048
            If clientBitField(12) Then eventNumber = eventNumber + 4096
            If clientBitField(13) Then eventNumber = eventNumber + 8192
            If clientBitField(14) Then eventNumber = eventNumber + 16384
            If clientBitField(15) Then eventNumber = eventNumber + 32768

            ' Dividing gives a Double, and assigning it to an Integer rounds to nearest with ties
            ' to even, so 40/16 gives 2 and 56/16 gives 4.
            Dim EventIndexFrom As Integer = eventNumber / 16
            'Get flag if last event is stored in byte 0 or 1
            twoBytes(1) = 0
            ' data(6) holds the flag; only its bit 0 is tested.
            twoBytes(0) = EventRecArr(3)
            clientBitField = New BitArray(twoBytes)
            LastEventInMSBytes = False
            If clientBitField(0) Then LastEventInMSBytes = True

            ' The routine returns early only when both indexes are 1 and the flag is clear. Any
            ' other case still requests a download.
            If EventIndexFrom = EventsIndexTo And Not LastEventInMSBytes Then
                'Nothing more to do: there are no more events to read
                If EventIndexFrom = 1 And EventsIndexTo = 1 Then
                    ' Returning here also skips setting UpdateServerProgress.
                    MessageBox.Show(RM.GetString("NoEvents", culture))
                    Exit Sub
                End If
            End If
            'There is some data, do next read !! Calculate new index
            If EventIndexFrom < EventsIndexTo Or (EventIndexFrom = EventsIndexTo And LastEventInMSBytes) Then
                ' As in the serial download (DownloadEvents_USB): with the flag clear the end
                ' location holds no event yet, and events within one location are read alone, not
                ' as a wrapped ring.
                If Not LastEventInMSBytes Then EventsIndexTo = EventsIndexTo - 1
                ' When the decrement leaves both indexes equal, a single "L" request for that
                ' location is queued. For example, From 5, To 6 and the flag clear give To 5 and
                ' one request for "0005".
                If EventIndexFrom = EventsIndexTo Then
                    Dim noData(-1) As Byte
                    pendingRequests.Add(ConvertToBase64("L", EventIndexFrom.ToString("0000"), 1, 0, noData, False))
                Else
                    Server_DownloadEvents(EventIndexFrom, EventsIndexTo)
                End If
            Else
                ' Reached when From is above To, or when the indexes are equal with the flag clear
                ' but are not both 1. The raw indexes go to Server_DownloadEvents.
                Server_DownloadEvents(EventIndexFrom, EventsIndexTo)
            End If
            ' The progress refresh is left to the next timer tick.
            UpdateServerProgress = True


        Else
            'Normal read
            'Loop here is there is more than one event read: Should not happen.
            For j = 1 To wordsToRead
                ' Each word is 16 bytes, and index moves 16 per word, so a second word would read
                ' data(20) to data(35).
                EventRecArr.Clear()
                'Get total number of bytes to store
                EventRecArr.Add((&H4C)) 'L
                For n = 4 To 19
                    EventRecArr.Add(data(n + index))
                Next
                ' Store_Rec_Events gets the current location, the flag and the end index from the
                ' header read. Its rows are added to EventsArray, which gathers rows since that
                ' header.
                RecEventsArray = fDataRdWr.Store_Rec_Events(fVXSerial, fVXDatFiles, EventRecArr, StartEvents, LastEventInMSBytes, EventsIndexTo)
                For i = 1 To RecEventsArray.Count
                    EventsArray.Add(RecEventsArray(i - 1))
                Next
                ' Keeps the location in step with each word stored.
                StartEvents = StartEvents + 1
                fVXSerial.ClearSerialRec()
                index = index + 16
            Next
            'Test if this is the last event and if there is still more && ask for deleting
            If pendingRequests.Count = 1 Then
                Try
                    StoreEventsInXML(EventsArray)
                Catch ex As Exception
                    ' On a failed save, the event-view flag and the clear prompt are both skipped.
                    MsgBox(RM.GetString("NoSave", culture), MsgBoxStyle.Information, "Fenmenex")
                    Exit Sub
                End Try
                UpdateServerEventView = True
                Select Case MessageBox.Show(RM.GetString("ClearEEEvents", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    Case Windows.Forms.DialogResult.Yes
                        ' Yes uploads this fixed 16-byte block to location 0. Bytes 10 to 15 stay
                        ' zero from the array's creation.
                        Events(0) = 0
                        Events(1) = &H10
                        Events(2) = 0
                        Events(3) = 0
                        Events(4) = &H10
                        Events(5) = 0
                        Events(6) = 0
                        Events(7) = &H10
                        Events(8) = 0
                        Events(9) = 0
                        Server_UploadEvent(0, Events)
                    Case Windows.Forms.DialogResult.No

                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Drops every queued request and leaves threads and other state as they are.
    ''' </summary>
    Private Sub BuClearPending_Click(sender As System.Object, e As System.EventArgs) Handles BuClearPending.Click
        pendingRequests.Clear()
    End Sub


#Region "Server"

    ''' <summary>
    ''' Copies Buffer(3) to Buffer(18) into dataArr from offset onward. dataArr needs room for
    ''' offset + 16 bytes and Buffer at least 19 bytes, or an index error is thrown.
    ''' </summary>
    Private Sub addTodataArr(ByRef dataArr() As Byte, ByRef Buffer() As Byte, ByVal offset As Integer)
        For n = 0 To 15
            dataArr(n + offset) = Buffer(n + 3)
        Next
    End Sub

    ''' <summary>
    ''' Layout: header char, then location (2 bytes), dataLength and count when PartWord is set.
    ''' Otherwise it is location and count only when the count is above 0, and the header alone when
    ''' it is 0. If dataLength is above 0, the whole of dataArr follows whatever its length. For
    ''' example, "C" with an empty array makes 4 bytes and an 8-character string.
    ''' </summary>
    Public Function ConvertToBase64(ByVal Header As Char, ByVal readlocation As String, ByVal wordsToReadWrite As Byte, ByVal dataLength As Byte, ByVal dataArr() As Byte, ByVal PartWord As Boolean)
        Dim SendData As String
        Dim result() As Byte
        Dim dataStringList As New List(Of Byte)
        Dim pageSize As Integer = 16
        Dim memLocation As New List(Of Byte)

        dataStringList.Add(AscW(Header))
        If PartWord Then
            memLocation = fVXSerial.CalcMemLocation(readlocation, pageSize)
            dataStringList.Add(memLocation(0))
            dataStringList.Add(memLocation(1))
            dataStringList.Add(dataLength)
            dataStringList.Add(wordsToReadWrite)
        Else
            If wordsToReadWrite > 0 Then
                memLocation = fVXSerial.CalcMemLocation(readlocation, pageSize)
                dataStringList.Add(memLocation(0))
                dataStringList.Add(memLocation(1))
                dataStringList.Add(wordsToReadWrite)
            End If
        End If
        If dataLength > 0 Then
            For n = 0 To dataArr.Length - 1
                dataStringList.Add(dataArr(n))
            Next
        End If

        ' The byte list is copied into an array because Convert.ToBase64String takes a Byte array.
        ReDim result(dataStringList.Count - 1)
        For n = 0 To result.Length - 1
            result(n) = dataStringList(n)
        Next

        SendData = Convert.ToBase64String(result)
        ConvertToBase64 = SendData
    End Function

    Private Sub TimerServer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerServer.Tick
        'Used to update progress bars
        'Used to clean up aptline info

        'From xml serial
        If UpdateServerProgress Then
            ' Cleared before the call, so a new request set during the refresh is not lost.
            UpdateServerProgress = False
            updateprogressbar()
        End If
        If UpdateServerEventView Then
            UpdateServerEventView = False
            Dim updateTo As Date = Date.Now
            Dim eventList As New List(Of Integer)
            eventList.Add(888)
            ' Refreshes the view from EventDateFrom up to now, passing a one-item list holding
            ' 888.
            UpdateEventView(EventDateFrom, updateTo, eventList)
        End If

        'Detect change again
        If Not recDeviceType = "" And Not FirmwareVer = "" Then
            Select Case recDeviceType
                Case "VXE"
                    fVXSerial.DeviceType = "VXE"
                    PanelTypeLabel.Text = RM.GetString("GSMFunctional", culture)
                    ChangeView()
                    updateView()
                Case "VXL"
                    fVXSerial.DeviceType = "VXL"
                    PanelTypeLabel.Text = RM.GetString("GSMFunctional", culture)
                    ChangeView()
                    updateView()
                Case "VXF"
                    fVXSerial.DeviceType = "VXF"
                    PanelTypeLabel.Text = RM.GetString("zGSMVR", culture)
                    ChangeView()
                    updateView()
                Case "VXG"
                    fVXSerial.DeviceType = "VXG"
                    PanelTypeLabel.Text = RM.GetString("GSMDigital", culture)
                    ChangeView()
                    updateView()
                Case "VXH"
                    fVXSerial.DeviceType = "VXH"
                    PanelTypeLabel.Text = RM.GetString("GSMVX2200", culture)
                    ChangeView()
                    updateView()
                Case "VXK"
                    fVXSerial.DeviceType = "VXK"
                    PanelTypeLabel.Text = RM.GetString("GSM2870_2200", culture)
                    ChangeView()
                    updateView()
                Case "VXM"
                    fVXSerial.DeviceType = "VXM"
                    PanelTypeLabel.Text = RM.GetString("GSM2870_2300", culture)
                    ChangeView()
                    updateView()
                Case "VXI"
                    fVXSerial.DeviceType = "VXI"
                    PanelTypeLabel.Text = RM.GetString("GSMDigital", culture)
                    ChangeView()
                    updateView()
                Case "VXJ"
                    fVXSerial.DeviceType = "VXJ"
                    PanelTypeLabel.Text = RM.GetString("GSMDigital", culture)
                    ChangeView()
                    updateView()
                Case "VXN"
                    fVXSerial.DeviceType = "VXN"
                    PanelTypeLabel.Text = RM.GetString("GSMDigital", culture)
                    ChangeView()
                    updateView()
                Case "VXO"
                    fVXSerial.DeviceType = "VXO"
                    PanelTypeLabel.Text = RM.GetString("GSMDigital", culture)
                    ChangeView()
                    updateView()
                Case "VXR"
                    fVXSerial.DeviceType = "VXR"
                    PanelTypeLabel.Text = "Era"
                    ChangeView()
                    updateView()


            End Select
            ' Cleared even when no case matched, so each report is applied once and unknown types
            ' are dropped.
            recDeviceType = ""
        End If

        'Display status of server
        If Not fVXSerial.InfoServerStatus = "" Then
            ' The status text is shown once and then cleared, so the block runs only after a new
            ' status is set.
            LaServer.Text = fVXSerial.InfoServerStatus
            fVXSerial.InfoServerStatus = ""
            fVXSerial.InfoStatus = pendingRequests.Count.ToString & " " & RM.GetString("requestspending", culture)
            ' The bar shows work done: with Maximum 50 and 10 pending it is set to 40. A count at
            ' or above Maximum leaves the bar unchanged.
            If pendingRequests.Count < ToolStripProgressBar1.Maximum And pendingRequests.Count > 0 Then
                ToolStripProgressBar1.Value = (ToolStripProgressBar1.Maximum - pendingRequests.Count)
            ElseIf pendingRequests.Count = 0 Then
                ToolStripProgressBar1.Value = 0
                DataReceivedWait = False
                updateTimer.Enabled = False
                EnableButtons()
            End If
            updateView()
        End If
        'Display Status Info of Buttonpressed info
        If Not fVXSerial.InfoStatus = pendingRequests.Count.ToString & " " & RM.GetString("requestspending", culture) Then
            fVXSerial.InfoStatus = pendingRequests.Count.ToString & " " & RM.GetString("requestspending", culture)
            If pendingRequests.Count < ToolStripProgressBar1.Maximum And pendingRequests.Count > 0 Then
                ToolStripProgressBar1.Value = (ToolStripProgressBar1.Maximum - pendingRequests.Count)
            ElseIf pendingRequests.Count = 0 Then
                ToolStripProgressBar1.Value = 0
                DataReceivedWait = False
                updateTimer.Enabled = False
                For i = 0 To 9
                    UpdateAptLine(i).BackColor = Color.LightGray
                Next
                EnableButtons()
            End If
            updateView()
        End If

        If StoppingServer > 0 Then
            ' One step per tick, so the 100 or 20 set by the disconnect button counts ticks.
            StoppingServer = StoppingServer - 1
            If StoppingServer = 0 Then
                Try
                    ' Inside Try, Stop is called only when runServer is False. An exception calls
                    ' Stop again, and Finally resets the buttons, queue and status either way.
                    If runServer = False Then
                        server.Stop()
                    End If
                Catch ex As Exception
                    server.Stop()
                Finally
                    BUConnectAsServer.Enabled = True
                    LaPrimNICRefresh.Enabled = True
                    BuATTest.Enabled = False
                    BuIMEI.Enabled = False
                    BuSPN.Enabled = False
                    BUConnectAsServer.BackColor = Color.DarkGray
                    BUConnectAsServer.Text = RM.GetString("RunServer", culture)
                    runServer = False
                    LaServer.Text = RM.GetString("ServerStopped", culture)
                    TimerServer.Enabled = False
                    pendingRequests.Clear()
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    fVXSerial.ServerOnlineStatus = False
                    ServerReceivedRequest = 0
                    SHServerRec.Visible = False
                    updateView()
                    EnableButtons()
                    ' Ends the connectAsServer thread started by the connect button.
                    tThread1.Abort()
                End Try
            End If
        End If

        ' Setting ServerReceivedRequest to 4 shows the indicator on this tick. It then counts down
        ' once per tick and is hidden when it reaches 0.
        If ServerReceivedRequest = 4 Then
            SHServerRec.Visible = True
            SHServerRec.Refresh()
        End If
        If ServerReceivedRequest > 0 Then
            ServerReceivedRequest = ServerReceivedRequest - 1
            If ServerReceivedRequest = 0 Then
                SHServerRec.Visible = False
                SHServerRec.Refresh()
            End If
        End If
        ' Re-read on every tick, so these three buttons follow ServerOnlineStatus within one tick.
        If fVXSerial.ServerOnlineStatus Then
            BuATTest.Enabled = True
            BuIMEI.Enabled = True
            BuSPN.Enabled = True
        Else
            BuATTest.Enabled = False
            BuIMEI.Enabled = False
            BuSPN.Enabled = False
        End If

    End Sub
#End Region

End Class
