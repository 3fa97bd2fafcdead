' Collects the settings entered on the main form and writes each one as a text line into the list
' held by fVXDatFiles, at a fixed index, through UpdateListLine. Single values are padded with
' spaces to 98 characters. Each contact row is packed from several fields of set widths into one
' line, and its index comes from the row's ID. Phone numbers and codes are first checked by
' numberDataEnteredException; a rejected entry shows a localized message and is swapped for a
' fallback value, so the line is still written. fVXSerial.DeviceType decides where contact rows
' land and whether the open ID block is written at all.
Imports System.Resources

Imports System.IO.Ports
Imports System.Runtime.InteropServices
Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ' main class for VGXC_Intercom

#Region "instances"



#End Region

#Region "Global Variables"



#End Region


#Region "datListing"

    ''' <summary>
    ''' Runs top to bottom with no early exit, replacing list lines at fixed indexes. The indexes do
    ''' not follow the ITEM numbers in the comments below, so check the VindexVal beside each block
    ''' before moving one. Later blocks read the shared tmpLine, so it must be cleared before each
    ''' record is built.
    ''' </summary>
    Friend Sub updatedatList()
        ' utility ro update listbox with new values, updating any value that has been altered in UI

        Dim tmpLine As String = ""
        Dim tmpValue As String = ""
        Dim tmpActual As Integer = 0
        Dim tmpException As Boolean
        Dim NoToAdd As Integer
        Dim VindexVal As Integer = 0
        Dim tmpstr1 As String = ""

        tmpException = False


        ' *****************************************************************************************************88
        ' if not displayed then need to include a valid default i.e. previous value

        ' callTimeNumericUpDown   (** ITEM 0 **)  insert call time

        tmpValue = CType(callTimeNumericUpDown.Value, String)
        ' Each single setting becomes its text followed by spaces up to 98 characters; a value of
        ' 30 gives "30" plus 96 spaces.
        tmpActual = tmpValue.Length
        tmpActual = 98 - tmpActual
        tmpLine = tmpValue + Space(tmpActual)
        VindexVal = 0
        fVXDatFiles.UpdateListLine(tmpLine, VindexVal)

        '        relayTimeNumericUpDown  (** ITEM 1 **)  insert relay time

        tmpValue = CType(relayTimeNumericUpDown.Value, String)
        tmpActual = tmpValue.Length
        tmpActual = 98 - tmpActual
        tmpLine = tmpValue + Space(tmpActual)
        VindexVal = 1
        fVXDatFiles.UpdateListLine(tmpLine, VindexVal)

        '       auxTimeNumericUpDown    (** ITEM 2 **)  insert AUXiliary Output time 1

        tmpValue = CType(auxTimeNumericUpDown.Value, String)
        tmpActual = tmpValue.Length
        tmpActual = 98 - tmpActual
        tmpLine = tmpValue + Space(tmpActual)
        VindexVal = 2
        fVXDatFiles.UpdateListLine(tmpLine, VindexVal)


        '       autoDialNumericUpDown  (** ITEM 3 **)  insert Dial Restart time

        tmpValue = CType(autoDialNumericUpDown.Value, String)
        tmpActual = tmpValue.Length
        tmpActual = 98 - tmpActual
        tmpLine = tmpValue + Space(tmpActual)
        ' Indexes jump here: item 3 goes to index 5, item 4 to 6 and item 5 to 7, while indexes 3
        ' and 4 are filled further down from the speaker and microphone controls.
        VindexVal = 5
        fVXDatFiles.UpdateListLine(tmpLine, VindexVal)

        '        divertTimeNumericUpDown   (** ITEM 4 **)  insert Divert call time

        tmpValue = CType(divertTimeNumericUpDown.Value, String)
        tmpActual = tmpValue.Length
        tmpActual = 98 - tmpActual
        tmpLine = tmpValue + Space(tmpActual)
        VindexVal = 6
        fVXDatFiles.UpdateListLine(tmpLine, VindexVal)

        '       auxModeComboBox as index  (** ITEM 5 **)  insert auxModeComboBox index. 0 =N/O, 1 = N/C

        tmpValue = CType(auxModeComboBox.SelectedIndex, String)
        tmpActual = tmpValue.Length
        tmpActual = 98 - tmpActual
        tmpLine = tmpValue + Space(tmpActual)
        VindexVal = 7
        fVXDatFiles.UpdateListLine(tmpLine, VindexVal)

        '        masterCodeTextBox   (** ITEM 6 **)  25  masterCodeTextBox

        tmpValue = masterCodeTextBox.Text
        ' A code holding any character other than 0 to 9 is reported, with the rejected text put
        ' in place of "????", and then replaced by 1111. An empty box passes the check and is
        ' written as a blank line.
        tmpException = numberDataEnteredException(tmpValue)
        If tmpException Then
            tmpstr1 = RM.GetString("MasterCodeError", culture)
            tmpstr1 = tmpstr1.Replace("????", tmpValue)
            MessageBox.Show(tmpstr1)
            tmpValue = "1111"
            tmpException = False
        End If
        tmpActual = tmpValue.Length
        tmpActual = 98 - tmpActual
        tmpLine = tmpValue + Space(tmpActual)
        VindexVal = 8
        fVXDatFiles.UpdateListLine(tmpLine, VindexVal)

        '        aux2MessageTextBox   (** ITEM 7 **)  aux2MessageTextBox

        tmpValue = aux2MessageTextBox.Text
        tmpActual = tmpValue.Length
        tmpActual = 98 - tmpActual
        tmpLine = tmpValue + Space(tmpActual)
        VindexVal = 9
        fVXDatFiles.UpdateListLine(tmpLine, VindexVal)

        '        balanceCheckTextBox   (** ITEM 8 **)   balanceCheckTextBox
        tmpValue = Trim(balanceCheckTextBox.Text)
        tmpActual = tmpValue.Length
        tmpActual = 98 - tmpActual
        tmpLine = tmpValue + Space(tmpActual)
        VindexVal = 10
        fVXDatFiles.UpdateListLine(tmpLine, VindexVal)

        '       masterNumberTextBox  (** ITEM 9 **)   masterNumberTextBox

        tmpValue = masterNumberTextBox.Text
        ' A rejected master number is reported and written as an empty field of 98 spaces rather
        ' than keeping the bad text.
        tmpException = numberDataEnteredException(tmpValue)
        If tmpException Then
            tmpstr1 = RM.GetString("MasterTeleError", culture)
            tmpstr1 = tmpstr1.Replace("????", tmpValue)
            MessageBox.Show(tmpstr1)
            tmpValue = ""
            tmpException = False
        End If
        tmpActual = tmpValue.Length
        tmpActual = 98 - tmpActual
        tmpLine = tmpValue + Space(tmpActual)
        VindexVal = 11
        fVXDatFiles.UpdateListLine(tmpLine, VindexVal)

        ' *****************************************************************************************************
        ' from extended menu as default values

        '    MicNumericUpDown   (** ITEM 10 **)  insert Entry time
        '       and
        '    SpeakerNumericUpDown   (** ITEM 11 **)  insert Entry time

        tmpValue = CType(MicNumericUpDown.Value, String)
        tmpActual = tmpValue.Length
        tmpActual = 98 - tmpActual
        tmpLine = tmpValue + Space(tmpActual)
        ' The microphone value goes to index 4 and the speaker value, read next, to index 3, the
        ' reverse of the order they are read in.
        VindexVal = 4
        fVXDatFiles.UpdateListLine(tmpLine, VindexVal)

        tmpValue = CType(SpeakerNumericUpDown.Value, String)
        tmpActual = tmpValue.Length
        tmpActual = 98 - tmpActual
        tmpLine = tmpValue + Space(tmpActual)
        VindexVal = 3
        fVXDatFiles.UpdateListLine(tmpLine, VindexVal)

        tmpValue = CType(SpeechBoardVolumeNumericUpDown.Value, String)
        tmpActual = tmpValue.Length
        tmpActual = 98 - tmpActual
        tmpLine = tmpValue + Space(tmpActual)
        VindexVal = 12
        fVXDatFiles.UpdateListLine(tmpLine, VindexVal)

        ' The mode is stored one-based: the first entry is written as "1", and no selection (-1)
        ' is written as "0".
        tmpValue = CType(SpeechBoardModeComboBox.SelectedIndex + 1, String)
        tmpActual = tmpValue.Length
        tmpActual = 98 - tmpActual
        tmpLine = tmpValue + Space(tmpActual)
        VindexVal = 13
        fVXDatFiles.UpdateListLine(tmpLine, VindexVal)

        ' *****************************************************************************************************
        ' from extended menu as default values
        ' check boxes

        tmpLine = ""
        ' The flag is inverted: a ticked box is written as "0" and an unticked one as "1". The
        ' next checkbox uses the same rule.
        If CheckBoxSilentDialling.Checked Then
            tmpValue = "0"
        Else
            tmpValue = "1"
        End If
        tmpActual = tmpValue.Length
        tmpActual = 98 - tmpActual
        tmpLine = tmpValue + Space(tmpActual)
        VindexVal = 24
        fVXDatFiles.UpdateListLine(tmpLine, VindexVal)

        tmpLine = ""
        If CheckBoxExtendedDivert.Checked Then
            tmpValue = "0"
        Else
            tmpValue = "1"
        End If
        tmpActual = tmpValue.Length
        tmpActual = 98 - tmpActual
        tmpLine = tmpValue + Space(tmpActual)
        VindexVal = 25
        fVXDatFiles.UpdateListLine(tmpLine, VindexVal)

        ' *****************************************************************************************************
        ' from extended menu as default values
        ' ComboBoxes by code

        ' ComboBox CBDTMFP1
        tmpLine = ""
        tmpValue = CBDTMFP1.Text
        ' The "None" text is compared with the localized resource for the current culture, so it
        ' must match the list text exactly; it is then stored as "X".
        If tmpValue = RM.GetString("None", culture) Then
            tmpValue = "X"
        End If
        ' Asc turns the first character into its character code, and the assignment stores that
        ' number as text; "X" becomes "88", "5" becomes "53" and "*" becomes "42". The next combo
        ' box is handled the same way.
        tmpValue = Asc(tmpValue)
        tmpActual = tmpValue.Length
        tmpActual = 98 - tmpActual
        tmpLine = tmpValue + Space(tmpActual)
        VindexVal = 26
        fVXDatFiles.UpdateListLine(tmpLine, VindexVal)

        ' ComboBox CBDTMFD1
        tmpValue = CBDTMFD1.Text
        If tmpValue = RM.GetString("None", culture) Then
            tmpValue = "X"
        End If
        tmpValue = Asc(tmpValue)
        tmpActual = tmpValue.Length
        tmpActual = 98 - tmpActual
        tmpLine = tmpValue + Space(tmpActual)
        VindexVal = 27
        fVXDatFiles.UpdateListLine(tmpLine, VindexVal)

        ' NumericUpDown NUDDTMFTime
        tmpValue = CType(NUDDTMFTime.Value, String)
        tmpActual = tmpValue.Length
        tmpActual = 98 - tmpActual
        tmpLine = tmpValue + Space(tmpActual)
        VindexVal = 28
        fVXDatFiles.UpdateListLine(tmpLine, VindexVal)

        ' ComboBox CBLanguage as index
        tmpValue = CType(CBLanguage.SelectedIndex, String)
        tmpActual = tmpValue.Length
        tmpActual = 98 - tmpActual
        tmpLine = tmpValue + Space(tmpActual)
        VindexVal = 29
        fVXDatFiles.UpdateListLine(tmpLine, VindexVal)

        ' *****************************************************************************************************
        ' display texts

        tmpLine = ""

        ' Welcome message
        tmpValue = TBDisplay.Text
        ' Display texts are stored exactly as typed, spaces included, without trimming or a digit
        ' check.
        tmpActual = tmpValue.Length
        tmpActual = 98 - tmpActual
        tmpLine = tmpValue + Space(tmpActual)
        VindexVal = 30
        fVXDatFiles.UpdateListLine(tmpLine, VindexVal)

        ' switched message
        tmpValue = TBSwitchedDisplay.Text
        tmpActual = tmpValue.Length
        tmpActual = 98 - tmpActual
        tmpLine = tmpValue + Space(tmpActual)
        VindexVal = 31
        fVXDatFiles.UpdateListLine(tmpLine, VindexVal)


        ' *****************************************************************************************************
        ' programmable boards

        TBTimeOnHr(0) = TBTimeON0.Value.Hour
        TBTimeOnHr(1) = TBTimeON1.Value.Hour
        TBTimeOnHr(2) = TBTimeON2.Value.Hour
        TBTimeOnHr(3) = TBTimeON3.Value.Hour
        TBTimeOnHr(4) = TBTimeON4.Value.Hour
        TBTimeOnHr(5) = TBTimeON5.Value.Hour
        TBTimeOnHr(6) = TBTimeON6.Value.Hour
        TBTimeOnHr(7) = TBTimeON7.Value.Hour
        TBTimeOnHr(8) = TBTimeON8.Value.Hour
        TBTimeOnHr(9) = TBTimeON9.Value.Hour

        TBTimeOnMin(0) = TBTimeON0.Value.Minute
        TBTimeOnMin(1) = TBTimeON1.Value.Minute
        TBTimeOnMin(2) = TBTimeON2.Value.Minute
        TBTimeOnMin(3) = TBTimeON3.Value.Minute
        TBTimeOnMin(4) = TBTimeON4.Value.Minute
        TBTimeOnMin(5) = TBTimeON5.Value.Minute
        TBTimeOnMin(6) = TBTimeON6.Value.Minute
        TBTimeOnMin(7) = TBTimeON7.Value.Minute
        TBTimeOnMin(8) = TBTimeON8.Value.Minute
        TBTimeOnMin(9) = TBTimeON9.Value.Minute

        TBTimeOffHr(0) = TBTimeOFF0.Value.Hour
        TBTimeOffHr(1) = TBTimeOFF1.Value.Hour
        TBTimeOffHr(2) = TBTimeOFF2.Value.Hour
        TBTimeOffHr(3) = TBTimeOFF3.Value.Hour
        TBTimeOffHr(4) = TBTimeOFF4.Value.Hour
        TBTimeOffHr(5) = TBTimeOFF5.Value.Hour
        TBTimeOffHr(6) = TBTimeOFF6.Value.Hour
        TBTimeOffHr(7) = TBTimeOFF7.Value.Hour
        TBTimeOffHr(8) = TBTimeOFF8.Value.Hour
        TBTimeOffHr(9) = TBTimeOFF9.Value.Hour

        TBTimeOffMin(0) = TBTimeOFF0.Value.Minute
        TBTimeOffMin(1) = TBTimeOFF1.Value.Minute
        TBTimeOffMin(2) = TBTimeOFF2.Value.Minute
        TBTimeOffMin(3) = TBTimeOFF3.Value.Minute
        TBTimeOffMin(4) = TBTimeOFF4.Value.Minute
        TBTimeOffMin(5) = TBTimeOFF5.Value.Minute
        TBTimeOffMin(6) = TBTimeOFF6.Value.Minute
        TBTimeOffMin(7) = TBTimeOFF7.Value.Minute
        TBTimeOffMin(8) = TBTimeOFF8.Value.Minute
        TBTimeOffMin(9) = TBTimeOFF9.Value.Minute

        ' Each board's times become an eight-digit HHMMHHMM string with each part zero-padded; on
        ' at 7:05 and off at 18:30 gives "07051830". Board i goes to index 14 + i, filling indexes
        ' 14 to 23.
        For i As Integer = 0 To 9
            If TBTimeOnHr(i) <= 9 Then
                tmpValue = "0" & CType(TBTimeOnHr(i), String)
            Else
                tmpValue = CType(TBTimeOnHr(i), String)
            End If
            If TBTimeOnMin(i) <= 9 Then
                tmpValue = tmpValue & "0" & CType(TBTimeOnMin(i), String)
            Else
                tmpValue = tmpValue & CType(TBTimeOnMin(i), String)
            End If
            If TBTimeOffHr(i) <= 9 Then
                tmpValue = tmpValue & "0" & CType(TBTimeOffHr(i), String)
            Else
                tmpValue = tmpValue & CType(TBTimeOffHr(i), String)
            End If
            If TBTimeOffMin(i) <= 9 Then
                tmpValue = tmpValue & "0" & CType(TBTimeOffMin(i), String)
            Else
                tmpValue = tmpValue & CType(TBTimeOffMin(i), String)
            End If
            tmpActual = tmpValue.Length
            tmpActual = 98 - tmpActual
            tmpLine = tmpValue + Space(tmpActual)
            VindexVal = 14
            fVXDatFiles.UpdateListLine(tmpLine, VindexVal + i)
            ' Cleared so the contact blocks below, which build their records by appending, start
            ' from an empty line.
            tmpLine = ""

        Next

        ' *****************************************************************************************************
        ' MainIDText etc.

        ' Main number blocks Items 37 - 119 "
        If fVXSerial.DeviceType = "VX2" Then
            NoToAdd = 50
        Else
            NoToAdd = 49
        End If

        ' Each row is built by joining fixed-width fields in this order: ID 4, telephone 32,
        ' divert 32, apartment 6, name 16 and access 6, which is 96 characters. One open/closed
        ' character and the timing value follow.
        For i As Integer = 0 To 9

            ' ID

            tmpValue = IDTextBox(i).Text
            tmpActual = tmpValue.Length
            tmpActual = 4 - tmpActual

            ' The target line comes from the typed ID, not the row position: ID "12" on VX2 gives
            ' index 62, and on other devices 61. Two rows with the same ID write the same line,
            ' and the later row wins.
            VindexVal = CInt(tmpValue) + NoToAdd

            tmpLine = tmpLine + tmpValue + Space(tmpActual)

            ' tele no

            tmpValue = TeleNoTextBox(i).Text
            ' A rejected number is reported with the text in place of "????" and the one-based row
            ' number in place of "xxxx", then written as an empty field of 32 spaces so the later
            ' fields keep their positions.
            tmpException = numberDataEnteredException(tmpValue)
            If tmpException Then
                tmpstr1 = RM.GetString("TeleNoError", culture)
                tmpstr1 = tmpstr1.Replace("????", tmpValue)
                tmpstr1 = tmpstr1.Replace("xxxx", (i + 1).ToString)
                MessageBox.Show(tmpstr1)
                tmpValue = ""
                tmpException = False
            End If
            tmpActual = tmpValue.Length
            tmpActual = 32 - tmpActual
            tmpLine = tmpLine + tmpValue + Space(tmpActual)

            ' divert no

            tmpValue = DivertNoTextBox(i).Text
            tmpException = numberDataEnteredException(tmpValue)
            If tmpException Then
                tmpstr1 = RM.GetString("DivertNoError", culture)
                tmpstr1 = tmpstr1.Replace("????", tmpValue)
                tmpstr1 = tmpstr1.Replace("xxxx", (i + 1).ToString)
                MessageBox.Show(tmpstr1)
                tmpValue = ""
                tmpException = False
            End If
            tmpActual = tmpValue.Length
            tmpActual = 32 - tmpActual
            tmpLine = tmpLine + tmpValue + Space(tmpActual)

            ' apt no

            tmpValue = AptNoTextBox(i).Text
            tmpActual = tmpValue.Length
            tmpActual = 6 - tmpActual
            tmpLine = tmpLine + tmpValue + Space(tmpActual)


            ' Name

            tmpValue = NameTextBox(i).Text
            tmpActual = tmpValue.Length
            tmpActual = 16 - tmpActual
            tmpLine = tmpLine + tmpValue + Space(tmpActual)


            ' Access

            tmpValue = AccessCodeTextBox(i).Text
            tmpException = numberDataEnteredException(tmpValue)
            If tmpException Then
                tmpstr1 = RM.GetString("DivertNoError", culture)
                tmpstr1 = tmpstr1.Replace("????", tmpValue)
                tmpstr1 = tmpstr1.Replace("xxxx", (i + 1).ToString)
                MessageBox.Show(tmpstr1)
                tmpValue = ""
                tmpException = False
            End If
            tmpActual = tmpValue.Length
            tmpActual = 6 - tmpActual
            tmpLine = tmpLine + tmpValue + Space(tmpActual)

            tmpActual = tmpValue.Length
            tmpActual = 1 - tmpActual
            'need to add the Open/ Closed character
            If OpenIDCheck(i).Checked = True Then
                tmpLine = tmpLine + "1"
            Else
                tmpLine = tmpLine + "2"
            End If
            ' need to add the ToolBar Item timing value
            tmpLine = tmpLine + TBNumericUpdown(i).Value.ToString


            ' The timing value is appended with no padding, so the record length depends on its
            ' text; a single-digit value gives a 98-character line.
            fVXDatFiles.UpdateListLine(tmpLine, VindexVal)

            ' Cleared so the next row starts a new record instead of adding to this one.
            tmpLine = ""
        Next

        ' *****************************************************************************************************
        ' Open IDs  Items 16 to 25  text
        ' *****************************************************************************************************

        ' ARE NOT VX2 onlys

        If fVXSerial.DeviceType = "VX1" Or fVXSerial.DeviceType = "VX3" Then


            ' Open ID   "
            For i As Integer = 0 To 9

                ' ID

                tmpValue = OpenIDTextBox(i).Text
                tmpActual = tmpValue.Length
                tmpActual = 4 - tmpActual

                ' Open IDs use a fixed offset of 549 on every device type that reaches here, so ID
                ' 3 is written to index 552.
                VindexVal = CInt(tmpValue) + 549

                tmpLine = tmpLine + tmpValue + Space(tmpActual)

                ' tele no

                tmpValue = OpenTeleNoTextBox(i).Text
                tmpException = numberDataEnteredException(tmpValue)
                If tmpException Then
                    tmpstr1 = RM.GetString("DTONoError", culture)
                    tmpstr1 = tmpstr1.Replace("????", tmpValue)
                    tmpstr1 = tmpstr1.Replace("xxxx", (i + 1).ToString)
                    MessageBox.Show(tmpstr1)
                    tmpValue = ""
                    tmpException = False
                End If
                tmpActual = tmpValue.Length
                tmpActual = 32 - tmpActual
                tmpLine = tmpLine + tmpValue + Space(tmpActual)

                ' Name

                tmpValue = OpenNameTextBox(i).Text
                tmpActual = tmpValue.Length
                tmpActual = 16 - tmpActual
                tmpLine = tmpLine + tmpValue + Space(tmpActual)

                ' Open ID records hold the ID in 4 characters, the telephone in 32 and the name in
                ' 16, which makes 52 characters, with nothing padding them to 98.
                fVXDatFiles.UpdateListLine(tmpLine, VindexVal)

                tmpLine = ""
            Next

        End If


    End Sub

    ''' <summary>
    ''' Returns True when the text contains any character outside the digits 0 to 9, and False
    ''' otherwise. Callers use it to reject phone numbers and codes before writing them.
    ''' </summary>
    Private Function numberDataEnteredException(ByVal CurrentLine As String) As Boolean
        Dim tmpEXCEPTION As Boolean = False
        ' Every character is checked with no early exit, and an empty string skips the loop and
        ' returns False, so blank entries are accepted.
        For i As Integer = 1 To CurrentLine.Length
            ' Digits are character codes 48 to 57; in "+44" the "+" is 43 and in "12a4" the "a" is
            ' 97, so both are rejected, as are spaces.
            If AscW(Mid(CurrentLine, i, 1)) > 57 Or AscW(Mid(CurrentLine, i, 1)) < 48 Then
                tmpEXCEPTION = True
            End If
        Next
        Return tmpEXCEPTION
    End Function

#End Region

End Class
