' Handles the main form's user events: the scroll bars reload the visible rows, any text edit
' marks the loaded data file as needing a save, and the File menu items open, save and exit.
' Opening a file pads its entry list to a fixed layout and may write it straight back to disk
' before the view is refreshed. Leaving a number box strips spaces from the numbers in all ten
' rows, and the device type decides which columns are cleaned. Bytes arriving on the serial port
' are fed into fVXSerial, and each complete record is handed to ProcessRecString. Option Compare
' Text makes every string comparison here case-insensitive, including Select Case on control names
' and the device-type checks.
Option Compare Text

Imports System.IO
Imports System.IO.Ports
Imports Microsoft.VisualBasic.FileIO
Imports System
Imports System.Runtime.InteropServices
Imports System.Timers
Imports Newtonsoft
Imports Newtonsoft.Json.Linq
Imports System.Text 'Added so that appending text to textbox for reading messages to screen
Imports System.Resources
Imports System.Globalization
Imports System.Threading

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

#Region "Variable Declarations"

#End Region

#Region "Event Handlers"

    ''' <summary>
    ''' Each array has ten slots (indexes 0 to 9), one per visible row. FormatNumbers walks all ten
    ''' slots of every array, so each slot must hold a TextBox before any Leave event reaches it.
    ''' </summary>
    Private TeleNoTextBox(9) As TextBox
    Private DivertNoTextBox(9) As TextBox
    Private Divert2NoTextBox(9) As TextBox
    Private Divert3NoTextBox(9) As TextBox
    Private AptNoTextBox(9) As TextBox
    Private AccessCodeTextBox(9) As TextBox
    ''' <summary>
    ''' FormatNumbers touches the three open-number arrays only for the device types it lists.
    ''' </summary>
    Private OpenTeleNoTextBox(9) As TextBox
    Private OpenTeleNo2TextBox(9) As TextBox
    Private OpenTeleNo3TextBox(9) As TextBox

    ''' <summary>
    ''' Reloads only when the user finishes scrolling (EndScroll), so dragging the thumb does not
    ''' rebuild the rows at every position it passes.
    ''' </summary>
    Private Sub callSetupVScrollBar_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles callSetupVScrollBar.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            ScrollApts()
        End If
    End Sub

    ''' <summary>
    ''' Both call-setup scroll bars share this routine. updatedatList runs before updateView, the
    ''' same pair the save and exit paths call, and a wait cursor shows while they run.
    ''' </summary>
    Private Sub ScrollApts()
        Cursor = Cursors.WaitCursor
        updatedatList()
        updateView()
        Cursor = Cursors.Default
    End Sub

    Private Sub callSetup_RVScrollBar_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles callSetup_RVScrollBar.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            ScrollApts()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same EndScroll-only reload as the call-setup bars, with the steps written out
    ''' inline.
    ''' </summary>
    Private Sub dialToOpenVScrollBar_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles dialToOpenVScrollBar.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            Cursor = Cursors.WaitCursor
            updatedatList()
            updateView()
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Performs the same steps as ScrollApts.
    ''' </summary>
    Private Sub ScrollDTOs()
        Cursor = Cursors.WaitCursor
        updatedatList()
        updateView()
        Cursor = Cursors.Default
    End Sub

    Private Sub dialToOpen2VScrollBar_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles dialToOpen2VScrollBar.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            Cursor = Cursors.WaitCursor
            updatedatList()
            updateView()
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub dialToOpen3VScrollBar_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles dialToOpen3VScrollBar.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            Cursor = Cursors.WaitCursor
            updatedatList()
            updateView()
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' One handler serves every row-suffixed name, telephone and divert box. Any text change marks
    ''' the loaded data file as needing a save, and ExitMenuItem_Click and mainForm_FormClosing
    ''' check that flag before closing. The flag is cleared only after a successful open or save, or
    ''' by answering No at exit.
    ''' </summary>
    Private Sub NameTextBox_R0_TextChanged(sender As System.Object, e As System.EventArgs) Handles NameTextBox_R0.TextChanged, NameTextBox_R1.TextChanged, NameTextBox_R2.TextChanged, NameTextBox_R3.TextChanged, NameTextBox_R4.TextChanged, divertNoTextBox_R0.TextChanged, divertNoTextBox_R1.TextChanged, divertNoTextBox_R2.TextChanged, divertNoTextBox_R3.TextChanged, divertNoTextBox_R4.TextChanged, divert2NoTextBox_R0.TextChanged, divert2NoTextBox_R1.TextChanged, divert2NoTextBox_R2.TextChanged, divert2NoTextBox_R3.TextChanged, divert2NoTextBox_R4.TextChanged, divert3NoTextBox_R0.TextChanged, divert3NoTextBox_R1.TextChanged, divert3NoTextBox_R2.TextChanged, divert3NoTextBox_R3.TextChanged, divert3NoTextBox_R4.TextChanged, TeleNoTextBox_R0.TextChanged, TeleNoTextBox_R1.TextChanged, TeleNoTextBox_R2.TextChanged, TeleNoTextBox_R3.TextChanged, TeleNoTextBox_R4.TextChanged, divert4NoTextBox_R0.TextChanged, divert4NoTextBox_R1.TextChanged, divert4NoTextBox_R2.TextChanged, divert4NoTextBox_R3.TextChanged, divert4NoTextBox_R4.TextChanged, divert5NoTextBox_R0.TextChanged, divert5NoTextBox_R1.TextChanged, divert5NoTextBox_R2.TextChanged, divert5NoTextBox_R3.TextChanged, divert5NoTextBox_R4.TextChanged, divert6NoTextBox_R0.TextChanged, divert6NoTextBox_R1.TextChanged, divert6NoTextBox_R2.TextChanged, divert6NoTextBox_R3.TextChanged, divert6NoTextBox_R4.TextChanged, divert7NoTextBox_R0.TextChanged, divert7NoTextBox_R1.TextChanged, divert7NoTextBox_R2.TextChanged, divert7NoTextBox_R3.TextChanged, divert7NoTextBox_R4.TextChanged, divert8NoTextBox_R0.TextChanged, divert8NoTextBox_R1.TextChanged, divert8NoTextBox_R2.TextChanged, divert8NoTextBox_R3.TextChanged, divert8NoTextBox_R4.TextChanged, divert9NoTextBox_R0.TextChanged, divert9NoTextBox_R1.TextChanged, divert9NoTextBox_R2.TextChanged, divert9NoTextBox_R3.TextChanged, divert9NoTextBox_R4.TextChanged
        Me.fVXDatFiles.FlagSaveRequired = True
    End Sub

    ''' <summary>
    ''' The indexed telephone boxes follow the same save-flag rule. The remaining TextChanged
    ''' handlers below use the identical pattern for their own columns.
    ''' </summary>
    Private Sub teleNoTextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles teleNoTextBox0.TextChanged, teleNoTextBox1.TextChanged, teleNoTextBox2.TextChanged, teleNoTextBox3.TextChanged, teleNoTextBox4.TextChanged, teleNoTextBox5.TextChanged, teleNoTextBox6.TextChanged, teleNoTextBox7.TextChanged, teleNoTextBox8.TextChanged, teleNoTextBox9.TextChanged
        Me.fVXDatFiles.FlagSaveRequired = True
    End Sub

    Private Sub divertNoTextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles divertNoTextBox0.TextChanged, divertNoTextBox1.TextChanged, divertNoTextBox2.TextChanged, divertNoTextBox3.TextChanged, divertNoTextBox4.TextChanged, divertNoTextBox5.TextChanged, divertNoTextBox6.TextChanged, divertNoTextBox7.TextChanged, divertNoTextBox8.TextChanged, divertNoTextBox9.TextChanged
        Me.fVXDatFiles.FlagSaveRequired = True
    End Sub

    Private Sub divert2NoTextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles divert2NoTextBox0.TextChanged, divert2NoTextBox1.TextChanged, divert2NoTextBox2.TextChanged, divert2NoTextBox3.TextChanged, divert2NoTextBox4.TextChanged, divert2NoTextBox5.TextChanged, divert2NoTextBox6.TextChanged, divert2NoTextBox7.TextChanged, divert2NoTextBox8.TextChanged, divert2NoTextBox9.TextChanged
        Me.fVXDatFiles.FlagSaveRequired = True
    End Sub

    Private Sub divert3NoTextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles divert3NoTextBox0.TextChanged, divert3NoTextBox1.TextChanged, divert3NoTextBox2.TextChanged, divert3NoTextBox3.TextChanged, divert3NoTextBox4.TextChanged, divert3NoTextBox5.TextChanged, divert3NoTextBox6.TextChanged, divert3NoTextBox7.TextChanged, divert3NoTextBox8.TextChanged, divert3NoTextBox9.TextChanged
        Me.fVXDatFiles.FlagSaveRequired = True
    End Sub

    ''' <summary>
    ''' Upper-cases whichever apartment box lost focus, picked by its control name. With Option
    ''' Compare Text on, the Case labels match whatever the letter case of the name. Changing the
    ''' text raises aptNoTextBox_TextChanged, so a box holding lower-case letters (12a becoming 12A)
    ''' also marks the file as needing a save.
    ''' </summary>
    Private Sub aptNoTextBox0_LostFocus(sender As System.Object, e As System.EventArgs) Handles aptNoTextBox0.LostFocus, aptNoTextBox1.LostFocus, aptNoTextBox2.LostFocus, aptNoTextBox3.LostFocus, aptNoTextBox4.LostFocus, aptNoTextBox5.LostFocus, aptNoTextBox6.LostFocus, aptNoTextBox7.LostFocus, aptNoTextBox8.LostFocus, aptNoTextBox9.LostFocus
        Select Case CType(sender, TextBox).Name
            Case "aptNoTextBox0"
                aptNoTextBox0.Text = aptNoTextBox0.Text.ToUpper
            Case "aptNoTextBox1"
                aptNoTextBox1.Text = aptNoTextBox1.Text.ToUpper
            Case "aptNoTextBox2"
                aptNoTextBox2.Text = aptNoTextBox2.Text.ToUpper
            Case "aptNoTextBox3"
                aptNoTextBox3.Text = aptNoTextBox3.Text.ToUpper
            Case "aptNoTextBox4"
                aptNoTextBox4.Text = aptNoTextBox4.Text.ToUpper
            Case "aptNoTextBox5"
                aptNoTextBox5.Text = aptNoTextBox5.Text.ToUpper
            Case "aptNoTextBox6"
                aptNoTextBox6.Text = aptNoTextBox6.Text.ToUpper
            Case "aptNoTextBox7"
                aptNoTextBox7.Text = aptNoTextBox7.Text.ToUpper
            Case "aptNoTextBox8"
                aptNoTextBox8.Text = aptNoTextBox8.Text.ToUpper
            Case "aptNoTextBox9"
                aptNoTextBox9.Text = aptNoTextBox9.Text.ToUpper
        End Select
    End Sub
    Private Sub aptNoTextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles aptNoTextBox0.TextChanged, aptNoTextBox1.TextChanged, aptNoTextBox2.TextChanged, aptNoTextBox3.TextChanged, aptNoTextBox4.TextChanged, aptNoTextBox5.TextChanged, aptNoTextBox6.TextChanged, aptNoTextBox7.TextChanged, aptNoTextBox8.TextChanged, aptNoTextBox9.TextChanged
        Me.fVXDatFiles.FlagSaveRequired = True
    End Sub
    Private Sub nameTextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles nameTextBox0.TextChanged, nameTextBox1.TextChanged, nameTextBox2.TextChanged, nameTextBox3.TextChanged, nameTextBox4.TextChanged, nameTextBox5.TextChanged, nameTextBox6.TextChanged, nameTextBox7.TextChanged, nameTextBox8.TextChanged, nameTextBox9.TextChanged
        Me.fVXDatFiles.FlagSaveRequired = True
    End Sub
    Private Sub accessCodeTextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles accessCodeTextBox0.TextChanged, accessCodeTextBox1.TextChanged, accessCodeTextBox2.TextChanged, accessCodeTextBox3.TextChanged, accessCodeTextBox4.TextChanged, accessCodeTextBox5.TextChanged, accessCodeTextBox6.TextChanged, accessCodeTextBox7.TextChanged, accessCodeTextBox8.TextChanged, accessCodeTextBox9.TextChanged
        Me.fVXDatFiles.FlagSaveRequired = True
    End Sub
    Private Sub openTeleNoTextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles openTeleNoTextBox0.TextChanged, openTeleNoTextBox1.TextChanged, openTeleNoTextBox2.TextChanged, openTeleNoTextBox3.TextChanged, openTeleNoTextBox4.TextChanged, openTeleNoTextBox5.TextChanged, openTeleNoTextBox6.TextChanged, openTeleNoTextBox7.TextChanged, openTeleNoTextBox8.TextChanged, openTeleNoTextBox9.TextChanged
        Me.fVXDatFiles.FlagSaveRequired = True
    End Sub
    Private Sub openTeleNo2TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles openTeleNo2TextBox0.TextChanged, openTeleNo2TextBox1.TextChanged, openTeleNo2TextBox2.TextChanged, openTeleNo2TextBox3.TextChanged, openTeleNo2TextBox4.TextChanged, openTeleNo2TextBox5.TextChanged, openTeleNo2TextBox6.TextChanged, openTeleNo2TextBox7.TextChanged, openTeleNo2TextBox8.TextChanged, openTeleNo2TextBox9.TextChanged
        Me.fVXDatFiles.FlagSaveRequired = True
    End Sub
    Private Sub openTeleNo3TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles openTeleNo3TextBox0.TextChanged, openTeleNo3TextBox1.TextChanged, openTeleNo3TextBox2.TextChanged, openTeleNo3TextBox3.TextChanged, openTeleNo3TextBox4.TextChanged, openTeleNo3TextBox5.TextChanged, openTeleNo3TextBox6.TextChanged, openTeleNo3TextBox7.TextChanged, openTeleNo3TextBox8.TextChanged, openTeleNo3TextBox9.TextChanged
        Me.fVXDatFiles.FlagSaveRequired = True
    End Sub
    Private Sub openNameTextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles openNameTextBox0.TextChanged, openNameTextBox1.TextChanged, openNameTextBox2.TextChanged, openNameTextBox3.TextChanged, openNameTextBox4.TextChanged, openNameTextBox5.TextChanged, openNameTextBox6.TextChanged, openNameTextBox7.TextChanged, openNameTextBox8.TextChanged, openNameTextBox9.TextChanged
        Me.fVXDatFiles.FlagSaveRequired = True
    End Sub
    Private Sub openName2TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles openName2TextBox0.TextChanged, openName2TextBox1.TextChanged, openName2TextBox2.TextChanged, openName2TextBox3.TextChanged, openName2TextBox4.TextChanged, openName2TextBox5.TextChanged, openName2TextBox6.TextChanged, openName2TextBox7.TextChanged, openName2TextBox8.TextChanged, openName2TextBox9.TextChanged
        Me.fVXDatFiles.FlagSaveRequired = True
    End Sub
    Private Sub openName3TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles openName3TextBox0.TextChanged, openName3TextBox1.TextChanged, openName3TextBox2.TextChanged, openName3TextBox3.TextChanged, openName3TextBox4.TextChanged, openName3TextBox5.TextChanged, openName3TextBox6.TextChanged, openName3TextBox7.TextChanged, openName3TextBox8.TextChanged, openName3TextBox9.TextChanged
        Me.fVXDatFiles.FlagSaveRequired = True
    End Sub
    ''' <summary>
    ''' Lets the user pick a data file, then normalises the loaded entry list and refreshes the
    ''' form. The fix-ups and padding below run whether or not a new file was opened. After a
    ''' cancelled or failed open they therefore act on the file already loaded, under its restored
    ''' name.
    ''' </summary>
    Private Sub OpenMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OpenMenuItem.Click
        Dim FileOpen As Boolean = False
        Dim FileSaved As Boolean
        Dim rtnStr As String
        Dim PreviousFileName As String = ""
        Dim errorLevel As Integer
        Dim i As Integer
        Dim RecordString As String = ""

        ' Both counters are reset before the dialog is shown, whatever its outcome.
        FileNo = 0
        FileNoCount = 0
        ' The previous name is kept so that a failed open can put it back, leaving the form on the
        ' earlier file.
        rtnStr = Me.fVXDatFiles.DataFileName
        If Me.datOpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.fVXDatFiles.DataFileName = Me.datOpenFileDialog.FileName
            FileOpen = Me.fVXDatFiles.OpenDatFile()
            If FileOpen = True Then
                Me.fVXSerial.InfoStatus = Me.fVXDatFiles.DataFileName & " " & RM.GetString("OpenedSuccessfully", culture)
                UpdateRecentList(Me.fVXDatFiles.DataFileName)
            Else
                Me.fVXSerial.InfoStatus = RM.GetString("UnableToOpen", culture)
                Me.fVXDatFiles.DataFileName = rtnStr
            End If
        End If
        ' The title, the localized application name from RM, shows the file name only when one is
        ' set. After a failed open this is the restored earlier name.
        If Trim(Me.fVXDatFiles.DataFileName) = "" Then
            Me.Text = RM.GetString("FenmenexGSMIntercom", culture)
        Else
            Me.Text = RM.GetString("FenmenexGSMIntercom", culture) & "  (" & Me.fVXDatFiles.DataFileName & ")"
        End If


        ' Entries at indexes 14 to 23 must hold something in character positions 9 to 15. When
        ' that seven-character field is blank it is filled with 1111111. The Mid statement
        ' overwrites characters in place, so the entry keeps its length.
        For i = 14 To 23
            RecordString = Me.fVXDatFiles(i)
            If Trim(Mid(RecordString, 9, 7)) = "" Then
                Mid(RecordString, 9, 7) = "1111111"
                Me.fVXDatFiles.UpdateListLine(RecordString, i)
            End If
        Next i

        ' Entries at indexes 50 to 100 that are shorter than 165 characters get 300 spaces
        ' appended; a 120-character entry, for example, becomes 420 characters. Entries already
        ' 165 characters or longer are left alone.
        For i = 50 To 100
            If Me.fVXDatFiles(i).Length < 165 Then
                RecordString = Me.fVXDatFiles(i) & Space(300)
                Me.fVXDatFiles.UpdateListLine(RecordString, i)
            End If
        Next i

        Try
            ' The entry count picks the layout. Under 3800 entries, the list is rebuilt to 5600
            ' entries with default blocks. From 3800 to 7998, it is padded with blanks to 8000. At
            ' 7999 or more, nothing is added or written. Either padding branch writes the file at
            ' once through CreateFile.
            errorLevel = Me.fVXDatFiles.GetListCount
            If errorLevel < 3800 Then
                Cursor = Cursors.WaitCursor
                ' Blank 98-character entries bring the count to exactly 4000, so the blocks that
                ' follow land at fixed indexes; the first numbered entry, for example, sits at
                ' index 4000.
                For i = Me.fVXDatFiles.GetListCount To 3999
                    Me.fVXDatFiles.AddToListFordatFile(Space(98))
                Next
                ' Numbered entries follow: index 4000 holds 0, 4010 holds 10 and 4399 holds 399.
                ' Each number is left-aligned and padded to 98 characters (1, 2 or 3 digits plus
                ' 97, 96 or 95 spaces).
                For i = 4000 To 4009
                    Me.fVXDatFiles.AddToListFordatFile(CStr(i - 4000) & Space(97))
                Next
                For i = 4010 To 4099
                    Me.fVXDatFiles.AddToListFordatFile(CStr(i - 4000) & Space(96))
                Next
                For i = 4100 To 4399
                    Me.fVXDatFiles.AddToListFordatFile(CStr(i - 4000) & Space(95))
                Next
                ' Adds 500 blank entries, at indexes 4400 to 4899.
                For i = 4400 To 4899
                    Me.fVXDatFiles.AddToListFordatFile(Space(98))
                Next
                ' A second numbered run restarts at 0: index 4900 holds 0 and 4931 holds 31, again
                ' padded to 98 characters. Blanks follow up to index 4999.
                For i = 4900 To 4909
                    Me.fVXDatFiles.AddToListFordatFile(CStr(i - 4900) & Space(97))
                Next
                For i = 4910 To 4931
                    Me.fVXDatFiles.AddToListFordatFile(CStr(i - 4900) & Space(96))
                Next
                For i = 4932 To 4999
                    Me.fVXDatFiles.AddToListFordatFile(Space(98))
                Next
                ' Ten identical default entries occupy indexes 5000 to 5009, then blanks fill 5010
                ' to 5099.
                Me.fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
                Me.fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
                Me.fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
                Me.fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
                Me.fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
                Me.fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
                Me.fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
                Me.fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
                Me.fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
                Me.fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
                For i = 5010 To 5099
                    Me.fVXDatFiles.AddToListFordatFile(Space(98))
                Next
                ' Ten identical default entries occupy indexes 5100 to 5109, followed by blanks up
                ' to 5199.
                Me.fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
                Me.fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
                Me.fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
                Me.fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
                Me.fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
                Me.fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
                Me.fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
                Me.fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
                Me.fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
                Me.fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
                For i = 5110 To 5199
                    Me.fVXDatFiles.AddToListFordatFile(Space(98))
                Next
                ' Ten entries of eighty 1 characters plus 18 spaces (98 in all) sit at indexes
                ' 5200 to 5209. Blanks then run to 5599, ending the list at 5600 entries.
                Me.fVXDatFiles.AddToListFordatFile("11111111111111111111111111111111111111111111111111111111111111111111111111111111" & Space(18))
                Me.fVXDatFiles.AddToListFordatFile("11111111111111111111111111111111111111111111111111111111111111111111111111111111" & Space(18))
                Me.fVXDatFiles.AddToListFordatFile("11111111111111111111111111111111111111111111111111111111111111111111111111111111" & Space(18))
                Me.fVXDatFiles.AddToListFordatFile("11111111111111111111111111111111111111111111111111111111111111111111111111111111" & Space(18))
                Me.fVXDatFiles.AddToListFordatFile("11111111111111111111111111111111111111111111111111111111111111111111111111111111" & Space(18))
                Me.fVXDatFiles.AddToListFordatFile("11111111111111111111111111111111111111111111111111111111111111111111111111111111" & Space(18))
                Me.fVXDatFiles.AddToListFordatFile("11111111111111111111111111111111111111111111111111111111111111111111111111111111" & Space(18))
                Me.fVXDatFiles.AddToListFordatFile("11111111111111111111111111111111111111111111111111111111111111111111111111111111" & Space(18))
                Me.fVXDatFiles.AddToListFordatFile("11111111111111111111111111111111111111111111111111111111111111111111111111111111" & Space(18))
                Me.fVXDatFiles.AddToListFordatFile("11111111111111111111111111111111111111111111111111111111111111111111111111111111" & Space(18))


                For i = 5210 To 5599
                    Me.fVXDatFiles.AddToListFordatFile(Space(98))
                Next
                ' The rebuilt list is written back to disk at once, under the current file name.
                FileSaved = Me.fVXDatFiles.CreateFile()


                Cursor = Cursors.Default

            ElseIf errorLevel < 7999 Then
                Dim j As Integer
                ' Pads with 98-character blanks until the list holds 8000 entries; for example,
                ' 4200 entries gain 3800.
                For j = Me.fVXDatFiles.GetListCount To 7999
                    Me.fVXDatFiles.AddToListFordatFile(Space(98))
                Next
                FileSaved = Me.fVXDatFiles.CreateFile()
            End If

        Catch ex As Exception
            ' Any exception from the padding or the write is absorbed here, and only the cursor is
            ' restored. FileOpen keeps its value, so the refresh below still runs after a
            ' successful open.
            Cursor = Cursors.Default
        End Try


        ' Only a successful open refreshes the form: CheckIndex runs first, then updateView.
        If FileOpen = True Then
            CheckIndex()
            updateView()

            ' The flag is cleared after updateView, so the file starts clean even though padding
            ' and refreshing have touched the data.
            Me.fVXDatFiles.FlagSaveRequired = False
        End If

    End Sub
    ''' <summary>
    ''' updatedatList and updateView run before the write, the same order every save and exit path
    ''' uses.
    ''' </summary>
    Private Sub SaveMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveMenuItem.Click
        updatedatList()
        updateView()
        SaveProcess()

    End Sub
    ''' <summary>
    ''' Writes to the current file name, or hands over to SaveAsProcess when no name is set.
    ''' FlagSaveRequired is cleared only on success. mainForm_FormClosing relies on this to keep the
    ''' form open when a save on exit fails.
    ''' </summary>
    Private Sub SaveProcess()
        Dim FileSaved As Boolean
        If Me.fVXDatFiles.DataFileName = "" Then
            SaveAsProcess()
        Else
            FileSaved = Me.fVXDatFiles.CreateFile()
            If FileSaved = True Then
                Me.fVXSerial.InfoStatus = Me.fVXDatFiles.DataFileName & " " & RM.GetString("SavedSuccessfully", culture)
                Me.fVXDatFiles.FlagSaveRequired = False
            Else
                Me.fVXSerial.InfoStatus = RM.GetString("UnableToSave", culture)
            End If

        End If
        updateView()
    End Sub

    Private Sub SaveAsMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveAsMenuItem.Click
        updatedatList()
        updateView()
        SaveAsProcess()

    End Sub
    ''' <summary>
    ''' Asks for a new name and writes the file there. On failure the previous name is put back, and
    ''' a cancelled dialog changes nothing. UpdateRecentList and the flag reset happen only after a
    ''' successful write.
    ''' </summary>
    Private Sub SaveAsProcess()
        Dim FileSaved As Boolean
        Dim rtnStr As String

        rtnStr = Me.fVXDatFiles.DataFileName
        If Me.datSaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.fVXDatFiles.DataFileName = Me.datSaveFileDialog.FileName
            FileSaved = Me.fVXDatFiles.CreateFile()
            If FileSaved = True Then
                Me.fVXSerial.InfoStatus = Me.fVXDatFiles.DataFileName & " " & RM.GetString("SavedSuccessfully", culture)
                UpdateRecentList(Me.fVXDatFiles.DataFileName)
                Me.fVXDatFiles.FlagSaveRequired = False
            Else
                Me.fVXSerial.InfoStatus = RM.GetString("UnableToSave", culture)
                Me.fVXDatFiles.DataFileName = rtnStr
            End If

        End If

        ' The title is refreshed even after a cancel, as in OpenMenuItem_Click.
        If Trim(Me.fVXDatFiles.DataFileName) = "" Then
            Me.Text = RM.GetString("FenmenexGSMIntercom", culture)
        Else
            Me.Text = RM.GetString("FenmenexGSMIntercom", culture) & "  (" & Me.fVXDatFiles.DataFileName & ")"
        End If
        updateView()
    End Sub

    ''' <summary>
    ''' Prompts only when edits are pending. Yes saves, then closes. No clears the flag first, so
    ''' the closing handler does not ask a second time. Cancel leaves the form open. If the save
    ''' after Yes fails, the flag stays set and mainForm_FormClosing asks again.
    ''' </summary>
    Private Sub ExitMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitMenuItem.Click
        Dim MBanswer As DialogResult
        updatedatList()
        updateView()
        If Me.fVXDatFiles.FlagSaveRequired = True Then
            MBanswer = MessageBox.Show(RM.GetString("FileNotSaved", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Select Case MBanswer
                Case Windows.Forms.DialogResult.Yes
                    SaveProcess()
                    Me.Close()
                Case Windows.Forms.DialogResult.No
                    Me.fVXDatFiles.FlagSaveRequired = False
                    Me.Close()
            End Select
        Else
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Gives the last chance to save for any close. The form's values go through updatedatList and
    ''' the view is refreshed before the flag is tested.
    ''' </summary>
    Private Sub mainForm_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim MBanswer As DialogResult
        updatedatList()
        updateView()
        ' This is reached for every close, including the one started from the Exit menu. Cancel,
        ' or a save after Yes that does not complete, keeps the form open.
        If Me.fVXDatFiles.FlagSaveRequired = True Then
            MBanswer = MessageBox.Show(RM.GetString("FileNotSaved", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Select Case MBanswer
                Case Windows.Forms.DialogResult.Yes
                    SaveProcess()
                    ' SaveProcess may open the Save As dialog. If the user cancels it or the write
                    ' fails, the flag is still set and the close is stopped.
                    If Me.fVXDatFiles.FlagSaveRequired = True Then e.Cancel = True
                ' No lets the close go ahead without saving.
                Case Windows.Forms.DialogResult.No
                Case Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Any of these boxes losing focus re-strips all ten rows, not just the row that was left.
    ''' </summary>
    Private Sub teleNoTextBox_Leave(sender As System.Object, e As System.EventArgs) Handles teleNoTextBox0.Leave, teleNoTextBox1.Leave, teleNoTextBox2.Leave, teleNoTextBox3.Leave, teleNoTextBox4.Leave, teleNoTextBox5.Leave, teleNoTextBox6.Leave, teleNoTextBox7.Leave, teleNoTextBox8.Leave, teleNoTextBox9.Leave, aptNoTextBox0.Leave, aptNoTextBox1.Leave, aptNoTextBox2.Leave, aptNoTextBox3.Leave, aptNoTextBox4.Leave, aptNoTextBox5.Leave, aptNoTextBox6.Leave, aptNoTextBox7.Leave, aptNoTextBox8.Leave, aptNoTextBox9.Leave, divertNoTextBox0.Leave, divertNoTextBox1.Leave, divertNoTextBox2.Leave, divertNoTextBox3.Leave, divertNoTextBox4.Leave, divertNoTextBox5.Leave, divertNoTextBox6.Leave, divertNoTextBox7.Leave, divertNoTextBox8.Leave, divertNoTextBox9.Leave, openTeleNoTextBox0.Leave, openTeleNoTextBox1.Leave, openTeleNoTextBox2.Leave, openTeleNoTextBox3.Leave, openTeleNoTextBox4.Leave, openTeleNoTextBox5.Leave, openTeleNoTextBox6.Leave, openTeleNoTextBox7.Leave, openTeleNoTextBox8.Leave, openTeleNoTextBox9.Leave, openTeleNo2TextBox0.Leave, openTeleNo2TextBox1.Leave, openTeleNo2TextBox2.Leave, openTeleNo2TextBox3.Leave, openTeleNo2TextBox4.Leave, openTeleNo2TextBox5.Leave, openTeleNo2TextBox6.Leave, openTeleNo2TextBox7.Leave, openTeleNo2TextBox8.Leave, openTeleNo2TextBox9.Leave, openTeleNo3TextBox0.Leave, openTeleNo3TextBox1.Leave, openTeleNo3TextBox2.Leave, openTeleNo3TextBox3.Leave, openTeleNo3TextBox4.Leave, openTeleNo3TextBox5.Leave, openTeleNo3TextBox6.Leave, openTeleNo3TextBox7.Leave, openTeleNo3TextBox8.Leave, openTeleNo3TextBox9.Leave
        FormatNumbers()
    End Sub

    ''' <summary>
    ''' Removes every space from the number boxes of all ten rows; for example, 0123 456 789 becomes
    ''' 0123456789. The telephone and three divert columns are always cleaned. The apartment and
    ''' access-code columns are cleaned only for the first device-type list, and the first
    ''' open-number column only for the second. The second and third open-number columns are cleaned
    ''' only for VX7, VXD, VXH, VXK and VXM, so those types get all three. The first two lists share
    ''' no type.
    ''' </summary>
    Private Sub FormatNumbers()
        Dim apt As Integer
        Dim i As Integer

        For i = 0 To 9
            TeleNoTextBox(i).Text = TeleNoTextBox(i).Text.Replace(" ", "")
            DivertNoTextBox(i).Text = DivertNoTextBox(i).Text.Replace(" ", "")
            Divert2NoTextBox(i).Text = Divert2NoTextBox(i).Text.Replace(" ", "")
            Divert3NoTextBox(i).Text = Divert3NoTextBox(i).Text.Replace(" ", "")
            If Me.fVXSerial.DeviceType = "VX5" Or Me.fVXSerial.DeviceType = "VXC" Or Me.fVXSerial.DeviceType = "VXG" Or Me.fVXSerial.DeviceType = "VXI" Or Me.fVXSerial.DeviceType = "VXJ" Or Me.fVXSerial.DeviceType = "VXN" Or Me.fVXSerial.DeviceType = "VXO" Then
                AptNoTextBox(i).Text = AptNoTextBox(i).Text.Replace(" ", "")
                AccessCodeTextBox(i).Text = AccessCodeTextBox(i).Text.Replace(" ", "")
            End If
            If Me.fVXSerial.DeviceType = "VX4" Or Me.fVXSerial.DeviceType = "VX6" Or Me.fVXSerial.DeviceType = "VX7" Or Me.fVXSerial.DeviceType = "VXA" Or Me.fVXSerial.DeviceType = "VXB" Or Me.fVXSerial.DeviceType = "VXD" Or Me.fVXSerial.DeviceType = "VXE" Or Me.fVXSerial.DeviceType = "VXF" Or Me.fVXSerial.DeviceType = "VXH" Or Me.fVXSerial.DeviceType = "VXL" Or Me.fVXSerial.DeviceType = "VXK" Or Me.fVXSerial.DeviceType = "VXM" Or Me.fVXSerial.DeviceType = "VXR" Then
                OpenTeleNoTextBox(i).Text = OpenTeleNoTextBox(i).Text.Replace(" ", "")
            End If
            If Me.fVXSerial.DeviceType = "VX7" Or Me.fVXSerial.DeviceType = "VXD" Or Me.fVXSerial.DeviceType = "VXH" Or Me.fVXSerial.DeviceType = "VXK" Or Me.fVXSerial.DeviceType = "VXM" Then
                OpenTeleNo2TextBox(i).Text = OpenTeleNo2TextBox(i).Text.Replace(" ", "")
                OpenTeleNo3TextBox(i).Text = OpenTeleNo3TextBox(i).Text.Replace(" ", "")
            End If
        Next

    End Sub

    ''' <summary>
    ''' Runs on the serial port's own event thread, not the UI thread. After a 100 ms pause that
    ''' lets more bytes arrive, it drains the buffer in 20-byte blocks. Each complete record goes to
    ''' ProcessRecString, and whatever is left is thrown away.
    ''' </summary>
    Private Sub VXSerialPort_DataReceived(sender As System.Object, e As System.IO.Ports.SerialDataReceivedEventArgs) Handles VXSerialPort.DataReceived
        Dim dataByte As Byte
        Dim recordComplete As Boolean = False
        Dim stillMore As Boolean = True
        Dim i As Integer

        ' If the threshold = 4500 then a file transfer is in progress and the code in
        ' this function should be ignored.
        Thread.Sleep(100)
        If VXSerialPort.ReceivedBytesThreshold = 4500 Then Exit Sub


        Try
            ' If querying the port throws, for example because it was just closed, the handler
            ' ends quietly.
            If Me.VXSerialPort.BytesToRead = 0 Then Exit Sub


        Catch ex As Exception
            Exit Sub
        End Try

        Do While stillMore = True
            ' With 20 or more bytes waiting, exactly 20 are fed into the record and CheckChecksum
            ' decides completeness, replacing the result of each AddSerialRec call. With fewer,
            ' one byte is fed in, AddSerialRec decides, and SerialTimeout is set to 3.
            If Me.VXSerialPort.BytesToRead >= 20 Then
                For i = 0 To 19
                    ' A read failure ends the handler mid-block, skipping the buffer discard and
                    ' record clear below.
                    Try
                        dataByte = Me.VXSerialPort.ReadByte()
                    Catch ex1 As Exception
                        Exit Sub
                    End Try

                    recordComplete = Me.fVXSerial.AddSerialRec(dataByte)
                Next
                recordComplete = Me.fVXSerial.CheckChecksum
            Else
                dataByte = Me.VXSerialPort.ReadByte()
                recordComplete = Me.fVXSerial.AddSerialRec(dataByte)
                Me.fVXSerial.SerialTimeout = 3
            End If

            If recordComplete = True Then ProcessRecString()

            ' The loop stops once fewer than 20 bytes remain. With 45 bytes waiting, two 20-byte
            ' blocks are read and 5 bytes are left. With 7 bytes waiting, one single-byte read is
            ' made and 6 bytes are left.
            If Me.VXSerialPort.BytesToRead < 20 Then stillMore = False
        Loop
        ' Leftover bytes are dropped and the partial record is cleared, so the next event starts
        ' from an empty record.
        Me.VXSerialPort.DiscardInBuffer()
        Me.fVXSerial.ClearSerialRec()
        Me.fVXSerial.SerialTimeout = 0 'Keeps app from reporting timeout error before command processed.

    End Sub

#End Region

End Class
