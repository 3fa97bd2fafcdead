' Runs a one-connection TCP server that a remote device reaches after being told the PC's public
' address and port by SMS, then trades Base64 messages with it. connectAsServer opens the
' listener, shows the SMS text to send, accepts one client and loops reading chunks. Each chunk
' goes to decodeServerData, which acts on the first decoded byte, usually drops the head of
' pendingRequests, and returns a code that tells the loop what to send back. Both methods share
' pendingRequests, server_ISDUpdate and the status fields, and tThread1 is aborted once the
' connection ends.
Option Compare Text

Imports System
Imports System.Threading
Imports System.Resources
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    Private server As TcpListener
    ''' <summary>
    ''' Text of the most recent chunk read from the client; it is cleared after each decode.
    ''' </summary>
    Private ServerData As String
    Private runServer As Boolean
    ''' <summary>
    ''' Set to 1 when the server fails to start or when a session ends.
    ''' </summary>
    Private StoppingServer As Integer
    ''' <summary>
    ''' Set to 4 each time a chunk arrives from the client.
    ''' </summary>
    Private ServerReceivedRequest As Integer
    ''' <summary>
    ''' Set to True when the device sends a 'U' message.
    ''' </summary>
    Public ReceivedValidConfirmation As Boolean
    ''' <summary>
    ''' Reset to 0 when an 'F' message arrives.
    ''' </summary>
    Public FirmwareWaitTime As Integer
    ''' <summary>
    ''' Filled from the first three bytes of a 'V' message.
    ''' </summary>
    Private recDeviceType As String

    ''' <summary>
    ''' Used to generate a request from the server app
    ''' </summary>
    ''' <remarks></remarks>
    Private tThread1 As System.Threading.Thread

    ''' <summary>
    ''' Decides the end-of-queue reply: when True, 'A' and 'U' messages return 4 (the 'q' reply)
    ''' instead of 3 (the 'Q' reply); connectAsServer resets it to False on each start.
    ''' </summary>
    Public server_ISDUpdate As Boolean

#Region "Server Implementation   ********************************************************************************************"
    Private Sub connectAsServer()
        Dim bytes(1024) As Byte
        Dim recData As String
        Dim ClientDataStream As NetworkStream
        Dim ClientIpAddress As System.Net.IPAddress
        Dim PortNumber As Integer
        Dim Client As TcpClient
        Dim i As Integer
        Dim ResultBytes As Integer
        Dim SubSt As String

        ' CInt throws if the port box does not hold a number, and IPAddress.Parse throws on a
        ' malformed local IP; neither is caught here.
        PortNumber = CInt(TBPort.Text)

        'convert IP string to IP object
        ClientIpAddress = System.Net.IPAddress.Parse(Trim(LaLocalIP.Text))
        server_ISDUpdate = False

        server = Nothing
        'Create a new server object
        server = New TcpListener(ClientIpAddress, PortNumber)

        Try
            ' If Start fails, for example because the port is taken, the user is told,
            ' StoppingServer is set to 1 and no client is awaited.
            server.Start()
        Catch ex As Exception
            server.Stop()
            MsgBox(RM.GetString("UnableToStartServer", culture), vbInformation, RM.GetString("Server", culture))
            StoppingServer = 1
            Exit Sub
        End Try

        ' With i set to 8, the SMS prefix always comes from GetSubString(8, 0, 4).
        i = 8

        If i <> 0 Then
            SubSt = fVXDatFiles.GetSubString(i, 0, 4)
        Else
            SubSt = "1111"
        End If


        ' The SMS text is the prefix, then SER, then the public IP in double quotes, a comma, the
        ' port and a question mark, which the user sends to the device before closing the box.
        MsgBox(RM.GetString("SendSMSIntercom", culture) & vbCrLf & vbCr & SubSt & "SER""" & pubIp & """," & TBPort.Text & "?" & vbCrLf & vbCrLf & RM.GetString("CloseBeforeSMS", culture), vbInformation, "SMS")

        fVXSerial.InfoServerStatus = RM.GetString("WaitingCon", culture)

        Try
            ' AcceptTcpClient blocks until the device connects; DoEvents then lets pending window
            ' messages run so the status text can repaint.
            Client = server.AcceptTcpClient()
            ServerData = Nothing
            System.Windows.Forms.Application.DoEvents()
            fVXSerial.InfoServerStatus = RM.GetString("Connected", culture)
            fVXSerial.ServerOnlineStatus = True


            ClientDataStream = Client.GetStream()

            runServer = True
            While runServer
                'In a loop ask the client, if it returns true, break the loop

                While Not ClientDataStream.DataAvailable
                    ' Poll waits up to 100000 microseconds (0.1 s). A socket that reports readable
                    ' with no data means the peer closed the connection, so the session ends.
                    If Client.Client.Poll(100000, SelectMode.SelectRead) AndAlso Not ClientDataStream.DataAvailable Then
                        runServer = False
                        Exit While
                    End If
                End While
                If Not runServer Then Exit While
                ' The 200 ms pause lets more of the message arrive, so a single Read is more
                ' likely to get all of it.
                System.Threading.Thread.Sleep(200)

                ' The buffer holds 1025 bytes because a VB array bound is inclusive. Each Read is
                ' decoded alone, so a message split across reads is not joined.
                ResultBytes = ClientDataStream.Read(bytes, 0, bytes.Length)

                ' Runs at most once per Read, because ResultBytes is forced to 0 at the end of the
                ' body.
                Do Until (ResultBytes = 0)
                    ServerData = Encoding.ASCII.GetString(bytes, 0, ResultBytes)
                    ServerReceivedRequest = 4

                    ' Code 0 (undecodable or empty data, or a 'B' message) matches no case, so
                    ' nothing is sent back.
                    Select Case decodeServerData(ServerData)
                        Case 1 'Stopping
                            fVXSerial.InfoServerStatus = RM.GetString("Stoppingserver", culture)
                            runServer = False
                            Exit Do

                        Case 2 'Continue 
                            ' Code 2 is only returned while pendingRequests has at least one
                            ' entry, so Item(0) is the next request to send, framed by dollar
                            ' signs.
                            recData = "$" + pendingRequests.Item(0) + "$"
                            Dim sendBytes As Byte() = Encoding.ASCII.GetBytes(recData)
                            System.Threading.Thread.Sleep(200)
                            ClientDataStream.Write(sendBytes, 0, sendBytes.Length)
                            recData = ""

                        Case 3 'Deleting
                            Dim b() As Byte
                            Dim bb() As Byte

                            ReDim b(-1)
                            ' Code 3 replies with a Base64 message built from command 'Q' with no
                            ' data, also dollar-framed.
                            bb = System.Text.Encoding.ASCII.GetBytes("$" & ConvertToBase64("Q"c, "", 0, 0, b, False) & "$")

                            System.Threading.Thread.Sleep(200)

                            ClientDataStream.Write(bb, 0, bb.Length)

                        Case 4
                            Dim b() As Byte
                            Dim bb() As Byte

                            ReDim b(-1)
                            ' Code 4 replies the same way but with command 'q'.
                            bb = System.Text.Encoding.ASCII.GetBytes("$" & ConvertToBase64("q"c, "", 0, 0, b, False) & "$")

                            System.Threading.Thread.Sleep(200)

                            ClientDataStream.Write(bb, 0, bb.Length)

                    End Select

                    ServerData = ""

                    ResultBytes = 0
                Loop
            End While
            Try
                Client.Close()
            Catch ex As Exception
            End Try

        Catch e As Exception
            ' On any error the client is closed. The Finally block always stops the listener and
            ' marks StoppingServer, whether the session ended normally or not.
            If Client IsNot Nothing Then Client.Close()
            Client = Nothing
            server.Stop()
        Finally
            Try
                Client = Nothing
                server.Stop()
                StoppingServer = 1

            Catch ee As Exception

            End Try
        End Try

        ' tThread1 is aborted whenever the session ends after a successful start.
        tThread1.Abort()

    End Sub
    ''' <summary>
    ''' Returns an Integer boxed as Object: 0 sends nothing, 1 stops the session, 2 sends the next
    ''' pending request, 3 sends the 'Q' reply, and 4 sends the 'q' reply.
    ''' </summary>
    Private Function decodeServerData(ByVal recData As String) As Object
        Dim rVal As Integer

        rVal = 0

        Dim recDataArr As Byte()

        Try
            ' Text that is not valid Base64 returns 0, so the loop ignores it.
            recDataArr = Convert.FromBase64String(recData)
        Catch ex As FormatException
            Return rVal
        End Try

        If recDataArr.Length = 0 Then
            Return rVal
        End If

        ' Most branches treat the message as the answer to the head request: they remove it, then
        ' return 2 if more requests wait or 3 if none do.
        Select Case recDataArr(0)

            Case Asc("A")
                If pendingRequests.Count > 0 Then
                    pendingRequests.RemoveAt(0)
                End If

                If pendingRequests.Count = 0 Then
                    If server_ISDUpdate Then
                        rVal = 4
                    Else
                        rVal = 3
                    End If
                Else
                    rVal = 2
                End If


            Case Asc("B") 'Balance
                Dim k As Integer
                Dim Str As String

                If pendingRequests.Count > 0 Then
                    pendingRequests.RemoveAt(0)
                End If

                Str = ""
                ' Collects bytes after the command letter up to the first double quote (code 34).
                For k = 1 To recDataArr.Count - 1
                    If recDataArr(k) = 34 Then Exit For

                    Str = Str & Chr(recDataArr(k))
                Next

                For k = 1 To Str.Length
                    ' Keeps only codes 46 to 57 other than '/', meaning digits and '.'. For
                    ' example, 12.50 EUR becomes 12.50 after Trim. rVal stays 0, so no reply is
                    ' sent.
                    If AscW(Mid(Str, k, 1)) > 57 Or AscW(Mid(Str, k, 1)) < 46 Or Mid(Str, k, 1) = "/" Then
                        Mid(Str, k, 1) = " "
                    End If
                Next

                BalanceLevel = Trim(Str)

                DataReceivedWait = False

            Case Asc("C") 'Cancel
                ' Cancel empties the whole queue and returns 1, which ends the server loop.
                pendingRequests.Clear()
                rVal = 1


            Case Asc("F") 'Delete
                If pendingRequests.Count > 0 Then
                    pendingRequests.RemoveAt(0)
                End If
                rVal = 3
                FirmwareWaitTime = 0

            Case Asc("L")
                storeRecEvents(recDataArr)

                If pendingRequests.Count > 0 Then
                    pendingRequests.RemoveAt(0)
                End If
                If pendingRequests.Count = 0 Then
                    rVal = 3
                Else
                    rVal = 2
                End If

            ' 'N' and 'P' leave the queue unchanged and only pick the next reply.
            Case Asc("N")
                If pendingRequests.Count = 0 Then
                    rVal = 3
                Else
                    rVal = 2
                End If

            Case Asc("P")
                If pendingRequests.Count = 0 Then
                    rVal = 3
                Else
                    rVal = 2
                End If

            Case Asc("R")
                storeRecWords(recDataArr)
                If pendingRequests.Count > 0 Then
                    pendingRequests.RemoveAt(0)
                End If
                If pendingRequests.Count = 0 Then
                    rVal = 3
                Else
                    rVal = 2
                End If

            Case Asc("S")
                Dim intVar As Integer
                Dim Str As String
                If pendingRequests.Count > 0 Then
                    pendingRequests.RemoveAt(0)
                End If
                ' Needs at least four bytes: bytes 1 and 2 are two ASCII digits for signal level
                ' and byte 3 is one digit for bit error rate. For example, S230 gives SigStrength
                ' 23 and SigBER 0.
                If recDataArr.Length >= 4 Then
                    Str = ChrW(recDataArr(1))
                    Str = Str & ChrW(recDataArr(2))
                    If Integer.TryParse(Str, intVar) Then
                        ' frmTest exists only in test mode, as in the serial reply.
                        If InTest Then frmTest.SignalLev = intVar
                        SigStrength = intVar
                    End If

                    Str = ChrW(recDataArr(3))
                    If Integer.TryParse(Str, intVar) Then
                        SigBER = intVar
                    End If
                End If
                If pendingRequests.Count = 0 Then
                    rVal = 3
                Else
                    rVal = 2
                End If

            Case Asc("T")
                Dim k As Integer
                Dim Str As String

                If pendingRequests.Count > 0 Then
                    pendingRequests.RemoveAt(0)
                End If

                Str = ""
                For k = 1 To recDataArr.Count - 1
                    If recDataArr(k) = 34 Then Exit For

                    Str = Str & Chr(recDataArr(k))
                Next

                DataReceivedWait = False

                Dim wsh As Object
                wsh = CreateObject("WScript.Shell")

                ' Shows at most the first 15 characters in a shell popup that closes after 5
                ' seconds.
                wsh.Popup(Mid(Str, 1, 15), 5, RM.GetString("GSMTime", culture))

                If pendingRequests.Count = 0 Then
                    rVal = 3
                Else
                    rVal = 2
                End If

            Case Asc("a")
                Dim Str As String
                Dim j As Integer

                If pendingRequests.Count > 0 Then
                    pendingRequests.RemoveAt(0)
                End If

                Str = ""
                ' Unlike the other text replies, this takes every byte after the command letter
                ' with no stop at a quote.
                For j = 1 To recDataArr.Count - 1
                    Str = Str & Chr(recDataArr(j))
                Next

                DataReceivedWait = False

                Dim wsh As Object
                wsh = CreateObject("WScript.Shell")

                wsh.Popup(Str, 30, "AT REPLY")

                If pendingRequests.Count = 0 Then
                    rVal = 3
                Else
                    rVal = 2
                End If

            Case Asc("i")
                Dim k As Integer
                Dim Str As String

                If pendingRequests.Count > 0 Then
                    pendingRequests.RemoveAt(0)
                End If

                Str = ""
                For k = 1 To recDataArr.Count - 1
                    If recDataArr(k) = 34 Then Exit For

                    Str = Str & Chr(recDataArr(k))
                Next

                DataReceivedWait = False

                Dim wsh As Object
                wsh = CreateObject("WScript.Shell")

                ' Shows at most the first 15 characters, closing after 30 seconds.
                wsh.Popup(Mid(Str, 1, 15), 30, "IMEI")

                If pendingRequests.Count = 0 Then
                    rVal = 3
                Else
                    rVal = 2
                End If


            Case Asc("n")
                Dim k As Integer
                Dim Str As String

                If pendingRequests.Count > 0 Then
                    pendingRequests.RemoveAt(0)
                End If

                Str = ""
                For k = 1 To recDataArr.Count - 1
                    If recDataArr(k) = 34 Then Exit For

                    Str = Str & Chr(recDataArr(k))
                Next

                DataReceivedWait = False

                Dim wsh As Object
                wsh = CreateObject("WScript.Shell")

                wsh.Popup(Mid(Str, 1, Str.Length), 30, "Service Provider")

                If pendingRequests.Count = 0 Then
                    rVal = 3
                Else
                    rVal = 2
                End If


            Case Asc("U")
                If pendingRequests.Count > 0 Then
                    pendingRequests.RemoveAt(0)
                End If

                If server_ISDUpdate Then
                    rVal = 4
                Else
                    rVal = 3
                End If

                ReceivedValidConfirmation = True

            Case Asc("V") ' Holds the device type 17/02/2015
                Try
                    ' The three characters include the leading 'V'. A message shorter than three
                    ' bytes throws here, and the catch leaves rVal at 0.
                    recDeviceType = Chr(recDataArr(0)) & Chr(recDataArr(1)) & Chr(recDataArr(2))
                    rVal = 4
                Catch ex As Exception

                End Try

            Case Asc("s")
                If pendingRequests.Count > 0 Then
                    pendingRequests.RemoveAt(0)
                End If

                If recDataArr.Length > 1 Then
                    ' Takes the single character after 's' when one is present.
                    ConnectionType = ChrW(recDataArr(1)) ' 1 Limitado
                End If

                If pendingRequests.Count = 0 Then
                    rVal = 3
                Else
                    rVal = 2
                End If

            Case Asc("v")
                Dim k As Integer
                Dim Str As String

                If pendingRequests.Count > 0 Then
                    pendingRequests.RemoveAt(0)
                End If

                Str = ""
                ' Skips the last three bytes and keeps only codes 34 to 126, so spaces and control
                ' characters drop out of the version string.
                For k = 1 To recDataArr.Count - 4
                    If recDataArr(k) < 127 And recDataArr(k) > 33 Then
                        Str = Str & ChrW(recDataArr(k))
                    End If
                Next

                FirmwareVer = Str

                If pendingRequests.Count = 0 Then
                    rVal = 3
                Else
                    rVal = 2
                End If

            Case Else
                ' Unknown command letters leave the queue as it is and still return 2 or 3.
                If pendingRequests.Count = 0 Then
                    rVal = 3
                Else
                    rVal = 2
                End If
        End Select

        Return rVal

    End Function

#End Region


End Class
