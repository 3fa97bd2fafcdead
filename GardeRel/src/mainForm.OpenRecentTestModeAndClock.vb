' Opens a data file picked from the recent-files menu and pads the opened list out to a fixed line
' layout, switches to a separate test window, reads or sets the device clock, and finds a location
' record by name. The device clock can be reached over the local serial port or through the
' server; when both are online the serial path is taken. The serial path writes a framed packet
' straight to VXSerialPort. The server path adds a Base64 command to pendingRequests for other
' code to send. Option Compare Text makes every "=" string test below case-insensitive, including
' the DeviceType checks and the "P" reply check.
Option Compare Text

#Region "Imports"

Imports System
Imports System.IO.Ports
Imports System.Threading
Imports System.Text
Imports System.Math
Imports System.Convert
Imports System.Drawing.Bitmap
Imports System.Drawing.Printing
Imports System.Drawing.Point
Imports System.ComponentModel.ComponentResourceManager
Imports System.Drawing
Imports System.Threading.Thread
Imports System.Drawing.Drawing2D
Imports System.Resources
Imports Microsoft.VisualBasic.CallType
Imports Microsoft.VisualBasic.ApplicationServices
Imports Newtonsoft.Json

#End Region

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form






#Region "Open"

    'Open Recent
    '*************************************************************************
    '*************************************************************************
    '*************************************************************************

    Private Sub mnuOR5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOR5.Click

        ' The menu item's caption is passed straight through as the full path of the file to open.
        OpenRecent(mnuOR5.Text)
    End Sub

    'Open Recent
    '*************************************************************************
    '*************************************************************************
    '*************************************************************************

    Private Sub OpenRecent(ByVal SentRecentFile As String)
        Dim i As Integer
        Dim TString As String
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        Dim n As Integer
        Dim o As Integer
        Dim p As Integer
        Dim q As Integer
        Dim r As Integer
        Dim s As Integer
        Dim t As Integer
        Dim u As Integer
        Dim v As Integer
        Dim w As Integer
        Dim OpenOK As Boolean
        Dim EnteredOK As Boolean

        Dim TempFileName As String
        ' Keeps the current name so it can be put back when the open fails, because OpenDatFile
        ' reads the path from DataFileName rather than taking it as an argument.
        TempFileName = fVXDatFiles.DataFileName
        fVXDatFiles.DataFileName = SentRecentFile

        OpenOK = fVXDatFiles.OpenDatFile()

        If OpenOK = True Then
            fVXSerial.InfoStatus = fVXDatFiles.DataFileName & " " & RM.GetString("OpenOK", culture)
            ' The recent list and the window title change only after a successful open.
            UpdateRecentList(fVXDatFiles.DataFileName)
            If Trim(fVXDatFiles.DataFileName) = "" Then
                Me.Text = RM.GetString("FenmenexGSMIntercom", culture)
            Else
                Me.Text = RM.GetString("FenmenexGSMIntercom", culture) & "  (" & fVXDatFiles.DataFileName & ")"
            End If
        Else
            fVXSerial.InfoStatus = RM.GetString("NoOpen", culture)
            fVXDatFiles.DataFileName = TempFileName
        End If

        For i = 14 To 23
            TString = fVXDatFiles(i)
            If Trim(Mid(TString, 9, 7)) = "" Then
                Mid(TString, 9, 7) = "1111111"
                fVXDatFiles.UpdateListLine(TString, i)
            End If
        Next

        For i = 50 To 100
            If fVXDatFiles(i).Length < 165 Then
                TString = fVXDatFiles(i) & Space(300)
                fVXDatFiles.UpdateListLine(TString, i)
            End If
        Next


        Try

            j = fVXDatFiles.GetListCount
            ' A list under 3800 lines is extended with the full template up to 5600 lines. A list
            ' of 3800 to 7998 lines only gets blank lines up to 8000. A list of 8000 or more is
            ' left as it is. A file built by the first branch has 5600 lines, so its next open
            ' takes the second branch and gains 2400 blank lines.
            If j < 3800 Then

                Me.Cursor = Cursors.WaitCursor

                ' When the list is empty this adds 4000 blank lines. Each later loop's counter
                ' names the line index its append lands on, which holds only because the list is
                ' exactly 4000 lines long after this loop.
                For i = fVXDatFiles.GetListCount To 3999
                    fVXDatFiles.AddToListFordatFile(Space(98))
                Next

                For i = 4000 To 4009
                    fVXDatFiles.AddToListFordatFile(i - 4000 & Space(97))
                Next

                For i = 4010 To 4099
                    fVXDatFiles.AddToListFordatFile(i - 4000 & Space(96))
                Next

                For i = 4100 To 4399
                    fVXDatFiles.AddToListFordatFile(i - 4000 & Space(95))
                Next

                For i = 4400 To 4899
                    fVXDatFiles.AddToListFordatFile(Space(98))
                Next

                For i = 4900 To 4909
                    fVXDatFiles.AddToListFordatFile(i - 4900 & Space(97))
                Next

                For i = 4910 To 4931
                    fVXDatFiles.AddToListFordatFile(i - 4900 & Space(96))
                Next

                For i = 4932 To 4999
                    fVXDatFiles.AddToListFordatFile(Space(98))
                Next

                fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
                fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
                fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
                fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
                fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
                fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
                fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
                fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
                fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
                fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))

                For i = 5010 To 5099
                    fVXDatFiles.AddToListFordatFile(Space(98))
                Next

                fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
                fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
                fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
                fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
                fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
                fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
                fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
                fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
                fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
                fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))


                For i = 5110 To 5199
                    fVXDatFiles.AddToListFordatFile(Space(98))
                Next


                fVXDatFiles.AddToListFordatFile("11111111111111111111111111111111111111111111111111111111111111111111111111111111" & Space(18))
                fVXDatFiles.AddToListFordatFile("11111111111111111111111111111111111111111111111111111111111111111111111111111111" & Space(18))
                fVXDatFiles.AddToListFordatFile("11111111111111111111111111111111111111111111111111111111111111111111111111111111" & Space(18))
                fVXDatFiles.AddToListFordatFile("11111111111111111111111111111111111111111111111111111111111111111111111111111111" & Space(18))
                fVXDatFiles.AddToListFordatFile("11111111111111111111111111111111111111111111111111111111111111111111111111111111" & Space(18))
                fVXDatFiles.AddToListFordatFile("11111111111111111111111111111111111111111111111111111111111111111111111111111111" & Space(18))
                fVXDatFiles.AddToListFordatFile("11111111111111111111111111111111111111111111111111111111111111111111111111111111" & Space(18))
                fVXDatFiles.AddToListFordatFile("11111111111111111111111111111111111111111111111111111111111111111111111111111111" & Space(18))
                fVXDatFiles.AddToListFordatFile("11111111111111111111111111111111111111111111111111111111111111111111111111111111" & Space(18))
                fVXDatFiles.AddToListFordatFile("11111111111111111111111111111111111111111111111111111111111111111111111111111111" & Space(18))

                For i = 5210 To 5599
                    fVXDatFiles.AddToListFordatFile(Space(98))
                Next

                ' The extended list is handed to CreateFile only after every template line has
                ' been appended.
                EnteredOK = fVXDatFiles.CreateFile
                Me.Cursor = Cursors.Default

            ElseIf j < 7999 Then

                For i = fVXDatFiles.GetListCount To 7999
                    fVXDatFiles.AddToListFordatFile(Space(98))
                Next
                EnteredOK = fVXDatFiles.CreateFile
            End If

        Catch ex As Exception
            ' An exception stops the padding part-way; the cursor is reset here because the reset
            ' on the normal path is skipped.
            Me.Cursor = Cursors.Default
        End Try

        If OpenOK = True Then
            CheckIndex()
            updateView()

            ' The save flag is cleared after the padding and the view refresh, so the file counts
            ' as unchanged right after opening.
            fVXDatFiles.FlagSaveRequired = False
        End If

    End Sub
#End Region

#Region " Test Mode"


    Private Sub TestModeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestModeToolStripMenuItem.Click
        ' The main form is only hidden, not closed, so its state stays in memory while the test
        ' window is shown.
        InTest = True
        frmTest = New Testfrm
        frmTest.Show()
        Me.Hide()
    End Sub


#End Region


#Region "System"

#Region "Time"

    Private Sub BuCheckTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuCheckTime.Click
        ' At least one of serial or server must be online, otherwise the user is told to go
        ' online.
        If (fVXSerial.OnlineStatus = False) And (fVXSerial.ServerOnlineStatus = False) Then
            MessageBox.Show(RM.GetString("GoOnline", culture))
            Exit Sub
        End If

        If fVXSerial.OnlineStatus = True Then
            DisableButtons()
            ' The wait flag and updateTimer are set before anything is sent; the method then
            ' returns without waiting for the reply.
            DataReceivedWait = True
            updateTimer.Enabled = True

            Try
                ' Any waiting input and the serial timeout are cleared so the reply is not mixed
                ' with stale bytes; errors here are ignored and the send still goes ahead.
                VXSerialPort.DiscardInBuffer()
                fVXSerial.ClearSerialRec()
                fVXSerial.SerialTimeout = 0
            Catch ex As Exception

            End Try
            Send20BytesWithHeader("T", " ")
            ' Records the command letter and the retry flag that go with the "T" request just
            ' sent.
            CharacterToSendAgain = "T"
            UpdateMainScreenTryAgain = True
            Exit Sub
        End If

        If fVXSerial.ServerOnlineStatus = True Then
            Dim DataToSend(-1) As Byte
            Dim Command64 As String

            ' The server command uses lower-case "t" with an empty payload, unlike the upper-case
            ' "T" sent over serial.
            Command64 = ConvertToBase64("t"c, "0000", 1, 0, DataToSend, False)
            pendingRequests.Add(Command64)
            updateprogressbar()
        End If

    End Sub

    Private Sub BuSetTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuSetTime.Click
        Dim TempString As String

        If (fVXSerial.OnlineStatus = False) And (fVXSerial.ServerOnlineStatus = False) Then
            MessageBox.Show(RM.GetString("GoOnline", culture))
            Exit Sub
        End If

        DisableButtons()

        ' Date and time are read in two separate calls. The "/" in the format is the culture's
        ' date separator, so a culture using "." gives yy.MM.dd; positions 3 and 6 are then
        ' overwritten with "/" so the device always gets yy/MM/dd,HH:mm, which is 14 characters.
        TempString = Microsoft.VisualBasic.Strings.Format(Date.Today, "yy/MM/dd")
        TempString = TempString & ","
        TempString = TempString & Microsoft.VisualBasic.Strings.Format(Date.Now, "HH:mm")

        If TempString.Length <> 0 Then
            Mid(TempString, 3, 1) = "/"
            Mid(TempString, 6, 1) = "/"
            SetTimeNow(TempString)
            ' The confirmation is shown only when SetTimeNow has set PReceived; a failed attempt
            ' shows nothing.
            If fVXSerial.PReceived = True Then MsgBox(RM.GetString("TimeSet", culture), MsgBoxStyle.SystemModal)
        End If

        ' Buttons are re-enabled here because SetTimeNow blocks until it finishes, unlike the
        ' check-time handler, which returns at once.
        EnableButtons()

    End Sub

    ''' <summary>
    ''' TempString is passed ByRef and is overwritten while waiting for the reply, so the caller's
    ''' string is changed.
    ''' </summary>
    Private Sub SetTimeNow(ByRef TempString As String)
        Dim DataToSend(19) As Byte
        Dim Counter As Integer
        Dim ReceivedOK As Boolean
        Dim TempVar As Integer
        Dim ObReceivedSerialdatagram As Byte


        'On Local Control
        If fVXSerial.OnlineStatus = True Then
            ' The packet is sent at most 3 times, with a 1-second sleep after each send and no
            ' message pumping, so the UI is blocked for up to 3 seconds.
            TempVar = 3

            ' The receive mode set here is put back with "ResetReceive" before leaving, so the two
            ' calls must stay paired.
            SetSerialPort("LocalReceive")
            DataToSend(0) = 100 ' Asc(&H64)

            For Counter = 1 To TempString.Length
                ' Frame layout: byte 0 is 100, bytes 1 to 14 are the 14 characters, byte 15 is 34
                ' (a double quote), bytes 16 to 18 are 254, and byte 19 is the checksum. The
                ' string must be at most 17 characters to fit the terminator before byte 19.
                DataToSend(Counter) = CByte(AscW(Mid(TempString, Counter, 1)))
            Next

            DataToSend(TempString.Length + 1) = 34

            For Counter = TempString.Length + 2 To 18
                DataToSend(Counter) = 254 ' Asc(&HFE)
            Next

            ' The checksum is computed while byte 19 is still 0, then stored in byte 19.
            ObReceivedSerialdatagram = fVXSerial.CalcChecksum(DataToSend)
            DataToSend(19) = ObReceivedSerialdatagram

            fVXSerial.PReceived = False
            TempString = ""
            Do While ((TempVar > 0) And (TempString <> "P"))

                ReceivedOK = fVXSerial.SendString(DataToSend)
                TempVar = TempVar - 1
                Sleep(1000)

                ' Only one byte is read per attempt; if it is not "P" the packet is sent again.
                ' Option Compare Text also accepts "p".
                If VXSerialPort.BytesToRead > 0 Then
                    TempString = ChrW(VXSerialPort.ReadByte)
                    If TempString = "P" Then
                        fVXSerial.PReceived = True
                    End If
                End If
            Loop

            VXSerialPort.DiscardInBuffer()
            SetSerialPort("ResetReceive")
            Exit Sub
        End If

        If fVXSerial.ServerOnlineStatus = True Then
            ' The server packet is "T", then the characters, then a double quote, with no header,
            ' fill bytes or checksum. For the 14-character string that is 16 bytes, which encodes
            ' to 24 Base64 characters.
            Dim DataList As New List(Of Byte)
            Dim TempString2 As String
            Dim i As Integer
            Dim DataArray() As Byte
            Dim CommandString64 As String
            Dim Counter2 As Integer


            DataList.Add(84) ' &H54 'T



            TempString2 = TempString & Chr(34)

            For Counter = 1 To TempString2.Length
                DataList.Add(CByte(AscW(Mid(TempString2, Counter, 1))))
            Next


            ReDim DataArray(DataList.Count - 1)
            For Counter2 = 0 To DataArray.Length - 1
                DataArray(Counter2) = DataList(Counter2)
            Next


            CommandString64 = Convert.ToBase64String(DataArray)
            pendingRequests.Add(CommandString64)
            updateprogressbar()
            updateView()

            fVXSerial.PReceived = False
            ' Waits up to 20 seconds, pumping messages each second, for pendingRequests to drain.
            i = 20

            Do While ((i > 0) And (pendingRequests.Count > 0))
                i = i - 1
                Application.DoEvents()
                Sleep(1000)
            Loop

            ' Success means the whole queue is empty, not that a reply to this particular command
            ' was seen.
            If pendingRequests.Count = 0 Then fVXSerial.PReceived = True


            Exit Sub
        End If


    End Sub

#End Region

#Region "Location"
    Private Sub BuFindProxName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuFindProxName.Click
        Dim strsource As String
        Dim Strload As String
        Dim LocInList As String
        Dim FoundIt As Boolean
        Dim ProxNumber As String
        Dim ProxName1 As String

        Dim StartIndex As Integer
        Dim RecordCount As Integer


        Dim LcProxName As String
        Dim LcFoundnames As String
        Dim Counter As Integer

        ProxNumber = 0
        ProxName1 = ""
        FoundIt = False

        ' The list and view are refreshed before searching, and any old result label is cleared.
        updatedatList()
        updateView()
        LaProxFound.Text = ""

        If Trim(TBProxFindName.Text) = "" Then Exit Sub

        StartIndex = 1550

        If (fVXSerial.DeviceType = "VX5") Or (fVXSerial.DeviceType = "VXC") Or (fVXSerial.DeviceType = "VXG") Or (fVXSerial.DeviceType = "VXI" Or (fVXSerial.DeviceType = "VXJ" Or (fVXSerial.DeviceType = "VXN" Or (fVXSerial.DeviceType = "VXO")))) Then
            RecordCount = 1999
        Else
            RecordCount = 999
        End If

        'First look for the exact name
        For Counter = 0 To RecordCount
            Try
                ' Record columns: 1 to 4 number, 5 to 12 location, 13 to 20 load, 21 to 36 name.
                ' The number shown is read from the record text, not from Counter.
                strsource = fVXDatFiles(Counter + StartIndex)
                ' A row that is missing or too short raises an error that the empty Catch
                ' swallows, and the row is skipped.
                ProxNumber = Mid(strsource, 1, 4)
                LocInList = Trim(Mid(strsource, 5, 8))
                Strload = Trim(Mid(strsource, 13, 8))
                ProxName1 = Trim(Mid(strsource, 21, 16))
                If ProxName1.Length >= TBProxFindName.Text.Length Then
                    ' The first pass compares the search text with the end of the name. For the
                    ' name "FRONT GATE" (10 characters) and the search "gate" (4), Mid starts at
                    ' 10 - 4 + 1 = 7, giving "gate", which matches. The first match in list order
                    ' wins.
                    If Trim(LCase(TBProxFindName.Text)) = Trim(Mid(LCase(ProxName1), (ProxName1.Length - TBProxFindName.Text.Length + 1), ProxName1.Length + 1)) Then
                        FoundIt = True
                        GoTo 1000
                    End If
                End If
            Catch ex As Exception

            End Try
        Next


1000:   If FoundIt = True Then
            LaProxFound.Text = RM.GetString("Location", culture) & " " & ProxNumber & "  " & ProxName1
            Try
                ' A non-numeric record number makes CInt throw, so the label is shown but the
                ' scrollbar does not move. The position is capped at 1990 or 990; for example,
                ' record 1995 on a 2000-record device scrolls to 1990.
                If (CInt(ProxNumber) >= 0) And (CInt(ProxNumber) <= RecordCount) Then
                    VScrollBarProx.Value = CInt(ProxNumber)
                    If (fVXSerial.DeviceType = "VX5") Or (fVXSerial.DeviceType = "VXC") Or (fVXSerial.DeviceType = "VXG") Or (fVXSerial.DeviceType = "VXI" Or (fVXSerial.DeviceType = "VXJ" Or (fVXSerial.DeviceType = "VXN" Or (fVXSerial.DeviceType = "VXO")))) Then
                        If VScrollBarProx.Value > 1990 Then VScrollBarProx.Value = 1990
                    Else
                        If VScrollBarProx.Value > 990 Then VScrollBarProx.Value = 990
                    End If
                End If
            Catch ex As Exception
            End Try
        Else
            'test for partial match
            For Counter = 0 To RecordCount
                Try
                    strsource = fVXDatFiles(Counter + StartIndex)
                    ProxNumber = Mid(strsource, 1, 4)
                    LocInList = Trim(Mid(strsource, 5, 8))
                    Strload = Trim(Mid(strsource, 13, 8))
                    ProxName1 = Trim(Mid(strsource, 21, 16))
                    LcProxName = LCase(ProxName1)
                    ' The second pass runs only when the first found nothing. It takes the first
                    ' name that contains the search text anywhere, ignoring case.
                    LcFoundnames = LcProxName.IndexOf(LCase(TBProxFindName.Text))
                    If LcFoundnames > -1 Then
                        FoundIt = True
                        LaProxFound.Text = RM.GetString("Location", culture) & " " & ProxNumber & "  " & ProxName1
                        Try
                            If (CInt(ProxNumber) >= 0) And (CInt(ProxNumber) <= RecordCount) Then
                                VScrollBarProx.Value = CInt(ProxNumber)
                                If (fVXSerial.DeviceType = "VX5") Or (fVXSerial.DeviceType = "VXC") Or (fVXSerial.DeviceType = "VXG") Or (fVXSerial.DeviceType = "VXI" Or (fVXSerial.DeviceType = "VXJ" Or (fVXSerial.DeviceType = "VXN" Or (fVXSerial.DeviceType = "VXO")))) Then
                                    If VScrollBarProx.Value > 1990 Then VScrollBarProx.Value = 1990
                                Else
                                    If VScrollBarProx.Value > 990 Then VScrollBarProx.Value = 990
                                End If
                            End If
                        Catch ex As Exception
                        End Try
                        GoTo 1010
                    End If
                Catch ex As Exception
                End Try
            Next
        End If
1010:   updateView()
        ' The label is replaced with "not found" only when neither pass matched.
        If FoundIt = False Then
            LaProxFound.Text = RM.GetString("NotFound", culture)
        End If
    End Sub
#End Region

#End Region

End Class
