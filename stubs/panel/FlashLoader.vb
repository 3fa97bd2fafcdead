' Stand-in for the panel's loader of new firmware and voice (ISD) files. The program sends 'f'
' frames (address in bytes 1-2, 16 data bytes from byte 3), each acknowledged; then 'p' with the
' 16-bit sum of all firmware bytes in bytes 1-2, or 'j' after each 1 KB voice block with the
' block's sum in bytes 1-2 and its 24-bit voice address in bytes 3-5. The loader acknowledges the
' frame, checks the sum against the bytes it received and, after the time it takes to program
' them, answers "P" (kept) or "F" (sum differs). It keeps what it took, in memory and in files
' in its folder. The server session (PanelSession.vb) feeds it the same way, with a CRC for the sum.
Public Class FlashLoader
    Public Firmware As Byte() = New Byte() {}
    Public Voice As Byte() = New Byte() {}
    Public Folder As String = ""
    Private ReadOnly Pending(65535) As Byte
    Private ReadOnly Taken(65535) As Boolean
    Private Highest As Integer = -1

    Public Sub Take(frame As Byte())
        Dim at = frame(1) * 256 + frame(2)
        For i = 0 To 15
            Pending(at + i) = frame(3 + i)
            Taken(at + i) = True
        Next
        Highest = Math.Max(Highest, at + 15)
    End Sub

    ' The low 16 bits of the sum of the bytes taken since the last completed file or block.
    Public Function PendingSum() As Integer
        Dim sum As Long = 0
        For i = 0 To Highest
            If Taken(i) Then sum += Pending(i)
        Next
        Return CInt(sum And &HFFFF)
    End Function

    ' The check the server session's 'p' and 'j' carry instead of the sum: the CRC-16 (polynomial
    ' 1021, start FFFF, high bit first) of the bytes taken, in address order.
    Public Function PendingCrc() As Integer
        Dim crc As Integer = &HFFFF
        For i = 0 To Highest
            If Not Taken(i) Then Continue For
            crc = crc Xor (CInt(Pending(i)) << 8)
            For b = 1 To 8
                crc = If((crc And &H8000) <> 0, (crc << 1) Xor &H1021, crc << 1) And &HFFFF
            Next
        Next
        Return crc
    End Function

    ' 'p': the firmware is complete when the sum matches.
    Public Function FinishFirmware(frame As Byte()) As Boolean
        Return FinishFirmware(frame(1) * 256 + frame(2), PendingSum())
    End Function

    ' The same with the check sent and the one the loader works out from the bytes received.
    Public Function FinishFirmware(sent As Integer, held As Integer) As Boolean
        Console.WriteLine("Firmware: " & (Highest + 1) & " bytes, sum sent " & Hex(sent) & ", sum of bytes received " & Hex(held) & If(sent = held, " - match, programmed", " - MISMATCH, refused"))
        If sent <> held Then Return False
        ReDim Firmware(Highest)
        Array.Copy(Pending, Firmware, Highest + 1)
        Keep("received-firmware.vxd", Firmware)
        Clear()
        Return True
    End Function

    ' 'j': one voice block is complete when its sum matches; it goes to its voice address.
    Public Function FinishVoiceBlock(frame As Byte()) As Boolean
        Return FinishVoiceBlock(frame(1) * 256 + frame(2), (CInt(frame(3)) << 16) Or (CInt(frame(4)) << 8) Or frame(5), PendingSum())
    End Function

    Public Function FinishVoiceBlock(sent As Integer, at As Integer, held As Integer) As Boolean
        Console.WriteLine("Voice block at " & Hex(at) & ": " & (Highest + 1) & " bytes, sum sent " & Hex(sent) & ", sum of bytes received " & Hex(held) & If(sent = held, " - match, stored", " - MISMATCH, refused"))
        If sent <> held Then Return False
        If Voice.Length < at + Highest + 1 Then ReDim Preserve Voice(at + Highest)
        Array.Copy(Pending, 0, Voice, at, Highest + 1)
        Keep("received-voice.mem", Voice)
        Clear()
        Return True
    End Function

    Private Sub Clear()
        Array.Clear(Taken, 0, Taken.Length)
        Highest = -1
    End Sub

    Private Sub Keep(name As String, data As Byte())
        If Folder = "" Then Exit Sub
        File.WriteAllBytes(Path.Combine(Folder, name), data)
    End Sub
End Class
