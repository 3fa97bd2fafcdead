' Builds the queue of device read requests for the Prox, Codes, Screens and Events downloads;
' nothing is sent here. Each method picks address ranges from fVXSerial.DeviceType, encodes each
' read as an "R" or "L" request through ConvertToBase64 with an empty data array, and appends it
' to the shared pendingRequests list in the order the reads should run. Most reads start eight
' addresses apart and ask for 8, with a shorter read to finish a range. Option Compare Text makes
' every DeviceType comparison here case-insensitive, and a device type a method does not list
' queues nothing.
Option Compare Text

Imports System.Drawing
Imports System.IO.Ports
Imports System.Text
Imports System.IO
Imports System.Net.Sockets
Imports System.Resources
Imports System.Security.Permissions
Imports System.Security.AccessControl
Imports System.Collections
Imports System.Xml.XPath
Imports Newtonsoft.Json
Imports System.Collections.Generic

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

#Region " Sub & Func "

#Region "Downloads"


    ''' <summary>
    ''' Queues "R" reads for the Prox ranges of the connected device type; the unused locals play no
    ''' part. Every looped address is formatted with "0000", so the request always carries four
    ''' digits.
    ''' </summary>
    Private Sub Server_DownloadProx()
        ''Multiple queries for blocks of Proxinfo
        Dim data(-1) As Byte
        Dim strAddress, strOut As String
        Dim NewAddress, i, l, m, n, prox, storage As Integer
        Dim bRet As Boolean

        If (fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL") Then
            NewAddress = 1200
            ' A For loop with Step 8 stops at the last start not above its bound, so this yields
            ' 1200, 1208, ..., 1440: 31 requests, followed by a 2-count read at 1448.
            For i = NewAddress To 1442 Step 8
                strAddress = i.ToString("0000")
                strOut = ConvertToBase64("R", strAddress, 8, 0, data, False)
                pendingRequests.Add(strOut)
            Next

            strAddress = "1448"
            strOut = ConvertToBase64("R", strAddress, 2, 0, data, False)
            pendingRequests.Add(strOut)

            ' 1719 to 1775 gives 8 requests, the last starting at 1775 itself.
            For i = 1719 To 1775 Step 8
                strAddress = i.ToString("0000")
                strOut = ConvertToBase64("R", strAddress, 8, 0, data, False)
                pendingRequests.Add(strOut)
            Next

        ElseIf (fVXSerial.DeviceType = "VXR") Then
            ' 63 requests starting 1200 through 1696, then one 3-count read at 1697.
            For i = 1200 To 1696 Step 8
                strAddress = i.ToString("0000")
                strOut = ConvertToBase64("R", strAddress, 8, 0, data, False)
                pendingRequests.Add(strOut)
            Next

            strOut = ConvertToBase64("R", "1697", 3, 0, data, False)
            pendingRequests.Add(strOut)

            ' 16 requests starting 1880 through 2000.
            For i = 1880 To 2000 Step 8
                strAddress = i.ToString("0000")
                strOut = ConvertToBase64("R", strAddress, 8, 0, data, False)
                pendingRequests.Add(strOut)
            Next

        ElseIf (fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO") Then
            ' VXI, VXJ, VXN and VXO share these 63 reads from 3000 through 3496 plus the 3-count
            ' read at 3497.
            For i = 3000 To 3496 Step 8
                strAddress = i.ToString("0000")
                strOut = ConvertToBase64("R", strAddress, 8, 0, data, False)
                pendingRequests.Add(strOut)
            Next

            strOut = ConvertToBase64("R", "3497", 3, 0, data, False)
            pendingRequests.Add(strOut)

            ' Only VXN and VXO add 16 more reads from 3674 through 3794.
            If (fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO") Then
                For i = 3674 To 3794 Step 8
                    strAddress = i.ToString("0000")
                    strOut = ConvertToBase64("R", strAddress, 8, 0, data, False)
                    pendingRequests.Add(strOut)
                Next
            End If

        ElseIf (fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM") Then
            ' VXH reads 2400 through 2896 and VXK or VXM read 2900 through 3396; all three then
            ' read 3400 through 3520.
            If (fVXSerial.DeviceType = "VXH") Then
                For i = 2400 To 2896 Step 8
                    strAddress = i.ToString("0000")
                    strOut = ConvertToBase64("R", strAddress, 8, 0, data, False)
                    pendingRequests.Add(strOut)
                Next

                strOut = ConvertToBase64("R", "2897", 3, 0, data, False)
                pendingRequests.Add(strOut)

            Else
                For i = 2900 To 3396 Step 8
                    strAddress = i.ToString("0000")
                    strOut = ConvertToBase64("R", strAddress, 8, 0, data, False)
                    pendingRequests.Add(strOut)
                Next

                strOut = ConvertToBase64("R", "3397", 3, 0, data, False)
                pendingRequests.Add(strOut)
            End If

            For i = 3400 To 3520 Step 8
                strAddress = i.ToString("0000")
                strOut = ConvertToBase64("R", strAddress, 8, 0, data, False)
                pendingRequests.Add(strOut)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Queues the Codes reads with the same pattern: each branch loops 25 eight-count reads, then
    ''' adds fixed reads. VXF is not listed here, so it queues nothing for this step.
    ''' </summary>
    Private Sub Server_DownloadCodes()
        Dim data(-1) As Byte
        Dim strAddress, strOut As String
        Dim NewAddress, i, l, m As Integer
        Dim bRet As Boolean

        If (fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXL") Then
            For i = 1817 To 2009 Step 8
                strAddress = i.ToString("0000")
                strOut = ConvertToBase64("R", strAddress, 8, 0, data, False)
                pendingRequests.Add(strOut)
            Next

            ' These fixed reads lie below the looped range but are queued after it, so they reach
            ' pendingRequests in this order.
            strOut = ConvertToBase64("R", "1625", 8, 0, data, False)
            pendingRequests.Add(strOut)

            strOut = ConvertToBase64("R", "1633", 8, 0, data, False)
            pendingRequests.Add(strOut)

            strAddress = "1643"
            strOut = ConvertToBase64("R", strAddress, 2, 0, data, False)
            pendingRequests.Add(strOut)

        ElseIf (fVXSerial.DeviceType = "VXR") Then
            For i = 2014 To 2206 Step 8
                strAddress = i.ToString("0000")
                strOut = ConvertToBase64("R", strAddress, 8, 0, data, False)
                pendingRequests.Add(strOut)
            Next

            strOut = ConvertToBase64("R", "1786", 8, 0, data, False)
            pendingRequests.Add(strOut)

            strOut = ConvertToBase64("R", "1794", 8, 0, data, False)
            pendingRequests.Add(strOut)

            strAddress = "1804"
            strOut = ConvertToBase64("R", strAddress, 2, 0, data, False)
            pendingRequests.Add(strOut)

        ElseIf (fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM") Then
            For i = 3528 To 3720 Step 8
                strAddress = i.ToString("0000")
                strOut = ConvertToBase64("R", strAddress, 8, 0, data, False)
                pendingRequests.Add(strOut)
            Next

            strOut = ConvertToBase64("R", "3721", 7, 0, data, False)
            pendingRequests.Add(strOut)

            ' 3728 and 3736 continue the eight-address steps from the loop's last start of 3720.
            strOut = ConvertToBase64("R", "3728", 8, 0, data, False)
            pendingRequests.Add(strOut)

            strOut = ConvertToBase64("R", "3736", 8, 0, data, False)
            pendingRequests.Add(strOut)

            strAddress = "3746"
            strOut = ConvertToBase64("R", strAddress, 2, 0, data, False)
            pendingRequests.Add(strOut)

        End If

    End Sub

    ''' <summary>
    ''' Seven fixed reads with no device check, so every device type queues them. Each start equals
    ''' the previous start plus its count (3550+8=3558, ..., 3590+6=3596, 3596+3=3599), so the reads
    ''' run end to end and the Switch reads pick up at 3599.
    ''' </summary>
    Private Sub Server_DownloadScreens_Home()
        Dim data(-1) As Byte
        Dim strOut As String
        Dim NewAddress, i, l, m As Integer
        Dim bRet As Boolean
        'SECTION HOMESCREENS
        'HOMESCREEN PRIMO

        strOut = ConvertToBase64("R", "3550", 8, 0, data, False)
        pendingRequests.Add(strOut)

        strOut = ConvertToBase64("R", "3558", 8, 0, data, False)
        pendingRequests.Add(strOut)

        strOut = ConvertToBase64("R", "3566", 8, 0, data, False)
        pendingRequests.Add(strOut)

        strOut = ConvertToBase64("R", "3574", 8, 0, data, False)
        pendingRequests.Add(strOut)

        strOut = ConvertToBase64("R", "3582", 8, 0, data, False)
        pendingRequests.Add(strOut)

        strOut = ConvertToBase64("R", "3590", 6, 0, data, False)
        pendingRequests.Add(strOut)

        strOut = ConvertToBase64("R", "3596", 3, 0, data, False)
        pendingRequests.Add(strOut)

    End Sub

    ''' <summary>
    ''' Nine fixed reads continuing the same chain: 3599 plus seven blocks of 8 gives 3655,
    ''' 3655+5=3660, and the 4-count read ends before 3664.
    ''' </summary>
    Private Sub Server_DownloadScreens_Switch()
        Dim data(-1) As Byte
        Dim strOut As String
        Dim NewAddress, i, l, m As Integer
        Dim bRet As Boolean
        'UOPAND

        strOut = ConvertToBase64("R", "3599", 8, 0, data, False)
        pendingRequests.Add(strOut)

        strOut = ConvertToBase64("R", "3607", 8, 0, data, False)
        pendingRequests.Add(strOut)

        strOut = ConvertToBase64("R", "3615", 8, 0, data, False)
        pendingRequests.Add(strOut)

        strOut = ConvertToBase64("R", "3623", 8, 0, data, False)
        pendingRequests.Add(strOut)

        strOut = ConvertToBase64("R", "3631", 8, 0, data, False)
        pendingRequests.Add(strOut)

        strOut = ConvertToBase64("R", "3639", 8, 0, data, False)
        pendingRequests.Add(strOut)

        strOut = ConvertToBase64("R", "3647", 8, 0, data, False)
        pendingRequests.Add(strOut)

        strOut = ConvertToBase64("R", "3655", 5, 0, data, False)
        pendingRequests.Add(strOut)

        strOut = ConvertToBase64("R", "3660", 4, 0, data, False)
        pendingRequests.Add(strOut)

    End Sub

    ''' <summary>
    ''' Asks for the save path first; cancelling exits before the status text or the queue changes.
    ''' The chosen path is kept in TempXMLFileName.
    ''' </summary>
    Private Sub Server_DownloadEvents_Range()
        Dim data(-1) As Byte
        Dim strOut As String

        'choose dir & file
        If xmlSaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TempXMLFileName = xmlSaveFileDialog.FileName
        Else
            Exit Sub
        End If

        ' The status text comes from the resource manager for the current culture, and updateView
        ' shows it before the request is queued.
        fVXSerial.InfoStatus = RM.GetString("DownloadEvents", culture)
        updateView()

        Dim strL As String = "0000"
        ' A single "L" request with count 1 at address 0000.
        strOut = ConvertToBase64("L", strL, 1, 0, data, False)

        pendingRequests.Add(strOut)

    End Sub

    ''' <summary>
    ''' Queues "L" reads covering RangeFrom through RangeTo inclusive, as 8-count reads while a full
    ''' block fits and 1-count reads for the rest.
    ''' </summary>
    Private Sub Server_DownloadEvents(RangeFrom As Integer, RangeTo As Integer)
        Dim data(-1) As Byte
        Dim strL As String
        'Set the starting value of strL to the value of RangeFrom
        Dim intStrL As Integer = RangeFrom
        Dim tempRange As Integer = 1
        Dim strOut As String
        Dim tempAddress As Integer = RangeFrom
        Dim l, m, n As Integer


        'Change range to 2000 or 4000 if uopall/all
        If (RangeFrom > RangeTo) Or (RangeFrom = RangeTo) Then
            If (fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Or fVXSerial.DeviceType = "VXR") Then
                RangeTo = 4000
            Else
                RangeTo = 2000
            End If
            tempRange = 2

        End If

        ' One pass for a plain range, two for a wrap.
        For counter1 As Integer = 1 To tempRange
            'Calculate the number of multi-bit L requests needed (m = maximum address that allows an 8 bit read to be done)
            If (RangeTo - RangeFrom > 8) Then
                m = RangeTo - (RangeFrom - 1)
                n = (m Mod 8)
                l = RangeTo - n

                For x As Integer = RangeFrom To l Step 8
                    'Convert to 4 digit strings
                    strL = x.ToString("0000")

                    'Queue the request
                    strOut = ConvertToBase64("L", strL, 8, 0, data, False)
                    pendingRequests.Add(strOut)
                Next
                ' The single reads then start just past the blocks, 26..30 in the example, giving
                ' 16+5=21 addresses. Without blocks intStrL still holds the pass's start, so every
                ' address is read singly.
                intStrL = l + 1

            End If

            'Calculate the number of individual bit L requests needed (using 1 extra bit becuase a full set of 8 won't always be needed)
            For x As Integer = intStrL To RangeTo
                'Convert to 4 digit string
                strL = x.ToString("0000")

                'Queue the request
                strOut = ConvertToBase64("L", strL, 1, 0, data, False)
                pendingRequests.Add(strOut)
            Next

            ' tempAddress keeps the original start because RangeFrom is overwritten here. intStrL
            ' must be reset as well, or the second pass's single reads would begin at the first
            ' pass's l+1. Example VXR from 3990 to 5: first pass reads a block at 3990 and singles
            ' 3998..4000; second pass reads 498 blocks from 1 to 3977 and singles 3985..3989.
            ' After a one-pass call these lines have no effect.
            RangeTo = tempAddress - 1
            RangeFrom = 1
            intStrL = RangeFrom

        Next

    End Sub


#End Region


#End Region

End Class
