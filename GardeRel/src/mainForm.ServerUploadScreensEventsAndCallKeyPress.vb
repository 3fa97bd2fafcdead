' Builds upload requests for a connected intercom unit and handles the per-row controls of the
' call grid. The temp-code, screen and event routines each fetch bytes from fDataRdWr for given
' addresses and pack them into a buffer. They encode it with ConvertToBase64 together with a
' command letter and a four-digit address, then append the string to pendingRequests, so the order
' of the Add calls is the order of the requests. The update-row button handler saves and refreshes
' data and works out the row from the scroll position and the button. It then uploads through
' UploadWhat when the direct link is online, or through Server_UploadCalls when only the server
' link is. The text-box key handlers return early unless a link is online, and Option Compare Text
' makes every string comparison here case-insensitive, device types and control names included.
Option Compare Text

Imports System.Text
Imports Newtonsoft.Json

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Queues three requests for one temp code chosen by Index: an 8-byte slice holding the code,
    ''' one byte for its minute and one byte for its hour. Each device family differs only in its
    ''' base addresses: the code row base, the minute row at base+16 and the hour row at base+18
    ''' (VXE/VXL 1625, VXR 1786, VXH/VXK/VXM 3728). Any other device type queues nothing.
    ''' </summary>
    Private Sub Server_UploadTempCodeSingle(ByVal Index As Integer)

        Dim pp As Integer
        Dim temp() As Byte
        Dim ret As Integer
        Dim cmd() As Byte
        Dim sendEEAddr As Integer
        Dim rowAm As Integer
        Dim startAddr As Integer
        Dim pageOffset As Integer
        Dim EEChange As String
        Dim EEAddr As String
        Dim l As Integer
        Dim p As Integer
        Dim m2 As Integer
        Dim p2 As Integer

        Dim i As Integer

        ' Every branch needs temp to hold at least 19 bytes, because reads start at index 3 and
        ' reach 3+8+7 or 3+15, which is index 18.
        If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXL" Then


            ' Two codes share each 16-byte row. Index 5 gives rowAm 2 and pp 1, so sendEEAddr is
            ' 1627, startAddr 4905 is rounded down to 4904, and pageOffset 8 copies temp(11)
            ' through temp(18).
            rowAm = Index \ 2
            pp = Index Mod 2

            'VXE/L sends temp codes in blocks of 8.
            sendEEAddr = 1625 + rowAm
            startAddr = 4900 + Index
            ' Rounding to an even start makes both codes of a pair, for example Index 4 and 5,
            ' fetch the same record at 4904, and pp then picks which half is kept.
            If startAddr Mod 2 > 0 Then
                startAddr = startAddr - 1
            End If

            temp = fDataRdWr.Write_TempCodes_Location(fVXSerial, fVXDatFiles,
                 startAddr, sendEEAddr)


            cmd = New Byte(7) {}

            If pp = 0 Then
                pageOffset = 0
            Else
                pageOffset = 8
            End If

            For i = 0 To 7
                cmd(i) = temp(i + 3 + pageOffset)
            Next

            ' Pads the address to four digits, so 25 becomes "0025". The pageOffset and length 8
            ' are passed with it, so each half-row goes out as its own request.
            EEChange = sendEEAddr.ToString("0000")
            EEAddr = ConvertToBase64("b"c, EEChange, pageOffset, 8, cmd, True)
            pendingRequests.Add(EEAddr)

            'VXE temp code minute
            rowAm = Index \ 16
            ' Sixteen codes share each minute row, one byte apiece. Index 5 gives rowAm 0 and pp
            ' 5, so sendEEAddr is 1641, startAddr 4900 and cmd(0) = temp(8). Index 21 gives rowAm
            ' 1, sendEEAddr 1642, startAddr 4916 and temp(8) again.
            pp = Index Mod 16
            sendEEAddr = 1641 + rowAm
            startAddr = 4900 + (rowAm * 16)
            temp = fDataRdWr.Write_TempCodeMin_Location(fVXSerial, fVXDatFiles,
              startAddr, sendEEAddr)

            cmd = New Byte(0) {}

            ' Both branches leave pageOffset equal to pp, so it runs from 0 to 15 and selects this
            ' code's byte within the 16-byte row.
            If pp = 0 Then
                pageOffset = 0
            Else
                pageOffset = pp
            End If

            cmd(0) = temp(3 + pageOffset)

            EEChange = sendEEAddr.ToString("0000")
            EEAddr = ConvertToBase64("b"c, EEChange, pageOffset, 1, cmd, True)
            pendingRequests.Add(EEAddr)

            'VXE temp code hour
            rowAm = Index \ 16
            ' Uses the same row and byte position as the minute, but targets the hour row, two
            ' addresses past the matching minute row.
            pp = Index Mod 16
            sendEEAddr = 1643 + rowAm
            startAddr = 4900 + (rowAm * 16)
            temp = fDataRdWr.Write_TempCodeHr_Location(fVXSerial, fVXDatFiles,
               startAddr, sendEEAddr)

            cmd = New Byte(0) {}

            If pp = 0 Then
                pageOffset = 0
            Else
                pageOffset = pp
            End If

            cmd(0) = temp(3 + pageOffset)

            EEChange = sendEEAddr.ToString("0000")
            EEAddr = ConvertToBase64("b"c, EEChange, pageOffset, 1, cmd, True)
            pendingRequests.Add(EEAddr)

        ElseIf fVXSerial.DeviceType = "VXR" Then

            'VXR temp codes
            l = Index \ 2
            ' VXR repeats the VXE/VXL steps with bases 1786, 1802 and 1804; l and p play the roles
            ' of rowAm and pp.
            p = Index Mod 2
            sendEEAddr = 1786 + l
            startAddr = 4900 + Index
            If startAddr Mod 2 > 0 Then
                startAddr = startAddr - 1
            End If

            temp = fDataRdWr.Write_TempCodes_Location(fVXSerial, fVXDatFiles,
                 startAddr, sendEEAddr)

            cmd = New Byte(7) {}

            If p = 0 Then
                pageOffset = 0
            Else
                pageOffset = 8
            End If

            For i = 0 To 7
                cmd(i) = temp(i + 3 + pageOffset)
            Next

            EEChange = sendEEAddr.ToString("0000")
            EEAddr = ConvertToBase64("b"c, EEChange, pageOffset, 8, cmd, True)
            pendingRequests.Add(EEAddr)

            'VXR temp code minute
            l = Index \ 16
            p = Index Mod 16
            sendEEAddr = 1802 + l
            startAddr = 4900 + (l * 16)
            temp = fDataRdWr.Write_TempCodeMin_Location(fVXSerial, fVXDatFiles,
              startAddr, sendEEAddr)

            cmd = New Byte(0) {}

            If p = 0 Then
                pageOffset = 0
            Else
                pageOffset = p
            End If

            cmd(0) = temp(3 + pageOffset)

            EEChange = sendEEAddr.ToString("0000")
            EEAddr = ConvertToBase64("b"c, EEChange, pageOffset, 1, cmd, True)
            pendingRequests.Add(EEAddr)

            'VXR temp code hour
            l = Index \ 16
            p = Index Mod 16
            sendEEAddr = 1804 + l
            startAddr = 4900 + (l * 16)
            temp = fDataRdWr.Write_TempCodeHr_Location(fVXSerial, fVXDatFiles,
               startAddr, sendEEAddr)

            cmd = New Byte(0) {}

            If p = 0 Then
                pageOffset = 0
            Else
                pageOffset = p
            End If

            cmd(0) = temp(3 + pageOffset)

            EEChange = sendEEAddr.ToString("0000")
            EEAddr = ConvertToBase64("b"c, EEChange, pageOffset, 1, cmd, True)
            pendingRequests.Add(EEAddr)

        ElseIf fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or
            fVXSerial.DeviceType = "VXM" Then
            'VXH temp codes
            m2 = Index \ 2
            ' VXH, VXK and VXM share this branch with bases 3728, 3744 and 3746 and otherwise
            ' follow the same row and offset arithmetic.
            p2 = Index Mod 2
            sendEEAddr = 3728 + m2
            startAddr = 4900 + Index
            If startAddr Mod 2 > 0 Then
                startAddr = startAddr - 1
            End If

            temp = fDataRdWr.Write_TempCodes_Location(fVXSerial, fVXDatFiles,
                 startAddr, sendEEAddr)

            cmd = New Byte(7) {}

            If p2 = 0 Then
                pageOffset = 0
            Else
                pageOffset = 8
            End If

            For i = 0 To 7
                cmd(i) = temp(i + 3 + pageOffset)
            Next

            EEChange = sendEEAddr.ToString("0000")
            EEAddr = ConvertToBase64("b"c, EEChange, pageOffset, 8, cmd, True)
            pendingRequests.Add(EEAddr)

            'VXH temp code minute
            m2 = Index \ 16
            p2 = Index Mod 16
            sendEEAddr = 3744 + m2
            startAddr = 4900 + (m2 * 16)
            temp = fDataRdWr.Write_TempCodeMin_Location(fVXSerial, fVXDatFiles,
              startAddr, sendEEAddr)

            cmd = New Byte(0) {}

            If p2 = 0 Then
                pageOffset = 0
            Else
                pageOffset = p2
            End If

            cmd(0) = temp(3 + pageOffset)

            EEChange = sendEEAddr.ToString("0000")
            EEAddr = ConvertToBase64("b"c, EEChange, pageOffset, 1, cmd, True)
            pendingRequests.Add(EEAddr)

            'VXH temp code hour
            m2 = Index \ 16
            p2 = Index Mod 16
            sendEEAddr = 3746 + m2
            startAddr = 4900 + (m2 * 16)
            temp = fDataRdWr.Write_TempCodeHr_Location(fVXSerial, fVXDatFiles,
               startAddr, sendEEAddr)

            cmd = New Byte(0) {}

            If p2 = 0 Then
                pageOffset = 0
            Else
                pageOffset = p2
            End If

            cmd(0) = temp(3 + pageOffset)

            EEChange = sendEEAddr.ToString("0000")
            EEAddr = ConvertToBase64("b"c, EEChange, pageOffset, 1, cmd, True)
            pendingRequests.Add(EEAddr)
        End If
    End Sub

    ''' <summary>
    ''' Queues the home screen as 49 pages of 16 bytes at addresses 3550 to 3598. These are split
    ''' into five 128-byte requests, one 96-byte request and one 48-byte request. Each page is
    ''' fetched by Write_HomeScreenSend with its address and numPixels, which rises by one per page
    ''' from 8 for the first page to 56 for the last.
    ''' </summary>
    Private Sub Server_UploadScreen_Home()

        'VXG,VXN VXI send screens in blocks of 128 instead of 48

        Dim temp() As Byte
        Dim ret As Integer
        Dim cmd() As Byte
        Dim sendEEAddr As Integer
        Dim pageOffset As Integer
        Dim numPixels As Integer = 8
        Dim EEChange As String
        Dim EEAddr As String
        Dim k As Integer
        Dim r As Integer

        Dim p As Integer


        ' Clears indexes 0 through 9600, which is 9601 entries, so the buffer must be at least
        ' that long before Write_HomeScreen receives it and returns the refilled buffer.
        For p = 0 To 9600
            server_TempPixels(p) = False
        Next
        server_TempPixels = fDataRdWr.Write_HomeScreen(server_TempPixels)

        sendEEAddr = 3550
        ' Each pass covers 8 pages: the first sends addresses 3550 to 3557, and the fifth sends
        ' 3582 to 3589.
        For r = 0 To 4  'send blocks of 128
            cmd = New Byte(127) {}
            pageOffset = 0
            For p = 0 To 7
                temp = fDataRdWr.Write_HomeScreenSend(fVXSerial, fVXDatFiles,
                   server_TempPixels, sendEEAddr, numPixels)
                ' The offset steps by 16 per page, so 8 pages fill the 128-byte cmd exactly.
                ' sendEEAddr and numPixels advance together, so each page keeps its matching
                ' counter.
                addTodataArr(cmd, temp, pageOffset)

                pageOffset = pageOffset + 16
                sendEEAddr = sendEEAddr + 1
                numPixels = numPixels + 1
            Next
            ' After the inner loop, sendEEAddr is 8 past the block's first page, so k recovers
            ' that first page: for example, 3558 - 8 = 3550.
            k = sendEEAddr - 8  'this changes by the pageOffset
            EEChange = k.ToString("0000")

            ' The third argument is the page count and the fourth is the byte length, 8 x 16 =
            ' 128, with command letter W and no final flag.
            EEAddr = ConvertToBase64("W"c, EEChange, 8, 128, cmd, False)
            pendingRequests.Add(EEAddr)
        Next

        'send last block  of 96

        cmd = New Byte(95) {}
        pageOffset = 0
        ' Six pages, 3590 to 3595, fill the 96 bytes, and k = 3596 - 6 = 3590.
        For p = 0 To 5
            temp = fDataRdWr.Write_HomeScreenSend(fVXSerial, fVXDatFiles,
               server_TempPixels, sendEEAddr, numPixels)

            addTodataArr(cmd, temp, pageOffset)

            pageOffset = pageOffset + 16
            sendEEAddr = sendEEAddr + 1
            numPixels = numPixels + 1
        Next
        k = sendEEAddr - 6  'this changes by the pageOffset
        EEChange = k.ToString("0000")

        EEAddr = ConvertToBase64("W"c, EEChange, 6, 96, cmd, False)
        pendingRequests.Add(EEAddr)


        ' still sending 48 in blocks of 16 (3 pages)

        cmd = New Byte(47) {}
        pageOffset = 0
        ' The last three pages, 3596 to 3598, fill 48 bytes, and k = 3599 - 3 = 3596.
        For p = 0 To 2
            temp = fDataRdWr.Write_HomeScreenSend(fVXSerial, fVXDatFiles,
               server_TempPixels, sendEEAddr, numPixels)
            addTodataArr(cmd, temp, pageOffset)

            pageOffset = pageOffset + 16
            sendEEAddr = sendEEAddr + 1
            numPixels = numPixels + 1
        Next
        k = sendEEAddr - 3  'this changes by the pageOffset
        EEChange = k.ToString("0000")

        EEAddr = ConvertToBase64("W"c, EEChange, 3, 48, cmd, False)
        pendingRequests.Add(EEAddr)

    End Sub

    ''' <summary>
    ''' Queues the switch screen in the same way as the home screen, starting at 3599, the address
    ''' right after the home screen's last page. numPixels counts from 0 here, and the 65 pages go
    ''' out as seven 128-byte blocks (3599 to 3654), then five pages (3655 to 3659), then four pages
    ''' (3660 to 3663).
    ''' </summary>
    Private Sub Server_UploadScreen_Switch()
        Dim temp() As Byte
        Dim ret As Integer
        Dim cmd() As Byte
        Dim sendEEAddr As Integer
        Dim pageOffset As Integer
        Dim numPixels As Integer = 0
        Dim EEChange As String
        Dim EEAddr As String
        Dim k As Integer
        Dim r As Integer


        Dim p As Integer


        ' The pixel buffer is rebuilt with the same clear and Write_HomeScreen call as the home
        ' screen upload before any page is fetched.
        For p = 0 To 9600
            server_TempPixels(p) = False
        Next
        server_TempPixels = fDataRdWr.Write_HomeScreen(server_TempPixels)

        sendEEAddr = 3599
        For r = 0 To 6  'send blocks of 128
            cmd = New Byte(127) {}
            pageOffset = 0
            For p = 0 To 7
                temp = fDataRdWr.Write_HomeScreenSend(fVXSerial, fVXDatFiles,
                   server_TempPixels, sendEEAddr, numPixels)
                addTodataArr(cmd, temp, pageOffset)

                pageOffset = pageOffset + 16
                sendEEAddr = sendEEAddr + 1
                numPixels = numPixels + 1
            Next
            ' k is the block's first address; for the first block, 3607 - 8 = 3599.
            k = sendEEAddr - 8  'this changes by the pageOffset
            EEChange = k.ToString("0000")

            EEAddr = ConvertToBase64("W"c, EEChange, 8, 128, cmd, False)
            pendingRequests.Add(EEAddr)
        Next

        'send last block  of 80

        cmd = New Byte(79) {}
        pageOffset = 0
        ' Five pages of 16 bytes fill the 80-byte cmd, and k = 3660 - 5 = 3655.
        For p = 0 To 4
            temp = fDataRdWr.Write_HomeScreenSend(fVXSerial, fVXDatFiles,
               server_TempPixels, sendEEAddr, numPixels)

            addTodataArr(cmd, temp, pageOffset)

            pageOffset = pageOffset + 16
            sendEEAddr = sendEEAddr + 1
            numPixels = numPixels + 1
        Next
        k = sendEEAddr - 5  'this changes by the pageOffset
        EEChange = k.ToString("0000")

        EEAddr = ConvertToBase64("W"c, EEChange, 5, 80, cmd, False)
        pendingRequests.Add(EEAddr)

        ' still sending 64 in blocks of 16 (4 pages)

        cmd = New Byte(63) {}
        pageOffset = 0
        ' Four pages of 16 bytes fill the 64-byte cmd, and k = 3664 - 4 = 3660.
        For p = 0 To 3
            temp = fDataRdWr.Write_HomeScreenSend(fVXSerial, fVXDatFiles,
               server_TempPixels, sendEEAddr, numPixels)
            addTodataArr(cmd, temp, pageOffset)

            pageOffset = pageOffset + 16
            sendEEAddr = sendEEAddr + 1
            numPixels = numPixels + 1
        Next
        k = sendEEAddr - 4  'this changes by the pageOffset
        EEChange = k.ToString("0000")

        EEAddr = ConvertToBase64("W"c, EEChange, 4, 80, cmd, False)
        pendingRequests.Add(EEAddr)

    End Sub

    ''' <summary>
    ''' Queues one event record: the caller's buffer goes out with command letter l, count 1 and
    ''' length 8 at the four-digit padded address. sentBuffer should therefore hold the 8 bytes to
    ''' send.
    ''' </summary>
    Private Sub Server_UploadEvent(ByVal sendEEAddr As Integer, ByVal sentBuffer() As Byte)
        Dim EEChange As String
        Dim EEAddr As String
        EEChange = sendEEAddr.ToString("0000")
        EEAddr = ConvertToBase64("l"c, EEChange, 1, 8, sentBuffer, False)
        pendingRequests.Add(EEAddr)
    End Sub

    ''' <summary>
    ''' Handles all ten update-row buttons. It refreshes the data list and view, saves when a data
    ''' file is open, and stops with a prompt if neither the direct link nor the server is online.
    ''' </summary>
    Private Sub BuUpdateApt0_Click(sender As System.Object, e As System.EventArgs) _
    Handles BuUpdateApt9.Click, BuUpdateApt8.Click, BuUpdateApt7.Click, BuUpdateApt6.Click, BuUpdateApt5.Click, BuUpdateApt4.Click, BuUpdateApt3.Click, BuUpdateApt2.Click, BuUpdateApt1.Click, BuUpdateApt0.Click

        updatedatList()
        Dim xR As Integer
        Dim xc As Integer

        updateView()

        ' An empty DataFileName skips the save, but the upload still proceeds.
        If fVXDatFiles.DataFileName <> "" Then

            SaveProcess()

        End If

        ' Both statuses are checked, and either one being online lets the upload continue.
        If fVXSerial.OnlineStatus = False And fVXSerial.ServerOnlineStatus = False Then
            MsgBox(RM.GetString("GoOnline", culture))
            Exit Sub
        End If

        Dim tsc As Integer
        Dim ButtonNum As Integer


        ' Button names are compared case-insensitively; a name outside this list leaves ButtonNum
        ' at 0.
        Select Case CType(sender, Button).Name

            Case "BuUpdateApt0"
                ButtonNum = 0

            Case "BuUpdateApt1"
                ButtonNum = 1

            Case "BuUpdateApt2"
                ButtonNum = 2

            Case "BuUpdateApt3"
                ButtonNum = 3

            Case "BuUpdateApt4"
                ButtonNum = 4

            Case "BuUpdateApt5"
                ButtonNum = 5

            Case "BuUpdateApt6"
                ButtonNum = 6

            Case "BuUpdateApt7"
                ButtonNum = 7

            Case "BuUpdateApt8"
                ButtonNum = 8

            Case "BuUpdateApt9"
                ButtonNum = 9

        End Select

        ' The grid row is the scroll position plus the button's visible row; for example, scroll
        ' value 20 with BuUpdateApt3 gives 23.
        tsc = callSetupVScrollBar.Value + ButtonNum


        ' These device types use the row number as it is, and all others use one less. The example
        ' therefore gives xR and xc of 23 on a VXC and 22 on a VXE.
        If fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or
           fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or
           fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Or
           fVXSerial.DeviceType = "VXJ" Then
            xR = tsc
            xc = tsc
        Else
            xR = tsc - 1
            xc = tsc - 1
        End If

        ' The direct link is tried first, so the server path runs only when OnlineStatus is False.
        If fVXSerial.OnlineStatus = True Then
            Dim usingServer As Boolean = False

            Dim update_tempCodes As Boolean = True
            Dim update_eventList As Boolean = False
            Dim update_homeScreen As Boolean = False
            Dim update_calls As Boolean = False
            Dim update_syncTime As Boolean = False
            Dim update_setupButtons As Boolean = False
            Dim update_fullSMS As Boolean = False 'not used with USB

            ' Of the seven flags passed, only update_tempCodes is True; xR and xc carry the
            ' device-adjusted row.
            UploadWhat(usingServer, update_tempCodes, update_eventList,
               update_fullSMS, update_homeScreen, update_calls, update_syncTime,
               update_setupButtons, xR, xc)
            ' UpdateLineFail is read after UploadWhat returns, and the row's button turns light
            ' gray only when it is False.
            If UpdateLineFail = False Then
                UpdateAptLine(ButtonNum).BackColor = Color.LightGray
            End If

        ElseIf fVXSerial.ServerOnlineStatus = True Then

            ' With unsaved changes the user must confirm, and choosing No returns before anything
            ' is queued for the server.
            If fVXDatFiles.FlagSaveRequired = True Then

                If MessageBox.Show(RM.GetString("UploadWarning", culture),
                                   RM.GetString("FenmenexGSMIntercom", culture),
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) =
                                   Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If

            End If

            ' Server_UploadCalls gets the same device-adjusted row as the direct path, and the
            ' progress bar is refreshed afterwards.
            Server_UploadCalls(xR, xc)
            updateprogressbar()

        End If


    End Sub

    ''' <summary>
    ''' Handles key presses in the ten phone-number boxes. It returns at once when no link is
    ''' online; otherwise it maps the sender's name to its visible row, 0 to 9, in tsc, using the
    ''' same mapping as the update buttons.
    ''' </summary>
    Private Sub teleNoTextBox_KeyPress(ByVal sender As Object,
     ByVal e As System.EventArgs) Handles teleNoTextBox9.KeyPress,
     teleNoTextBox8.KeyPress, teleNoTextBox7.KeyPress, teleNoTextBox6.KeyPress,
     teleNoTextBox5.KeyPress, teleNoTextBox4.KeyPress, teleNoTextBox3.KeyPress,
     teleNoTextBox2.KeyPress, teleNoTextBox1.KeyPress, teleNoTextBox0.KeyPress

        If fVXSerial.OnlineStatus = False And fVXSerial.ServerOnlineStatus = False Then
            Exit Sub
        End If

        Dim tsc As Integer

        Select Case CType(sender, TextBox).Name

            Case "teleNoTextBox0"
                tsc = 0

            Case "teleNoTextBox1"
                tsc = 1

            Case "teleNoTextBox2"
                tsc = 2

            Case "teleNoTextBox3"
                tsc = 3

            Case "teleNoTextBox4"
                tsc = 4

            Case "teleNoTextBox5"
                tsc = 5

            Case "teleNoTextBox6"
                tsc = 6

            Case "teleNoTextBox7"
                tsc = 7

            Case "teleNoTextBox8"
                tsc = 8

            Case "teleNoTextBox9"
                tsc = 9

        End Select

    End Sub

    ''' <summary>
    ''' Applies the same online check and name-to-row mapping to the first set of divert-number
    ''' boxes.
    ''' </summary>
    Private Sub divertNoTextBox_KeyPress(ByVal sender As Object,
    ByVal e As System.EventArgs) Handles divertNoTextBox9.KeyPress,
    divertNoTextBox8.KeyPress, divertNoTextBox7.KeyPress, divertNoTextBox6.KeyPress,
    divertNoTextBox5.KeyPress, divertNoTextBox4.KeyPress, divertNoTextBox3.KeyPress,
    divertNoTextBox2.KeyPress, divertNoTextBox1.KeyPress, divertNoTextBox0.KeyPress

        If fVXSerial.OnlineStatus = False And fVXSerial.ServerOnlineStatus = False Then
            Exit Sub
        End If

        Dim tsc As Integer

        Select Case CType(sender, TextBox).Name

            Case "divertNoTextBox0"
                tsc = 0

            Case "divertNoTextBox1"
                tsc = 1

            Case "divertNoTextBox2"
                tsc = 2

            Case "divertNoTextBox3"
                tsc = 3

            Case "divertNoTextBox4"
                tsc = 4

            Case "divertNoTextBox5"
                tsc = 5

            Case "divertNoTextBox6"
                tsc = 6

            Case "divertNoTextBox7"
                tsc = 7

            Case "divertNoTextBox8"
                tsc = 8

            Case "divertNoTextBox9"
                tsc = 9

        End Select


    End Sub

    ''' <summary>
    ''' The second divert-number boxes follow the identical pattern, with each box name ending in
    ''' its row digit.
    ''' </summary>
    Private Sub divert2NoTextBox_KeyPress(ByVal sender As Object,
        ByVal e As System.EventArgs) Handles divert2NoTextBox9.KeyPress,
        divert2NoTextBox8.KeyPress, divert2NoTextBox7.KeyPress,
        divert2NoTextBox6.KeyPress, divert2NoTextBox5.KeyPress,
        divert2NoTextBox4.KeyPress, divert2NoTextBox3.KeyPress,
        divert2NoTextBox2.KeyPress, divert2NoTextBox1.KeyPress,
        divert2NoTextBox0.KeyPress

        If fVXSerial.OnlineStatus = False And fVXSerial.ServerOnlineStatus = False Then
            Exit Sub
        End If

        Dim tsc As Integer

        Select Case CType(sender, TextBox).Name

            Case "divert2NoTextBox0"
                tsc = 0

            Case "divert2NoTextBox1"
                tsc = 1

            Case "divert2NoTextBox2"
                tsc = 2

            Case "divert2NoTextBox3"
                tsc = 3

            Case "divert2NoTextBox4"
                tsc = 4

            Case "divert2NoTextBox5"
                tsc = 5

            Case "divert2NoTextBox6"
                tsc = 6

            Case "divert2NoTextBox7"
                tsc = 7

            Case "divert2NoTextBox8"
                tsc = 8

            Case "divert2NoTextBox9"
                tsc = 9

        End Select

    End Sub

    ''' <summary>
    ''' The third divert-number boxes use the same online check and row mapping.
    ''' </summary>
    Private Sub divert3NoTextBox_KeyPress(ByVal sender As Object,
    ByVal e As System.EventArgs) Handles divert3NoTextBox9.KeyPress,
    divert3NoTextBox8.KeyPress, divert3NoTextBox7.KeyPress, divert3NoTextBox6.KeyPress,
    divert3NoTextBox5.KeyPress, divert3NoTextBox4.KeyPress, divert3NoTextBox3.KeyPress,
    divert3NoTextBox2.KeyPress, divert3NoTextBox1.KeyPress, divert3NoTextBox0.KeyPress

        If fVXSerial.OnlineStatus = False And fVXSerial.ServerOnlineStatus = False Then
            Exit Sub
        End If

        Dim tsc As Integer

        Select Case CType(sender, TextBox).Name

            Case "divert3NoTextBox0"
                tsc = 0

            Case "divert3NoTextBox1"
                tsc = 1

            Case "divert3NoTextBox2"
                tsc = 2

            Case "divert3NoTextBox3"
                tsc = 3

            Case "divert3NoTextBox4"
                tsc = 4

            Case "divert3NoTextBox5"
                tsc = 5

            Case "divert3NoTextBox6"
                tsc = 6

            Case "divert3NoTextBox7"
                tsc = 7

            Case "divert3NoTextBox8"
                tsc = 8

            Case "divert3NoTextBox9"
                tsc = 9

        End Select

    End Sub

    ''' <summary>
    ''' The apartment-number boxes use the same online check and row mapping.
    ''' </summary>
    Private Sub aptNoTextBox_KeyPress(ByVal sender As Object,
    ByVal e As System.EventArgs) Handles aptNoTextBox9.KeyPress, aptNoTextBox8.KeyPress,
    aptNoTextBox7.KeyPress, aptNoTextBox6.KeyPress, aptNoTextBox5.KeyPress,
    aptNoTextBox4.KeyPress, aptNoTextBox3.KeyPress, aptNoTextBox2.KeyPress,
    aptNoTextBox1.KeyPress, aptNoTextBox0.KeyPress

        If fVXSerial.OnlineStatus = False And fVXSerial.ServerOnlineStatus = False Then
            Exit Sub
        End If

        Dim tsc As Integer

        Select Case CType(sender, TextBox).Name

            Case "aptNoTextBox0"
                tsc = 0

            Case "aptNoTextBox1"
                tsc = 1

            Case "aptNoTextBox2"
                tsc = 2

            Case "aptNoTextBox3"
                tsc = 3

            Case "aptNoTextBox4"
                tsc = 4

            Case "aptNoTextBox5"
                tsc = 5

            Case "aptNoTextBox6"
                tsc = 6

            Case "aptNoTextBox7"
                tsc = 7

            Case "aptNoTextBox8"
                tsc = 8

            Case "aptNoTextBox9"
                tsc = 9

        End Select


    End Sub

    ''' <summary>
    ''' The name boxes follow the same rule. Like the other key handlers, this one takes EventArgs
    ''' rather than KeyPressEventArgs, so only the sender is used.
    ''' </summary>
    Private Sub nameTextBox_KeyPress(ByVal sender As Object,
    ByVal e As System.EventArgs) Handles nameTextBox0.KeyPress, nameTextBox1.KeyPress,
    nameTextBox2.KeyPress, nameTextBox3.KeyPress, nameTextBox4.KeyPress, nameTextBox5.KeyPress,
    nameTextBox6.KeyPress, nameTextBox7.KeyPress, nameTextBox8.KeyPress, nameTextBox9.KeyPress


        If fVXSerial.OnlineStatus = False And fVXSerial.ServerOnlineStatus = False Then
            Exit Sub
        End If

        Dim tsc As Integer

        Select Case CType(sender, TextBox).Name

            Case "nameTextBox0"
                tsc = 0

            Case "nameTextBox1"
                tsc = 1

            Case "nameTextBox2"
                tsc = 2

            Case "nameTextBox3"
                tsc = 3

            Case "nameTextBox4"
                tsc = 4

            Case "nameTextBox5"
                tsc = 5

            Case "nameTextBox6"
                tsc = 6

            Case "nameTextBox7"
                tsc = 7

            Case "nameTextBox8"
                tsc = 8

            Case "nameTextBox9"
                tsc = 9

        End Select

    End Sub


End Class
