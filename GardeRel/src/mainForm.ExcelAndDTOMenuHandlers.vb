' Handles the main form's prox-code search, Excel import and export, old data-file import, upload
' and download of dial-to-open slots 2 and 3, language choice and checkbox events. Each handler
' picks a routine from fVXSerial.DeviceType and works on the shared line list fVXDatFiles. Most
' Excel and transfer handlers call updatedatList first, run the routine, and call updateView
' afterwards when data may have changed. The same device-type groups appear in several handlers,
' so a new type must be added to each test that should include it. Option Compare Text makes every
' string = here ignore case, including device types, prox codes and control names.
Option Compare Text

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Searches the prox lines of fVXDatFiles for the code in TBProxCodeL10, optionally narrowed by
    ''' TBProxCodeU10. It shows the location in LaProxFound and scrolls VScrollBarProx to that
    ''' location.
    ''' </summary>
    Private Sub BuFind_Click(sender As System.Object, e As System.EventArgs) Handles BuFind.Click
        ' ******************
        ' Find prox code
        ' ******************

        Dim pgmStartP, pgmEndP As Integer
        Dim i As Integer
        Dim tfound As Boolean
        Dim datLine As String
        Dim tempLine As String
        Dim datLocation As String = 0
        Dim staffID As String
        Dim staffData As String
        Dim str2 As String = ""

        tfound = False
        LaProxFound.Text = ""

        Dim fourBytes As Boolean
        fourBytes = fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM"

        If fourBytes Then pgmStartP = 6000 Else pgmStartP = 1550

        Dim slot As Boolean
        slot = (fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or _
            fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO")

        If slot Then pgmEndP = 1999 Else pgmEndP = 999

        ' First pass: a line matches when chars 13–20 equal the lower box and, unless the upper
        ' box is blank, chars 5–12 equal the upper box. A blank lower box matches the first line
        ' whose lower field is blank. Exit For leaves datLocation and str2 holding the matched
        ' line.
        For i = 0 To pgmEndP
            Try
                datLine = fVXDatFiles(i + pgmStartP)
                ' Lines are fixed-column: chars 1–4 are the location, 5–12 the upper code, 13–20
                ' the lower code and 21–36 the text shown with the result. Mid returns an empty
                ' string past the end of a short line, so missing fields compare as blank.
                datLocation = Mid(datLine, 1, 4)

                staffID = Trim(Mid(datLine, 5, 8))
                staffData = Trim(Mid(datLine, 13, 8))
                str2 = Trim(Mid(datLine, 21, 16))

                If Trim(TBProxCodeU10.Text) = "" Or Trim(TBProxCodeU10.Text) = Trim(staffID) Then

                    If Trim(TBProxCodeL10.Text) = Trim(staffData) Then
                        tfound = True
                        Exit For
                    End If
                End If
            Catch ex As Exception
            End Try
        Next i

        ' The second pass runs only when the first found nothing. It drops the upper-code
        ' condition, so a lower-code match is still reported when the upper box holds a different
        ' value.
        If tfound = False Then
            For i = 0 To pgmEndP
                Try
                    datLine = fVXDatFiles(i + pgmStartP)
                    datLocation = Mid(datLine, 1, 4)

                    staffID = Trim(Mid(datLine, 5, 8))
                    staffData = Trim(Mid(datLine, 13, 8))
                    str2 = Trim(Mid(datLine, 21, 16))


                    If Trim(TBProxCodeL10.Text) = Trim(staffData) Then
                        tfound = True
                        Exit For
                    End If
                Catch ex As Exception
                End Try
            Next i
        End If

        If tfound = True Then
            ' The label joins the four-character location with the line's text field from chars
            ' 21–36.
            LaProxFound.Text = RM.GetString("Location", culture) & " " & datLocation & "  " & str2

            Try
                ' CInt throws on a non-numeric location; the Catch then leaves the scroll bar
                ' unchanged. A location within 0..pgmEndP is applied and then capped: 1990 for the
                ' slot types, 990 otherwise. For example, location 1995 on a VX5 shows 1990.
                If CInt(datLocation) >= 0 And CInt(datLocation) <= pgmEndP Then
                    VScrollBarProx.Value = datLocation
                    If fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" _
                        Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                        If VScrollBarProx.Value > 1990 Then VScrollBarProx.Value = 1990
                    Else
                        If VScrollBarProx.Value > 990 Then VScrollBarProx.Value = 990
                    End If
                End If
            Catch ex As Exception
            End Try

        Else
            ' updateView runs whether or not a match was found.
            LaProxFound.Text = RM.GetString("NotFound", culture)
        End If

        updateView()
    End Sub

    'Export and import calls to excel file
    Private Sub ExportCallsToExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportCallsToExcelToolStripMenuItem.Click

        updatedatList()

        Dim devicestr As String

        ' The seven types listed take ExportTeleDigital; the others pass a format string to
        ' ExportTele. VXH, VXK and VXM are absent from this group, unlike the slot test in BuFind,
        ' so they get "VX2200". Any type not listed, including a blank one, falls to "PRO".
        If fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or _
            fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
            ExportTeleDigital()
        Else

            If fVXSerial.DeviceType = "VX6" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXF" Then
                devicestr = "VR"
            ElseIf fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                devicestr = "VX2200"
            ElseIf fVXSerial.DeviceType = "VXR" Then
                devicestr = "ERA"
            Else
                devicestr = "PRO"
            End If

            ExportTele(devicestr)
        End If
    End Sub


    Private Sub ImprtCallsFromExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportCallsFromExcelToolStripMenuItem.Click

        updatedatList()
        Dim devicestr As String

        ' Uses the same device grouping and strings as the export handler, so keep the two in step
        ' when adding a type.
        If fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or _
            fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
            ImportExcelTeleDigitial()
        Else
            If fVXSerial.DeviceType = "VX6" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXF" Then
                devicestr = "VR"
            ElseIf fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                devicestr = "VX2200"
            ElseIf fVXSerial.DeviceType = "VXR" Then
                devicestr = "ERA"
            Else
                devicestr = "PRO"
            End If

            ImportExcel(devicestr)
        End If

        updateView()
    End Sub


    Private Sub ImportOldDatFileToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportOldDatFileToolStripMenuItem1.Click

        Dim VXImportDatFiles As New VXdatFiles
        Dim tresult As Boolean
        Dim Tstr As String

        tresult = False

        ' Cancelling the dialog leaves tresult False, so only updateView runs at the end and
        ' nothing is saved.
        If datOpenFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            VXImportDatFiles.DataFileName = datOpenFileDialog.FileName

            tresult = VXImportDatFiles.OpenDatFile()

            If tresult = True Then
                Dim pgmstart As Integer
                Dim pgmend As Integer
                Dim i As Integer

                ' The list is reset to defaults before copying. Lines not copied below (3–4,
                ' 12–13, 32–49 and from 1050 on) therefore hold default values, not the previous
                ' file's.
                PopulateListWithDefaults()


                'settings
                pgmstart = 0
                ' These settings, programming and action ranges are copied verbatim to the same
                ' index.
                pgmend = 2
                For i = pgmstart To pgmend
                    fVXDatFiles.UpdateListLine(VXImportDatFiles(i), i)
                Next i

                ' programming
                pgmstart = 5
                pgmend = 11
                For i = pgmstart To pgmend
                    fVXDatFiles.UpdateListLine(VXImportDatFiles(i), i)
                Next i

                'actions
                pgmstart = 14
                pgmend = 31
                For i = pgmstart To pgmend
                    fVXDatFiles.UpdateListLine(VXImportDatFiles(i), i)
                Next i

                'Intercom
                For i = 0 To 499
                    Tstr = VXImportDatFiles(i + 50)
                    Tstr = Mid(Tstr, 5, Tstr.Length)
                    Tstr = Mid(fVXDatFiles(i + 50), 1, 4) & Tstr & Space(162 - Tstr.Length)
                    fVXDatFiles.UpdateListLine(Tstr, i + 50)
                Next i

                'proximity

                pgmstart = 0
                pgmend = 499
                For i = pgmstart To pgmend
                    Tstr = VXImportDatFiles(i + 550)
                    Tstr = Mid(Tstr, 5, Tstr.Length)
                    Tstr = Mid(fVXDatFiles(i + 550), 1, 4) & Tstr
                    fVXDatFiles.UpdateListLine(Tstr, i + 550)
                Next i

            Else
                fVXSerial.InfoStatus = RM.GetString("UnableToOpen", culture)
            End If

        End If

        updateView()
        ' After a successful open, the imported list goes to SaveAsProcess, with updateView run
        ' both before and after it.
        If tresult = True Then SaveAsProcess()
        updateView()
    End Sub

    Private Sub ExportDTOToExcelToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportDTOToExcelToolStripMenuItem1.Click
        updatedatList()

        ' VXN and VXO use the digital DTO export; every other type exports DTO slot 1, matching
        ' the slot 2 and 3 handlers below.
        If fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
            ExportDTODigital()
        Else
            ExportDTO(1)
        End If
    End Sub

    Private Sub ExportProxToExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportProxToExcelToolStripMenuItem.Click

        updatedatList()
        Dim devicestr As String

        ' The seven types listed export as "DIG" and VXK and VXM as "2870". VXH, unlike VXK and
        ' VXM, falls to "PRO" here.
        If fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or _
                fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
            devicestr = "DIG"
        Else
            If fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                devicestr = "2870"
            Else
                devicestr = "PRO"
            End If

        End If
        ExportProx(devicestr)
    End Sub

    Private Sub ImportDTOFromExcelToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportDTOFromExcelToolStripMenuItem1.Click
        updatedatList()
        If fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
            ImportExcelDTODigital()
        Else
            ImportExcelDTO(1)
        End If

        updateView()

    End Sub

    Private Sub ImportProxFromExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportProxFromExcelToolStripMenuItem.Click
        updatedatList()

        Dim devicestr As String

        ' Mirrors the prox export grouping; the strings must stay the same on both sides.
        If fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or _
                fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
            devicestr = "DIG"
        Else
            If fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                devicestr = "2870"
            Else
                devicestr = "PRO"
            End If

        End If

        ImportExcelProx(devicestr)

        updateView()
    End Sub


    Private Sub CBSpkGate_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CBSpkGate.CheckedChanged
        ' The gate and door boxes exclude each other but may both be clear. Clearing the other box
        ' raises its CheckedChanged, which does nothing for a cleared box, so the handlers do not
        ' loop.
        If CBSpkGate.Checked = True Then
            CBSpkDoor.Checked = False
        End If
    End Sub

    Private Sub CBSpkDoor_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CBSpkDoor.CheckedChanged
        If CBSpkDoor.Checked = True Then
            CBSpkGate.Checked = False
        End If
    End Sub


    'language switch
    Private Sub NetherlandsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NetherlandsToolStripMenuItem.Click
        Dim t As Boolean = False
        EnglishToolStripMenuItem.Checked = False
        NetherlandsToolStripMenuItem.Checked = True
        FrenchToolStripMenuItem.Checked = False
        ItalianoToolStripMenuItem.Checked = False

        Try
            fVXSettings.UpdateListLine("NL", 0)
            t = fVXSettings.CreateFile()
        Catch ex As Exception
        End Try

        adjustCulture()
        ChangeView()

    End Sub

    Private Sub FrenchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrenchToolStripMenuItem.Click
        Dim t As Boolean = False
        FrenchToolStripMenuItem.Checked = True
        EnglishToolStripMenuItem.Checked = False
        NetherlandsToolStripMenuItem.Checked = False
        ItalianoToolStripMenuItem.Checked = False

        Try
            ' Same pattern as the Dutch handler, with the code "FR".
            fVXSettings.UpdateListLine("FR", 0)
            t = fVXSettings.CreateFile()
        Catch ex As Exception
        End Try

        adjustCulture()
        ChangeView()

    End Sub


    ' handle seting individual download
    Private Sub UploadDialToOpen2MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadDialToOpen2MenuItem.Click

        ' With the serial link online, UploadWhat gets only the sixth of its eight Boolean flags
        ' set True; the slot 3 handler sets the seventh. The button highlight is cleared only when
        ' UpdateLineFail is False.
        If fVXSerial.OnlineStatus = True Then
            UploadWhat(False, False, False, False, False, True, False, False, 0, 0)
            If Not UpdateLineFail Then BuUploadDTO2.BackColor = Color.LightGray
        ElseIf fVXSerial.ServerOnlineStatus = True Then
            Dim result As System.Windows.Forms.DialogResult

            updatedatList()

            If fVXDatFiles.FlagSaveRequired = True Then
                result = MessageBox.Show(RM.GetString("UploadWarning", culture), RM.GetString("FenmenexGSMIntercom", culture), System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question)
                If result = DialogResult.No Then Exit Sub
            End If
            Server_UploadDTO2()
            updateprogressbar()
        End If

    End Sub

    Private Sub UploadDialToOpen3MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadDialToOpen3MenuItem.Click

        ' Same as the slot 2 upload, using the seventh flag and BuUploadDTO3.
        If fVXSerial.OnlineStatus = True Then
            UploadWhat(False, False, False, False, False, False, True, False, 0, 0)
            If Not UpdateLineFail Then BuUploadDTO3.BackColor = Color.LightGray
        ElseIf fVXSerial.ServerOnlineStatus = True Then
            Dim result As System.Windows.Forms.DialogResult

            updatedatList()

            If fVXDatFiles.FlagSaveRequired = True Then
                result = MessageBox.Show(RM.GetString("UploadWarning", culture), RM.GetString("FenmenexGSMIntercom", culture), System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question)
                If result = DialogResult.No Then Exit Sub
            End If

            Server_UploadDTO3()
            updateprogressbar()
        End If

    End Sub

    Private Sub DownloadDialToOpens2MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadDialToOpens2MenuItem.Click

        updatedatList()
        updateView()

        ' The serial path sets only the sixth flag of DownloadWhat.
        If fVXSerial.OnlineStatus = True Then
            DownloadWhat(False, False, False, False, False, True, False, False)
        ElseIf fVXSerial.ServerOnlineStatus = True Then
            ' Unsaved changes give three choices. Cancel leaves before the transfer. Yes runs
            ' SaveProcess and then empties DataFileName. No clears FlagSaveRequired and continues.
            If fVXDatFiles.FlagSaveRequired = True Then
                Select Case MessageBox.Show(RM.GetString("FileNotSaved1", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                    Case Windows.Forms.DialogResult.Cancel
                        Exit Sub
                    Case Windows.Forms.DialogResult.Yes
                        SaveProcess()
                        fVXDatFiles.DataFileName = ""
                    Case Windows.Forms.DialogResult.No
                        fVXDatFiles.FlagSaveRequired = False
                End Select
            End If

            Server_DownloadDTOs2()
            updateprogressbar()
        End If
    End Sub

    Private Sub DownloadDialToOpens3MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadDialToOpens3MenuItem.Click

        updatedatList()
        updateView()

        ' Same as the slot 2 download, using the seventh flag and Server_DownloadDTOs3.
        If fVXSerial.OnlineStatus = True Then
            DownloadWhat(False, False, False, False, False, False, True, False)
        ElseIf fVXSerial.ServerOnlineStatus = True Then
            If fVXDatFiles.FlagSaveRequired = True Then
                Select Case MessageBox.Show(RM.GetString("FileNotSaved1", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                    Case Windows.Forms.DialogResult.Cancel
                        Exit Sub
                    Case Windows.Forms.DialogResult.Yes
                        SaveProcess()
                        fVXDatFiles.DataFileName = ""
                    Case Windows.Forms.DialogResult.No
                        fVXDatFiles.FlagSaveRequired = False
                End Select
            End If

            Server_DownloadDTOs3()
            updateprogressbar()

        End If

    End Sub


    Private Sub ExportDTO2ToExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportDTO2ToExcelToolStripMenuItem.Click
        updatedatList()

        ' Slots 2 and 3 have no digital variant: they always use ExportDTO or ImportExcelDTO with
        ' their slot number, whatever the device type.
        ExportDTO(2)
    End Sub

    Private Sub ExportDTO3ToExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportDTO3ToExcelToolStripMenuItem.Click
        updatedatList()

        ExportDTO(3)
    End Sub

    Private Sub ImportDTO2FromExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportDTO2FromExcelToolStripMenuItem.Click
        updatedatList()

        ' The import handlers redraw with updateView after loading; the export handlers do not.
        ImportExcelDTO(2)
        updateView()
    End Sub

    Private Sub ImportDTO3FromExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportDTO3FromExcelToolStripMenuItem.Click
        updatedatList()

        ImportExcelDTO(3)
        updateView()
    End Sub


    Private Sub BuRemoveDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuRemoveDB.Click
        Dim tstr As String

        ' Example: "DB 01 DB 02" becomes ", 01 , 02" and then ",01,02". String.Replace matches
        ' case exactly, so a lowercase "db" stays despite Option Compare Text. Removing CR and LF
        ' joins multi-line input into one line.
        tstr = TBLogoBytes.Text.Replace("DB", ",")
        TBLogoBytes.Text = tstr.Replace(" ", "")
        TBLogoBytes.Text = Trim(TBLogoBytes.Text).Replace(vbCr, "").Replace(vbLf, "")
    End Sub

    Private Sub CBFA_Mom0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBFA_Mom0.Click, CBFA_Mom1.Click, CBFA_Mom2.Click, _
        CBFA_Mom3.Click, CBFA_Mom4.Click, CBFA_Mom5.Click, CBFA_Mom6.Click, CBFA_Mom7.Click, CBFA_Mom8.Click, CBFA_Mom9.Click

        ' j starts at 999, so a sender name outside the ten listed keeps 999 and the j < 10 test
        ' skips all changes.
        Dim j As Integer = 999
        Dim tclick As String

        ' The sender must be a CheckBox; its name gives the index j into FAMom, FALatch, FABUT and
        ' FABUTNO.
        tclick = DirectCast(sender, CheckBox).Name

        If tclick = "CBFA_Mom0" Then
            j = 0
        ElseIf tclick = "CBFA_Mom1" Then
            j = 1
        ElseIf tclick = "CBFA_Mom2" Then
            j = 2
        ElseIf tclick = "CBFA_Mom3" Then
            j = 3
        ElseIf tclick = "CBFA_Mom4" Then
            j = 4
        ElseIf tclick = "CBFA_Mom5" Then
            j = 5
        ElseIf tclick = "CBFA_Mom6" Then
            j = 6
        ElseIf tclick = "CBFA_Mom7" Then
            j = 7
        ElseIf tclick = "CBFA_Mom8" Then
            j = 8
        ElseIf tclick = "CBFA_Mom9" Then
            j = 9
        End If

        ' Checking momentary clears latch and BUT and disables FABUTNO. Unchecking it with neither
        ' latch nor BUT set checks latch, so one of the three modes stays selected. Setting
        ' Checked in code does not raise Click, so the latch handler is not re-entered.
        If j < 10 Then
            If FAMom(j).Checked = True Then
                FALatch(j).Checked = False
                FABUT(j).Checked = False
                FABUTNO(j).Enabled = False
            Else
                If FALatch(j).Checked = False And FABUT(j).Checked = False Then FALatch(j).Checked = True
            End If
        End If
    End Sub

    Private Sub CBFA_Latch0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBFA_Latch0.Click, CBFA_Latch1.Click, CBFA_Latch2.Click, _
            CBFA_Latch3.Click, CBFA_Latch4.Click, CBFA_Latch5.Click, CBFA_Latch6.Click, CBFA_Latch7.Click, CBFA_Latch8.Click, CBFA_Latch9.Click
        Dim j As Integer = 999
        Dim tclick As String

        tclick = DirectCast(sender, CheckBox).Name

        If tclick = "CBFA_Latch0" Then
            j = 0
        ElseIf tclick = "CBFA_Latch1" Then
            j = 1
        ElseIf tclick = "CBFA_Latch2" Then
            j = 2
        ElseIf tclick = "CBFA_Latch3" Then
            j = 3
        ElseIf tclick = "CBFA_Latch4" Then
            j = 4
        ElseIf tclick = "CBFA_Latch5" Then
            j = 5
        ElseIf tclick = "CBFA_Latch6" Then
            j = 6
        ElseIf tclick = "CBFA_Latch7" Then
            j = 7
        ElseIf tclick = "CBFA_Latch8" Then
            j = 8
        ElseIf tclick = "CBFA_Latch9" Then
            j = 9
        End If

        ' Mirrors the momentary handler: latch excludes the other two modes. Clearing latch with
        ' nothing else set falls back to momentary.
        If j < 10 Then
            If FALatch(j).Checked = True Then
                FAMom(j).Checked = False
                FABUT(j).Checked = False
                FABUTNO(j).Enabled = False
            Else
                If FAMom(j).Checked = False And FABUT(j).Checked = False Then FAMom(j).Checked = True
            End If
        End If
    End Sub
End Class
