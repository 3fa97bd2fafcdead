Option Compare Text

Imports System.Drawing.Drawing2D
Imports HidLibrary

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

#Region "See codes"

    ''' <summary>
    ''' Keeps each FABUTNO selector's Enabled state in step with its FABUT checkbox. CheckedChanged
    ''' fires whenever Checked changes, including when code sets it, so this also covers the
    ''' unchecking that the Click handler below leaves alone.
    ''' </summary>
    Private Sub CBFA_But0_CheckedChanged(sender As Object, e As System.EventArgs) Handles CBFA_But0.CheckedChanged, CBFA_But1.CheckedChanged, CBFA_But2.CheckedChanged, CBFA_But3.CheckedChanged _
        , CBFA_But4.CheckedChanged, CBFA_But5.CheckedChanged, CBFA_But6.CheckedChanged, CBFA_But7.CheckedChanged, CBFA_But8.CheckedChanged, CBFA_But9.CheckedChanged

        ' 999 is a sentinel for a sender name that matches no case, so the guard below skips the
        ' array access rather than indexing out of range.
        Dim ind As Integer = 999

        'Extract array index from the control in event handler
        Select Case CType(sender, CheckBox).Name
            Case "CBFA_But0"
                ind = 0
            Case "CBFA_But1"
                ind = 1
            Case "CBFA_But2"
                ind = 2
            Case "CBFA_But3"
                ind = 3
            Case "CBFA_But4"
                ind = 4
            Case "CBFA_But5"
                ind = 5
            Case "CBFA_But6"
                ind = 6
            Case "CBFA_But7"
                ind = 7
            Case "CBFA_But8"
                ind = 8
            Case "CBFA_But9"
                ind = 9
        End Select

        ' Only indexes 0 to 9 reach the FABUT and FABUTNO arrays; the sentinel 999 falls through
        ' and nothing changes.
        If ind < 10 Then
            If FABUT(ind).Checked Then
                FABUTNO(ind).Enabled = True
            Else
                FABUTNO(ind).Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Resolves the clicked checkbox to its row index in the same way as the CheckedChanged
    ''' handler, then applies the row's exclusive choice between FABUT, FAMom and FALatch.
    ''' </summary>
    Private Sub CBFA_But0_Click(sender As Object, e As System.EventArgs) Handles CBFA_But0.Click, CBFA_But1.Click, CBFA_But2.Click, CBFA_But3.Click _
        , CBFA_But4.Click, CBFA_But5.Click, CBFA_But6.Click, CBFA_But7.Click, CBFA_But8.Click, CBFA_But9.Click

        Dim ind As Integer = 999

        'Extract array index from the control in event handler
        Select Case CType(sender, CheckBox).Name
            Case "CBFA_But0"
                ind = 0
            Case "CBFA_But1"
                ind = 1
            Case "CBFA_But2"
                ind = 2
            Case "CBFA_But3"
                ind = 3
            Case "CBFA_But4"
                ind = 4
            Case "CBFA_But5"
                ind = 5
            Case "CBFA_But6"
                ind = 6
            Case "CBFA_But7"
                ind = 7
            Case "CBFA_But8"
                ind = 8
            Case "CBFA_But9"
                ind = 9
        End Select

        If ind < 10 Then
            'Change the rest button status
            'Only new item checked mark is acknowledged, not unchecking (keep value but disable rest button as if unchecked)
            If FABUT(ind).Checked Then
                ' Checking FABUT clears FAMom and FALatch, so at most one of the three stays
                ' checked for the row.
                FAMom(ind).Checked = False
                FALatch(ind).Checked = False
                FABUTNO(ind).Enabled = True
                ' A freshly enabled selector with nothing chosen gets its first entry, so the row
                ' never has an active FABUTNO with no value.
                If FABUTNO(ind).SelectedIndex = -1 Then FABUTNO(ind).SelectedIndex = 0
            Else
                'When all unchecked, default to latch
                If Not FAMom(ind).Checked And Not FALatch(ind).Checked Then
                    ' This runs only when unchecking FABUT leaves all three boxes clear. If FAMom
                    ' or FALatch is already checked, this block changes nothing.
                    FALatch(ind).Checked = True
                    FABUTNO(ind).Enabled = False
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Refreshes only on EndScroll, so a thumb drag triggers one reload at release instead of one
    ''' per intermediate position.
    ''' </summary>
    Private Sub VScrollBarCode_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBarCode.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            ScrollCode()
        End If
    End Sub

    ''' <summary>
    ''' Shows the wait cursor around the refresh. updatedatList runs before updateView, so the view
    ''' is redrawn after the list update.
    ''' </summary>
    Private Sub ScrollCode()
        Me.Cursor = Cursors.WaitCursor
        updatedatList()
        updateView()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Handles the temporary-code scrollbar with the same EndScroll-only rule and the same refresh
    ''' order as ScrollCode.
    ''' </summary>
    Private Sub VScrollBarTempCode_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBarTempCode.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            Me.Cursor = Cursors.WaitCursor
            updatedatList()
            updateView()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Searches the 400 regular-code lines by name in two passes. The first pass looks for a name
    ''' that ends with the typed text, and the second for a name that contains it anywhere. The
    ''' first hit in list order wins, and the code scrollbar moves to show it. A blank or all-space
    ''' search box only refreshes the view and clears the result label.
    ''' </summary>
    Private Sub BuFind1Name_Click(sender As System.Object, e As System.EventArgs) Handles BuFind1Name.Click
        ' loci keeps the location text of the last line read, so when a loop exits on a match it
        ' holds that line's location.
        Dim loci As String = 0
        Dim tmpstr As String = ""
        Dim SN As String
        Dim myb As Boolean = False

        updatedatList()
        updateView()
        LaCodeFound.Text = ""

        If Trim(TBCode10Name.Text) = "" Then
        Else
            Dim lim As Integer, lima As Integer
            lima = 4000
            lim = 399
            'Find 1 code by name

            For i = 0 To lim
                ' Any exception while reading or slicing a line skips that line and the scan goes
                ' on to the next.
                Try
                    SN = fVXDatFiles.GetListLine(i + lima)
                    loci = Mid(SN, 1, 4)
                    tmpstr = Trim(Mid(SN, 5, 8))
                    tmpstr = Trim(Mid(SN, 13, 16))

                    ' The suffix test needs the name to be at least as long as the search text.
                    ' Example: name "Front Door" (10 characters) with search "door" (4) takes Mid
                    ' from position 10 - 4 + 1 = 7, giving "Door", which matches once lowercased.
                    If tmpstr.Length >= TBCode10Name.Text.Length Then
                        If Trim(LCase(TBCode10Name.Text)) = Trim((Mid(LCase(tmpstr), tmpstr.Length - TBCode10Name.Text.Length + 1, tmpstr.Length + 1))) Then
                            myb = True
                            Exit For
                        End If
                    End If

                Catch ex As Exception
                End Try
            Next

            ' A suffix match in the first pass means the contains pass below is skipped.
            If myb Then
                LaCodeFound.Text = RM.GetString("Location", culture) & " " & loci & "  " & tmpstr
                Try
                    ' The location must parse as an integer from 0 to 399. A CInt failure is
                    ' caught, so the label still shows the match but the view does not scroll.
                    If CInt(loci) >= 0 And CInt(loci) <= lim Then
                        VScrollBarCode.Value = CInt(loci)
                        ' Ten rows are shown, so 390 is the highest top row (rows 390 to 399). A
                        ' match at 395 sets the value to 390 and appears as the sixth row.
                        If VScrollBarCode.Value > 390 Then VScrollBarCode.Value = 390
                    End If
                Catch ex As Exception
                End Try
            Else
                'Not found

                For i = 0 To lim
                    ' The fallback pass matches the typed text anywhere in the name. IndexOf does
                    ' not follow Option Compare Text, so both sides are lowercased first.
                    Try
                        SN = fVXDatFiles.GetListLine(i + lima)
                        loci = Mid(SN, 1, 4)
                        tmpstr = Trim(Mid(SN, 5, 8))
                        tmpstr = Trim(Mid(SN, 13, 16))

                        Dim myc As String
                        myc = LCase(tmpstr)
                        ' This scrolls and labels on the first hit, then leaves the loop.
                        If myc.IndexOf(LCase(TBCode10Name.Text)) > -1 Then
                            myb = True
                            LaCodeFound.Text = RM.GetString("Location", culture) & " " & loci & "  " & tmpstr
                            Try
                                If CInt(loci) >= 0 And CInt(loci) <= lim Then
                                    VScrollBarCode.Value = CInt(loci)
                                    If VScrollBarCode.Value > 390 Then VScrollBarCode.Value = 390
                                End If
                            Catch ex As Exception
                            End Try
                            Exit For
                        End If
                    Catch ex As Exception
                    End Try
                Next
            End If

            ' Setting Value from code does not raise the Scroll event, so the view is redrawn here
            ' to show the window chosen above.
            updateView()
            If myb = False Then
                ' NotFound replaces the label only when neither pass matched.
                LaCodeFound.Text = RM.GetString("NotFound", culture)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Looks for an exact code, first among the 400 regular lines and then among the 32 temporary
    ''' lines. The = comparison is case-insensitive under Option Compare Text. A hit scrolls the
    ''' matching scrollbar, and the label shows the location, plus the name for regular codes.
    ''' </summary>
    Private Sub BuFind1_Click(sender As System.Object, e As System.EventArgs) Handles BuFind1.Click
        Dim loci As String = 0
        Dim tmpstr As String = ""
        Dim tmpcode As String
        Dim SN As String
        Dim myb As Boolean = False

        LaCodeFound.Text = ""

        'Regular codes
        Dim lim As Integer, lima As Integer
        lima = 4000
        lim = 399
        'Find 1 code by exact code
        For i = 0 To lim
            Try
                SN = fVXDatFiles.GetListLine(i + lima)
                loci = Mid(SN, 1, 4)
                tmpcode = Trim(Mid(SN, 5, 8))
                tmpstr = Trim(Mid(SN, 13, 16))

                If Trim(TBCode10.Text) = Trim(tmpcode) Then
                    myb = True
                    Exit For
                End If
            Catch ex As Exception
            End Try
        Next
        ' A regular-code hit skips the temporary search entirely, so a code present in both lists
        ' is reported at its regular location.
        If myb Then
            LaCodeFound.Text = RM.GetString("Location", culture) & " " & loci & "  " & tmpstr
            Try
                If CInt(loci) >= 0 And CInt(loci) <= lim Then
                    VScrollBarCode.Value = CInt(loci)
                    If VScrollBarCode.Value > 390 Then VScrollBarCode.Value = 390
                End If
            Catch ex As Exception
            End Try
        Else
            'Temp codes
            lima = 4000 + 900
            lim = 31
            'Find 1 code by exact code
            For i = 0 To lim
                Try
                    SN = fVXDatFiles.GetListLine(i + lima)
                    loci = Mid(SN, 1, 4)
                    tmpcode = Trim(Mid(SN, 5, 8))

                    If Trim(TBCode10.Text) = Trim(tmpcode) Then
                        myb = True
                        Exit For
                    End If
                Catch ex As Exception
                End Try
            Next
            If myb Then
                LaCodeFound.Text = RM.GetString("Location", culture) & " " & loci
                Try
                    If CInt(loci) >= 0 And CInt(loci) <= lim Then
                        ' The temporary scrollbar is moved only when the location parses within 0
                        ' to 31; otherwise only the label changes.
                        VScrollBarTempCode.Value = CInt(loci)
                        ' 27 is the highest top row for the temp code scrollbar. Five rows from 27 end at location 31.
                        If VScrollBarTempCode.Value > 27 Then VScrollBarTempCode.Value = 27
                    End If
                Catch ex As Exception
                End Try
            End If
        End If

        ' Redraws so the scrollbar values set above take effect, since assigning Value from code
        ' raises no Scroll event.
        updateView()
        If myb = False Then
            LaCodeFound.Text = RM.GetString("NotFound", culture)
        End If

    End Sub

    ''' <summary>
    ''' Adds Up and Down navigation within each column of text boxes. Inside a column the key moves
    ''' focus to the adjacent row. On the bottom or top row it scrolls the window by one instead,
    ''' and the focus stays in the edge box. Other keys fall through untouched.
    ''' </summary>
    Private Sub TBCode0_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles TBCode0.KeyDown, TBCode1.KeyDown, TBCode2.KeyDown, TBCode3.KeyDown, TBCode4.KeyDown, _
        TBCode5.KeyDown, TBCode6.KeyDown, TBCode7.KeyDown, TBCode8.KeyDown, TBCode9.KeyDown, _
        TBTempCode0.KeyDown, TBTempCode1.KeyDown, TBTempCode2.KeyDown, TBTempCode3.KeyDown, TBTempCode4.KeyDown, _
        TBCodeName0.KeyDown, TBCodeName1.KeyDown, TBCodeName2.KeyDown, TBCodeName3.KeyDown, TBCodeName4.KeyDown, _
        TBCodeName5.KeyDown, TBCodeName6.KeyDown, TBCodeName7.KeyDown, TBCodeName8.KeyDown, TBCodeName9.KeyDown

        ' Look for our KeyDown event.  
        If (e.KeyCode = Keys.Down) Then
            ' Add up and down key navigation
            Dim ind As String
            ind = CType(sender, TextBox).Name
            Select Case ind
                Case "TBCode0"
                    TBCode1.Focus()
                Case "TBCode1"
                    TBCode2.Focus()
                Case "TBCode2"
                    TBCode3.Focus()
                Case "TBCode3"
                    TBCode4.Focus()
                Case "TBCode4"
                    TBCode5.Focus()
                Case "TBCode5"
                    TBCode6.Focus()
                Case "TBCode6"
                    TBCode7.Focus()
                Case "TBCode7"
                    TBCode8.Focus()
                Case "TBCode8"
                    TBCode9.Focus()
                Case "TBCode9"
                    ' Down on the last visible row scrolls only while Value + 9 is below Maximum.
                    ' If Maximum were 399, value 389 would advance to 390, and 390 would stop
                    ' since 399 is not below 399.
                    If VScrollBarCode.Value + 9 < VScrollBarCode.Maximum Then VScrollBarCode.Value += 1
                Case "TBCodeName0"
                    TBCodeName1.Focus()
                Case "TBCodeName1"
                    TBCodeName2.Focus()
                Case "TBCodeName2"
                    TBCodeName3.Focus()
                Case "TBCodeName3"
                    TBCodeName4.Focus()
                Case "TBCodeName4"
                    TBCodeName5.Focus()
                Case "TBCodeName5"
                    TBCodeName6.Focus()
                Case "TBCodeName6"
                    TBCodeName7.Focus()
                Case "TBCodeName7"
                    TBCodeName8.Focus()
                Case "TBCodeName8"
                    TBCodeName9.Focus()
                Case "TBCodeName9"
                    If VScrollBarCode.Value + 9 < VScrollBarCode.Maximum Then VScrollBarCode.Value += 1
                Case "TBTempCode0"
                    TBTempCode1.Focus()
                Case "TBTempCode1"
                    TBTempCode2.Focus()
                Case "TBTempCode2"
                    TBTempCode3.Focus()
                Case "TBTempCode3"
                    TBTempCode4.Focus()
                Case "TBTempCode4"
                    ' Five temp rows are shown, so the top row stops at 27 (rows 27 to 31).
                    If VScrollBarTempCode.Value + 4 < VScrollBarTempCode.Maximum Then VScrollBarTempCode.Value += 1
            End Select
            ' The refresh runs after every Down press, whether focus moved or the window scrolled.
            updatedatList()
            updateView()
        ElseIf (e.KeyCode = Keys.Up) Then
            Dim ind As String
            ind = CType(sender, TextBox).Name
            Select Case ind
                Case "TBCode0"
                    ' Up on the first visible row scrolls back one, stopping at the scrollbar's
                    ' Minimum.
                    If VScrollBarCode.Value <> VScrollBarCode.Minimum Then VScrollBarCode.Value -= 1
                Case "TBCode1"
                    TBCode0.Focus()
                Case "TBCode2"
                    TBCode1.Focus()
                Case "TBCode3"
                    TBCode2.Focus()
                Case "TBCode4"
                    TBCode3.Focus()
                Case "TBCode5"
                    TBCode4.Focus()
                Case "TBCode6"
                    TBCode5.Focus()
                Case "TBCode7"
                    TBCode6.Focus()
                Case "TBCode8"
                    TBCode7.Focus()
                Case "TBCode9"
                    TBCode8.Focus()
                Case "TBCodeName0"
                    If VScrollBarCode.Value <> VScrollBarCode.Minimum Then VScrollBarCode.Value -= 1
                Case "TBCodeName1"
                    TBCodeName0.Focus()
                Case "TBCodeName2"
                    TBCodeName1.Focus()
                Case "TBCodeName3"
                    TBCodeName2.Focus()
                Case "TBCodeName4"
                    TBCodeName3.Focus()
                Case "TBCodeName5"
                    TBCodeName4.Focus()
                Case "TBCodeName6"
                    TBCodeName5.Focus()
                Case "TBCodeName7"
                    TBCodeName6.Focus()
                Case "TBCodeName8"
                    TBCodeName7.Focus()
                Case "TBCodeName9"
                    TBCodeName8.Focus()
                Case "TBTempCode0"
                    ' The temporary column uses the same top-row rule against VScrollBarTempCode.
                    If VScrollBarTempCode.Value <> VScrollBarTempCode.Minimum Then VScrollBarTempCode.Value -= 1
                Case "TBTempCode1"
                    TBTempCode0.Focus()
                Case "TBTempCode2"
                    TBTempCode1.Focus()
                Case "TBTempCode3"
                    TBTempCode2.Focus()
                Case "TBTempCode4"
                    TBTempCode3.Focus()
            End Select
            ' The refresh runs after every Up press, in the same order as for Down.
            updatedatList()
            updateView()
        End If
    End Sub

#End Region

#Region "Upload download codes"
    'Upload download codes
    Private Sub TBCode0_LostFocus(sender As Object, e As System.EventArgs) Handles TBCode0.LostFocus, TBCode1.LostFocus, TBCode2.LostFocus, TBCode3.LostFocus, TBCode4.LostFocus, _
        TBCode5.LostFocus, TBCode6.LostFocus, TBCode7.LostFocus, TBCode8.LostFocus, TBCode9.LostFocus, _
        TBTempCode0.LostFocus, TBTempCode1.LostFocus, TBTempCode2.LostFocus, TBTempCode3.LostFocus, TBTempCode4.LostFocus, _
        TBCodeName0.LostFocus, TBCodeName1.LostFocus, TBCodeName2.LostFocus, TBCodeName3.LostFocus, TBCodeName4.LostFocus, _
        TBCodeName5.LostFocus, TBCodeName6.LostFocus, TBCodeName7.LostFocus, TBCodeName8.LostFocus, TBCodeName9.LostFocus, _
        NUDCODEAL0.LostFocus, NUDCODEAL1.LostFocus, NUDCODEAL2.LostFocus, NUDCODEAL3.LostFocus, NUDCODEAL4.LostFocus, _
        NUDCODEAL5.LostFocus, NUDCODEAL6.LostFocus, NUDCODEAL7.LostFocus, NUDCODEAL8.LostFocus, NUDCODEAL9.LostFocus, _
        NUDTEMPCODEHr0.LostFocus, NUDTEMPCODEHr1.LostFocus, NUDTEMPCODEHr2.LostFocus, NUDTEMPCODEHr3.LostFocus, NUDTEMPCODEHr4.LostFocus
        ' Leaving any code, name, NUDCODEAL or NUDTEMPCODEHr control triggers a full refresh under
        ' the wait cursor.
        Me.Cursor = Cursors.WaitCursor
        updatedatList()
        updateView()
        Me.Cursor = Cursors.Default
    End Sub


#End Region

#Region "Menu bar"

    ''' <summary>
    ''' Chooses the route by connection. With the serial link online, UploadWhat runs with only
    ''' CaCODE set. Otherwise, if the server is online, the server upload runs. With neither online,
    ''' the click does nothing.
    ''' </summary>
    Private Sub UploadCodesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UploadCodesToolStripMenuItem.Click
        If fVXSerial.OnlineStatus Then
            Dim CaFIO As Boolean = False
            Dim CaDI As Boolean = False
            Dim CaFP As Boolean = False
            Dim CaOS As Boolean = False
            Dim CaTC As Boolean = False
            Dim CaALM As Boolean = False
            Dim CaCODE As Boolean = True
            Dim CaFO As Boolean = False
            ' The arguments follow UploadWhat's parameter order: CaFO goes fourth, ahead of CaOS,
            ' and the two trailing zeros are passed unchanged.
            UploadWhat(CaFIO, CaDI, CaFP, CaFO, CaOS, CaTC, CaALM, CaCODE, 0, 0)
            ' The upload button turns grey only when UpdateLineFail reports no failure after the
            ' upload.
            If UpdateLineFail = False Then
                BuUploadCodes.BackColor = Color.LightGray
            End If
        ElseIf fVXSerial.ServerOnlineStatus Then
            ' updatedatList runs before the FlagSaveRequired check, so the check and the server
            ' upload both see the current state of the form.
            updatedatList()
            If fVXDatFiles.FlagSaveRequired Then
                Dim ua As System.Windows.Forms.DialogResult
                ua = MessageBox.Show(RM.GetString("UploadWarning", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                ' Answering No abandons the server upload; Yes, or no pending save, lets it
                ' continue.
                If ua = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
            Server_UploadCodes()
            updateprogressbar()
        End If
    End Sub
    ''' <summary>
    ''' Always refreshes first, then downloads only the codes over the serial link or the server,
    ''' whichever is online. The server path first resolves unsaved changes with a Yes/No/Cancel
    ''' prompt.
    ''' </summary>
    Private Sub DownloadCodesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DownloadCodesToolStripMenuItem.Click
        updatedatList()
        updateView()
        If fVXSerial.OnlineStatus Then
            Dim CaFIO As Boolean = False
            Dim CaDI As Boolean = False
            Dim CaFP As Boolean = False
            Dim CaOS As Boolean = False
            Dim CaTC As Boolean = False
            Dim CaALM As Boolean = False
            Dim CaCODE As Boolean = True
            Dim CaFO As Boolean = False
            ' Same argument order as the upload: CaFO goes fourth and only CaCODE is True.
            DownloadWhat(CaFIO, CaDI, CaFP, CaFO, CaOS, CaTC, CaALM, CaCODE)
        ElseIf fVXSerial.ServerOnlineStatus Then
            If fVXDatFiles.FlagSaveRequired Then
                Dim ua As System.Windows.Forms.DialogResult
                ua = MessageBox.Show(RM.GetString("FileNotSaved1", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Select Case ua
                    Case Windows.Forms.DialogResult.Yes
                        ' Yes saves, then clears DataFileName before the download proceeds.
                        SaveProcess()
                        fVXDatFiles.DataFileName = ""
                    Case Windows.Forms.DialogResult.No
                        ' No clears FlagSaveRequired without saving, so the download goes ahead
                        ' and the unsaved state is no longer flagged.
                        fVXDatFiles.FlagSaveRequired = False
                    Case Windows.Forms.DialogResult.Cancel
                        ' Cancel leaves everything as it was and skips the download.
                        Exit Sub
                End Select
            End If
            Server_DownloadCodes()
            updateprogressbar()
        End If

    End Sub

#End Region

End Class
