' Finds which serial port a device answers on and then exchanges fixed 20-byte frames with it over
' mainForm.VXSerialPort; the class holds no port of its own. Reading portsList fills the candidate
' list, and CheckPorts then passes each entry to checkSelectedPort. That method sends a probe and
' matches a three-character reply, may ask for a master code through CheckMasterCodeMatch, and
' then queries a subtype and a version string. The resulting fDeviceType later decides how
' SendString paces its writes. Bytes gathered through AddSerialRec are checked by CheckChecksum
' and decoded by DecryptTeleNo or BytesToString. Because of Option Compare Text, every string
' Select Case and = comparison here ignores letter case.
Option Compare Text
Option Strict Off

Public Class VXSerial
    Private fSerialFail As String
    ''' <summary>
    ''' True once a port has answered with an accepted identifier; reading portsList resets it, and
    ''' CheckPorts stops scanning as soon as it becomes True.
    ''' </summary>
    Private fOnline As Boolean = False
    ''' <summary>
    ''' Shared between portsList, which refills it, and CheckPorts, which walks it; CheckPorts sees
    ''' an empty list until portsList has been read.
    ''' </summary>
    Private fListPorts As New List(Of String)
    Private fStatus As String = ""
    Private fServerStatus As String = ""
    ''' <summary>
    ''' Receive buffer for one frame: AddSerialRec appends to it, ClearSerialRec empties it, and
    ''' GetSerialRec, CheckChecksum and GetTeleAsString read it by index.
    ''' </summary>
    Private fReceivedBytes As List(Of Byte)
    Private fSerialTimeout As Integer
    ''' <summary>
    ''' Starts as "VX1" and is overwritten by checkSelectedPort on identification; SendString uses
    ''' it to choose between bulk and byte-by-byte writes and to choose the pause that follows.
    ''' </summary>
    Private fDeviceType As String = "VX1"
    Private fPReceived As Boolean
    Private fServerConnected As Boolean

    Public Property PReceived() As Boolean
        Get
            Return fPReceived
        End Get
        Set(value As Boolean)
            fPReceived = value
        End Set
    End Property

    Public Property DeviceType() As String
        Get
            Return fDeviceType
        End Get
        Set(value As String)
            fDeviceType = value
        End Set
    End Property

    Public Property SerialTimeout() As Integer
        Get
            Return fSerialTimeout
        End Get
        Set(value As Integer)
            fSerialTimeout = value
        End Set
    End Property

    ''' <summary>
    ''' Hands out the live buffer rather than a copy, so anything a caller adds or removes changes
    ''' what CheckChecksum and GetTeleAsString later see.
    ''' </summary>
    Public ReadOnly Property ReceivedBytes() As List(Of Byte)
        Get
            Return fReceivedBytes
        End Get
    End Property

    Sub New()
        fOnline = False
        fReceivedBytes = New List(Of Byte)
    End Sub

    Public Property OnlineStatus() As Boolean
        Get
            Return fOnline
        End Get
        Set(value As Boolean)
            fOnline = value
        End Set
    End Property

    Public Property ServerOnlineStatus() As Boolean
        Get
            Return fServerConnected
        End Get
        Set(value As Boolean)
            fServerConnected = value
        End Set
    End Property
    ''' <summary>
    ''' Decodes the whole receive buffer as a packed phone number; DecryptTeleNo skips index 0, so
    ''' the first received byte never becomes part of the number.
    ''' </summary>
    Public ReadOnly Property GetTeleAsString() As String
        Get
            Return DecryptTeleNo(fReceivedBytes)
        End Get
    End Property

    Public Property InfoStatus() As String
        Get
            Return fStatus
        End Get
        Set(value As String)
            fStatus = value
        End Set
    End Property

    Public Property InfoServerStatus() As String
        Get
            Return fServerStatus
        End Get
        Set(value As String)
            fServerStatus = value
        End Set
    End Property

    ''' <summary>
    ''' Each read queries the operating system for current port names, replaces the shared list and
    ''' marks the device offline, so it also serves as the reset before a fresh CheckPorts scan.
    ''' </summary>
    Public ReadOnly Property portsList() As List(Of String)
        Get
            Dim ports As String() = IO.Ports.SerialPort.GetPortNames()
            Dim port As String
            fListPorts.Clear()
            For Each port In ports
                fListPorts.Add(port)
            Next
            fOnline = False
            Return fListPorts
        End Get
    End Property

    ''' <summary>
    ''' Appends one received byte and returns False in every case, because regie is never changed.
    ''' </summary>
    Public Function AddSerialRec(ByVal newByteRec As Byte) As Boolean
        Dim regie As Boolean = False
        fReceivedBytes.Add(newByteRec)
        Return regie
    End Function

    ''' <summary>
    ''' Returns 9999 for an index past the end; that value cannot be a byte, so callers can tell it
    ''' apart from data. The index must be non-negative, since a negative value passes this test and
    ''' then fails in Item.
    ''' </summary>
    Public Function GetSerialRec(ByVal byteToGet As Integer) As Integer
        If byteToGet <= (fReceivedBytes.Count - 1) Then
            Return fReceivedBytes.Item(byteToGet)
        Else
            Return 9999
        End If
    End Function

    Public Sub ClearSerialRec()
        fReceivedBytes.Clear()
    End Sub

    ''' <summary>
    ''' Tries ports from the last list entry back to the first and stops at the first one that sets
    ''' fOnline, or when mainForm.bypassSearch is set. The outer loop runs only once, because done
    ''' is set after the first pass whatever the result. portsList must be read first, or there is
    ''' nothing to scan.
    ''' </summary>
    Public Sub CheckPorts()
        Dim done As Boolean = False
        Do While fOnline = False And done = False
            For I As Integer = fListPorts.Count - 1 To 0 Step -1
                If mainForm.bypassSearch = True Then
                    done = True
                    Exit For
                Else
                    Dim port As String = fListPorts.Item(I)
                    checkSelectedPort(port, False)
                    If fOnline = True Then Exit For
                End If
            Next
            done = True
        Loop
    End Sub

    ''' <summary>
    ''' Runs the full handshake on one port and, on success, leaves it open for later traffic. It
    ''' sends a probe of "C" and 19 "?" characters and reads a three-character identifier.
    ''' Identifiers starting "VX" are accepted at once; "XX" identifiers need a master code first.
    ''' Types flagged isVXA get a second "c" query that refines fDeviceType. Any port still open
    ''' then receives a checksummed "V" frame, whose reply fills mainForm.FirmwareVer. ByPassMaster
    ''' set to True skips the master-code prompt.
    ''' </summary>
    Public Sub checkSelectedPort(ByVal port As String, ByVal ByPassMaster As Boolean)
        Dim isVXA As Boolean = False
        Dim masterCodeOK As Integer = 0
        Dim masterCodeAttempts As Integer = 0
        Dim analyzeCString As String
        Dim buffer As Byte() = New Byte(19) {}
        Dim startCounter As Integer
        Dim checksum As Byte
        ' Preloading 1 makes every master-code loop below false from the start, so an "XX" reply
        ' is accepted without showing the dialog.
        If ByPassMaster = True Then
            masterCodeOK = 1
        End If
        ' Closes a port left open by an earlier check, so PortName can be changed below; the 2 s
        ' wait and the buffer discards run before Close, and any error here is ignored.
        If (mainForm.VXSerialPort.IsOpen) Then 'Close port if already open
            Try
                Threading.Thread.Sleep(2000)
                mainForm.VXSerialPort.DiscardInBuffer()
                mainForm.VXSerialPort.DiscardOutBuffer()
                mainForm.VXSerialPort.Close()
            Catch ex As Exception
            End Try
        End If
        Try
            ' PortName cannot be set while the port is open, so if the close above failed, the
            ' method gives up on this port.
            If Not mainForm.VXSerialPort.IsOpen Then
                mainForm.VXSerialPort.PortName = port
            Else
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        fStatus = mainForm.RM.GetString("Checking", mainForm.culture) & " " & port & " (" & mainForm.VXSerialPort.BaudRate.ToString & "bps) " & mainForm.RM.GetString("PleaseWait", mainForm.culture)
        ' The status line is pushed to the label and DoEvents is called before the blocking sleeps
        ' below, so the user sees which port is being probed.
        mainForm.infoToolStripStatusLabel.Text = fStatus
        My.Application.DoEvents()

        Try : System.Threading.Thread.Sleep(1000)

            ' Long timeouts apply while opening; the write timeout then drops to 500 ms, while
            ' reads keep the 10 s limit for every ReadChar below.
            mainForm.VXSerialPort.WriteTimeout = 10000
            mainForm.VXSerialPort.ReadTimeout = 10000

            ' A failed Open is swallowed here; the IsOpen check on the next line is what actually
            ' ends the attempt.
            Try : mainForm.VXSerialPort.Open()
                mainForm.VXSerialPort.WriteTimeout = 500
            Catch ex As Exception
            End Try
            If Not mainForm.VXSerialPort.IsOpen Then Exit Sub

            mainForm.VXSerialPort.DiscardInBuffer()
            mainForm.VXSerialPort.DiscardOutBuffer()
            ' DiscardNull drops zero bytes from the input, so they do not count toward BytesToRead
            ' or appear in the identifier; it is reset to False on every normal exit path.
            mainForm.VXSerialPort.DiscardNull = True
            System.Threading.Thread.Sleep(500)

            ' The probe is 20 characters in all: "C" plus 19 padding "?", each padding character
            ' preceded by a 3 ms pause.
            mainForm.VXSerialPort.Write("C")
            For I = 0 To 18
                System.Threading.Thread.Sleep(3)
                mainForm.VXSerialPort.Write("?")
            Next

            ' Polls up to 100 times at 50 ms, about 5 s, for more than three bytes, and pumps UI
            ' messages so a user can set bypassSearch meanwhile; setting it closes the port and
            ' ends the wait.
            startCounter = 100
            Do While (mainForm.VXSerialPort.BytesToRead <= 3) And startCounter > 0
                System.Threading.Thread.Sleep(50)
                Application.DoEvents()
                startCounter -= 1
                If mainForm.bypassSearch = True Then
                    mainForm.VXSerialPort.Close()
                    startCounter = 0
                End If
            Loop

            If mainForm.bypassSearch = True Then Exit Sub


            System.Threading.Thread.Sleep(100)

            ' If only one to three bytes arrived, the third ReadChar waits up to the 10 s read
            ' timeout, and its TimeoutException is handled by the outer Catch, which closes the
            ' port.
            If (mainForm.VXSerialPort.BytesToRead > 0) And mainForm.VXSerialPort.IsOpen = True Then
                analyzeCString = ""
                analyzeCString = analyzeCString & Chr(mainForm.VXSerialPort.ReadChar)
                analyzeCString = analyzeCString & Chr(mainForm.VXSerialPort.ReadChar)
                analyzeCString = analyzeCString & Chr(mainForm.VXSerialPort.ReadChar)
                ' Each "VX" identifier stores itself as fDeviceType and marks the device online.
                ' VXA, VXB, VXC, VXD and VXR also set isVXA, which triggers the subtype query
                ' further down. Matching ignores case under Option Compare Text.
                Select Case Left(analyzeCString, 3)
                    Case "VX1"
                        fOnline = True
                        fDeviceType = "VX1"
                        fStatus = "Fenmenex functional GSM device found on " + port
                        mainForm.ChangeView()
                        mainForm.updateView()
                    Case "VX2"
                        fOnline = True
                        fDeviceType = "VX2"
                        fStatus = "Fenmenex digital GSM device found on " + port
                        mainForm.ChangeView()
                        mainForm.updateView()
                    Case "VX3"
                        fOnline = True
                        fDeviceType = "VX3"
                        fStatus = "Fenmenex functional GSM device found on " + port
                        mainForm.ChangeView()
                        mainForm.updateView()
                    Case "VX4"
                        fOnline = True
                        fDeviceType = "VX4"
                        fStatus = "Fenmenex functional GSM device found on " + port
                        mainForm.ChangeView()
                        mainForm.updateView()
                    Case "VXA"
                        fOnline = True
                        fDeviceType = "VXA"
                        fStatus = "Fenmenex functional GSM device found on " + port
                        mainForm.ChangeView()
                        mainForm.updateView()
                        isVXA = True
                    Case "VX5"
                        fOnline = True
                        fDeviceType = "VX5"
                        fStatus = "Fenmenex digital GSM device found on " + port
                        mainForm.ChangeView()
                        mainForm.updateView()
                    Case "VXC"
                        fOnline = True
                        fDeviceType = "VXC"
                        fStatus = "Fenmenex digital GSM device found on " + port
                        mainForm.ChangeView()
                        mainForm.updateView()
                        isVXA = True
                    Case "VX6"
                        fOnline = True
                        fDeviceType = "VX6"
                        fStatus = "Fenmenex VR GSM device found on " + port
                        mainForm.ChangeView()
                        mainForm.updateView()
                    Case "VXB"
                        fOnline = True
                        fDeviceType = "VXB"
                        fStatus = "Fenmenex VR GSM device found on " + port
                        mainForm.ChangeView()
                        mainForm.updateView()
                        isVXA = True
                    Case "VX7"
                        fOnline = True
                        fDeviceType = "VX7"
                        fStatus = "Fenmenex VX2200 GSM device found on " + port
                        mainForm.ChangeView()
                        mainForm.updateView()
                    Case "VXD"
                        fOnline = True
                        fDeviceType = "VXD"
                        fStatus = "Fenmenex VX2200 GSM device found on " + port
                        mainForm.ChangeView()
                        mainForm.updateView()
                        isVXA = True
                    Case "VXR"
                        fOnline = True
                        fDeviceType = "VXR"
                        fStatus = "Fenmenex Era GSM device found on " + port
                        mainForm.ChangeView()
                        mainForm.updateView()
                        isVXA = True
                    ' Allows up to four master-code attempts, showing an error box after each
                    ' failure except the last. The loop continues only while the result is 0, so a
                    ' result of 2 from CheckMasterCodeMatch (dialog returned "X", or bypassSearch
                    ' set) ends it at once. Disposing the dialog makes the next attempt use a
                    ' newly created default instance.
                    Case "XXA"
                        Do While masterCodeOK = 0 And masterCodeAttempts < 4
                            masterCodeOK = CheckMasterCodeMatch()
                            MasterCode.Dispose()
                            masterCodeAttempts += 1
                            If masterCodeOK = 0 And masterCodeAttempts < 4 Then MsgBox(mainForm.RM.GetString("MCIncorrect", mainForm.culture), MsgBoxStyle.Critical, "")
                        Loop
                        If masterCodeOK = 1 Then
                            mainForm.ChangeView()
                            mainForm.updateView()
                            isVXA = True
                            fOnline = True
                            fDeviceType = "VXA"
                            fStatus = "Fenmenex functional GSM device found on " + port
                        Else
                            Try
                                mainForm.VXSerialPort.DiscardInBuffer()
                                mainForm.VXSerialPort.DiscardOutBuffer()
                                mainForm.VXSerialPort.Close()
                                mainForm.VXSerialPort.DiscardNull = False
                                mainForm.bypassSearch = True
                                Exit Sub
                            Catch ex As Exception

                            End Try
                        End If
                    ' Same master-code handling as "XXA"; on success the device is recorded as
                    ' "VXB".
                    Case "XXB"
                        Do While masterCodeOK = 0 And masterCodeAttempts < 4
                            masterCodeOK = CheckMasterCodeMatch()
                            MasterCode.Dispose()
                            masterCodeAttempts += 1
                            If masterCodeOK = 0 And masterCodeAttempts < 4 Then MsgBox(mainForm.RM.GetString("MCIncorrect", mainForm.culture), MsgBoxStyle.Critical, "")
                        Loop
                        If masterCodeOK = 1 Then
                            mainForm.ChangeView()
                            mainForm.updateView()
                            isVXA = True
                            fOnline = True
                            fDeviceType = "VXB"
                            fStatus = "Fenmenex VR GSM device found on " + port
                        Else
                            Try
                                mainForm.VXSerialPort.DiscardInBuffer()
                                mainForm.VXSerialPort.DiscardOutBuffer()
                                mainForm.VXSerialPort.Close()
                                mainForm.VXSerialPort.DiscardNull = False
                                mainForm.bypassSearch = True
                                Exit Sub
                            Catch ex As Exception

                            End Try
                        End If
                    ' Same master-code handling as "XXA"; on success the device is recorded as
                    ' "VXC".
                    Case "XXC"
                        Do While masterCodeOK = 0 And masterCodeAttempts < 4
                            masterCodeOK = CheckMasterCodeMatch()
                            MasterCode.Dispose()
                            masterCodeAttempts += 1
                            If masterCodeOK = 0 And masterCodeAttempts < 4 Then MsgBox(mainForm.RM.GetString("MCIncorrect", mainForm.culture), MsgBoxStyle.Critical, "")
                        Loop
                        If masterCodeOK = 1 Then
                            mainForm.ChangeView()
                            mainForm.updateView()
                            isVXA = True
                            fOnline = True
                            fDeviceType = "VXC"
                            fStatus = "Fenmenex digital GSM device found on " + port
                        Else
                            Try
                                mainForm.VXSerialPort.DiscardInBuffer()
                                mainForm.VXSerialPort.DiscardOutBuffer()
                                mainForm.VXSerialPort.Close()
                                mainForm.VXSerialPort.DiscardNull = False
                                mainForm.bypassSearch = True
                                Exit Sub
                            Catch ex As Exception

                            End Try
                        End If
                    ' Same master-code handling as "XXA"; on success the device is recorded as
                    ' "VXD".
                    Case "XXD"
                        Do While masterCodeOK = 0 And masterCodeAttempts < 4
                            masterCodeOK = CheckMasterCodeMatch()
                            MasterCode.Dispose()
                            masterCodeAttempts += 1
                            If masterCodeOK = 0 And masterCodeAttempts < 4 Then MsgBox(mainForm.RM.GetString("MCIncorrect", mainForm.culture), MsgBoxStyle.Critical, "")
                        Loop
                        If masterCodeOK = 1 Then
                            mainForm.ChangeView()
                            mainForm.updateView()
                            isVXA = True
                            fOnline = True
                            fDeviceType = "VXD"
                            fStatus = "Fenmenex VX2200 GSM device found on " + port
                        Else
                            Try
                                mainForm.VXSerialPort.DiscardInBuffer()
                                mainForm.VXSerialPort.DiscardOutBuffer()
                                mainForm.VXSerialPort.Close()
                                mainForm.VXSerialPort.DiscardNull = False
                                mainForm.bypassSearch = True
                                Exit Sub
                            Catch ex As Exception

                            End Try
                        End If
                    ' Same master-code handling as "XXA"; on success the device is recorded as
                    ' "VXR".
                    Case "XXR"
                        Do While masterCodeOK = 0 And masterCodeAttempts < 4
                            masterCodeOK = CheckMasterCodeMatch()
                            MasterCode.Dispose()
                            masterCodeAttempts += 1
                            If masterCodeOK = 0 And masterCodeAttempts < 4 Then MsgBox(mainForm.RM.GetString("MCIncorrect", mainForm.culture), MsgBoxStyle.Critical, "")
                        Loop
                        If masterCodeOK = 1 Then
                            mainForm.ChangeView()
                            mainForm.updateView()
                            isVXA = True
                            fOnline = True
                            fDeviceType = "VXR"
                            fStatus = "Fenmenex Era GSM device found on " + port
                        Else
                            Try
                                mainForm.VXSerialPort.DiscardInBuffer()
                                mainForm.VXSerialPort.DiscardOutBuffer()
                                mainForm.VXSerialPort.Close()
                                mainForm.VXSerialPort.DiscardNull = False
                                mainForm.bypassSearch = True
                                Exit Sub
                            Catch ex As Exception

                            End Try
                        End If
                    ' An unrecognised identifier means another device or noise is on this port, so
                    ' the port is closed and fOnline stays False, which lets CheckPorts move on to
                    ' the next entry.
                    Case Else
                        Try
                            mainForm.VXSerialPort.DiscardInBuffer()
                            mainForm.VXSerialPort.DiscardOutBuffer()
                            mainForm.VXSerialPort.Close()
                            mainForm.VXSerialPort.DiscardNull = False
                            Exit Sub
                        Catch ex As Exception

                        End Try
                End Select
            Else
                Try
                    mainForm.VXSerialPort.DiscardInBuffer()
                    mainForm.VXSerialPort.DiscardOutBuffer()
                    mainForm.VXSerialPort.Close()
                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception
            ' Any exception in the probe closes the port if it is still open; if it is already
            ' closed, control falls through, and the later steps are skipped because each one
            ' tests IsOpen.
            If mainForm.VXSerialPort.IsOpen Then
                Try
                    mainForm.VXSerialPort.DiscardInBuffer()
                    mainForm.VXSerialPort.DiscardOutBuffer()
                    mainForm.VXSerialPort.Close()
                Catch : End Try
                mainForm.VXSerialPort.DiscardNull = False
                Exit Sub
            End If
        End Try
        ' The second query is a lowercase "c" with the same 19 "?" padding. It waits only about
        ' 0.5 s (50 × 10 ms) for a reply, and a reply that matches none of the cases leaves
        ' fDeviceType as set by the first stage. fOnline is not changed here.
        If isVXA = True And mainForm.VXSerialPort.IsOpen Then
            mainForm.VXSerialPort.DiscardInBuffer()
            System.Threading.Thread.Sleep(500)
            mainForm.VXSerialPort.Write("c")
            For I = 0 To 18
                System.Threading.Thread.Sleep(3)
                mainForm.VXSerialPort.Write("?")
            Next
            startCounter = 50
            Do While mainForm.VXSerialPort.BytesToRead <= 0 And startCounter > 0
                System.Threading.Thread.Sleep(10)
                startCounter -= 1
            Loop
            System.Threading.Thread.Sleep(50)


            If (mainForm.VXSerialPort.BytesToRead > 0) Then
                analyzeCString = ""
                analyzeCString = analyzeCString & Chr(mainForm.VXSerialPort.ReadChar)
                analyzeCString = analyzeCString & Chr(mainForm.VXSerialPort.ReadChar)
                analyzeCString = analyzeCString & Chr(mainForm.VXSerialPort.ReadChar)
                Select Case Left(analyzeCString, 3)
                    Case "VXE"
                        fDeviceType = "VXE"
                        mainForm.ChangeView()
                        mainForm.updateView()
                    Case "VXF"
                        fDeviceType = "VXF"
                        mainForm.ChangeView()
                        mainForm.updateView()
                    Case "VXG"
                        fDeviceType = "VXG"
                        mainForm.ChangeView()
                        mainForm.updateView()
                    Case "VXH"
                        fDeviceType = "VXH"
                        mainForm.ChangeView()
                        mainForm.updateView()
                    Case "VXI"
                        fDeviceType = "VXI"
                        mainForm.ChangeView()
                        mainForm.updateView()
                    Case "VXJ"
                        fDeviceType = "VXJ"
                        mainForm.ChangeView()
                        mainForm.updateView()
                    Case "VXK"
                        fDeviceType = "VXK"
                        mainForm.ChangeView()
                        mainForm.updateView()
                    Case "VXL"
                        fDeviceType = "VXL"
                        mainForm.ChangeView()
                        mainForm.updateView()
                    Case "VXM"
                        fDeviceType = "VXM"
                        mainForm.ChangeView()
                        mainForm.updateView()
                    Case "VXN"
                        fDeviceType = "VXN"
                        mainForm.ChangeView()
                        mainForm.updateView()
                    Case "VXO"
                        fDeviceType = "VXO"
                        mainForm.ChangeView()
                        mainForm.updateView()
                    Case "VXR"
                        fDeviceType = "VXR"
                        mainForm.ChangeView()
                        mainForm.updateView()
                End Select
            End If
        End If

        ' Builds a 20-byte frame of "V", a space and 17 bytes of value 20, with its checksum in
        ' byte 19. For this frame the bytes 0 to 18 sum to 86 + 32 + 340 = 458 = 0x1CA, so byte 19
        ' is 0xCA (202).
        If (mainForm.VXSerialPort.IsOpen) Then
            mainForm.VXSerialPort.DiscardInBuffer()
            System.Threading.Thread.Sleep(500)
            buffer(0) = Asc("V")
            buffer(1) = Asc(" ")
            For I = 2 To 18
                buffer(I) = Asc(Chr(20))
            Next
            checksum = CalcChecksum(buffer)
            buffer(19) = checksum
            For I = 0 To 19
                System.Threading.Thread.Sleep(3)
                mainForm.VXSerialPort.Write(buffer, I, 1)
            Next
            startCounter = 50
            Do While mainForm.VXSerialPort.BytesToRead <= 0 And startCounter > 0
                System.Threading.Thread.Sleep(10)
                startCounter -= 1
            Loop
            System.Threading.Thread.Sleep(50)
            ' The reply counts only when at least 12 bytes have arrived: the first byte is
            ' discarded and the next 11 become mainForm.FirmwareVer; a shorter reply leaves that
            ' field unchanged.
            If (mainForm.VXSerialPort.BytesToRead >= 12) Then
                analyzeCString = ""
                mainForm.VXSerialPort.ReadChar()
                For I = 1 To 11
                    analyzeCString = analyzeCString & Chr(mainForm.VXSerialPort.ReadChar)
                Next
                mainForm.FirmwareVer = analyzeCString
            End If
        End If
        mainForm.VXSerialPort.DiscardNull = False
        My.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Returns 1 when the device answers "VXP" to the code, 2 when the dialog returned "X" or
    ''' bypassSearch was set, and 0 after three failed sends. The dialog is shown once, and its four
    ''' boxes are resent unchanged on each retry. If no branch assigns a value, the Integer result
    ''' stays 0.
    ''' </summary>
    Private Function CheckMasterCodeMatch() As Integer
        Dim analyzeCString As String
        Dim masterCodeAttempts As Integer = 3
        Dim startCounter As Integer
        MasterCode.ShowDialog()
        Select Case MasterCode.returnResult
            Case "X"
                mainForm.LaDebugWindow.Text += "Return X" + vbNewLine
                CheckMasterCodeMatch = 2
                masterCodeAttempts = 0
            Case Else
                Do While masterCodeAttempts > 0
                    Try
                        ' Only a fixed mask is written to the debug window, so the code digits
                        ' themselves are never displayed there.
                        mainForm.LaDebugWindow.Text = "****" + " " + "****" + " " + "****" + " " + "****" + vbNewLine
                        mainForm.VXSerialPort.DiscardInBuffer()
                        mainForm.VXSerialPort.DiscardOutBuffer()
                        System.Threading.Thread.Sleep(500)
                        mainForm.VXSerialPort.Write("z")
                        System.Threading.Thread.Sleep(3)
                        ' Sends the boxes in order 4, 3, 2, 1, each converted through CInt and
                        ' back. "07" therefore goes out as "7", a blank or non-numeric box throws,
                        ' and that exception is handled below as a failed attempt. With one digit
                        ' per box the frame is "z" + 4 + 15 "?" = 20 characters.
                        mainForm.VXSerialPort.Write(CStr(CInt(MasterCode.TBMastercode4.Text)))
                        System.Threading.Thread.Sleep(3)
                        mainForm.VXSerialPort.Write(CStr(CInt(MasterCode.TBMastercode3.Text)))
                        System.Threading.Thread.Sleep(3)
                        mainForm.VXSerialPort.Write(CStr(CInt(MasterCode.TBMastercode2.Text)))
                        System.Threading.Thread.Sleep(3)
                        mainForm.VXSerialPort.Write(CStr(CInt(MasterCode.TBMastercode1.Text)))
                        For I = 0 To 14
                            System.Threading.Thread.Sleep(3)
                            mainForm.VXSerialPort.Write("?")
                        Next
                        startCounter = 100
                        ' AndAlso matters here: once bypassSearch has closed the port,
                        ' startCounter is 0 and BytesToRead is never read on the closed port.
                        Do While startCounter > 0 AndAlso mainForm.VXSerialPort.BytesToRead < 3
                            System.Threading.Thread.Sleep(50)
                            Application.DoEvents()
                            startCounter -= 1
                            If mainForm.bypassSearch = True Then
                                mainForm.VXSerialPort.Close()
                                startCounter = 0
                            End If
                        Loop
                        ' After a bypass the port is closed, so the read below is skipped and the
                        ' Else branch drops the counter to -1. Because the counter is then not 0,
                        ' the 2 is kept and the loop ends.
                        If mainForm.bypassSearch = True Then
                            mainForm.LaDebugWindow.Text += "Return 2" + vbNewLine
                            CheckMasterCodeMatch = 2
                            masterCodeAttempts = 0
                        End If
                        System.Threading.Thread.Sleep(100)

                        If mainForm.VXSerialPort.IsOpen = True AndAlso (mainForm.VXSerialPort.BytesToRead > 0) Then
                            analyzeCString = ""
                            analyzeCString = analyzeCString & Chr(mainForm.VXSerialPort.ReadChar)
                            analyzeCString = analyzeCString & Chr(mainForm.VXSerialPort.ReadChar)
                            analyzeCString = analyzeCString & Chr(mainForm.VXSerialPort.ReadChar)
                            Select Case Left(analyzeCString, 3)
                                Case "VXP"
                                    mainForm.LaDebugWindow.Text += "Return 1" + vbNewLine
                                    CheckMasterCodeMatch = 1
                                    masterCodeAttempts = 0
                                Case Else
                                    mainForm.LaDebugWindow.Text += "Return 0" + vbNewLine
                                    masterCodeAttempts -= 1
                                    If masterCodeAttempts = 0 Then CheckMasterCodeMatch = 0
                            End Select
                        Else
                            mainForm.LaDebugWindow.Text += "Else Return 0" + vbNewLine
                            masterCodeAttempts -= 1
                            If masterCodeAttempts = 0 Then CheckMasterCodeMatch = 0
                        End If
                    Catch ex As Exception
                        mainForm.LaDebugWindow.Text += "Catch " + ex.ToString + vbNewLine
                        masterCodeAttempts -= 1
                        If masterCodeAttempts = 0 Then CheckMasterCodeMatch = 0
                    End Try
                Loop
        End Select
    End Function

    ''' <summary>
    ''' Unpacks two decimal digits per byte from index 1 onward, using at most 16 bytes. A nibble of
    ''' B becomes "+" and a nibble of C ends the number. For example, bytes {x, 0x12, 0x34, 0x5C}
    ''' give "12345". Any other non-digit nibble clears the result and returns an empty string.
    ''' </summary>
    Public Function DecryptTeleNo(ByVal encryptedTele As List(Of Byte)) As String
        Dim convertedChar As String = ""
        Dim lastLevel As Integer
        Dim DecryptErrorOccured As Boolean = False
        Dim B As Integer = 1

        ' Caps the last index at 16, so indexes 1 to 16 are read and at most 32 digits come out; a
        ' list with zero or one byte returns an empty string.
        If encryptedTele.Count - 1 > 16 Then
            lastLevel = 16
        Else
            lastLevel = encryptedTele.Count - 1
        End If
        Do While (DecryptErrorOccured = False) And (B <= lastLevel)
            ' Hex of the byte's decimal text gives its hex digits, so a byte below 16 produces a
            ' single character; a "0" is inserted for the missing high nibble before the low
            ' nibble is checked.
            If Hex(encryptedTele(B).ToString).Length = 1 Then
                convertedChar += "0"
                If Hex(encryptedTele(B).ToString) <> "C" Then
                    If encryptedTele(B) > 9 Then
                        convertedChar = ""
                        DecryptErrorOccured = True
                    ElseIf Hex(encryptedTele(B).ToString) = "B" Then
                        convertedChar += "+"
                    Else
                        convertedChar += encryptedTele(B).ToString
                    End If
                Else : DecryptErrorOccured = True
                End If
            Else
                ' For a two-digit byte, the high nibble is handled first and the low nibble
                ' second, which keeps the digits in the same order EncryptTeleNo packed them.
                If Hex(encryptedTele(B).ToString).Substring(0, 1) <> "C" Then
                    If IsNumeric(Hex(encryptedTele(B).ToString).Substring(0, 1)) Then
                        convertedChar += Hex(encryptedTele(B).ToString).Substring(0, 1)
                    ElseIf Hex(encryptedTele(B).ToString).Substring(0, 1) = "B" Then
                        convertedChar += "+"
                    Else
                        convertedChar = ""
                        DecryptErrorOccured = True
                    End If
                    If Hex(encryptedTele(B).ToString).Substring(1, 1) <> "C" Then
                        If IsNumeric(Hex(encryptedTele(B).ToString).Substring(1, 1)) Then
                            convertedChar += Hex(encryptedTele(B).ToString).Substring(1, 1)
                        ElseIf Hex(encryptedTele(B).ToString).Substring(1, 1) = "B" Then
                            convertedChar += "+"
                        Else
                            convertedChar = ""
                            DecryptErrorOccured = True
                        End If
                    Else : DecryptErrorOccured = True
                    End If
                Else : DecryptErrorOccured = True
                End If
            End If
            B += 1
        Loop
        Return convertedChar
    End Function


    ''' <summary>
    ''' Converts bytes to characters from index 1 onward, stopping at the first 192, after MaxLength
    ''' characters, or at the end of the list. For example, {h, 65, 66, 192, 67} with MaxLength 10
    ''' gives "AB". This is the inverse of the 192 padding added by StringToBytes, apart from the
    ''' skipped first byte.
    ''' </summary>
    Public Function BytesToString(ByVal BytesToConvert As List(Of Byte), ByVal MaxLength As Integer) As String
        Dim convertedString As String = ""
        Dim InvalidCharacter As Boolean = False
        Dim B As Integer = 1
        Do While (InvalidCharacter = False) And (B <= BytesToConvert.Count - 1) And (B <= MaxLength)
            If BytesToConvert(B) = 192 Then
                InvalidCharacter = True
            Else
                convertedString += ChrW(BytesToConvert(B))
            End If
            B += 1
        Loop
        Return convertedString

    End Function

    ''' <summary>
    ''' Packs digits two per byte, high nibble first, with "+" stored as 11 and a final nibble of 12
    ''' marking the end. For example, "12345" gives 0x12, 0x34 and 0x5C. An even-length number gets
    ''' a separate 192 (0xC0) byte as its end marker. An empty string or any other character gives a
    ''' list containing 192.
    ''' </summary>
    Public Function EncryptTeleNo(ByVal decryptedTele As String) As List(Of Byte)
        Dim convert As Boolean = False
        Dim rVal1 As Integer = 0
        Dim rVal2 As Integer = 0
        Dim EncryptedChar As New List(Of Byte)
        Try
            For I As Integer = 0 To decryptedTele.Length - 1
                If IsNumeric(decryptedTele.Substring(I, 1)) Then
                    rVal2 = CInt(decryptedTele.Substring(I, 1))
                ElseIf decryptedTele.Substring(I, 1) = "+" Then
                    rVal2 = 11
                Else 'Error occured
                    EncryptedChar.Clear()
                    EncryptedChar.Add(192)
                    Exit For
                End If
                ' convert flips for every character: on odd positions the digit is shifted into
                ' the high nibble (digit × 16), and on even positions it is added as the low
                ' nibble and the byte is stored.
                If convert Then
                    rVal1 = rVal1 + rVal2
                    EncryptedChar.Add(rVal1)
                Else
                    Select Case rVal2
                        Case 0
                            rVal1 = rVal2
                        Case 1
                            rVal1 = 16
                        Case 2
                            rVal1 = 32
                        Case 3
                            rVal1 = 48
                        Case 4
                            rVal1 = 64
                        Case 5
                            rVal1 = 80
                        Case 6
                            rVal1 = 96
                        Case 7
                            rVal1 = 112
                        Case 8
                            rVal1 = 128
                        Case 9
                            rVal1 = 144
                        Case 11
                            rVal1 = 176
                    End Select
                End If
                convert = Not convert
            Next
        Catch ex As Exception
            EncryptedChar.Clear()
            EncryptedChar.Add(192)
        End Try
        ' A pending high nibble means an odd digit count, so 12 fills the low nibble; otherwise
        ' the separate 192 byte marks the end, as when no digits were given at all.
        If convert Then
            rVal1 = rVal1 + 12
            EncryptedChar.Add(rVal1)
        Else 'Error occured or no number at all
            EncryptedChar.Add(192)
        End If

        Return EncryptedChar
    End Function

    ''' <summary>
    ''' Maps each character through Asc and pads with 192 up to StringLength. For example, "AB" with
    ''' length 4 gives 65, 66, 192, 192. A string longer than StringLength is returned whole,
    ''' without being cut.
    ''' </summary>
    Public Function StringToBytes(ByVal StringToConvert As String, ByVal StringLength As Integer) As List(Of Byte)
        Dim bytesList As New List(Of Byte)
        If StringToConvert.Length <> 0 Then
            For I As Integer = 0 To StringToConvert.Length - 1
                bytesList.Add(Asc(Mid(StringToConvert, I + 1, 1)))
            Next
        End If
        If bytesList.Count < StringLength Then
            For I As Integer = 1 To StringLength - StringToConvert.Length
                bytesList.Add(192)
            Next
        End If
        Return bytesList
    End Function

    ''' <summary>
    ''' Sums bytes 0 to 18 and keeps only the last two hex digits, which is the sum modulo 256. For
    ''' example, a sum of 458 is 0x1CA, giving "CA" and 202. Byte 19, where the checksum goes, is
    ''' left out of the sum.
    ''' </summary>
    Public Function CalcChecksum(ByVal buffer As Byte()) As Byte
        Dim asciiret As Long = 0
        Dim strhex As String
        For I = 0 To 18
            asciiret = asciiret + buffer(I)
        Next
        strhex = Hex(asciiret)
        If strhex.Length < 2 Then
            strhex = "0" & strhex
        Else
            strhex = Right(strhex, 2)
        End If
        CalcChecksum = ConvertHexToDec(Mid(strhex, 1, 1), Mid(strhex, 2, 1))
    End Function

    ''' <summary>
    ''' Checks the received frame by recomputing the checksum over bytes 0 to 18 and comparing it
    ''' with byte 19. The buffer must hold at least 20 bytes, or Item throws; any bytes past index
    ''' 19 are ignored.
    ''' </summary>
    Public Function CheckChecksum() As Boolean
        Dim receivedChecksum As Byte
        Dim checksumCalculated As Byte
        Dim calcChecksumString(19) As Byte
        Dim lengthLong As Integer = fReceivedBytes.Count
        receivedChecksum = fReceivedBytes.Item(19)
        For I As Integer = 0 To 19
            calcChecksumString(I) = fReceivedBytes.Item(I)
        Next
        checksumCalculated = CalcChecksum(calcChecksumString)
        If checksumCalculated = receivedChecksum Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Multiplies Location by RecSize through repeated addition and splits the result into a high
    ''' byte and a low byte. For example, 10 × 32 = 320 = 0x140 gives {0x01, 0x40}, and 3 × 32 = 96
    ''' gives {0x00, 0x60}. A result of 0x10000 or more matches no branch and returns an empty list;
    ''' a Location of zero or less gives {0, 0}.
    ''' </summary>
    Public Function CalcMemLocation(ByVal Location As Integer, ByVal RecSize As Integer) As List(Of Byte)
        Dim x As Double = 0
        Dim addressString As String
        Dim rval As New List(Of Byte)
        If Location <> 0 Then
            For I As Integer = 1 To Location
                x = x + RecSize
            Next
        End If
        addressString = Hex(x)

        If addressString.Length = 1 Then
            rval.Add(0)
            rval.Add(ConvertHexToDec("0", Mid(addressString, addressString.Length, 1)))
        ElseIf addressString.Length = 2 Then
            rval.Add(0)
            rval.Add(ConvertHexToDec(Mid(addressString, addressString.Length - 1, 1), Mid(addressString, addressString.Length, 1)))
        ElseIf addressString.Length = 3 Then
            rval.Add(ConvertHexToDec("0", Mid(addressString, addressString.Length - 2, 1)))
            rval.Add(ConvertHexToDec(Mid(addressString, addressString.Length - 1, 1), Mid(addressString, addressString.Length, 1)))
        ElseIf addressString.Length = 4 Then
            rval.Add(ConvertHexToDec(Mid(addressString, addressString.Length - 3, 1), Mid(addressString, addressString.Length - 2, 1)))
            rval.Add(ConvertHexToDec(Mid(addressString, addressString.Length - 1, 1), Mid(addressString, addressString.Length, 1)))
        End If
        Return rval
    End Function

    ''' <summary>
    ''' Joins the two bytes into one 16-bit value and divides it by 16. For example, 0x01 and 0x40
    ''' give 0x0140 = 320, and 320 / 16 = 20. The low byte is padded to two hex digits so it keeps
    ''' its place. Under Option Strict Off the Double quotient is converted to Integer by rounding,
    ''' not truncation.
    ''' </summary>
    Public Function CalcWordLocation(ByVal msAddress As Byte, ByVal lsAddress As Byte) As Integer
        Dim wordAddress As Integer
        Dim worddAddress As String
        worddAddress = Hex(lsAddress)
        If worddAddress.Length = 1 Then worddAddress = "0" & worddAddress
        worddAddress = Hex(msAddress) & worddAddress
        wordAddress = CInt("&H" & worddAddress) / 16
        Return wordAddress
    End Function

    ''' <summary>
    ''' Turns one high and one low hex character into a byte, for example "C" and "A" giving 202.
    ''' Under Option Compare Text lowercase letters also match, and a character outside 0–F adds
    ''' nothing.
    ''' </summary>
    Private Function ConvertHexToDec(ByVal msbHex As String, ByVal lsbHex As String) As Byte
        Dim DecNo As Integer
        Select Case msbHex
            Case "0"
                DecNo = &H0
            Case "1"
                DecNo = &H10
            Case "2"
                DecNo = &H20
            Case "3"
                DecNo = &H30
            Case "4"
                DecNo = &H40
            Case "5"
                DecNo = &H50
            Case "6"
                DecNo = &H60
            Case "7"
                DecNo = &H70
            Case "8"
                DecNo = &H80
            Case "9"
                DecNo = &H90
            Case "A"
                DecNo = &HA0
            Case "B"
                DecNo = &HB0
            Case "C"
                DecNo = &HC0
            Case "D"
                DecNo = &HD0
            Case "E"
                DecNo = &HE0
            Case "F"
                DecNo = &HF0
        End Select
        Select Case lsbHex
            Case "0"
                DecNo = DecNo
            Case "1"
                DecNo = DecNo + 1
            Case "2"
                DecNo = DecNo + 2
            Case "3"
                DecNo = DecNo + 3
            Case "4"
                DecNo = DecNo + 4
            Case "5"
                DecNo = DecNo + 5
            Case "6"
                DecNo = DecNo + 6
            Case "7"
                DecNo = DecNo + 7
            Case "8"
                DecNo = DecNo + 8
            Case "9"
                DecNo = DecNo + 9
            Case "A"
                DecNo = DecNo + 10
            Case "B"
                DecNo = DecNo + 11
            Case "C"
                DecNo = DecNo + 12
            Case "D"
                DecNo = DecNo + 13
            Case "E"
                DecNo = DecNo + 14
            Case "F"
                DecNo = DecNo + 15
        End Select
        Return CByte(DecNo)
    End Function

    ''' <summary>
    ''' Writes the first 20 bytes of buffer, so the array must hold at least that many. For the
    ''' listed types with ULSpeedNormal checked, the frame goes out in one write; otherwise each
    ''' byte is followed by a 3 ms pause. A failed write returns False. The pause after the send
    ''' runs either way: 20 ms for the listed types and 50 ms otherwise.
    ''' </summary>
    Public Function SendString(ByVal buffer As Byte()) As Boolean

        Dim retVal As Boolean = True
        Dim I As Integer = 0
        Try
            'Disabling the 100 bit per char
            If (fDeviceType = "VX4" Or fDeviceType = "VX5" Or fDeviceType = "VX6" Or fDeviceType = "VX7" Or _
                fDeviceType = "VXA" Or fDeviceType = "VXB" Or fDeviceType = "VXC" Or fDeviceType = "VXD" Or _
                fDeviceType = "VXE" Or fDeviceType = "VXF" Or fDeviceType = "VXG" Or fDeviceType = "VXH" Or _
                fDeviceType = "VXI" Or fDeviceType = "VXJ" Or fDeviceType = "VXL" Or _
                fDeviceType = "VXK" Or fDeviceType = "VXM" Or fDeviceType = "VXN" Or fDeviceType = "VXO" Or _
                fDeviceType = "VXR") And mainForm.ULSpeedNormal.Checked = True Then
                mainForm.VXSerialPort.Write(buffer, 0, 20)
            Else
                For I = 0 To 19
                    mainForm.VXSerialPort.Write(buffer, I, 1)
                    System.Threading.Thread.Sleep(3)
                Next
            End If
        Catch ex As Exception
            retVal = False
        End Try
        If fDeviceType = "VX1" Then
            System.Threading.Thread.Sleep(50)
        ElseIf fDeviceType = "VX3" Then
            System.Threading.Thread.Sleep(50)
        ElseIf fDeviceType = "VX4" Or fDeviceType = "VX5" Or fDeviceType = "VX6" Or fDeviceType = "VX7" Or _
            fDeviceType = "VXA" Or fDeviceType = "VXB" Or fDeviceType = "VXC" Or fDeviceType = "VXD" Or _
            fDeviceType = "VXE" Or fDeviceType = "VXF" Or fDeviceType = "VXG" Or fDeviceType = "VXH" Or _
            fDeviceType = "VXI" Or fDeviceType = "VXJ" Or fDeviceType = "VXL" Or _
            fDeviceType = "VXK" Or fDeviceType = "VXM" Or fDeviceType = "VXN" Or fDeviceType = "VXO" Or _
            fDeviceType = "VXR" Then
            System.Threading.Thread.Sleep(20)
        Else
            System.Threading.Thread.Sleep(50)
        End If
        Return retVal
    End Function
    ''' <summary>
    ''' Polls up to 1000 times with 1 ms sleeps for one byte and returns True only if it is "P"
    ''' (under Option Compare Text, "p" also matches). Whatever follows that byte is discarded in
    ''' Finally, so a late or extra reply cannot be taken as the next acknowledgement. A port error
    ''' shows a message and returns False.
    ''' </summary>
    Public Function WaitForAck() As Boolean
        Dim checkTimeout As Integer = 0
        Dim inChar As String
        Try
            checkTimeout = 1000
            Do While mainForm.VXSerialPort.BytesToRead < 1 And checkTimeout > 0
                System.Threading.Thread.Sleep(1)
                checkTimeout -= 1
                My.Application.DoEvents()
            Loop
            If checkTimeout = 0 Then
                Return False
            Else
                inChar = ChrW(mainForm.VXSerialPort.ReadByte())
                If inChar = "P" Then
                    Return True
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Connection lost to the GSM module, please disconnect and reconnect")
            Return False
        Finally
            Try
                mainForm.VXSerialPort.DiscardInBuffer()
            Catch
            End Try
        End Try
    End Function
End Class
