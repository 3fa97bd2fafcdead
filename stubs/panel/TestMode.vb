' Stand-in for the panel's factory test mode, firmware/voice loader and modem passthrough: the
' frames PanelCore leaves to it. 't' sub-commands (ack "P"): '1'/'2' voice programming mode
' on/off, '3' runs the I/O test and reports its results ("M" GSM checks, then a "b" frame per
' board input and the relay), '4' leaves test/diagnostics, '5' formats the settings memory
' (a second "P" when done), '6' diagnostics, '7'/'8' pass a command line to the modem and its
' answer back, 'r'/'s'/'p' voice record/stop/play, 'a'/'c' recall/call end. 'm' checks the SIM,
' 'h' resets the modem, 'x' switches a relay of the RS485 codelock. Answers that come from the
' modem ('T' clock, 'S' signal, 'm') come after the modem's time to answer.
Public Class PanelExtras
    Public ReadOnly Modem As New Modem
    Public ReadOnly Loader As New FlashLoader
    Public Diagnostics As Boolean
    Public VoiceProgramming As Boolean
    Public RecordedSeconds As Double
    Public Relays(2) As Boolean
    Private RecordStart As DateTime = DateTime.MinValue
    Private ReadOnly Core As PanelCore
    Private Shared ReadOnly Ack As Byte() = {AscW("P"c)}

    Public Sub New(core As PanelCore)
        Me.Core = core
    End Sub

    ' Takes the core's answers to a frame and gives the ones that go back.
    Public Function Answer(frame As Byte(), coreSaid As List(Of Byte())) As List(Of Byte())
        If PanelCore.Checksum(frame) <> frame(19) Then Return coreSaid
        Modem.Signal = Core.Signal
        Dim out As New List(Of Byte())
        Select Case ChrW(frame(0))
            Case "T"c, "S"c
                out.AddRange(Pause(2))
                out.AddRange(coreSaid)
            Case "f"c
                Loader.Take(frame)
                out.Add(Ack)
            Case "p"c, "j"c
                out.Add(Ack)
                Dim done = If(frame(0) = AscW("p"c), Loader.FinishFirmware(frame), Loader.FinishVoiceBlock(frame))
                out.AddRange(Pause(If(frame(0) = AscW("p"c), 2, 0)))
                out.Add(Ascii(If(done, "P", "F")))
            Case "t"c : out.AddRange(TestCommand(frame))
            Case "m"c
                out.AddRange(Pause(2))
                out.Add(Reply("m"c, Ascii(If(Modem.SimReady, "+CPIN: READY", "+CPIN: NO SIM") & """")))
            Case "h"c
                Modem.Command("AT+CRESET")
                out.Add(Ack)
            Case "x"c
                If frame(2) < 1 OrElse frame(2) > 2 Then Return coreSaid
                Relays(frame(2)) = Not Relays(frame(2))
                Console.WriteLine("Codelock relay " & frame(2) & If(Relays(frame(2)), " on", " off"))
                out.Add(Ack)
            Case Else : Return coreSaid
        End Select
        Return out
    End Function

    Private Function TestCommand(frame As Byte()) As List(Of Byte())
        Dim out As New List(Of Byte())
        Dim subCommand As Char = ChrW(frame(1))
        If subCommand = "7"c OrElse subCommand = "8"c Then
            ' The command line ends at CR (7) or at the padding (8); the answer's lines go back
            ' without the empty ones.
            Dim text As String = ""
            For i = 2 To 18
                If frame(i) = 13 OrElse frame(i) = 26 OrElse frame(i) = 254 OrElse frame(i) = 0 Then Exit For
                text &= ChrW(frame(i))
            Next
            Dim said As String = ""
            For Each l In Modem.Command(text).Split(New String() {vbCrLf, vbCr}, StringSplitOptions.RemoveEmptyEntries)
                said &= l & vbCrLf
            Next
            If said <> "" Then out.Add(Ascii(said))
            Return out
        End If
        out.Add(Ack)
        Select Case subCommand
            Case "1"c, "2"c : VoiceProgramming = (subCommand = "1"c)
            Case "3"c
                ' The I/O test: the GSM checks, then each input as the panel sees it change.
                out.AddRange(Pause(2))
                out.Add(Reply("M"c, Ascii(Pass(Modem.IsOn) & Pass(Modem.SimReady) & Pass(Modem.IsOn AndAlso Modem.Signal < 99))))
                For Each code In InputCodes()
                    out.Add(Reply("b"c, New Byte() {code}))
                Next
            Case "4"c : Diagnostics = False
            Case "5"c
                SyncLock Core.Memory
                    Core.Blank()
                End SyncLock
                out.AddRange(Pause(4))
                out.Add(Ack)
            Case "6"c : Diagnostics = True
            Case "r"c : RecordStart = DateTime.Now
            Case "s"c
                If RecordStart <> DateTime.MinValue Then RecordedSeconds = (DateTime.Now - RecordStart).TotalSeconds
                RecordStart = DateTime.MinValue
            Case "p"c : Console.WriteLine("Playing the recorded message (" & RecordedSeconds.ToString("0.0") & " s)")
        End Select
        Console.WriteLine("Test mode '" & subCommand & "'" & If(Diagnostics, " (diagnostics)", ""))
        Return out
    End Function

    ' The codes the board's inputs (buttons, then the relay check) report on this model.
    Private Function InputCodes() As Byte()
        Select Case Core.Model
            Case "VXE", "VXL" : Return New Byte() {1, 7, 13, 19, 25, 46, 55, 36}
            Case "VXR" : Return New Byte() {1, 2, 3, 4, 5, 6, 7, 8}
            Case Else : Return New Byte() {1, 10, 19, 28, 37, 46, 55, 8}
        End Select
    End Function

    Private Shared Function Pass(ok As Boolean) As String
        Return If(ok, "P", "F")
    End Function

    ' Time for the line to wait: PanelLine pauses between the answers it sends, so each empty
    ' answer adds one pause.
    Private Shared Function Pause(count As Integer) As List(Of Byte())
        Dim out As New List(Of Byte())
        For i = 1 To count
            out.Add(New Byte() {})
        Next
        Return out
    End Function

    Private Shared Function Reply(letter As Char, data As Byte()) As Byte()
        Dim f(19) As Byte
        f(0) = AscW(letter)
        For i = 1 To 18
            f(i) = If(i - 1 < data.Length, data(i - 1), CByte(254))
        Next
        f(19) = PanelCore.Checksum(f)
        Return f
    End Function

    Private Shared Function Ascii(s As String) As Byte()
        Return Text.Encoding.ASCII.GetBytes(s)
    End Function
End Class
