' Handles the intercom-programming form's per-row input events, upload buttons, single-record
' uploads, the IMEI and command requests, help links and the timezone label. Editing handlers set
' fVXDatFiles.FlagSaveRequired. The upload handlers then use the serial path through UploadWhat
' when fVXSerial.OnlineStatus is set. Otherwise, when ServerOnlineStatus is set, they confirm
' unsaved changes and queue server uploads, then refresh the progress bar. Server requests are
' built with ConvertToBase64 and appended to pendingRequests. Option Compare Text makes the string
' comparisons in this file, such as the Select Case on control names, case-insensitive.
Option Compare Text
Imports System.IO.Ports
Imports System.Text
Partial Public Class mainForm
    Inherits Form

    ''' <summary>
    ''' Key presses in any of the ten access-code boxes arrive here; the handler returns at once
    ''' when neither the serial link nor the server is online, and otherwise picks a row index from
    ''' the sender's name.
    ''' </summary>
    Private Sub accessCodeTextBox_KeyPress(sender As System.Object, e As System.EventArgs) Handles accessCodeTextBox0.KeyPress, accessCodeTextBox1.KeyPress, accessCodeTextBox2.KeyPress, accessCodeTextBox3.KeyPress, accessCodeTextBox4.KeyPress, accessCodeTextBox5.KeyPress, accessCodeTextBox6.KeyPress, accessCodeTextBox7.KeyPress, accessCodeTextBox8.KeyPress, accessCodeTextBox9.KeyPress

        Dim i As Integer
        If fVXSerial.OnlineStatus = False And fVXSerial.ServerOnlineStatus = False Then Exit Sub
        Select Case CType(sender, TextBox).Name
            Case "accessCodeTextBox0"
                i = 0
            Case "accessCodeTextBox1"
                i = 1
            Case "accessCodeTextBox2"
                i = 2
            Case "accessCodeTextBox3"
                i = 3
            Case "accessCodeTextBox4"
                i = 4
            Case "accessCodeTextBox5"
                i = 5
            Case "accessCodeTextBox6"
                i = 6
            Case "accessCodeTextBox7"
                i = 7
            Case "accessCodeTextBox8"
                i = 8
            Case "accessCodeTextBox9"
                i = 9
        End Select
    End Sub

    ''' <summary>
    ''' Shares the same online gate as the access-code handler; the sender's name is matched against
    ''' ten fixed names, so a renamed control leaves the index at 0.
    ''' </summary>
    Private Sub OpenIDCheck0_KeyPress(sender As Object, e As KeyPressEventArgs) Handles OpenIDCheck0.KeyPress, OpenIDCheck1.KeyPress, OpenIDCheck2.KeyPress, OpenIDCheck3.KeyPress, OpenIDCheck4.KeyPress, OpenIDCheck5.KeyPress, OpenIDCheck6.KeyPress, OpenIDCheck7.KeyPress, OpenIDCheck8.KeyPress, OpenIDCheck9.KeyPress
        Dim i As Integer
        If fVXSerial.OnlineStatus = False And fVXSerial.ServerOnlineStatus = False Then Exit Sub
        Select Case CType(sender, TextBox).Name
            Case "OpenIDCheck0"
                i = 0
            Case "OpenIDCheck1"
                i = 1
            Case "OpenIDCheck2"
                i = 2
            Case "OpenIDCheck3"
                i = 3
            Case "OpenIDCheck4"
                i = 4
            Case "OpenIDCheck5"
                i = 5
            Case "OpenIDCheck6"
                i = 6
            Case "OpenIDCheck7"
                i = 7
            Case "OpenIDCheck8"
                i = 8
            Case "OpenIDCheck9"
                i = 9
        End Select
    End Sub

    ''' <summary>
    ''' Casts the sender to TextBox before reading its name, so every control wired to this handler
    ''' must be a TextBox or the cast throws.
    ''' </summary>
    Private Sub TBNumericUpDown0_KeyPress(sender As Object, e As EventArgs) Handles TBNumericUpDown0.KeyPress, TBNumericUpDown1.KeyPress, TBNumericUpDown2.KeyPress, TBNumericUpDown3.KeyPress, TBNumericUpDown4.KeyPress, TBNumericUpDown5.KeyPress, TBNumericUpDown6.KeyPress, TBNumericUpDown7.KeyPress, TBNumericUpDown8.KeyPress, TBNumericUpDown9.KeyPress
        Dim i As Integer
        If fVXSerial.OnlineStatus = False And fVXSerial.ServerOnlineStatus = False Then Exit Sub
        Select Case CType(sender, TextBox).Name
            Case "TBNumericUpDown0"
                i = 0
            Case "TBNumericUpDown1"
                i = 1
            Case "TBNumericUpDown2"
                i = 2
            Case "TBNumericUpDown3"
                i = 3
            Case "TBNumericUpDown4"
                i = 4
            Case "TBNumericUpDown5"
                i = 5
            Case "TBNumericUpDown6"
                i = 6
            Case "TBNumericUpDown7"
                i = 7
            Case "TBNumericUpDown8"
                i = 8
            Case "TBNumericUpDown9"
                i = 9
        End Select
    End Sub

    ''' <summary>
    ''' Only gates on the online state; the key press itself is passed through unchanged.
    ''' </summary>
    Private Sub openTeleNoTextBox0_KeyPress(sender As Object, e As KeyPressEventArgs) Handles openTeleNoTextBox0.KeyPress, openTeleNoTextBox1.KeyPress, openTeleNoTextBox2.KeyPress, openTeleNoTextBox3.KeyPress, openTeleNoTextBox4.KeyPress, openTeleNoTextBox5.KeyPress, openTeleNoTextBox6.KeyPress, openTeleNoTextBox7.KeyPress, openTeleNoTextBox8.KeyPress, openTeleNoTextBox9.KeyPress
        If fVXSerial.OnlineStatus = False And fVXSerial.ServerOnlineStatus = False Then Exit Sub

    End Sub

    Private Sub NUDDTOAL0_KeyPress(sender As Object, e As KeyPressEventArgs) Handles NUDDTOAL0.KeyPress, NUDDTOAL1.KeyPress, NUDDTOAL2.KeyPress, NUDDTOAL3.KeyPress, NUDDTOAL4.KeyPress, NUDDTOAL5.KeyPress, NUDDTOAL6.KeyPress, NUDDTOAL7.KeyPress, NUDDTOAL8.KeyPress, NUDDTOAL9.KeyPress
        If fVXSerial.OnlineStatus = False And fVXSerial.ServerOnlineStatus = False Then Exit Sub

    End Sub

    Private Sub TBTempDTONo0_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TBTempDTONo0.KeyPress, TBTempDTONo1.KeyPress, TBTempDTONo2.KeyPress, TBTempDTONo3.KeyPress, TBTempDTONo4.KeyPress
        If fVXSerial.OnlineStatus = False And fVXSerial.ServerOnlineStatus = False Then Exit Sub

    End Sub

    Private Sub openTeleNo2TextBox0_KeyPress(sender As Object, e As KeyPressEventArgs) Handles openTeleNo2TextBox0.KeyPress, openTeleNo2TextBox1.KeyPress, openTeleNo2TextBox2.KeyPress, openTeleNo2TextBox3.KeyPress, openTeleNo2TextBox4.KeyPress, openTeleNo2TextBox5.KeyPress, openTeleNo2TextBox6.KeyPress, openTeleNo2TextBox7.KeyPress, openTeleNo2TextBox8.KeyPress, openTeleNo2TextBox9.KeyPress
        If fVXSerial.OnlineStatus = False And fVXSerial.ServerOnlineStatus = False Then Exit Sub
    End Sub

    Private Sub openTeleNo3TextBox0_KeyPress(sender As Object, e As KeyPressEventArgs) Handles openTeleNo3TextBox0.KeyPress, openTeleNo3TextBox1.KeyPress, openTeleNo3TextBox2.KeyPress, openTeleNo3TextBox3.KeyPress, openTeleNo3TextBox4.KeyPress, openTeleNo3TextBox5.KeyPress, openTeleNo3TextBox6.KeyPress, openTeleNo3TextBox7.KeyPress, openTeleNo3TextBox8.KeyPress, openTeleNo3TextBox9.KeyPress
        If fVXSerial.OnlineStatus = False And fVXSerial.ServerOnlineStatus = False Then Exit Sub
    End Sub
    ''' <summary>
    ''' Upper and lower prox-code boxes for all ten rows share this single online gate.
    ''' </summary>
    Private Sub TBProxCodeU0_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TBProxCodeU0.KeyPress, TBProxCodeL0.KeyPress, TBProxCodeU1.KeyPress, TBProxCodeL1.KeyPress, TBProxCodeU2.KeyPress, TBProxCodeL2.KeyPress, TBProxCodeU3.KeyPress, TBProxCodeL3.KeyPress, TBProxCodeU4.KeyPress, TBProxCodeL4.KeyPress, TBProxCodeU5.KeyPress, TBProxCodeL5.KeyPress, TBProxCodeU6.KeyPress, TBProxCodeL6.KeyPress, TBProxCodeU7.KeyPress, TBProxCodeL7.KeyPress, TBProxCodeU8.KeyPress, TBProxCodeL8.KeyPress, TBProxCodeU9.KeyPress, TBProxCodeL9.KeyPress
        If fVXSerial.OnlineStatus = False And fVXSerial.ServerOnlineStatus = False Then Exit Sub

    End Sub

    ''' <summary>
    ''' Uploads the DTO data either over the serial link or through the server, depending on which
    ''' connection is live.
    ''' </summary>
    Private Sub BuUploadDTO_Click(sender As Object, e As EventArgs) Handles BuUploadDTO.Click
        ' The serial link takes priority: the server branch is reached only when OnlineStatus is
        ' False.
        If fVXSerial.OnlineStatus = True Then
            ' UploadWhat receives eight section flags followed by two zeros; here only the third
            ' flag is set, which is the one this button's serial upload uses.
            UploadWhat(False, False, True, False, False, False, False, False, 0, 0)
            ' A light gray background marks the button as uploaded, and it is applied only when
            ' the serial upload did not report UpdateLineFail.
            If UpdateLineFail = False Then BuUploadDTO.BackColor = Color.LightGray
        Else
            ' When neither link is online, the click does nothing at all.
            If fVXSerial.ServerOnlineStatus = True Then
                ' updatedatList runs before the unsaved-changes check and the server upload.
                updatedatList()
                ' FlagSaveRequired is set by the change handlers further down; when it is set, the
                ' user must confirm, and No cancels before anything is queued.
                If fVXDatFiles.FlagSaveRequired Then
                    Dim result As DialogResult = MessageBox.Show(RM.GetString("UploadWarning", culture),
                                                                 RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If result = System.Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                End If
                ' The server path for this button queues both the DTO and the temporary DTO
                ' uploads, in that order, while the serial path uploads only the DTO section.
                Server_UploadDTO()
                Server_UploadTempDTO()
                updateprogressbar()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same two-path pattern as the DTO button, but for the second DTO set; the serial path sets
    ''' only the sixth UploadWhat flag.
    ''' </summary>
    Private Sub BuUploadDTO2_Click(sender As Object, e As EventArgs) Handles BuUploadDTO2.Click
        If fVXSerial.OnlineStatus = True Then
            UploadWhat(False, False, False, False, False, True, False, False, 0, 0)
            If UpdateLineFail = False Then BuUploadDTO2.BackColor = Color.LightGray
        Else
            If fVXSerial.ServerOnlineStatus = True Then
                updatedatList()
                If fVXDatFiles.FlagSaveRequired Then
                    Dim result As DialogResult = MessageBox.Show(RM.GetString("UploadWarning", culture),
                                                                 RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If result = System.Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                End If
                ' Only the second DTO set is queued; the temporary DTO set is not included here.
                Server_UploadDTO2()
                updateprogressbar()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for the third DTO set; the serial path sets only the seventh UploadWhat flag.
    ''' </summary>
    Private Sub BuUploadDTO3_Click(sender As Object, e As EventArgs) Handles BuUploadDTO3.Click
        If fVXSerial.OnlineStatus = True Then
            UploadWhat(False, False, False, False, False, False, True, False, 0, 0)
            If UpdateLineFail = False Then BuUploadDTO3.BackColor = Color.LightGray
        Else
            If fVXSerial.ServerOnlineStatus = True Then
                updatedatList()
                If fVXDatFiles.FlagSaveRequired Then
                    Dim result As DialogResult = MessageBox.Show(RM.GetString("UploadWarning", culture),
                                                                 RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If result = System.Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                End If
                Server_UploadDTO3()
                updateprogressbar()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for the prox codes; the serial path sets only the fifth UploadWhat flag.
    ''' </summary>
    Private Sub BuUploadProx_Click(sender As Object, e As EventArgs) Handles BuUploadProx.Click
        If fVXSerial.OnlineStatus = True Then
            UploadWhat(False, False, False, False, True, False, False, False, 0, 0)
            If UpdateLineFail = False Then BuUploadProx.BackColor = Color.LightGray
        Else
            If fVXSerial.ServerOnlineStatus = True Then
                updatedatList()
                If fVXDatFiles.FlagSaveRequired Then
                    Dim result As DialogResult = MessageBox.Show(RM.GetString("UploadWarning", culture),
                                                                 RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If result = System.Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                End If
                Server_UploadProx()
                updateprogressbar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Temporary DTO upload; unlike the other buttons, the serial path calls UploadTempDTO directly
    ''' rather than going through UploadWhat.
    ''' </summary>
    Private Sub BuUploadTempDTO_Click(sender As Object, e As EventArgs) Handles BuUploadTempDTO.Click
        If fVXSerial.OnlineStatus = True Then
            UploadTempDTO()
            If UpdateLineFail = False Then BuUploadTempDTO.BackColor = Color.LightGray
            ' After the direct serial upload, the progress bar, fVXSerial.InfoStatus and the
            ' status label are cleared and the view is redrawn; the server path leaves these to
            ' updateprogressbar.
            ToolStripProgressBar1.Value = 0
            fVXSerial.InfoStatus = ""
            ToolStripStatusLabel1.Text = ""
            updateView()
        Else
            If fVXSerial.ServerOnlineStatus = True Then
                updatedatList()
                If fVXDatFiles.FlagSaveRequired Then
                    Dim result As DialogResult = MessageBox.Show(RM.GetString("UploadWarning", culture),
                                                                 RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If result = System.Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                End If
                Server_UploadTempDTO()
                updateprogressbar()
            End If
        End If
    End Sub
    ''' <summary>
    ''' One gate handler for the code text boxes, the three relay checkboxes per row and the
    ''' alarm-code controls of each row.
    ''' </summary>
    Private Sub TBCode0_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TBCode0.KeyPress, TBCode1.KeyPress, TBCode2.KeyPress, TBCode3.KeyPress, TBCode4.KeyPress, TBCode5.KeyPress, TBCode6.KeyPress, TBCode7.KeyPress, TBCode8.KeyPress, TBCode9.KeyPress,
            CBRLY1CDE0.KeyPress, CBRLY1CDE1.KeyPress, CBRLY1CDE2.KeyPress, CBRLY1CDE3.KeyPress, CBRLY1CDE4.KeyPress, CBRLY1CDE5.KeyPress, CBRLY1CDE6.KeyPress, CBRLY1CDE7.KeyPress, CBRLY1CDE8.KeyPress, CBRLY1CDE9.KeyPress,
            CBRLY2CDE0.KeyPress, CBRLY2CDE1.KeyPress, CBRLY2CDE2.KeyPress, CBRLY2CDE3.KeyPress, CBRLY2CDE4.KeyPress, CBRLY2CDE5.KeyPress, CBRLY2CDE6.KeyPress, CBRLY2CDE7.KeyPress, CBRLY2CDE8.KeyPress, CBRLY2CDE9.KeyPress,
            CBRLY3CDE0.KeyPress, CBRLY3CDE1.KeyPress, CBRLY3CDE2.KeyPress, CBRLY3CDE3.KeyPress, CBRLY3CDE4.KeyPress, CBRLY3CDE5.KeyPress, CBRLY3CDE6.KeyPress, CBRLY3CDE7.KeyPress, CBRLY3CDE8.KeyPress, CBRLY3CDE9.KeyPress,
            NUDCODEAL0.KeyPress, NUDCODEAL1.KeyPress, NUDCODEAL2.KeyPress, NUDCODEAL3.KeyPress, NUDCODEAL4.KeyPress, NUDCODEAL5.KeyPress, NUDCODEAL6.KeyPress, NUDCODEAL8.KeyPress, NUDCODEAL9.KeyPress

        If fVXSerial.OnlineStatus = False And fVXSerial.ServerOnlineStatus = False Then Exit Sub

    End Sub

    ''' <summary>
    ''' The same gate applied to the five temporary-code rows and their relay and hour controls.
    ''' </summary>
    Private Sub TBTempCode0_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TBTempCode0.KeyPress, TBTempCode1.KeyPress, TBTempCode2.KeyPress, TBTempCode3.KeyPress, TBTempCode4.KeyPress,
            CBRLY1TMPCDE0.KeyPress, CBRLY1TMPCDE1.KeyPress, CBRLY1TMPCDE2.KeyPress, CBRLY1TMPCDE3.KeyPress, CBRLY1TMPCDE4.KeyPress,
            CBRLY2TMPCDE0.KeyPress, CBRLY2TMPCDE1.KeyPress, CBRLY2TMPCDE2.KeyPress, CBRLY2TMPCDE3.KeyPress, CBRLY2TMPCDE4.KeyPress,
            CBRLY3TMPCDE0.KeyPress, CBRLY3TMPCDE1.KeyPress, CBRLY3TMPCDE2.KeyPress, CBRLY3TMPCDE3.KeyPress, CBRLY3TMPCDE4.KeyPress,
            NUDTEMPCODEHr0.KeyPress, NUDTEMPCODEHr1.KeyPress, NUDTEMPCODEHr2.KeyPress, NUDTEMPCODEHr3.KeyPress, NUDTEMPCODEHr4.KeyPress

        If fVXSerial.OnlineStatus = False And fVXSerial.ServerOnlineStatus = False Then Exit Sub
    End Sub
    ''' <summary>
    ''' Same two-path upload pattern for the door codes; the serial path sets only the eighth
    ''' UploadWhat flag.
    ''' </summary>
    Private Sub BuUploadCodes_Click(sender As Object, e As EventArgs) Handles BuUploadCodes.Click
        If fVXSerial.OnlineStatus = True Then
            UploadWhat(False, False, False, False, False, False, False, True, 0, 0)
            If UpdateLineFail = False Then BuUploadCodes.BackColor = Color.LightGray
        Else
            If fVXSerial.ServerOnlineStatus = True Then
                updatedatList()
                If fVXDatFiles.FlagSaveRequired Then
                    Dim result As DialogResult = MessageBox.Show(RM.GetString("UploadWarning", culture),
                                                                 RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If result = System.Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                End If
                Server_UploadCodes()
                updateprogressbar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any edit to a prox code or its alarm control marks the data as needing a save, which later
    ''' triggers the confirmation in the server upload handlers.
    ''' </summary>
    Private Sub TBProxCodeU0_TextChanged(sender As Object, e As EventArgs) Handles TBProxCodeU0.TextChanged, TBProxCodeU1.TextChanged, TBProxCodeU2.TextChanged, TBProxCodeU3.TextChanged, TBProxCodeU4.TextChanged, TBProxCodeU5.TextChanged, TBProxCodeU6.TextChanged, TBProxCodeU7.TextChanged, TBProxCodeU8.TextChanged, TBProxCodeU9.TextChanged,
            TBProxCodeL0.TextChanged, TBProxCodeL1.TextChanged, TBProxCodeL2.TextChanged, TBProxCodeL3.TextChanged, TBProxCodeL4.TextChanged, TBProxCodeL5.TextChanged, TBProxCodeL6.TextChanged, TBProxCodeL7.TextChanged, TBProxCodeL8.TextChanged, TBProxCodeL9.TextChanged,
            NUDFOBAL0.ValueChanged, NUDFOBAL1.ValueChanged, NUDFOBAL2.ValueChanged, NUDFOBAL3.ValueChanged, NUDFOBAL4.ValueChanged, NUDFOBAL5.ValueChanged, NUDFOBAL6.ValueChanged, NUDFOBAL7.ValueChanged, NUDFOBAL8.ValueChanged, NUDFOBAL9.ValueChanged

        fVXDatFiles.FlagSaveRequired = True

    End Sub

    ''' <summary>
    ''' Keeps at least one of the three relay checkboxes ticked for each code row, and marks the
    ''' data dirty.
    ''' </summary>
    Private Sub CBRLY1CDE0_CheckedChanged(sender As Object, e As EventArgs) Handles CBRLY1CDE0.CheckedChanged, CBRLY1CDE1.CheckedChanged, CBRLY1CDE2.CheckedChanged, CBRLY1CDE3.CheckedChanged, CBRLY1CDE4.CheckedChanged, CBRLY1CDE5.CheckedChanged, CBRLY1CDE6.CheckedChanged, CBRLY1CDE7.CheckedChanged, CBRLY1CDE8.CheckedChanged, CBRLY1CDE9.CheckedChanged,
        CBRLY2CDE0.CheckedChanged, CBRLY2CDE1.CheckedChanged, CBRLY2CDE2.CheckedChanged, CBRLY2CDE3.CheckedChanged, CBRLY2CDE4.CheckedChanged, CBRLY2CDE5.CheckedChanged, CBRLY2CDE6.CheckedChanged, CBRLY2CDE7.CheckedChanged, CBRLY2CDE8.CheckedChanged, CBRLY2CDE9.CheckedChanged,
        CBRLY3CDE0.CheckedChanged, CBRLY3CDE1.CheckedChanged, CBRLY3CDE2.CheckedChanged, CBRLY3CDE3.CheckedChanged, CBRLY3CDE4.CheckedChanged, CBRLY3CDE5.CheckedChanged, CBRLY3CDE6.CheckedChanged, CBRLY3CDE7.CheckedChanged, CBRLY3CDE8.CheckedChanged, CBRLY3CDE9.CheckedChanged
        ' UpdatingView suppresses both the relay rule and the dirty flag while the form is being
        ' filled programmatically.
        If UpdatingView Then Exit Sub

        Dim pNo As Integer
        ' The row number is taken from the last character of the checkbox name, e.g. "CBRLY2CDE7"
        ' gives row 7.
        Dim Cname As String = CType(sender, CheckBox).Name
        If Not Cname.Trim = "" Then
            ' An empty or whitespace name skips parsing, so pNo stays 0 and row 0 is checked.
            pNo = CType(Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(Cname, 1), 1), Integer)

        End If
        Select Case pNo
            ' This should make sure at least 1 relay is set
            Case 0
                ' Setting relay 1 raises CheckedChanged again; on that re-entry relay 1 is already
                ' ticked, so the rule does nothing more. For example, unticking the only ticked
                ' box of row 0 re-ticks relay 1 of row 0.
                If CBRLY1CDE0.Checked = False And CBRLY2CDE0.Checked = False And CBRLY3CDE0.Checked = False Then CBRLY1CDE0.Checked = True
            Case 1
                If CBRLY1CDE1.Checked = False And CBRLY2CDE1.Checked = False And CBRLY3CDE1.Checked = False Then CBRLY1CDE1.Checked = True
            Case 2
                If CBRLY1CDE2.Checked = False And CBRLY2CDE2.Checked = False And CBRLY3CDE2.Checked = False Then CBRLY1CDE2.Checked = True
            Case 3
                If CBRLY1CDE3.Checked = False And CBRLY2CDE3.Checked = False And CBRLY3CDE3.Checked = False Then CBRLY1CDE3.Checked = True
            Case 4
                If CBRLY1CDE4.Checked = False And CBRLY2CDE4.Checked = False And CBRLY3CDE4.Checked = False Then CBRLY1CDE4.Checked = True
            Case 5
                If CBRLY1CDE5.Checked = False And CBRLY2CDE5.Checked = False And CBRLY3CDE5.Checked = False Then CBRLY1CDE5.Checked = True
            Case 6
                If CBRLY1CDE6.Checked = False And CBRLY2CDE6.Checked = False And CBRLY3CDE6.Checked = False Then CBRLY1CDE6.Checked = True
            Case 7
                If CBRLY1CDE7.Checked = False And CBRLY2CDE7.Checked = False And CBRLY3CDE7.Checked = False Then CBRLY1CDE7.Checked = True
            Case 8
                If CBRLY1CDE8.Checked = False And CBRLY2CDE8.Checked = False And CBRLY3CDE8.Checked = False Then CBRLY1CDE8.Checked = True
            Case 9
                If CBRLY1CDE9.Checked = False And CBRLY2CDE9.Checked = False And CBRLY3CDE9.Checked = False Then CBRLY1CDE9.Checked = True
        End Select


        ' Reached after the relay rule for every user change, including the forced re-tick.
        fVXDatFiles.FlagSaveRequired = True
    End Sub

    ''' <summary>
    ''' Editing a door code or its alarm value marks the data as needing a save.
    ''' </summary>
    Private Sub TBCode0_TextChanged(sender As Object, e As EventArgs) Handles TBCode0.TextChanged, TBCode1.TextChanged, TBCode2.TextChanged, TBCode3.TextChanged, TBCode4.TextChanged, TBCode5.TextChanged, TBCode6.TextChanged, TBCode7.TextChanged, TBCode8.TextChanged, TBCode9.TextChanged,
        NUDCODEAL0.ValueChanged, NUDCODEAL1.ValueChanged, NUDCODEAL2.ValueChanged, NUDCODEAL3.ValueChanged, NUDCODEAL4.ValueChanged, NUDCODEAL5.ValueChanged, NUDCODEAL6.ValueChanged, NUDCODEAL7.ValueChanged, NUDCODEAL8.ValueChanged, NUDCODEAL9.ValueChanged

        fVXDatFiles.FlagSaveRequired = True

    End Sub

    ''' <summary>
    ''' Any change to a temporary code, its relay boxes or its hour value marks the data as needing
    ''' a save.
    ''' </summary>
    Private Sub TBTempCode0_TextChanged(sender As Object, e As EventArgs) Handles TBTempCode0.TextChanged, TBTempCode1.TextChanged, TBTempCode2.TextChanged, TBTempCode3.TextChanged, TBTempCode4.TextChanged,
        CBRLY1TMPCDE0.CheckedChanged, CBRLY1TMPCDE1.CheckedChanged, CBRLY1TMPCDE2.CheckedChanged, CBRLY1TMPCDE3.CheckedChanged, CBRLY1TMPCDE4.CheckedChanged,
        CBRLY2TMPCDE0.CheckedChanged, CBRLY2TMPCDE1.CheckedChanged, CBRLY2TMPCDE2.CheckedChanged, CBRLY2TMPCDE3.CheckedChanged, CBRLY2TMPCDE4.CheckedChanged,
        CBRLY3TMPCDE0.CheckedChanged, CBRLY3TMPCDE1.CheckedChanged, CBRLY3TMPCDE2.CheckedChanged, CBRLY3TMPCDE3.CheckedChanged, CBRLY3TMPCDE4.CheckedChanged,
        NUDTEMPCODEHr0.ValueChanged, NUDTEMPCODEHr1.ValueChanged, NUDTEMPCODEHr2.ValueChanged, NUDTEMPCODEHr3.ValueChanged, NUDTEMPCODEHr4.ValueChanged

        fVXDatFiles.FlagSaveRequired = True

    End Sub

    ''' <summary>
    ''' Changes to a temporary DTO number or its hour value mark the data as needing a save.
    ''' </summary>
    Private Sub TBTempDTONo0_TextChanged(sender As Object, e As EventArgs) Handles TBTempDTONo0.TextChanged, TBTempDTONo1.TextChanged, TBTempDTONo2.TextChanged, TBTempDTONo3.TextChanged, TBTempDTONo4.TextChanged,
        NUDTempDTOHr0.ValueChanged, NUDTempDTOHr1.ValueChanged, NUDTempDTOHr2.ValueChanged, NUDTempDTOHr3.ValueChanged, NUDTempDTOHr4.ValueChanged

        fVXDatFiles.FlagSaveRequired = True
    End Sub

    ''' <summary>
    ''' Requests the device IMEI; it needs at least one connection to be online.
    ''' </summary>
    Private Sub BuIMEI_Click(sender As Object, e As EventArgs) Handles BuIMEI.Click
        If fVXSerial.OnlineStatus = False And fVXSerial.ServerOnlineStatus = False Then
            MessageBox.Show(RM.GetString("GoOnline", culture))
            Exit Sub
        Else
            ' Only the server path queues a request here; when only the serial link is online,
            ' nothing is queued in this handler.
            If fVXSerial.ServerOnlineStatus = True Then
                Dim data() As Byte = {}

                ' Builds a type 'i' request with code "0000", a length argument of 1, a second
                ' length argument of 0, and an empty payload.
                Dim s As String = ConvertToBase64("i"c, "0000", 1, 0, data, False)

                pendingRequests.Add(s)
                updateprogressbar()
            End If
            ' For either connection, the form then waits for a reply: the wait flag and update
            ' timer are set and the buttons are disabled.
            DataReceivedWait = True
            updateTimer.Enabled = True
            DisableButtons()
        End If

    End Sub


    ''' <summary>
    ''' Opens the events web page through the shell's default handler, with a wait cursor shown
    ''' during the launch.
    ''' </summary>
    Private Sub BuWebEvents_Click(sender As Object, e As EventArgs) Handles BuWebEvents.Click
        Dim webAddress As String = "https://www.intercomevents.example/"
        Cursor = Cursors.WaitCursor
        ' A failure to start the handler is swallowed, so the click then simply has no visible
        ' effect.
        Try
            Process.Start(webAddress)
        Catch ex As Exception
        End Try
        Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Opens a help document through the shell in the same way, also ignoring launch errors.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim webAddress As String = "https://www.intercomdocs.example/AN0046_RemotelyProgramming4GIntercomsViaPCSoftware.pdf"
        Cursor = Cursors.WaitCursor
        Try
            Process.Start(webAddress)
        Catch ex As Exception
        End Try
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Wired to all three time-source radio buttons, so every switch re-evaluates which controls
    ''' are usable.
    ''' </summary>
    Private Sub RBRTCAutoNone_CheckedChanged(sender As Object, e As EventArgs) Handles RBNITZ.CheckedChanged, RBNTC.CheckedChanged, RBRTCAutoNone.CheckedChanged
        ' The timezone label, increment label, timezone spinner and DST checkbox are enabled only
        ' when RBNTC is selected.
        If RBNTC.Checked = True Then
            LaTimezone.Enabled = True
            LaTimeZoneInc.Enabled = True
            NUDTimeZone.Enabled = True
            CBDST.Enabled = True
        Else
            LaTimezone.Enabled = False
            LaTimeZoneInc.Enabled = False
            NUDTimeZone.Enabled = False
            CBDST.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the UTC offset shown in the label whenever the spinner value changes.
    ''' </summary>
    Private Sub NUDTimeZone_ValueChanged(sender As Object, e As EventArgs) Handles NUDTimeZone.ValueChanged
        updateTimezoneLabel()
    End Sub

    ''' <summary>
    ''' Formats NUDTimeZone.Value, a count of quarter hours, as a signed UTC offset with a .25, .5
    ''' or .75 fraction.
    ''' </summary>
    Private Sub updateTimezoneLabel()
        ' Holds the raw spinner value, not whole hours.
        Dim hours As Integer = Convert.ToInt32(NUDTimeZone.Value)
        ' VB's Mod keeps the sign of the dividend, so the remainder runs from -3 to 3: 22 gives 2,
        ' and -22 gives -2.
        Dim minutes As Integer = Convert.ToInt32(NUDTimeZone.Value Mod 4D)
        Dim TimeZonetext As String
        ' The sign comes from the raw value, so -1 (minus a quarter hour) still shows "-" even
        ' though its whole-hour part is 0.
        If hours < 0 Then

            TimeZonetext = "-"
        Else
            TimeZonetext = "+"
        End If

        ' Subtracting the remainder leaves an exact multiple of 4: 22 gives (22-2)/4 = 5, and -22
        ' gives (-22+2)/4 = -5, whose absolute value is 5.
        TimeZonetext = TimeZonetext & Math.Abs((hours - minutes) / 4.0).ToString
        ' The positive and negative branches append the same fraction text, so 22 shows "+5.5" and
        ' -22 shows "-5.5".
        If minutes > 0 Then
            If minutes = 1 Then
                TimeZonetext &= ".25"
            ElseIf minutes = 2 Then
                TimeZonetext &= ".5"
            ElseIf minutes = 3 Then
                TimeZonetext &= ".75"
            End If
        ElseIf minutes < 0 Then
            ' Covers the negative remainders, e.g. -1 gives "-0.25".
            If minutes = -1 Then
                TimeZonetext &= ".25"
            ElseIf minutes = -2 Then
                TimeZonetext &= ".5"
            ElseIf minutes = -3 Then
                TimeZonetext &= ".75"
            End If
        End If
        ' The localized "Timezone" caption is combined with the offset, e.g. "(UTC +5.5)"; a value
        ' of 0 gives "+0".
        LaTimezone.Text = RM.GetString("Timezone", culture) & " (UTC " & TimeZonetext & ")"


    End Sub

    ''' <summary>
    ''' Sends a free-typed command to the device through the server queue; a blank or
    ''' whitespace-only entry does nothing.
    ''' </summary>
    Private Sub BuATTest_Click(sender As Object, e As EventArgs) Handles BuATTest.Click
        Dim command As String = InputBox("Enter command")
        If Trim(command) = "" Then Exit Sub
        ' VB array bounds are inclusive, so this makes Length+1 bytes, leaving the last slot for
        ' the terminator.
        Dim data(command.Length) As Byte

        For i = 1 To command.Length
            ' Each character's code goes into the slot before it, since Mid$ is 1-based and the
            ' array is 0-based; "AT" fills 65 and 84.
            data(i - 1) = Asc(Convert.ToChar(Mid$(command, i, 1)))
        Next
        ' A carriage return (13) ends the command, so "AT" becomes 65, 84, 13.
        data(command.Length) = 13
        ' A type 'a' request; the full byte count, including the terminator, is passed as both
        ' length arguments.
        Dim s As String = ConvertToBase64("a"c, "0000", data.Length, data.Length, data, False)
        pendingRequests.Add(s)
        updateprogressbar()

    End Sub

    ''' <summary>
    ''' Leaves serial mode and releases the port before opening the VoLTE file upload dialog.
    ''' </summary>
    Private Sub LoadVoLTEFile_Click(sender As Object, e As EventArgs) Handles mnuLoadVoLTEFile.Click
        ' OnlineStatus is cleared first, so the other handlers treat the serial link as offline
        ' even if closing the port fails.
        fVXSerial.OnlineStatus = False
        ' Pending input and output are discarded before closing; any error here is ignored and the
        ' dialog still opens.
        If VXSerialPort.IsOpen Then
            Try
                VXSerialPort.DiscardInBuffer()
                VXSerialPort.DiscardOutBuffer()
                VXSerialPort.Close()
            Catch ex As Exception

            End Try
        End If
        ' The dialog is modal, and Using disposes it when it closes.
        Using UpVf As New UploadVoLTEFile
            UpVf.ShowDialog()
        End Using

    End Sub
    ''' <summary>
    ''' Uploads one door code through the server, chosen by the clicked row and the scroll position.
    ''' </summary>
    Private Sub BuUpdateCode0_Click(sender As Object, e As EventArgs) Handles BuUpdateCode0.Click, BuUpdateCode1.Click, BuUpdateCode2.Click, BuUpdateCode3.Click, BuUpdateCode4.Click, BuUpdateCode5.Click, BuUpdateCode6.Click, BuUpdateCode7.Click, BuUpdateCode8.Click, BuUpdateCode9.Click 'uploads a single door code
        ' The data list and view are refreshed, and the data is saved to file if a file name is
        ' set; all of this happens before the online check, so it runs even when the upload is
        ' then refused.
        updatedatList()
        updateView()
        Dim cNo As Integer
        If fVXDatFiles.DataFileName <> "" Then SaveProcess()
        ' Only the server connection is accepted here; a serial-only connection gets the
        ' "GoOnline" prompt.
        If fVXSerial.ServerOnlineStatus = False Then
            MsgBox(RM.GetString("GoOnline", culture))
            Exit Sub
        End If

        ' Maps the button to its visible row 0 to 9; an unmatched name leaves the row at 0.
        Select Case CType(sender, Button).Name
            Case "BuUpdateCode0"
                cNo = 0
            Case "BuUpdateCode1"
                cNo = 1
            Case "BuUpdateCode2"
                cNo = 2
            Case "BuUpdateCode3"
                cNo = 3
            Case "BuUpdateCode4"
                cNo = 4
            Case "BuUpdateCode5"
                cNo = 5
            Case "BuUpdateCode6"
                cNo = 6
            Case "BuUpdateCode7"
                cNo = 7
            Case "BuUpdateCode8"
                cNo = 8
            Case "BuUpdateCode9"
                cNo = 9
        End Select

        ' The absolute code index is the scroll offset plus the row, e.g. scroll value 20 and
        ' button 3 give code 23.
        Dim cId As Integer = VScrollBarCode.Value + cNo
        ' Runs after SaveProcess; if FlagSaveRequired is still set, the user must confirm, and No
        ' cancels the upload.
        If fVXDatFiles.FlagSaveRequired Then
            Dim result As DialogResult = MessageBox.Show(RM.GetString("UploadWarning", culture),
                                                         RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If
        ' Queues only the selected code, then refreshes the progress bar.
        Server_UploadCode(cId)
        updateprogressbar()
    End Sub
    ''' <summary>
    ''' Same single-record flow as the door-code buttons, applied to the prox codes and their own
    ''' scroll bar.
    ''' </summary>
    Private Sub BuUpdateProx0_Click(sender As Object, e As EventArgs) Handles BuUpdateProx0.Click, BuUpdateProx1.Click, BuUpdateProx2.Click, BuUpdateProx3.Click, BuUpdateProx4.Click, BuUpdateProx5.Click, BuUpdateProx6.Click, BuUpdateProx7.Click, BuUpdateProx8.Click, BuUpdateProx9.Click 'uploads a single prox code
        updatedatList()
        updateView()
        Dim cNo As Integer
        If fVXDatFiles.DataFileName <> "" Then SaveProcess()
        If fVXSerial.ServerOnlineStatus = False Then
            MsgBox(RM.GetString("GoOnline", culture))
            Exit Sub
        End If

        Select Case CType(sender, Button).Name
            Case "BuUpdateProx0"
                cNo = 0
            Case "BuUpdateProx1"
                cNo = 1
            Case "BuUpdateProx2"
                cNo = 2
            Case "BuUpdateProx3"
                cNo = 3
            Case "BuUpdateProx4"
                cNo = 4
            Case "BuUpdateProx5"
                cNo = 5
            Case "BuUpdateProx6"
                cNo = 6
            Case "BuUpdateProx7"
                cNo = 7
            Case "BuUpdateProx8"
                cNo = 8
            Case "BuUpdateProx9"
                cNo = 9
        End Select

        ' Uses VScrollBarProx, so the prox list scrolls independently of the code list, e.g. a
        ' value of 10 and button 9 give prox 19.
        Dim cId As Integer = VScrollBarProx.Value + cNo
        If fVXDatFiles.FlagSaveRequired Then
            Dim result As DialogResult = MessageBox.Show(RM.GetString("UploadWarning", culture),
                                                         RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If
        ' Queues only the selected prox code, then refreshes the progress bar.
        Server_UploadProxSingle(cId)
        updateprogressbar()
    End Sub

End Class
