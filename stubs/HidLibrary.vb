' Stand-in for HidLibrary (not served by the package registry) and the USB card reader it reaches
' on the PROX tab (vendor 1240, product 63895). The card held to the reader is the number in the
' file .prox-card in the user's home folder (decimal, 0 to 4294967295, as the card-number box shows
' it): with no such file no reader is plugged in; with no number in it the reader has no card.
' Requests are reports of report id 0, command, length (command to checksum), two bytes, the
' seconds to wait for a card, and the sum of the bytes from the command on. Command &HF8 reads a
' card: with a wait, the reader first answers &HFF (request taken) and then the card or &HE8 (no
' card in time); without a wait it answers the card or &HE8 at once. A new request drops
' the answers of the one before.
Imports System.IO
Imports System.Threading

Namespace Global.HidLibrary
    Public Class HidDevices
        Public Shared Function Enumerate(vendorId As Integer, productId As Integer) As HidDevice()
            If vendorId = 1240 AndAlso productId = 63895 AndAlso File.Exists(HidDevice.CardFile) Then Return {New HidDevice}
            Return New HidDevice() {}
        End Function
    End Class

    Public Class HidDevice
        Friend Shared ReadOnly CardFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".prox-card")
        Private ReadOnly answers As New Queue(Of Func(Of Byte()))

        Public Function Write(data As Byte()) As Boolean
            Dim length = data(2)
            Dim sum = 0
            For i = 1 To length - 1
                sum += data(i)
            Next
            If (sum And &HFF) <> data(length) OrElse data(1) <> &HF8 Then Return False
            Dim wait = data(5)
            SyncLock answers
                answers.Clear()
                If wait <> 0 Then answers.Enqueue(Function() Report(&HFF, Nothing))
                answers.Enqueue(Function() ReadCard(wait))
                Monitor.PulseAll(answers)
            End SyncLock
            Return True
        End Function

        ' Waits for the next answer, with no time limit (as a read with timeout 0 does).
        Public Function Read(timeout As Integer) As HidDeviceData
            Dim answer As Func(Of Byte())
            SyncLock answers
                While answers.Count = 0
                    Monitor.Wait(answers)
                End While
                answer = answers.Dequeue()
            End SyncLock
            Return New HidDeviceData With {.Data = answer()}
        End Function

        Private Function ReadCard(wait As Integer) As Byte()
            Dim deadline = DateTime.Now.AddSeconds(wait)
            Do
                Dim card As UInteger
                If File.Exists(CardFile) AndAlso UInteger.TryParse(File.ReadAllText(CardFile).Trim(), card) Then Return Report(0, BitConverter.GetBytes(card))
                If DateTime.Now >= deadline Then Return Report(&HE8, Nothing)
                Thread.Sleep(100)
            Loop
        End Function

        ' A card report: status, card type 1 (4-byte UID), UID length, SAK &H08, the NUID, the UID
        ' and its first cascade level (UID and check byte); a UID is sent least significant byte first.
        Private Shared Function Report(status As Byte, uid As Byte()) As Byte()
            Dim data(64) As Byte
            data(1) = &HF8
            data(2) = status
            If uid IsNot Nothing Then
                data(4) = 1
                data(5) = 4
                data(6) = &H8
                uid.CopyTo(data, 7)
                uid.CopyTo(data, 11)
                uid.CopyTo(data, 21)
                data(25) = uid(0) Xor uid(1) Xor uid(2) Xor uid(3)
            End If
            Return data
        End Function
    End Class

    Public Class HidDeviceData
        Public Property Data As Byte()
    End Class
End Namespace
