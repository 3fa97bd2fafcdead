' Stand-in for the GSM door-entry panel's side of the program's remote server session
' (connectAsServer in mainForm.ServerConnectAndDecode.vb): after the SMS the panel calls the
' program's server over TCP, names its model, asks for requests and answers each from the same
' PanelCore memory and answers that serve the serial line. The program sends a request as
' "$" Base64 "$"; the panel answers in bare Base64.
' Panel.exe --server HOST:PORT [--port PATH] [--model VXE] [--memory FILE] ...
' (HOST:PORT: the program's LANIP and PORT; with --port the serial line runs beside it.)
Partial Public Class PanelCore
    Public Imei As String = "356938041234567"
    Public ServiceProvider As String = "Vodafone UK"

    ' Answers one decoded request: byte 0 the letter, then the byte address (2 bytes), the word
    ' count and the data, as the program lays them out. Nothing means no answer is due.
    Public Function AnswerSession(request As Byte()) As Byte()
        Dim cmd As Char = ChrW(request(0))
        Dim address As Integer = If(request.Length > 2, request(1) * 256 + request(2), 0)
        SyncLock Memory
            Select Case cmd
                Case "R"c, "L"c
                    Dim at = If(cmd = "L"c, EventBase, 0) + address
                    Dim answer(4 + request(3) * 16 - 1) As Byte
                    Array.Copy(request, answer, 4)
                    Array.Copy(Memory, at, answer, 4, request(3) * 16)
                    Return answer
                Case "W"c, "l"c
                    Dim at = If(cmd = "l"c, EventBase, 0) + address
                    Array.Copy(request, 4, Memory, at, request.Length - 4)
                    Save(at, request.Length - 4)
                    Return Ascii("A")
                Case "b"c ' part word: byte count, position within the word, the bytes
                    Array.Copy(request, 5, Memory, address + request(4), request(3))
                    Save(address + request(4), request(3))
                    Return Ascii("A")
                Case "F"c ' 128 bytes of firmware or voice: the serial line's loader takes them as its 16-byte frames
                    For k = 0 To request(3) - 1
                        Dim part(19) As Byte
                        part(1) = CByte((address + k * 16) >> 8)
                        part(2) = CByte((address + k * 16) And 255)
                        Array.Copy(request, 4 + k * 16, part, 3, 16)
                        Extras.Loader.Take(part)
                    Next
                    Return Ascii("A")
                ' 'p' (firmware) and 'j' (each voice block, its address low byte first) carry the
                ' CRC of the bytes sent; the verdict is "U" (kept) or "F".
                Case "p"c : Return Ascii(If(Extras.Loader.FinishFirmware(address, Extras.Loader.PendingCrc()), "U", "F"))
                Case "j"c : Return Ascii(If(Extras.Loader.FinishVoiceBlock(address, request(3) Or (CInt(request(4)) << 8) Or (CInt(request(5)) << 16), Extras.Loader.PendingCrc()), "U", "F"))
                Case "i"c : Return Ascii("i" & Imei & """")
                Case "n"c : Return Ascii("n" & ServiceProvider & """")
                Case "a"c : Return Ascii("a" & Modem(System.Text.Encoding.ASCII.GetString(request, 4, request.Length - 4).Trim()))
            End Select
        End SyncLock
        ' The live queries answer with the frame the serial line gets for the same letter.
        Dim serial As Char
        Select Case cmd
            Case "v"c : serial = "V"c
            Case "t"c : serial = "T"c
            Case "B"c, "S"c, "s"c : serial = cmd
            Case Else : Return Ascii("N")
        End Select
        Dim frame(19) As Byte
        frame(0) = AscW(serial)
        frame(19) = Checksum(frame)
        Dim reply = Answer(frame).Find(Function(a) a.Length > 0) ' the line's pauses are empty answers
        If cmd = "v"c Then reply(0) = AscW("v"c)
        Return reply
    End Function

    ' The GSM modem's answer to an AT command typed in the program.
    Private Function Modem(command As String) As String
        Select Case UCase(command)
            Case "AT" : Return "OK"
            Case "ATI" : Return Model & vbCrLf & "OK"
            Case "AT+CGSN" : Return Imei & vbCrLf & "OK"
            Case "AT+CSQ" : Return "+CSQ: " & Signal & "," & BitErrorRate & vbCrLf & "OK"
            Case "AT+COPS?" : Return "+COPS: 0,0,""" & ServiceProvider & """" & vbCrLf & "OK"
            Case "AT+CCLK?" : Return "+CCLK: """ & Clock.ToString("yy/MM/dd,HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & """" & vbCrLf & "OK"
            Case Else : Return "ERROR"
        End Select
    End Function
End Class

Public Class PanelSession
    Private ReadOnly Core As PanelCore
    Private ReadOnly Host As String
    Private ReadOnly Port As Integer
    ' How long the panel waits after "nothing queued" (Q, q), or after its balance reply, before
    ' it asks again.
    Public PollPause As Integer = 1000

    Public Sub New(core As PanelCore, server As String)
        Me.Core = core
        Host = server.Substring(0, server.LastIndexOf(":"c))
        Port = CInt(server.Substring(server.LastIndexOf(":"c) + 1))
    End Sub

    ' The panel calls in every two seconds until a server takes the call (as after the SMS),
    ' and again after each session.
    Public Shared Sub CallIn(core As PanelCore, server As String)
        Console.WriteLine("Panel " & core.Model & " calls " & server)
        Do
            Try
                Call New PanelSession(core, server).Run()
            Catch ex As Exception When TypeOf ex Is Net.Sockets.SocketException OrElse TypeOf ex Is IOException
            End Try
            Thread.Sleep(2000)
        Loop
    End Sub

    ' Calls the server, names the model ("VXE" is the type reply V plus "XE"), then answers each
    ' request until the program sends C (sleep) or closes the line.
    Public Sub Run()
        Using client As New Net.Sockets.TcpClient(Host, Port)
            Dim stream = client.GetStream()
            Send(stream, System.Text.Encoding.ASCII.GetBytes(Core.Model))
            Dim text As String = ""
            Dim buffer(4095) As Byte
            Do
                Dim n = stream.Read(buffer, 0, buffer.Length)
                If n <= 0 Then Exit Do
                text &= System.Text.Encoding.ASCII.GetString(buffer, 0, n)
                Do While text.Split("$"c).Length >= 3
                    Dim first = text.IndexOf("$"c)
                    Dim last = text.IndexOf("$"c, first + 1)
                    Dim request = Convert.FromBase64String(text.Substring(first + 1, last - first - 1))
                    text = text.Substring(last + 1)
                    Select Case ChrW(request(0))
                        Case "Q"c, "q"c
                            Thread.Sleep(PollPause)
                            Send(stream, {AscW("P"c)})
                        Case "C"c
                            Send(stream, {AscW("C"c)})
                            Console.WriteLine("Session ended by the program")
                            Exit Sub
                        Case "B"c ' the program sends nothing after the balance: the panel polls again
                            Send(stream, Core.AnswerSession(request))
                            Thread.Sleep(PollPause)
                            Send(stream, {AscW("P"c)})
                        Case Else
                            Send(stream, Core.AnswerSession(request))
                    End Select
                Loop
            Loop
        End Using
        Console.WriteLine("Session line closed")
    End Sub

    ' One reply goes out in one write: the program reads it in a single read.
    Private Shared Sub Send(stream As IO.Stream, reply As Byte())
        Dim b = System.Text.Encoding.ASCII.GetBytes(Convert.ToBase64String(reply))
        stream.Write(b, 0, b.Length)
    End Sub
End Class
