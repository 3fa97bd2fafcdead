' Handles the form's access-level grid, the relay choices for permanent and temporary codes, the
' upload-speed choice, the Excel and cloud menu actions, mouse-wheel paging of the row lists, and
' the apartment search. The handlers share control arrays with ten rows each (five for temporary
' codes), indexed by the digit at the end of a control's name, which they recover with Select Case
' on the sender's Name. Option Compare Text makes those name matches ignore case. Actions that
' change what the controls show call updatedatList before the change and updateView after it.
' Wheel handlers move a scroll bar one row and then call the matching Scroll routine directly.
Option Compare Text
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Resources

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ten radio buttons, one per access level, indexed 0 to 9 (VB's Dim x(9) gives ten elements);
    ''' the level handler keeps exactly one of them checked.
    ''' </summary>
    Dim ALRB(9) As RadioButton
    ''' <summary>
    ''' ALREADER1 to ALREADER8 each hold ten check boxes indexed 0 to 9, so every row has eight
    ''' boxes; the check-all and uncheck-all buttons set all eighty together.
    ''' </summary>
    Dim ALREADER1(9) As CheckBox
    Dim ALREADER2(9) As CheckBox
    Dim ALREADER3(9) As CheckBox
    Dim ALREADER4(9) As CheckBox
    Dim ALREADER5(9) As CheckBox
    Dim ALREADER6(9) As CheckBox
    Dim ALREADER7(9) As CheckBox
    Dim ALREADER8(9) As CheckBox
    ''' <summary>
    ''' CodeRly1 to CodeRly3 hold the three relay boxes for each of the ten code rows; a row index
    ''' selects the same row in all three arrays.
    ''' </summary>
    Dim CodeRly1(9) As CheckBox
    Dim CodeRly2(9) As CheckBox
    Dim CodeRly3(9) As CheckBox
    ''' <summary>
    ''' The temporary-code relay boxes have only five rows, indices 0 to 4, matching the
    ''' CBRLY*TMPCDE0 to 4 controls.
    ''' </summary>
    Dim TempCodeRly1(4) As CheckBox
    Dim TempCodeRly2(4) As CheckBox
    Dim TempCodeRly3(4) As CheckBox


    ''' <summary>
    ''' Checks every reader box on all ten rows, the same 8 x 10 set that BuUnchkAll_Click clears.
    ''' </summary>
    Private Sub BuAccAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BuAccAll.Click
        Dim i As Integer

        For i = 0 To 9
            ALREADER1(i).Checked = True
            ALREADER2(i).Checked = True
            ALREADER3(i).Checked = True
            ALREADER4(i).Checked = True
            ALREADER5(i).Checked = True
            ALREADER6(i).Checked = True
            ALREADER7(i).Checked = True
            ALREADER8(i).Checked = True
        Next
    End Sub

    Private Sub BuUnchkAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BuUnchkAll.Click
        Dim i As Integer

        For i = 0 To 9

            ALREADER1(i).Checked = False
            ALREADER2(i).Checked = False
            ALREADER3(i).Checked = False
            ALREADER4(i).Checked = False
            ALREADER5(i).Checked = False
            ALREADER6(i).Checked = False
            ALREADER7(i).Checked = False
            ALREADER8(i).Checked = False
        Next
    End Sub

    ''' <summary>
    ''' One handler serves all ten level buttons and turns the sender's name into a level number,
    ''' for example RBACCLEV7 gives 7.
    ''' </summary>
    Private Sub RBACCLEV0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        RBACCLEV0.Click, RBACCLEV1.Click, RBACCLEV2.Click, RBACCLEV3.Click, RBACCLEV4.Click, RBACCLEV5.Click, RBACCLEV6.Click, RBACCLEV7.Click, RBACCLEV8.Click, RBACCLEV9.Click
        Dim tmp As Integer = 999

        Select Case CType(sender, Windows.Forms.RadioButton).Name
            Case Is = "RBACCLEV0"
                tmp = 0
            Case Is = "RBACCLEV1"
                tmp = 1
            Case Is = "RBACCLEV2"
                tmp = 2
            Case Is = "RBACCLEV3"
                tmp = 3
            Case Is = "RBACCLEV4"
                tmp = 4
            Case Is = "RBACCLEV5"
                tmp = 5
            Case Is = "RBACCLEV6"
                tmp = 6
            Case Is = "RBACCLEV7"
                tmp = 7
            Case Is = "RBACCLEV8"
                tmp = 8
            Case Is = "RBACCLEV9"
                tmp = 9
        End Select

        ' Nothing below runs while the form is hidden.
        If Visible Then
            ' Mono flips a radio button's Checked before Click even with AutoCheck off (.NET leaves
            ' it alone), so it is flipped back when that left other than one level checked.
            If ALRB.Count(Function(r) r.Checked) <> 1 Then CType(sender, RadioButton).Checked = Not CType(sender, RadioButton).Checked
            ' updatedatList runs while the old level is still checked, and updateView runs after
            ' the new one is checked, so the first sees the previous level and the second the
            ' chosen one.
            updatedatList()

            ' Clearing all ten buttons and then checking ALRB(tmp) leaves exactly one level
            ' checked, whatever the click did to Checked before this point.
            For i As Integer = 0 To 9
                ALRB(i).Checked = False
            Next
            ALRB(tmp).Checked = True

            updateView()
        End If

    End Sub

    ''' <summary>
    ''' updatedatList runs first so the export works from the list as updatedatList leaves it.
    ''' </summary>
    Private Sub ExportCodesToExcelToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportCodesToExcelToolStripMenuItem.Click
        updatedatList()
        ExportCodes()
    End Sub

    ''' <summary>
    ''' Import is bracketed by updatedatList before it and updateView after it, so the controls are
    ''' redrawn once the imported codes are in place.
    ''' </summary>
    Private Sub ImportCodesFromExcelToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportCodesFromExcelToolStripMenuItem.Click
        updatedatList()
        ImportExcelCodes()
        updateView()
    End Sub

    ''' <summary>
    ''' The two speed menu items work as an exclusive pair: clicking either one leaves it checked
    ''' and the other cleared, even when the clicked item was already checked.
    ''' </summary>
    Private Sub ULSpeedNormal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ULSpeedNormal.Click
        ULSpeedSlow.Checked = False
        ULSpeedNormal.Checked = True
    End Sub

    Private Sub ULSpeedSlow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ULSpeedSlow.Click
        ULSpeedNormal.Checked = False
        ULSpeedSlow.Checked = True
    End Sub

    ''' <summary>
    ''' One handler serves all thirty relay boxes. Boxes with the same trailing digit on relays 1, 2
    ''' and 3 map to the same row, so CBRLY2CDE4 and CBRLY3CDE4 both give row 4.
    ''' </summary>
    Private Sub CBRLY1CDE0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBRLY1CDE0.Click, CBRLY1CDE1.Click, CBRLY1CDE2.Click, CBRLY1CDE3.Click, CBRLY1CDE4.Click, CBRLY1CDE5.Click, CBRLY1CDE6.Click, CBRLY1CDE7.Click, CBRLY1CDE8.Click, CBRLY1CDE9.Click, CBRLY2CDE0.Click, CBRLY2CDE1.Click, CBRLY2CDE2.Click, CBRLY2CDE3.Click, CBRLY2CDE4.Click, CBRLY2CDE5.Click, CBRLY2CDE6.Click, CBRLY2CDE7.Click, CBRLY2CDE8.Click, CBRLY2CDE9.Click, CBRLY3CDE0.Click, CBRLY3CDE1.Click, CBRLY3CDE2.Click, CBRLY3CDE3.Click, CBRLY3CDE4.Click, CBRLY3CDE5.Click, CBRLY3CDE6.Click, CBRLY3CDE7.Click, CBRLY3CDE8.Click, CBRLY3CDE9.Click
        Dim tmp As Integer

        Select Case CType(sender, CheckBox).Name
            Case Is = "CBRLY1CDE0", "CBRLY2CDE0", "CBRLY3CDE0"
                tmp = 0
            Case Is = "CBRLY1CDE1", "CBRLY2CDE1", "CBRLY3CDE1"
                tmp = 1
            Case Is = "CBRLY1CDE2", "CBRLY2CDE2", "CBRLY3CDE2"
                tmp = 2
            Case Is = "CBRLY1CDE3", "CBRLY2CDE3", "CBRLY3CDE3"
                tmp = 3
            Case Is = "CBRLY1CDE4", "CBRLY2CDE4", "CBRLY3CDE4"
                tmp = 4
            Case Is = "CBRLY1CDE5", "CBRLY2CDE5", "CBRLY3CDE5"
                tmp = 5
            Case Is = "CBRLY1CDE6", "CBRLY2CDE6", "CBRLY3CDE6"
                tmp = 6
            Case Is = "CBRLY1CDE7", "CBRLY2CDE7", "CBRLY3CDE7"
                tmp = 7
            Case Is = "CBRLY1CDE8", "CBRLY2CDE8", "CBRLY3CDE8"
                tmp = 8
            Case Is = "CBRLY1CDE9", "CBRLY2CDE9", "CBRLY3CDE9"
                tmp = 9
        End Select

        ' Keeps at least one relay checked on each code row. For example, if row 3 has only relay
        ' 2 checked and the user clears it, all three are False and relay 1 of row 3 is checked
        ' again. And evaluates all three tests, which is harmless here.
        If CodeRly1(tmp).Checked = False And CodeRly2(tmp).Checked = False And CodeRly3(tmp).Checked = False Then
            CodeRly1(tmp).Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same name-to-row mapping as the permanent-code handler, but over the fifteen temporary
    ''' boxes, giving rows 0 to 4.
    ''' </summary>
    Private Sub CBRLY1TMPCDE0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBRLY1TMPCDE0.Click, CBRLY1TMPCDE1.Click, CBRLY1TMPCDE2.Click, CBRLY1TMPCDE3.Click, CBRLY1TMPCDE4.Click, CBRLY2TMPCDE0.Click, CBRLY2TMPCDE1.Click, CBRLY2TMPCDE2.Click, CBRLY2TMPCDE3.Click, CBRLY2TMPCDE4.Click, CBRLY3TMPCDE0.Click, CBRLY3TMPCDE1.Click, CBRLY3TMPCDE2.Click, CBRLY3TMPCDE3.Click, CBRLY3TMPCDE4.Click
        Dim tmp As Integer

        Select Case CType(sender, CheckBox).Name
            Case Is = "CBRLY1TMPCDE0", "CBRLY2TMPCDE0", "CBRLY3TMPCDE0"
                tmp = 0
            Case Is = "CBRLY1TMPCDE1", "CBRLY2TMPCDE1", "CBRLY3TMPCDE1"
                tmp = 1
            Case Is = "CBRLY1TMPCDE2", "CBRLY2TMPCDE2", "CBRLY3TMPCDE2"
                tmp = 2
            Case Is = "CBRLY1TMPCDE3", "CBRLY2TMPCDE3", "CBRLY3TMPCDE3"
                tmp = 3
            Case Is = "CBRLY1TMPCDE4", "CBRLY2TMPCDE4", "CBRLY3TMPCDE4"
                tmp = 4
        End Select

        ' When the row's relay 2 and relay 3 boxes are both unchecked, relay 1 of that row is
        ' checked.
        If TempCodeRly2(tmp).Checked = False And TempCodeRly2(tmp).Checked = False And TempCodeRly3(tmp).Checked = False Then
            TempCodeRly1(tmp).Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the cloud dialog only after two checks pass, each ending with a message box and Exit
    ''' Sub on failure: first an internet check, then a check that the data file has a name.
    ''' </summary>
    Private Sub datCloudMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles datCloudMenuItem.Click
        Dim IsConnected As Boolean
        Dim datCloudInst As datToCloud

        ' The wait cursor covers the connection test, which blocks the UI thread until the request
        ' succeeds or throws.
        Cursor = Cursors.WaitCursor
        IsConnected = CheckForInternetConnection()
        Cursor = Cursors.Default

        If IsConnected = False Then
            MsgBox(RM.GetString("connectToInternet", culture), MsgBoxStyle.Information, "Error")
            Exit Sub
        End If

        If fVXDatFiles.DataFileName = "" Then
            MsgBox(RM.GetString("saveFirst", culture), MsgBoxStyle.Information, "Error")
            Exit Sub
        End If

        ' The list and view are brought up to date before the dialog gets fVXDatFiles.
        updatedatList()
        updateView()

        datCloudInst = New datToCloud(fVXDatFiles)
        ' Using disposes the dialog once ShowDialog returns, because a form shown modally is not
        ' disposed when it closes.
        Using datCloudInst
            datCloudInst.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Shared, so it needs no form instance. It reports True once OpenRead on the URL in the
    ''' settings returns without an exception; any exception, such as no network, an unresolved host
    ''' or an HTTP error, gives False.
    ''' </summary>
    Public Shared Function CheckForInternetConnection() As Boolean
        Try
            Dim myWebClient = New System.Net.WebClient()
            myWebClient.OpenRead(My.Settings.InternetCheckUrl)
            Return True
        Catch
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Scroll fires many times while the thumb is dragged. Acting only on EndScroll runs
    ''' updatedatList and updateView once, after the user lets go.
    ''' </summary>
    Private Sub VScrollBarTempDTO_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBarTempDTO.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            Cursor = Cursors.WaitCursor
            updatedatList()
            updateView()
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' A positive Delta is the wheel turning up and moves the list back one row. Setting Value from
    ''' code does not raise Scroll, so ScrollApts is called directly.
    ''' </summary>
    Private Sub callSetupTabPage_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles callSetupTabPage.MouseWheel
        If e.Delta > 0 Then
            If callSetupVScrollBar.Value > callSetupVScrollBar.Minimum Then
                callSetupVScrollBar.Value -= 1
                ScrollApts()
            End If
        ElseIf callSetupVScrollBar.Value + 9 < callSetupVScrollBar.Maximum Then
            callSetupVScrollBar.Value += 1
            ScrollApts()
        End If
    End Sub

    ''' <summary>
    ''' Same one-row wheel paging as the call-setup page, on the dial-to-open bar, redrawn by
    ''' ScrollDTOs.
    ''' </summary>
    Private Sub dialToOpenTabPage_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dialToOpenTabPage.MouseWheel
        If e.Delta > 0 Then
            If dialToOpenVScrollBar.Value > dialToOpenVScrollBar.Minimum Then
                dialToOpenVScrollBar.Value -= 1
                ScrollDTOs()
            End If
        ElseIf dialToOpenVScrollBar.Value + 9 < dialToOpenVScrollBar.Maximum Then
            dialToOpenVScrollBar.Value += 1
            ScrollDTOs()
        End If
    End Sub

    ''' <summary>
    ''' Wheel turns over any of the ten level boxes page the dial-to-open rows instead of changing a
    ''' box's value.
    ''' </summary>
    Private Sub NUDDTOAL0_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NUDDTOAL0.MouseWheel, NUDDTOAL1.MouseWheel, NUDDTOAL2.MouseWheel, NUDDTOAL3.MouseWheel, NUDDTOAL4.MouseWheel, NUDDTOAL5.MouseWheel, NUDDTOAL6.MouseWheel, NUDDTOAL7.MouseWheel, NUDDTOAL8.MouseWheel, NUDDTOAL9.MouseWheel
        ' Marking the event handled stops the control from applying the wheel itself, so the value
        ' in the box stays as it is.
        Dim eh As System.Windows.Forms.HandledMouseEventArgs = e
        eh.Handled = True

        If e.Delta > 0 Then
            If dialToOpenVScrollBar.Value > dialToOpenVScrollBar.Minimum Then
                dialToOpenVScrollBar.Value -= 1
                ScrollDTOs()
            End If
        ElseIf dialToOpenVScrollBar.Value + 9 < dialToOpenVScrollBar.Maximum Then
            dialToOpenVScrollBar.Value += 1
            ScrollDTOs()
        End If
    End Sub

    ''' <summary>
    ''' The temporary dial-to-open list shows five rows, so forward paging stops when Value + 4
    ''' reaches Maximum; for example, with Maximum 10 the last first row is 6.
    ''' </summary>
    Private Sub GBTempDTOs_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GBTempDTOs.MouseWheel
        Dim eh As System.Windows.Forms.HandledMouseEventArgs = e
        eh.Handled = True

        If e.Delta > 0 Then
            If VScrollBarTempDTO.Value > VScrollBarTempDTO.Minimum Then
                VScrollBarTempDTO.Value -= 1
                ScrollDTOs()
            End If
        ElseIf VScrollBarTempDTO.Value + 4 < VScrollBarTempDTO.Maximum Then
            VScrollBarTempDTO.Value += 1
            ScrollDTOs()
        End If
    End Sub

    ''' <summary>
    ''' The five hour boxes of the temporary rows page the same bar as their group box, with the
    ''' same five-row limit.
    ''' </summary>
    Private Sub NUDTempDTOHr0_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NUDTempDTOHr0.MouseWheel, NUDTempDTOHr1.MouseWheel, NUDTempDTOHr2.MouseWheel, NUDTempDTOHr3.MouseWheel, NUDTempDTOHr4.MouseWheel
        Dim eh As System.Windows.Forms.HandledMouseEventArgs = e
        eh.Handled = True

        If e.Delta > 0 Then
            If VScrollBarTempDTO.Value > VScrollBarTempDTO.Minimum Then
                VScrollBarTempDTO.Value -= 1
                ScrollDTOs()
            End If
        ElseIf VScrollBarTempDTO.Value + 4 < VScrollBarTempDTO.Maximum Then
            VScrollBarTempDTO.Value += 1
            ScrollDTOs()
        End If
    End Sub

    ''' <summary>
    ''' Same ten-row paging for the second dial-to-open page; the redraw still goes through
    ''' ScrollDTOs.
    ''' </summary>
    Private Sub dialToOpen2TabPage_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dialToOpen2TabPage.MouseWheel
        If e.Delta > 0 Then
            If dialToOpen2VScrollBar.Value > dialToOpen2VScrollBar.Minimum Then
                dialToOpen2VScrollBar.Value -= 1
                ScrollDTOs()
            End If
        ElseIf dialToOpen2VScrollBar.Value + 9 < dialToOpen2VScrollBar.Maximum Then
            dialToOpen2VScrollBar.Value += 1
            ScrollDTOs()
        End If
    End Sub

    ''' <summary>
    ''' Level boxes on the second page swallow the wheel and page that page's bar.
    ''' </summary>
    Private Sub NUDDTO2AL0_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NUDDTO2AL0.MouseWheel, NUDDTO2AL1.MouseWheel, NUDDTO2AL2.MouseWheel, NUDDTO2AL3.MouseWheel, NUDDTO2AL4.MouseWheel, NUDDTO2AL5.MouseWheel, NUDDTO2AL6.MouseWheel, NUDDTO2AL7.MouseWheel, NUDDTO2AL8.MouseWheel, NUDDTO2AL9.MouseWheel
        Dim eh As System.Windows.Forms.HandledMouseEventArgs = e
        eh.Handled = True

        If e.Delta > 0 Then
            If dialToOpen2VScrollBar.Value > dialToOpen2VScrollBar.Minimum Then
                dialToOpen2VScrollBar.Value -= 1
                ScrollDTOs()
            End If
        ElseIf dialToOpen2VScrollBar.Value + 9 < dialToOpen2VScrollBar.Maximum Then
            dialToOpen2VScrollBar.Value += 1
            ScrollDTOs()
        End If
    End Sub

    ''' <summary>
    ''' Same ten-row paging for the third dial-to-open page.
    ''' </summary>
    Private Sub dialToOpen3TabPage_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dialToOpen3TabPage.MouseWheel
        If e.Delta > 0 Then
            If dialToOpen3VScrollBar.Value > dialToOpen3VScrollBar.Minimum Then
                dialToOpen3VScrollBar.Value -= 1
                ScrollDTOs()
            End If
        ElseIf dialToOpen3VScrollBar.Value + 9 < dialToOpen3VScrollBar.Maximum Then
            dialToOpen3VScrollBar.Value += 1
            ScrollDTOs()
        End If
    End Sub

    ''' <summary>
    ''' The Handles list names the third page's boxes from 9 down to 0, but all ten are covered, and
    ''' order has no effect on which handler runs.
    ''' </summary>
    Private Sub NUDDTO3AL0_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NUDDTO3AL9.MouseWheel, NUDDTO3AL8.MouseWheel, NUDDTO3AL7.MouseWheel, NUDDTO3AL6.MouseWheel, NUDDTO3AL5.MouseWheel, NUDDTO3AL4.MouseWheel, NUDDTO3AL3.MouseWheel, NUDDTO3AL2.MouseWheel, NUDDTO3AL1.MouseWheel, NUDDTO3AL0.MouseWheel
        Dim eh As System.Windows.Forms.HandledMouseEventArgs = e
        eh.Handled = True

        If e.Delta > 0 Then
            If dialToOpen3VScrollBar.Value > dialToOpen3VScrollBar.Minimum Then
                dialToOpen3VScrollBar.Value -= 1
                ScrollDTOs()
            End If
        ElseIf dialToOpen3VScrollBar.Value + 9 < dialToOpen3VScrollBar.Maximum Then
            dialToOpen3VScrollBar.Value += 1
            ScrollDTOs()
        End If
    End Sub

    ''' <summary>
    ''' Proximity rows page ten at a time and are redrawn by ScrollProx.
    ''' </summary>
    Private Sub ProxTabPage_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ProxTabPage.MouseWheel
        If e.Delta > 0 Then
            If VScrollBarProx.Value > VScrollBarProx.Minimum Then
                VScrollBarProx.Value -= 1
                ScrollProx()
            End If
        ElseIf VScrollBarProx.Value + 9 < VScrollBarProx.Maximum Then
            VScrollBarProx.Value += 1
            ScrollProx()
        End If
    End Sub

    ''' <summary>
    ''' Wheel turns over the ten proximity level boxes page the list instead of changing their
    ''' values.
    ''' </summary>
    Private Sub NUDFOBAL0_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NUDFOBAL0.MouseWheel, NUDFOBAL1.MouseWheel, NUDFOBAL2.MouseWheel, NUDFOBAL3.MouseWheel, NUDFOBAL4.MouseWheel, NUDFOBAL5.MouseWheel, NUDFOBAL6.MouseWheel, NUDFOBAL7.MouseWheel, NUDFOBAL8.MouseWheel, NUDFOBAL9.MouseWheel
        Dim eh As System.Windows.Forms.HandledMouseEventArgs = e
        eh.Handled = True

        If e.Delta > 0 Then
            If VScrollBarProx.Value > VScrollBarProx.Minimum Then
                VScrollBarProx.Value -= 1
                ScrollProx()
            End If
        ElseIf VScrollBarProx.Value + 9 < VScrollBarProx.Maximum Then
            VScrollBarProx.Value += 1
            ScrollProx()
        End If
    End Sub

    ''' <summary>
    ''' Every editable control in the ten code rows (level, name, ID and code) hands the wheel to
    ''' the code scroll bar, so scrolling works wherever the pointer rests in a row.
    ''' </summary>
    Private Sub NUDCODEAL0_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NUDCODEAL0.MouseWheel, NUDCODEAL1.MouseWheel, NUDCODEAL2.MouseWheel, NUDCODEAL3.MouseWheel, NUDCODEAL4.MouseWheel, NUDCODEAL5.MouseWheel, NUDCODEAL6.MouseWheel, NUDCODEAL7.MouseWheel, NUDCODEAL8.MouseWheel, NUDCODEAL9.MouseWheel, TBCodeName0.MouseWheel, TBCodeName1.MouseWheel, TBCodeName2.MouseWheel, TBCodeName3.MouseWheel, TBCodeName4.MouseWheel, TBCodeName5.MouseWheel, TBCodeName6.MouseWheel, TBCodeName7.MouseWheel, TBCodeName8.MouseWheel, TBCodeName9.MouseWheel, TBCodeID0.MouseWheel, TBCodeID1.MouseWheel, TBCodeID2.MouseWheel, TBCodeID3.MouseWheel, TBCodeID4.MouseWheel, TBCodeID5.MouseWheel, TBCodeID6.MouseWheel, TBCodeID7.MouseWheel, TBCodeID8.MouseWheel, TBCodeID9.MouseWheel, TBCode0.MouseWheel, TBCode1.MouseWheel, TBCode2.MouseWheel, TBCode3.MouseWheel, TBCode4.MouseWheel, TBCode5.MouseWheel, TBCode6.MouseWheel, TBCode7.MouseWheel, TBCode8.MouseWheel, TBCode9.MouseWheel
        Dim eh As System.Windows.Forms.HandledMouseEventArgs = e
        eh.Handled = True

        If e.Delta > 0 Then
            If VScrollBarCode.Value > VScrollBarCode.Minimum Then
                VScrollBarCode.Value -= 1
                ScrollCode()
            End If
        ElseIf VScrollBarCode.Value + 9 < VScrollBarCode.Maximum Then
            VScrollBarCode.Value += 1
            ScrollCode()
        End If
    End Sub

    ''' <summary>
    ''' The temporary-code rows use their own bar with a five-row window, but the redraw goes
    ''' through the same ScrollCode as the permanent rows.
    ''' </summary>
    Private Sub NUDTEMPCODEHr0_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NUDTEMPCODEHr0.MouseWheel, NUDTEMPCODEHr1.MouseWheel, NUDTEMPCODEHr2.MouseWheel, NUDTEMPCODEHr3.MouseWheel, NUDTEMPCODEHr4.MouseWheel, TBTempCodeID0.MouseWheel, TBTempCodeID1.MouseWheel, TBTempCodeID2.MouseWheel, TBTempCodeID3.MouseWheel, TBTempCodeID4.MouseWheel, TBTempCode0.MouseWheel, TBTempCode1.MouseWheel, TBTempCode2.MouseWheel, TBTempCode3.MouseWheel, TBTempCode4.MouseWheel
        Dim eh As System.Windows.Forms.HandledMouseEventArgs = e
        eh.Handled = True

        If e.Delta > 0 Then
            If VScrollBarTempCode.Value > VScrollBarTempCode.Minimum Then
                VScrollBarTempCode.Value -= 1
                ScrollCode()
            End If
        ElseIf VScrollBarTempCode.Value + 4 < VScrollBarTempCode.Maximum Then
            VScrollBarTempCode.Value += 1
            ScrollCode()
        End If
    End Sub

    Private Sub BuAPTFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BuAPTFind.Click
        Dim res As Boolean

        ' The searches run in a fixed order: name, telephone, code, then number. The first hit
        ' ends the search. "Not found" shows only when all four fail. The search text is trimmed
        ' first, as the four searches compare its length with the trimmed fields.
        TBAPTFind.Text = Trim(TBAPTFind.Text)
        ' Each find routine returns True on a match, and Exit Sub then skips the remaining
        ' searches.
        res = findaptName()
        If res Then Exit Sub
        res = findAptTele()
        If res Then Exit Sub
        res = findaptCode()
        If res Then Exit Sub
        res = findaptNo()
        If res = False Then System.Windows.Forms.MessageBox.Show(RM.GetString("NotFound", culture), RM.GetString("Search", culture), System.Windows.Forms.MessageBoxButtons.OK)
    End Sub

End Class
