' Handles the main form's per-row upload buttons, fob registration fields, batch fob reading,
' holiday calendar, language choice and a few menu commands. Most handlers first call
' updatedatList and then updateView, so edits on the page reach the data array and the page is
' redrawn before anything is saved or sent. Upload handlers then save the open data file, check
' the connection, turn the clicked button into a record index (scroll bar value plus the button's
' row), hand that record to a Server_Upload method and refresh the progress bar. Option Compare
' Text makes the string comparisons here case-insensitive, including the Select Case on control
' names and the DeviceType checks.
Option Compare Text
Imports HIDLibrary
Imports System.Threading
Imports System.Threading.Timer
Imports System.IO.Ports
Imports System.Windows.Forms.AxHost
Imports System.Security.Cryptography.RSACryptoServiceProvider
Imports System.Text
Imports System.IO
Imports Newtonsoft.Json

Imports System.Security.AccessControl
Partial Public Class mainForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Uploads one record of the first list to the server. The order matters: page edits are stored
    ''' and, when a data file is open, saved even if the server is offline, and only then is the
    ''' connection checked. Answering No to the unsaved-changes prompt stops before anything is
    ''' sent.
    ''' </summary>
    Private Sub BuUpdateDTO0_Click(sender As Object, e As EventArgs) Handles BuUpdateDTO0.Click, BuUpdateDTO1.Click, BuUpdateDTO2.Click, BuUpdateDTO3.Click, BuUpdateDTO4.Click, BuUpdateDTO5.Click, BuUpdateDTO6.Click, BuUpdateDTO7.Click, BuUpdateDTO8.Click, BuUpdateDTO9.Click

        Dim IA As Integer

        updatedatList()
        updateView()

        If fVXDatFiles.DataFileName <> "" Then SaveProcess()

        ' Only the server connection counts here, so a serial-only connection still gets the
        ' GoOnline message.
        If fVXSerial.ServerOnlineStatus = False Then
            MsgBox(RM.GetString("GoOnline", culture))
            Exit Sub
        End If

        ' Maps the clicked button to its row on the page; a sender whose name is not listed leaves
        ' IA at 0, the first row.
        Select Case CType(sender, Button).Name
            Case "BuUpdateDTO0"
                IA = 0
            Case "BuUpdateDTO1"
                IA = 1
            Case "BuUpdateDTO2"
                IA = 2
            Case "BuUpdateDTO3"
                IA = 3
            Case "BuUpdateDTO4"
                IA = 4
            Case "BuUpdateDTO5"
                IA = 5
            Case "BuUpdateDTO6"
                IA = 6
            Case "BuUpdateDTO7"
                IA = 7
            Case "BuUpdateDTO8"
                IA = 8
            Case "BuUpdateDTO9"
                IA = 9
        End Select

        ' The row is offset by the first record shown: with the scroll bar at 30, BuUpdateDTO4
        ' selects record 34.
        Dim itemIndex As Integer = CInt(dialToOpenVScrollBar.Value + IA)

        ' Shown when the data file still reports unsaved changes after the save above; No cancels
        ' the upload.
        If fVXDatFiles.FlagSaveRequired Then
            Dim result = MessageBox.Show(RM.GetString("UploadWarning", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.No Then
                Exit Sub
            End If
        End If

        Server_UploadDTOSingle(itemIndex)
        updateprogressbar()

    End Sub

    ''' <summary>
    ''' Same steps as the first-list handler, but for the second list: rows come from
    ''' dialToOpen2VScrollBar and the record goes to Server_UploadDTO2Single.
    ''' </summary>
    Private Sub BuUpdateDTO20_Click(sender As Object, e As EventArgs) Handles BuUpdateDTO20.Click, BuUpdateDTO21.Click, BuUpdateDTO22.Click, BuUpdateDTO23.Click, BuUpdateDTO24.Click, BuUpdateDTO25.Click, BuUpdateDTO26.Click, BuUpdateDTO27.Click, BuUpdateDTO28.Click, BuUpdateDTO29.Click

        Dim IA As Integer

        updatedatList()
        updateView()

        If fVXDatFiles.DataFileName <> "" Then SaveProcess()

        If fVXSerial.ServerOnlineStatus = False Then
            MsgBox(RM.GetString("GoOnline", culture))
            Exit Sub
        End If

        Select Case CType(sender, Button).Name
            Case "BuUpdateDTO20"
                IA = 0
            Case "BuUpdateDTO21"
                IA = 1
            Case "BuUpdateDTO22"
                IA = 2
            Case "BuUpdateDTO23"
                IA = 3
            Case "BuUpdateDTO24"
                IA = 4
            Case "BuUpdateDTO25"
                IA = 5
            Case "BuUpdateDTO26"
                IA = 6
            Case "BuUpdateDTO27"
                IA = 7
            Case "BuUpdateDTO28"
                IA = 8
            Case "BuUpdateDTO29"
                IA = 9
        End Select

        ' With the scroll bar at 10, BuUpdateDTO27 gives record 17.
        Dim itemIndex As Integer = CInt(dialToOpen2VScrollBar.Value + IA)

        If fVXDatFiles.FlagSaveRequired Then
            Dim result = MessageBox.Show(RM.GetString("UploadWarning", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.No Then
                Exit Sub
            End If
        End If

        Server_UploadDTO2Single(itemIndex)
        updateprogressbar()

    End Sub

    ''' <summary>
    ''' Same steps again for the third list, using dialToOpen3VScrollBar and
    ''' Server_UploadDTO3Single.
    ''' </summary>
    Private Sub BuUpdateDTO30_Click(sender As Object, e As EventArgs) Handles BuUpdateDTO30.Click, BuUpdateDTO31.Click, BuUpdateDTO32.Click, BuUpdateDTO33.Click, BuUpdateDTO34.Click, BuUpdateDTO35.Click, BuUpdateDTO36.Click, BuUpdateDTO37.Click, BuUpdateDTO38.Click, BuUpdateDTO39.Click

        Dim IA As Integer

        updatedatList()
        updateView()

        If fVXDatFiles.DataFileName <> "" Then SaveProcess()

        If fVXSerial.ServerOnlineStatus = False Then
            MsgBox(RM.GetString("GoOnline", culture))
            Exit Sub
        End If

        Select Case CType(sender, Button).Name
            Case "BuUpdateDTO30"
                IA = 0
            Case "BuUpdateDTO31"
                IA = 1
            Case "BuUpdateDTO32"
                IA = 2
            Case "BuUpdateDTO33"
                IA = 3
            Case "BuUpdateDTO34"
                IA = 4
            Case "BuUpdateDTO35"
                IA = 5
            Case "BuUpdateDTO36"
                IA = 6
            Case "BuUpdateDTO37"
                IA = 7
            Case "BuUpdateDTO38"
                IA = 8
            Case "BuUpdateDTO39"
                IA = 9
        End Select

        Dim itemIndex As Integer = CInt(dialToOpen3VScrollBar.Value + IA)

        If fVXDatFiles.FlagSaveRequired Then
            Dim result = MessageBox.Show(RM.GetString("UploadWarning", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.No Then
                Exit Sub
            End If
        End If

        Server_UploadDTO3Single(itemIndex)
        updateprogressbar()

    End Sub

    ''' <summary>
    ''' Same upload steps for the temporary list, which has five rows, so only offsets 0 to 4 exist
    ''' and VScrollBarTempDTO gives the first record shown.
    ''' </summary>
    Private Sub BuUpdateTempDTO0_Click(sender As Object, e As EventArgs) Handles BuUpdateTempDTO0.Click, BuUpdateTempDTO1.Click, BuUpdateTempDTO2.Click, BuUpdateTempDTO3.Click, BuUpdateTempDTO4.Click

        Dim IA As Integer

        updatedatList()
        updateView()

        If fVXDatFiles.DataFileName <> "" Then SaveProcess()

        If fVXSerial.ServerOnlineStatus = False Then
            MsgBox(RM.GetString("GoOnline", culture))
            Exit Sub
        End If

        Select Case CType(sender, Button).Name
            Case "BuUpdateTempDTO0"
                IA = 0
            Case "BuUpdateTempDTO1"
                IA = 1
            Case "BuUpdateTempDTO2"
                IA = 2
            Case "BuUpdateTempDTO3"
                IA = 3
            Case "BuUpdateTempDTO4"
                IA = 4
        End Select

        Dim itemIndex As Integer = CInt(VScrollBarTempDTO.Value + IA)

        If fVXDatFiles.FlagSaveRequired Then
            Dim result = MessageBox.Show(RM.GetString("UploadWarning", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.No Then
                Exit Sub
            End If
        End If

        Server_UploadTempDTOSingle(itemIndex)
        updateprogressbar()

    End Sub


    ''' <summary>
    ''' Same five-row upload for the temporary codes, using VScrollBarTempCode and
    ''' Server_UploadTempCodeSingle.
    ''' </summary>
    Private Sub BuUpdateTempCode0_Click(sender As Object, e As EventArgs) Handles BuUpdateTempCode0.Click, BuUpdateTempCode1.Click, BuUpdateTempCode2.Click, BuUpdateTempCode3.Click, BuUpdateTempCode4.Click

        Dim IA As Integer

        updatedatList()
        updateView()

        If fVXDatFiles.DataFileName <> "" Then SaveProcess()

        If fVXSerial.ServerOnlineStatus = False Then
            MsgBox(RM.GetString("GoOnline", culture))
            Exit Sub
        End If

        Select Case CType(sender, Button).Name
            Case "BuUpdateTempCode0"
                IA = 0
            Case "BuUpdateTempCode1"
                IA = 1
            Case "BuUpdateTempCode2"
                IA = 2
            Case "BuUpdateTempCode3"
                IA = 3
            Case "BuUpdateTempCode4"
                IA = 4
        End Select

        Dim itemIndex As Integer = CInt(VScrollBarTempCode.Value + IA)

        If fVXDatFiles.FlagSaveRequired Then
            Dim result = MessageBox.Show(RM.GetString("UploadWarning", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.No Then
                Exit Sub
            End If
        End If

        Server_UploadTempCodeSingle(itemIndex)
        updateprogressbar()

    End Sub

    ''' <summary>
    ''' Accepts either connection, but only a server connection adds a request here: an 'n' command
    ''' with the fields "0000", 1 and 0 and no argument bytes, encoded by ConvertToBase64 and
    ''' appended to pendingRequests. In both cases the form then waits for a reply: DataReceivedWait
    ''' is raised, updateTimer is started and the buttons are disabled.
    ''' </summary>
    Private Sub BuSPN_Click(sender As Object, e As EventArgs) Handles BuSPN.Click

        If fVXSerial.OnlineStatus = False And fVXSerial.ServerOnlineStatus = False Then
            MessageBox.Show(RM.GetString("GoOnline", culture))
            Exit Sub
        End If

        If fVXSerial.ServerOnlineStatus Then

            ' An upper bound of -1 gives an empty byte array, so the request carries no argument
            ' bytes.
            Dim args(-1) As Byte

            Dim result As String = ConvertToBase64("n"c, "0000", 1, 0, args, False)

            pendingRequests.Add(result)
            updateprogressbar()
        End If

        DataReceivedWait = True
        updateTimer.Enabled = True
        DisableButtons()

    End Sub
    ''' <summary>
    ''' Switches the interface to Italian: the menu ticks are made exclusive, "IT" is written to the
    ''' first line of the settings and the settings file is rewritten.
    ''' </summary>
    Private Sub ItalianoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItalianoToolStripMenuItem.Click
        Dim result As Boolean = False


        ItalianoToolStripMenuItem.Checked = True
        NetherlandsToolStripMenuItem.Checked = False
        FrenchToolStripMenuItem.Checked = False
        EnglishToolStripMenuItem.Checked = False

        ' Any failure while storing the setting is swallowed, so the culture and view still change
        ' for this session even if the choice could not be saved.
        Try
            fVXSettings.UpdateListLine("IT", 0)
            result = fVXSettings.CreateFile()


        Catch ex As Exception
        End Try

        adjustCulture()
        ChangeView()

    End Sub

    ''' <summary>
    ''' Puts the ten fob rows into site/user code editing: the card number boxes are locked and the
    ''' upper and lower code boxes opened. The early exit covers CheckedChanged arriving before the
    ''' first ProxCardNo entry has been assigned, when there are no boxes to switch yet.
    ''' </summary>
    Private Sub RBEditBySiteUserCode_CheckedChanged(sender As Object, e As EventArgs) Handles RBEditBySiteUserCode.CheckedChanged
        If ProxCardNo(0) Is Nothing Then Exit Sub

        If RBEditBySiteUserCode.Checked Then
            For IB = 0 To 9
                ProxCardNo(IB).Enabled = False
                ProxCodeU(IB).Enabled = True
                ProxCodeL(IB).Enabled = True
            Next
        End If

    End Sub

    ''' <summary>
    ''' The reverse mode for rows 0 to 9: card numbers become editable and both code boxes are
    ''' locked.
    ''' </summary>
    Private Sub RBEditByCardNo_CheckedChanged(sender As Object, e As EventArgs) Handles RBEditByCardNo.CheckedChanged
        If RBEditByCardNo.Checked Then
            For IB = 0 To 9
                ProxCardNo(IB).Enabled = True
                ProxCodeU(IB).Enabled = False
                ProxCodeL(IB).Enabled = False
            Next
        End If
    End Sub

    Private Sub LaCardNo0_LostFocus(sender As Object, e As EventArgs) Handles LaCardNo0.LostFocus, LaCardNo1.LostFocus, LaCardNo2.LostFocus, LaCardNo3.LostFocus, LaCardNo4.LostFocus, LaCardNo5.LostFocus, LaCardNo6.LostFocus, LaCardNo7.LostFocus, LaCardNo8.LostFocus, LaCardNo9.LostFocus
        'update the raw .dat file array from the page text.
        Me.Cursor = Cursors.WaitCursor
        updatedatList()

        updateView()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Lets only digits and backspace into the card number boxes: ASCII 8 passes, codes below 48
    ''' ('0') or above 57 ('9') are marked handled so the key is dropped. For example, 'A' (65) is
    ''' dropped while '7' (55) goes through.
    ''' </summary>
    Private Sub LaCardNo0_KeyPress(sender As Object, e As KeyPressEventArgs) Handles LaCardNo0.KeyPress, LaCardNo1.KeyPress, LaCardNo2.KeyPress, LaCardNo3.KeyPress, LaCardNo4.KeyPress, LaCardNo5.KeyPress, LaCardNo6.KeyPress, LaCardNo7.KeyPress, LaCardNo8.KeyPress, LaCardNo9.KeyPress

        If Not Asc(e.KeyChar) = 8 Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If

    End Sub

    Private Sub OpenIDCheck0_CheckedChanged(sender As Object, e As EventArgs) Handles OpenIDCheck0.CheckedChanged, OpenIDCheck1.CheckedChanged, OpenIDCheck2.CheckedChanged, OpenIDCheck3.CheckedChanged, OpenIDCheck4.CheckedChanged, OpenIDCheck5.CheckedChanged, OpenIDCheck6.CheckedChanged, OpenIDCheck7.CheckedChanged, OpenIDCheck8.CheckedChanged, OpenIDCheck9.CheckedChanged
        If fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VKM" Then


        End If
    End Sub

    ''' <summary>
    ''' Reads fobs one after another into consecutive records, starting at the record in
    ''' NUDBatchFob, until that value reaches the scroll bar maximum or Stop is pressed. Start and
    ''' the number box are locked for the run, and the eleven ProxFobRead buttons (0 to 10) are
    ''' disabled until the loop ends.
    ''' </summary>
    Private Sub BuBatchStart_Click(sender As Object, e As EventArgs) Handles BuBatchStart.Click
        Dim fb As Integer
        Dim tFob As Integer

        ProxBatch_CancelJobs = False

        ' Nothing to do when the start record is already the last one.
        If NUDBatchFob.Value = VScrollBarProx.Maximum Then Exit Sub

        BuBatchStop.Enabled = True
        NUDBatchFob.Enabled = False
        BuBatchStart.Enabled = False

        ' Scrolling to the start record puts it in page row 0, which is why fb starts at 0.
        VScrollBarProx.Value = NUDBatchFob.Value
        fb = 0
        updateView()

        For IA = 0 To 10
            ProxFobRead(IA).Enabled = False
        Next

        ' Each pass waits half a second, shows the present-card prompt around Get_the_card for row
        ' fb, then decides whether to move on.
        Do Until ProxBatch_CancelJobs = True
            Thread.Sleep(500)
            LaPresentCard.Visible = True
            Get_the_card(fb)
            LaPresentCard.Visible = False


            ' Reaching the maximum ends the run after that read, before any advance.
            If NUDBatchFob.Value = VScrollBarProx.Maximum Then
                ProxBatch_CancelJobs = True
            Else


                ' A row counts as read once its upper code box is filled; if it is still blank the
                ' same row is tried again on the next pass. After a read the record number goes up
                ' by one and fb follows it down the page until row 9, after which the page scrolls
                ' by one instead. Example: starting at record 25, the tenth read fills row 9 with
                ' record 34; its success scrolls the page to 26, so row 9 shows record 35 for the
                ' next read.
                If Trim(ProxCodeU(fb).Text) <> "" Then
                    NUDBatchFob.Value += 1
                    If fb = 9 Then
                        VScrollBarProx.Value += 1
                    Else
                        fb += 1
                    End If
                End If

            End If

        Loop

        For tFob = 0 To 10
            ProxFobRead(tFob).Enabled = True
        Next

        BuBatchStop.Enabled = False
        NUDBatchFob.Enabled = True
        BuBatchStart.Enabled = True

    End Sub

    Private Sub BuBatchStop_Click(sender As Object, e As EventArgs) Handles BuBatchStop.Click
        ' Only raises the flag; the batch loop checks it at the top of its next pass, after the
        ' current read has returned.
        ProxBatch_CancelJobs = True
    End Sub

    ''' <summary>
    ''' Toggles the clicked day in the 100-slot HolidayDates table, where DateTime.Parse("01/01/01")
    ''' marks a free slot. Only e.Start is used, so a multi-day selection acts on its first day.
    ''' </summary>
    Private Sub MCHolidays_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MCHolidays.DateSelected


        Dim found As Boolean = False
        Dim foundspace As Boolean = False

        Dim i As Integer

        ' Day, month and year are compared separately so stored times are ignored, and the loop
        ' does not stop at a match, so every copy of the date is cleared.
        For tday = 0 To 99



            If e.Start.Day = HolidayDates(tday).Day And e.Start.Month = HolidayDates(tday).Month And e.Start.Year = HolidayDates(tday).Year Then
                HolidayDates(tday) = DateTime.Parse("01/01/01")
                found = True
            End If
        Next

        ' A date that was not present goes into the first free slot; if all 100 are taken the
        ' HolsFull message is shown and the handler returns without updating the data array.
        If found = False Then

            i = 0
            Do
                ' Free slots are found by comparing with the same parsed value that clearing
                ' writes, so the two must stay identical.
                If HolidayDates(i) = DateTime.Parse("01/01/01") Then
                    HolidayDates(i) = e.Start
                    foundspace = True
                    Exit Do
                End If
                i += 1
            Loop Until i > 99

            If foundspace = False Then
                MsgBox(RM.GetString("HolsFull", culture), MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        ' Pushes the changed table into the data array and redraws the page.
        updatedatList()
        updateView()

    End Sub

    Private Sub BuRemoveOldHolidays_Click(sender As Object, e As EventArgs) Handles BuRemoveOldHolidays.Click

        ' Now is read once, so every slot is compared against the same day.
        Dim [cdate] As DateTime = System.DateTime.Now

        For ib As Integer = 0 To 99
            ' Only the date parts are compared, so an entry for today is kept whatever its stored
            ' time.
            If HolidayDates(ib).Date < [cdate].Date Then
                ' Freed slots get the same value the calendar handler treats as empty.
                HolidayDates(ib) = DateTime.Parse("01/01/01")
            End If
        Next
        updatedatList()
        updateView()

    End Sub

    ''' <summary>
    ''' Stores page edits, then opens the FirmwareUpdate dialog modally with the settings and "ISD";
    ''' Using disposes the dialog once ShowDialog returns.
    ''' </summary>
    Private Sub UpdateVoiceFilesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateVoiceFilesToolStripMenuItem.Click

        Dim vxd As String

        Dim fup As FirmwareUpdate

        updatedatList()
        updateView()

        vxd = "ISD"
        fup = New FirmwareUpdate(fVXSettings, vxd)
        Using fup
            fup.ShowDialog()
        End Using

    End Sub

    ''' <summary>
    ''' Turns the registration text typed in row fNum into that row's codes on every key release.
    ''' The text is ASCII-encoded (non-ASCII characters become '?'), hashed with SHA-1 and written
    ''' as 40 lowercase hex digits. The last eight digits form a 32-bit number that becomes the card
    ''' number, with its low 16 bits shown as the lower code and its high 16 bits as the upper code.
    ''' </summary>
    Private Sub TeReg0_KeyUp(sender As Object, e As KeyEventArgs) Handles TeReg0.KeyUp, TeReg1.KeyUp, TeReg2.KeyUp, TeReg3.KeyUp, TeReg4.KeyUp, TeReg5.KeyUp, TeReg6.KeyUp, TeReg7.KeyUp, TeReg8.KeyUp, TeReg9.KeyUp
        Dim fNum As Integer

        Select Case CType(sender, TextBox).Name
            Case "TeReg0"
                fNum = 0
            Case "TeReg1"
                fNum = 1
            Case "TeReg2"
                fNum = 2
            Case "TeReg3"
                fNum = 3
            Case "TeReg4"
                fNum = 4
            Case "TeReg5"
                fNum = 5
            Case "TeReg6"
                fNum = 6
            Case "TeReg7"
                fNum = 7
            Case "TeReg8"
                fNum = 8
            Case "TeReg9"
                fNum = 9
        End Select

        Dim AsciiStr As String = ProxReg(fNum).Text
        Dim result As String = ""
        Dim sha As System.Security.Cryptography.SHA1CryptoServiceProvider = New System.Security.Cryptography.SHA1CryptoServiceProvider()
        Dim inbyte(), outbyte() As Byte
        inbyte = System.Text.Encoding.ASCII.GetBytes(AsciiStr)
        outbyte = sha.ComputeHash(inbyte)
        For Each b In outbyte
            result += b.ToString("x2")
        Next
        ' Mid is 1-based, so starting at length - 7 takes characters 33 to 40, the last eight.
        ' Example: if they are "12345678", hexCode is 305419896.
        Dim hexCode As UInt32 = Convert.ToUInt32(Mid(result, result.Length - 7, 8), 16)

        ' BitConverter uses the machine's byte order; on little-endian machines bits(0) and
        ' bits(1) are the low half. For 0x12345678 the lower code is 0x5678 = 22136 and the upper
        ' code 0x1234 = 4660.
        Dim bits As Byte() = BitConverter.GetBytes(hexCode)
        Dim twobytes As Byte() = New Byte() {0, 0}

        twobytes(0) = bits(0)
        twobytes(1) = bits(1)

        ProxCodeL(fNum).Text = BitConverter.ToUInt16(twobytes, 0).ToString()

        twobytes(0) = bits(2)
        twobytes(1) = bits(3)

        ProxCodeU(fNum).Text = BitConverter.ToUInt16(twobytes, 0).ToString()


        ProxCardNo(fNum).Text = hexCode.ToString()


    End Sub

    Private Sub TeReg0_LostFocus(sender As Object, e As EventArgs) Handles TeReg0.LostFocus, TeReg1.LostFocus, TeReg2.LostFocus, TeReg3.LostFocus, TeReg4.LostFocus, TeReg5.LostFocus, TeReg6.LostFocus, TeReg7.LostFocus, TeReg8.LostFocus, TeReg9.LostFocus
        ' Leaving a registration box stores the derived codes in the data array and redraws the
        ' page.
        updatedatList()

        updateView()

    End Sub


    ''' <summary>
    ''' A row's registration box is editable only while that row's ProxRegEnable box is ticked; the
    ''' state is read from the array entry, not from sender.
    ''' </summary>
    Private Sub CBANPR0_CheckedChanged(sender As Object, e As EventArgs) Handles CBANPR0.CheckedChanged, CBANPR1.CheckedChanged, CBANPR2.CheckedChanged, CBANPR3.CheckedChanged, CBANPR4.CheckedChanged, CBANPR5.CheckedChanged, CBANPR6.CheckedChanged, CBANPR7.CheckedChanged, CBANPR8.CheckedChanged, CBANPR9.CheckedChanged
        Dim fNum As Integer

        Select Case CType(sender, CheckBox).Name
            Case "CBANPR0"
                fNum = 0
            Case "CBANPR1"
                fNum = 1
            Case "CBANPR2"
                fNum = 2
            Case "CBANPR3"
                fNum = 3
            Case "CBANPR4"
                fNum = 4
            Case "CBANPR5"
                fNum = 5
            Case "CBANPR6"
                fNum = 6
            Case "CBANPR7"
                fNum = 7
            Case "CBANPR8"
                fNum = 8
            Case "CBANPR9"
                fNum = 9
        End Select

        If ProxRegEnable(fNum).Checked Then
            ProxReg(fNum).Enabled = True
        Else
            ProxReg(fNum).Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Uploads one call line (rows R0 to R4) over whichever connection is up. itemIndex is the
    ''' scroll bar value plus the row, and the call and action indexes are one less: scroll bar 6
    ''' and BuUpdateApt_R2 give itemIndex 8 and index 7.
    ''' </summary>
    Private Sub BuUpdateApt_R0_Click(sender As Object, e As EventArgs) Handles BuUpdateApt_R0.Click, BuUpdateApt_R1.Click, BuUpdateApt_R2.Click, BuUpdateApt_R3.Click, BuUpdateApt_R4.Click

        Dim IA As Integer
        Dim itemIndex As Integer
        Dim callIndex As Integer
        Dim actionIndex As Integer


        updatedatList()

        updateView()

        If fVXDatFiles.DataFileName <> "" Then SaveProcess()

        If fVXSerial.OnlineStatus = False And fVXSerial.ServerOnlineStatus = False Then
            MsgBox(RM.GetString("GoOnline", culture))
            Exit Sub
        End If

        Select Case CType(sender, Button).Name
            Case "BuUpdateApt_R0"
                IA = 0
            Case "BuUpdateApt_R1"
                IA = 1
            Case "BuUpdateApt_R2"
                IA = 2
            Case "BuUpdateApt_R3"
                IA = 3
            Case "BuUpdateApt_R4"
                IA = 4
        End Select

        itemIndex = callSetup_RVScrollBar.Value + IA
        callIndex = itemIndex - 1
        actionIndex = itemIndex - 1
        ' Of these flags only UploadCall starts as True, so UploadWhat is asked for the call
        ' alone.
        Dim FlagUploadName As Boolean = False      ' True=Upload Name first then Upload Call
        Dim UploadCall As Boolean = True       ' Upload the Call
        Dim UploadCallAction As Boolean = False        ' Upload the Call Action
        Dim UploadCode As Boolean = False      ' Upload Security Code
        Dim UploadRly1 As Boolean = False       ' Upload Relay 1
        Dim UploadRly2 As Boolean = False       ' Upload Relay 2
        Dim UploadRlyTime As Boolean = False        ' Upload Relay Open Time
        Dim UploadRNum As Boolean = False       ' Upload Room Number

        ' Serial takes precedence when both connections are up, and the unsaved-changes prompt is
        ' only asked on the server path.
        If fVXSerial.OnlineStatus Then ' Is there a serial comms port in use?

            UploadWhat(FlagUploadName, UploadCall, UploadRNum, UploadCallAction, UploadCode, UploadRly1, UploadRly2, UploadRlyTime, callIndex, actionIndex)

            If UpdateLineFail = False Then  ' if this flag (UpdateLineFail) gets set, the line has NOT been updated, so dont change its color.
                UpdateAptLine(IA).BackColor = Color.LightGray
            End If

        ElseIf fVXSerial.ServerOnlineStatus Then

            If fVXDatFiles.FlagSaveRequired Then       ' Has there been changes made to the file, ask if they want to save before upload.
                Dim result = MessageBox.Show(RM.GetString("UploadWarning", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = DialogResult.No Then
                    Exit Sub
                End If
            End If

            Server_UploadCalls(callIndex, actionIndex)
            updateprogressbar()

        End If

    End Sub

    ''' <summary>
    ''' Clearing needs the serial connection specifically; a server connection alone gets the
    ''' GoOnline message. Buttons are disabled before ClearATs and re-enabled after it returns.
    ''' </summary>
    Private Sub ClearATToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearATToolStripMenuItem.Click
        Dim ResultStr As String = ""

        If fVXSerial.OnlineStatus = False Then
            MessageBox.Show(RM.GetString("GoOnline", culture))
        Else
            DisableButtons()

            ClearATs()

            EnableButtons()
        End If

    End Sub

End Class
