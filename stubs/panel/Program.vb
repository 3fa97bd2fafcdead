' Stand-in for the GSM door-entry panel on its serial programming port: opens its end of the
' line (one end of a socat pty pair) and answers there what PanelCore answers.
' Panel.exe --port PATH [--memory FILE] [--model VXH] [--locked] [--firmware 4.07]
'           [--balance 15.00] [--signal 21]
' Panel.exe --server HOST:PORT [--port PATH] ...: also calls the program's server (PanelSession.vb)
Public Class PanelLine
    Private ReadOnly Core As PanelCore
    Private ReadOnly PortPath As String

    Public Sub New(core As PanelCore, portPath As String)
        Me.Core = core
        Me.PortPath = portPath
    End Sub

    Public Sub Start()
        Dim t As New Thread(AddressOf Run) With {.IsBackground = True}
        t.Start()
    End Sub

    ' Bytes gather into 20-byte frames. A part frame followed by a pause of 200 ms is line noise
    ' and is dropped, so the next frame starts clean.
    Public Sub Run()
        Dim input As New FileStream(PortPath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 8)
        Dim output As New FileStream(PortPath, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 8)
        Dim buffer(255) As Byte
        Dim frame As New List(Of Byte)
        Dim last As DateTime = DateTime.Now
        Do
            Dim n = input.Read(buffer, 0, buffer.Length)
            If n <= 0 Then Thread.Sleep(20) : Continue Do
            If (DateTime.Now - last).TotalMilliseconds > 200 Then frame.Clear()
            last = DateTime.Now
            For i = 0 To n - 1
                Dim modemSaid = Core.Extras.Modem.Take(frame.Count, buffer(i)) ' AT command lines go to the modem
                If modemSaid IsNot Nothing Then output.Write(modemSaid, 0, modemSaid.Length) : output.Flush() : Continue For
                frame.Add(buffer(i))
                If frame.Count = 20 Then
                    Dim answers = Core.Answer(frame.ToArray())
                    frame.Clear()
                    For a = 0 To answers.Count - 1
                        If a > 0 Then Thread.Sleep(300)
                        output.Write(answers(a), 0, answers(a).Length)
                        output.Flush()
                    Next
                End If
            Next
        Loop
    End Sub
End Class

Public Module Program
    Public Sub Main(args As String())
        Dim opt As New Dictionary(Of String, String)
        For i = 0 To args.Length - 1
            If args(i).StartsWith("--") Then
                opt(args(i).Substring(2)) = If(i + 1 < args.Length AndAlso Not args(i + 1).StartsWith("--"), args(i + 1), "")
            End If
        Next
        Dim core As New PanelCore(If(opt.ContainsKey("model"), opt("model"), "VXE"), opt.ContainsKey("locked"),
                                  If(opt.ContainsKey("memory"), opt("memory"), ""))
        Dim inv = Globalization.CultureInfo.InvariantCulture
        If opt.ContainsKey("firmware") Then core.Firmware = opt("firmware")
        If opt.ContainsKey("balance") Then core.Balance = Decimal.Parse(opt("balance"), inv)
        If opt.ContainsKey("signal") Then core.Signal = CInt(opt("signal"))
        If opt.ContainsKey("memory") Then core.Extras.Loader.Folder = Path.GetDirectoryName(Path.GetFullPath(opt("memory")))
        If opt.ContainsKey("server") Then
            If opt.ContainsKey("port") Then Call New PanelLine(core, opt("port")).Start()
            PanelSession.CallIn(core, opt("server")) : Return
        End If
        Console.WriteLine("Panel " & core.Model & If(core.Locked, " (locked)", "") & " on " & opt("port"))
        Call New PanelLine(core, opt("port")).Run()
    End Sub
End Module
