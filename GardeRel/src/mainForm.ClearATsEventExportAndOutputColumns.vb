' Writes six device memory locations over the serial port, keeps at least one checkbox set in each
' column of two checkbox grids, exports the event grid to an Excel sheet or a CSV file, and checks
' or clears whole ten-box groups from picture-box clicks. The memory writer and the export both
' drive the same status-strip progress bar and status label. The checkbox handlers set the
' save-required flag. UpdatingView lets programmatic refreshes skip the click rules. Option
' Compare Text makes the device-type string comparisons below case-insensitive.
Option Compare Text

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' While True, both shared checkbox Click handlers return at once, so their
    ''' at-least-one-checked rule and the save flag are skipped.
    ''' </summary>
    Private UpdatingView As Boolean
    ''' <summary>
    ''' Each of these six arrays holds ten checkboxes, indexes 0 to 9. The picture-box handlers at
    ''' the end of this class set or clear all ten entries of one array in a single click.
    ''' </summary>
    Private OpenRly1(9) As CheckBox
    Private OpenRly2(9) As CheckBox
    Private OpenRly3(9) As CheckBox
    Private ProxRly1(9) As CheckBox
    Private ProxRly2(9) As CheckBox
    Private ProxRly3(9) As CheckBox

    ''' <summary>
    ''' These are declared WithEvents so the Handles clause of CBDTOOP1_0_Click can bind their Click
    ''' events.
    ''' </summary>
    Friend WithEvents CBDTOOP2_9 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP2_2 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP2_8 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP2_3 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP2_7 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP2_4 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP2_6 As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTOOP2_5 As System.Windows.Forms.CheckBox

    '    ''' ' Name: ClearATs 
    '    ''' ' Purpose: sends A* command for all devices
    '    ''' ' Return: NA
    '    ''' ' Arguments: NA
       Private Sub ClearATs()


        ' Both flags are cleared before every send, and a location counts as written only when
        ' both are True afterwards.
        Dim lReturn As Boolean = False
        Dim bSendATComAgain As Boolean = False
        Dim BUBuf As New List(Of Byte)
        Dim sendBuf(19) As Byte
        Dim i, l, MemoryLocation As Integer
        Dim MemPageSize As Integer = 16
        Dim tempChar As Byte
        Dim NrBytes As Integer
        Dim NBUpperMemLocation As Integer
        Dim perc As Double

        ' The maximum of 6 matches the six passes of the loop below, one step per location, so the
        ' bar is full after the last pass.
        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Maximum = 6
        ' This divisor turns the loop offset into a percentage. Offset 0 gives 0/0.05 = 0%, offset
        ' 3 gives 60%, and offset 5 gives 100%. Each value is shown before that location is sent.
        perc = 0.05
        updateView()
        ' Every way out of this method, including the unknown-type exit, the failure exit and a
        ' thrown exception, calls SetSerialPort("ResetReceive") after this call.
        SetSerialPort("LocalReceive")

        '----------------------------------
        If fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Then
            ' These types use locations 2040 to 2045. The three branches below all use 4090 to
            ' 4095, so each device type gets exactly six passes.
            NrBytes = 2040
            NBUpperMemLocation = 2045

        ElseIf fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" _
                Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
            NrBytes = 4090
            NBUpperMemLocation = 4095

        ElseIf fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            NrBytes = 4090
            NBUpperMemLocation = 4095

        ElseIf fVXSerial.DeviceType = "VXR" Then
            NrBytes = 4090
            NBUpperMemLocation = 4095
        Else
            ' An unrecognised device type leaves before any command is sent and before the
            ' progress bar moves.
            SetSerialPort("ResetReceive")
            Exit Sub
        End If


        Try
        ' The bounds are inclusive, so 2040 to 2045 or 4090 to 4095 gives six iterations.
        For l = NrBytes To NBUpperMemLocation
            ' This drops bytes left over from an earlier exchange, so they are not in the input
            ' buffer when this command goes out.
            VXSerialPort.DiscardInBuffer() 'Clear the serial port buffer
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            ' The percentage uses the invariant culture with no decimals, so the status label does
            ' not depend on the user's number format.
            ToolStripStatusLabel1.Text = " " + ((l - NrBytes) / perc).ToString("F0", System.Globalization.CultureInfo.InvariantCulture) + "%"
            StatusStrip1.Refresh()

            'SEND MODIFY COMMAND
            sendBuf(0) = Asc("E")
            ' The frame is 20 bytes: byte 0 is the command letter, bytes 1 and 2 are the two
            ' location bytes from CalcMemLocation, bytes 3 to 18 are sixteen 255 values (matching
            ' MemPageSize), and byte 19 is the checksum.
            BUBuf = fVXSerial.CalcMemLocation(l, MemPageSize)
            sendBuf(1) = BUBuf(0)
            sendBuf(2) = BUBuf(1)
            For i = 3 To 18
                sendBuf(i) = 255
            Next

            ' The checksum is taken only after the command, location and data bytes are in place,
            ' and it goes into the final byte.
            tempChar = fVXSerial.CalcChecksum(sendBuf)
            sendBuf(19) = tempChar
            bSendATComAgain = False
            lReturn = False
            SendTries(bSendATComAgain, lReturn, sendBuf)
            'If no success, then stop clearing.
            If Not bSendATComAgain Or Not lReturn Then
                MessageBox.Show(RM.GetString("ATClearFailed", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ("")
                ToolStripStatusLabel1.Text = ("")
                updateView()
                SetSerialPort("ResetReceive")
                Exit Sub
            End If

        Next
        Catch
            ' The serial port mode is restored before the exception is rethrown, and the original
            ' exception reaches the caller unchanged.
            SetSerialPort("ResetReceive")
            Throw
        End Try

        ' This is reached only after all six locations reported success.
        SetSerialPort("ResetReceive")
        MessageBox.Show(RM.GetString("ATsCleared", culture))
        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ("")
        ToolStripStatusLabel1.Text = ("")
        updateView()

    End Sub

    ''' <summary>
    ''' This is the shared Click handler for thirty checkboxes laid out as rows 1 to 3 and columns 0
    ''' to 9. It keeps at least one box checked in the clicked column and marks the data as needing
    ''' a save.
    ''' </summary>
    Private Sub CBDTOOP1_0_Click(sender As Object, e As EventArgs) Handles _
    CBDTOOP1_0.Click, CBDTOOP1_1.Click, CBDTOOP1_2.Click, CBDTOOP1_3.Click, CBDTOOP1_4.Click, CBDTOOP1_5.Click, CBDTOOP1_6.Click, CBDTOOP1_7.Click, CBDTOOP1_8.Click, CBDTOOP1_9.Click, _
    CBDTOOP2_0.Click, CBDTOOP2_1.Click, CBDTOOP2_2.Click, CBDTOOP2_3.Click, CBDTOOP2_4.Click, CBDTOOP2_5.Click, CBDTOOP2_6.Click, CBDTOOP2_7.Click, CBDTOOP2_8.Click, CBDTOOP2_9.Click, _
    CBDTOOP3_0.Click, CBDTOOP3_1.Click, CBDTOOP3_2.Click, CBDTOOP3_3.Click, CBDTOOP3_4.Click, CBDTOOP3_5.Click, CBDTOOP3_6.Click, CBDTOOP3_7.Click, CBDTOOP3_8.Click, CBDTOOP3_9.Click

        If UpdatingView Then Exit Sub

        Dim inr As Integer
        Dim sender1 As CheckBox = sender
        Dim sBgcolor As String

        'the name looks like: CBDTOOP3_1 -> 1, WE WANT 1 which is the last character in the name.
        sBgcolor = sender1.Name
        ' The last character of the name is the column. It converts implicitly to an Integer, so
        ' "CBDTOOP3_1" gives "1" and then 1. A blank name leaves inr at 0, which is handled as
        ' column 0.
        If sBgcolor.Trim <> "" Then inr = Mid(sBgcolor, sBgcolor.Length, 1)
        ' Example: in column 4 only CBDTOOP2_4 is checked and the user unchecks it. All three are
        ' now False, so CBDTOOP1_4 is checked again. Row 1 is always the fallback.
        Select Case inr
            Case 0
                If (Not CBDTOOP1_0.Checked) And _
                    (Not CBDTOOP2_0.Checked) And _
                    (Not CBDTOOP3_0.Checked) Then _
                    CBDTOOP1_0.Checked = True
                Exit Select
            Case 1
                If (Not CBDTOOP1_1.Checked) And _
                    (Not CBDTOOP2_1.Checked) And _
                    (Not CBDTOOP3_1.Checked) Then _
                    CBDTOOP1_1.Checked = True
                Exit Select
            Case 2
                If (Not CBDTOOP1_2.Checked) And _
                    (Not CBDTOOP2_2.Checked) And _
                    (Not CBDTOOP3_2.Checked) Then _
                    CBDTOOP1_2.Checked = True
                Exit Select
            Case 3
                If (Not CBDTOOP1_3.Checked) And _
                    (Not CBDTOOP2_3.Checked) And _
                    (Not CBDTOOP3_3.Checked) Then _
                    CBDTOOP1_3.Checked = True
                Exit Select
            Case 4
                If (Not CBDTOOP1_4.Checked) And _
                    (Not CBDTOOP2_4.Checked) And _
                    (Not CBDTOOP3_4.Checked) Then _
                    CBDTOOP1_4.Checked = True
                Exit Select
            Case 5
                If (Not CBDTOOP1_5.Checked) And _
                    (Not CBDTOOP2_5.Checked) And _
                    (Not CBDTOOP3_5.Checked) Then _
                    CBDTOOP1_5.Checked = True
                Exit Select
            Case 6
                If (Not CBDTOOP1_6.Checked) And _
                    (Not CBDTOOP2_6.Checked) And _
                    (Not CBDTOOP3_6.Checked) Then _
                    CBDTOOP1_6.Checked = True
                Exit Select
            Case 7
                If (Not CBDTOOP1_7.Checked) And _
                    (Not CBDTOOP2_7.Checked) And _
                    (Not CBDTOOP3_7.Checked) Then _
                    CBDTOOP1_7.Checked = True
                Exit Select
            Case 8
                If (Not CBDTOOP1_8.Checked) And _
                    (Not CBDTOOP2_8.Checked) And _
                    (Not CBDTOOP3_8.Checked) Then _
                    CBDTOOP1_8.Checked = True
                Exit Select
            Case 9
                If (Not CBDTOOP1_9.Checked) And _
                    (Not CBDTOOP2_9.Checked) And _
                    (Not CBDTOOP3_9.Checked) Then _
                    CBDTOOP1_9.Checked = True
                Exit Select
        End Select

        ' The flag is set on every handled click, whether or not a box was re-checked.
        fVXDatFiles.FlagSaveRequired() = True

    End Sub

    ''' ' Name: CBProxOP1_0_Click
    Private Sub CBProxOP1_0_Click(sender As System.Object, e As System.EventArgs) _
        Handles CBProxOP1_0.Click, CBProxOP1_1.Click, CBProxOP1_2.Click, CBProxOP1_3.Click, CBProxOP1_4.Click, CBProxOP1_5.Click, CBProxOP1_6.Click, CBProxOP1_7.Click, CBProxOP1_8.Click, CBProxOP1_9.Click, _
        CBProxOP2_0.Click, CBProxOP2_1.Click, CBProxOP2_2.Click, CBProxOP2_3.Click, CBProxOP2_4.Click, CBProxOP2_5.Click, CBProxOP2_6.Click, CBProxOP2_7.Click, CBProxOP2_8.Click, CBProxOP2_9.Click, _
        CBProxOP3_0.Click, CBProxOP3_1.Click, CBProxOP3_2.Click, CBProxOP3_3.Click, CBProxOP3_4.Click, CBProxOP3_5.Click, CBProxOP3_6.Click, CBProxOP3_7.Click, CBProxOP3_8.Click, CBProxOP3_9.Click

        ' The same rule applies as in the DTO handler, here for the thirty CBProxOP boxes: a click
        ' made while the view is being refreshed is ignored.
        If UpdatingView Then Exit Sub

        Dim inr As Integer
        Dim sender1 As CheckBox = sender
        Dim sBgcolor As String


        'the natmes looks like: CBDTOOP3_1-> 1 WE WANT 1 which is the last character in the name.
        sBgcolor = sender1.Name
        ' The column digit is the last character of the sender's name, so "CBProxOP2_7" gives 7. A
        ' blank name falls through as column 0.
        If sBgcolor.Trim <> "" Then inr = Mid(sBgcolor, sBgcolor.Length, 1)
        ' If the user clears the last checked box of a column, the row 1 box of that column is
        ' checked again. For example, with only CBProxOP3_0 set, unchecking it re-checks
        ' CBProxOP1_0.
        Select Case inr
            Case 0
                If (Not CBProxOP1_0.Checked) And _
                   (Not CBProxOP2_0.Checked) And _
                   (Not CBProxOP3_0.Checked) Then _
                   CBProxOP1_0.Checked = True
                Exit Select
            Case 1
                If (Not CBProxOP1_1.Checked) And _
                   (Not CBProxOP2_1.Checked) And _
                   (Not CBProxOP3_1.Checked) Then _
                   CBProxOP1_1.Checked = True
                Exit Select
            Case 2
                If (Not CBProxOP1_2.Checked) And _
                   (Not CBProxOP2_2.Checked) And _
                   (Not CBProxOP3_2.Checked) Then _
                   CBProxOP1_2.Checked = True
                Exit Select
            Case 3
                If (Not CBProxOP1_3.Checked) And _
                   (Not CBProxOP2_3.Checked) And _
                   (Not CBProxOP3_3.Checked) Then _
                   CBProxOP1_3.Checked = True
                Exit Select
            Case 4
                If (Not CBProxOP1_4.Checked) And _
                   (Not CBProxOP2_4.Checked) And _
                   (Not CBProxOP3_4.Checked) Then _
                   CBProxOP1_4.Checked = True
                Exit Select
            Case 5
                If (Not CBProxOP1_5.Checked) And _
                   (Not CBProxOP2_5.Checked) And _
                   (Not CBProxOP3_5.Checked) Then _
                   CBProxOP1_5.Checked = True
                Exit Select
            Case 6
                If (Not CBProxOP1_6.Checked) And _
                   (Not CBProxOP2_6.Checked) And _
                   (Not CBProxOP3_6.Checked) Then _
                   CBProxOP1_6.Checked = True
                Exit Select
            Case 7
                If (Not CBProxOP1_7.Checked) And _
                   (Not CBProxOP2_7.Checked) And _
                   (Not CBProxOP3_7.Checked) Then _
                   CBProxOP1_7.Checked = True
                Exit Select
            Case 8
                If (Not CBProxOP1_8.Checked) And _
                   (Not CBProxOP2_8.Checked) And _
                   (Not CBProxOP3_8.Checked) Then _
                   CBProxOP1_8.Checked = True
                Exit Select
            Case 9
                If (Not CBProxOP1_9.Checked) And _
                   (Not CBProxOP2_9.Checked) And _
                   (Not CBProxOP3_9.Checked) Then _
                   CBProxOP1_9.Checked = True
                Exit Select
        End Select


        ' The save flag is raised for every accepted click, whether or not a fallback box was set.
        fVXDatFiles.FlagSaveRequired() = True

    End Sub

    ''' <summary>
    ''' This exports every grid row as four columns (event, data, date, time). It writes an Excel
    ''' worksheet when the COM object can be created, and otherwise a comma-separated file built
    ''' line by line in a VXdatFiles list.
    ''' </summary>
    Private Sub BuExportEvents_Click(sender As System.Object, e As System.EventArgs) Handles BuExportEvents.Click

        Dim DataError, ExcelNotLoaded As Boolean
        Dim i, row As Integer
        Dim xlApp As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim xlWidth As Microsoft.Office.Interop.Excel.Range
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim xlWorkSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Dim missingValue As Object = System.Reflection.Missing.Value
        Dim sCsvData As String = ""
        Dim sCsvFileName As String
        Dim tmpDatFile As VXdatFiles

        ' A fresh VXdatFiles with an emptied list is used, so the CSV lines do not mix with the
        ' form's own data file object.
        tmpDatFile = New VXdatFiles
        tmpDatFile.clearListForDatFile()
        DataError = False

        ' Cancelling the dialog leaves before Excel is started or any file is touched.
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            sCsvFileName = SaveFileDialog1.FileName
        Else
            Exit Sub
        End If

        'Determine if a Excel file can be opened.  It can not be open, there is a problem(not installed correctly or opened from an other program) or it is not installed.
        ExcelNotLoaded = False
        Try
            ' The type is looked up by COM class ID and created late-bound. If that fails, the
            ' catch below switches the export to the CSV path.
            Dim typ As Type = Type.GetTypeFromCLSID(New Guid("00024500-0000-0000-C000-000000000046"))
            xlApp = Activator.CreateInstance(typ)
            If xlApp Is Nothing Then
                ExcelNotLoaded = True
            Else
                xlWorkBook = xlApp.Workbooks.Add(missingValue)
                ' A sheet is added only when the new workbook has none, so xlWorkSheet always
                ' refers to sheet 1.
                If xlWorkBook.Sheets.Count = 0 Then xlWorkBook.Sheets.Add()
                xlWorkSheet = xlWorkBook.Sheets(1)
            End If
        Catch ex As Exception
            ' Any failure while starting Excel or adding the workbook is treated as Excel being
            ' unavailable. A partly started application is quit, and errors from that cleanup are
            ' ignored.
            ExcelNotLoaded = True
            If xlApp IsNot Nothing Then
                Try
                    xlApp.Quit()
                    releaseObject(xlApp)
                Catch ex2 As Exception

                End Try
            End If
        End Try

        If ExcelNotLoaded Then
            ' ".csv" is appended unless the chosen name already ends with it.
            If Not sCsvFileName.EndsWith(".csv", StringComparison.OrdinalIgnoreCase) Then sCsvFileName += ".csv"
            Try
                ' DataError works as a success flag here. It becomes True once the file name is
                ' accepted, and it is later replaced by CreateFile's result.
                tmpDatFile.DataFileName() = sCsvFileName
                DataError = True
            Catch ex As Exception
                MsgBox(RM.GetString("NoSave", culture), MsgBoxStyle.Information, "Fenmenex")
            End Try

        End If
        If ExcelNotLoaded Then

            ' Fields are joined with commas. The data column can hold a name, so it is quoted
            ' when it contains a comma (CsvField) and stays one column.
            sCsvData = RM.GetString("TheEvent", culture) & "," & _
                             RM.GetString("TheData", culture) & "," & _
                             RM.GetString("TheDate", culture) & "," & _
                             RM.GetString("TheTime", culture)
            ' The header becomes the first line of the CSV list, ahead of every data row.
            tmpDatFile.AddToListFordatFile(sCsvData)

        Else

            ' Row 1 holds the titles, so grid rows start at sheet row 2.
            xlWorkSheet.Cells(1, 1) = RM.GetString("TheEvent", culture)
            xlWorkSheet.Cells(1, 2) = RM.GetString("TheData", culture)
            xlWorkSheet.Cells(1, 3) = RM.GetString("TheDate", culture)
            xlWorkSheet.Cells(1, 4) = RM.GetString("TheTime", culture)

            'set the sizes
            xlWidth = xlWorkSheet.Columns("A")
            ' Format "@" makes every column text, so date and time strings are stored as typed and
            ' not converted by Excel.
            xlWidth.ColumnWidth = 50
            xlWidth.NumberFormat = "@"

            xlWidth = xlWorkSheet.Columns("B")
            xlWidth.ColumnWidth = 30
            xlWidth.NumberFormat = "@"

            xlWidth = xlWorkSheet.Columns("C")
            xlWidth.ColumnWidth = 20
            xlWidth.NumberFormat = "@"

            xlWidth = xlWorkSheet.Columns("D")
            xlWidth.ColumnWidth = 20
            xlWidth.NumberFormat = "@"

            ' Row 1 is repeated at the top of every printed page.
            xlWorkSheet.PageSetup.PrintTitleRows = "$1:$1"

            'print the titles with a yellow background
            Dim xlStyle As Microsoft.Office.Interop.Excel.Style
            ' The style is created once per export and applied to the four title cells only.
            xlStyle = xlWorkSheet.Application.ActiveWorkbook.Styles.Add("NewStyle")
            xlStyle.Interior.Color = ColorTranslator.ToOle(Color.Yellow)
            For i = 1 To 4
                xlWorkSheet.Cells(1, i).style = "NewStyle"
            Next

        End If

        ' The wait cursor is set back to the default on every later exit path, including each
        ' error exit.
        Me.Cursor = Cursors.WaitCursor

        Try
            'write the rows in the DataGridView to the spreadsheet
            row = 0
            ToolStripProgressBar1.Value = 0
            ' The maximum is one above RowCount, and the bar advances once per grid row, including
            ' the new-row placeholder, so it never passes the maximum.
            ToolStripProgressBar1.Maximum = DataGridView1.RowCount + 1
            For Each datarow As DataGridViewRow In DataGridView1.Rows
                ' The new-row placeholder is skipped. It is always the last grid row, so skipping
                ' it leaves no gap in the sheet.
                If Not datarow.IsNewRow Then
                    If ExcelNotLoaded Then
                        Try
                            ' A cell whose Value is Nothing throws here. The export then stops
                            ' with DatabaseError, and no CSV file is written.
                            sCsvData = Trim(datarow.Cells(0).Value.ToString) & "," & _
                                            CsvField(Trim(datarow.Cells(1).Value.ToString)) & "," & _
                                            Trim(datarow.Cells(2).Value.ToString) & "," & _
                                            Trim(datarow.Cells(3).Value.ToString)
                            tmpDatFile.AddToListFordatFile(sCsvData)
                        Catch ex As Exception
                            MsgBox(RM.GetString("DatabaseError", culture), MsgBoxStyle.Information, "Fenmenex")
                            ToolStripProgressBar1.Value = 0
                            Me.Cursor = Cursors.Default
                            Exit Sub
                        End Try
                    Else
                        Try
                            ' row counts grid rows from 0, so grid row 0 goes to sheet row 2 and
                            ' grid row 5 goes to sheet row 7.
                            xlWorkSheet.Cells(row + 2, 1) = Trim(datarow.Cells(0).Value.ToString)
                            xlWorkSheet.Cells(row + 2, 2) = Trim(datarow.Cells(1).Value.ToString)
                            xlWorkSheet.Cells(row + 2, 3) = Trim(datarow.Cells(2).Value.ToString)
                            xlWorkSheet.Cells(row + 2, 4) = Trim(datarow.Cells(3).Value.ToString)
                        Catch ex As Exception
                            ' The workbook is closed without saving and Excel is quit before the
                            ' message is shown. Errors during this cleanup are swallowed.
                            Try
                                xlWorkBook.Close(False)
                                xlApp.Quit()
                                releaseObject(xlApp)
                                releaseObject(xlWorkBook)
                                releaseObject(xlWorkSheet)
                            Catch ex2 As Exception

                            End Try
                            MsgBox(RM.GetString("DatabaseError", culture), MsgBoxStyle.Information, "Fenmenex")
                            ToolStripProgressBar1.Value = 0
                            Me.Cursor = Cursors.Default
                            Exit Sub
                        End Try
                    End If
                End If
                ' This advances for skipped rows too, keeping the sheet row in step with the grid
                ' index.
                row += 1
                ToolStripProgressBar1.Value += 1
            Next
        Catch ex As Exception
            MsgBox(RM.GetString("DatabaseError", culture), MsgBoxStyle.Information, "Fenmenex")
            ' In the CSV path the Excel references are Nothing, so this cleanup throws, and the
            ' empty Catch swallows it.
            Try
                xlWorkBook.Close(False)
                xlApp.Quit()
                releaseObject(xlApp)
                releaseObject(xlWorkBook)
                releaseObject(xlWorkSheet)
            Catch ex3 As Exception

            End Try
            ToolStripProgressBar1.Value = 0
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        If ExcelNotLoaded Then
            ' CreateFile writes the collected lines in one go. A False return shows NoCreate in
            ' place of the final export message.
            DataError = tmpDatFile.CreateFile()
            If Not DataError Then
                MsgBox(RM.GetString("NoCreate", culture), MsgBoxStyle.Information, "Fenmenex")
            End If

        Else
            Try
                ' In the Excel path the chosen name is passed as it is, without the ".csv" suffix
                ' rule used for the CSV path.
                xlWorkSheet.SaveAs(sCsvFileName)
            Catch ex As Exception
                MsgBox(RM.GetString("NoSave", culture), MsgBoxStyle.Information, "Fenmenex")
                Try
                    xlWorkBook.Close(False)
                    xlApp.Quit()
                    releaseObject(xlApp)
                    releaseObject(xlWorkBook)
                    releaseObject(xlWorkSheet)
                Catch ex2 As Exception

                End Try
                ToolStripProgressBar1.Value = 0
                Me.Cursor = Cursors.Default
                Exit Sub
            End Try

            ' After a successful save the workbook is closed, Excel is quit, and all three COM
            ' references are passed to releaseObject.
            xlWorkBook.Close()
            xlApp.Quit()
            releaseObject(xlApp)
            releaseObject(xlWorkBook)
            releaseObject(xlWorkSheet)
        End If
        Me.Cursor = Cursors.Default
        ToolStripProgressBar1.Value = 0
        ' The final message appears after a saved Excel export, or after a CSV export whose
        ' CreateFile returned True. A failed CreateFile shows only NoCreate.
        If Not ExcelNotLoaded OrElse DataError Then MsgBox(RM.GetString("ExportExcel", culture) & sCsvFileName, MsgBoxStyle.Information, "Fenmenex")

    End Sub


    ''' <summary>
    ''' The twelve picture-box handlers below come in pairs: one checks all ten boxes of an array
    ''' and its partner clears them. Each then calls updatedatList and then updateView.
    ''' </summary>
    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click

        ' All are set to true on dispay. The *1_<nr> is the nr of the devcice that thie panel coresposd to
        Dim i As Integer
        For i = 0 To 9
            OpenRly1(i).Checked = True
        Next
        updatedatList()
        updateView()

    End Sub
    ''' <summary>
    ''' This is the partner of PictureBox3 and clears all ten OpenRly1 boxes.
    ''' </summary>
    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click

        Dim i As Integer
        For i = 0 To 9
            OpenRly1(i).Checked = False
        Next
        updatedatList()
        updateView()

    End Sub
    ''' <summary>
    ''' This checks all ten OpenRly2 boxes. PictureBox5 clears them.
    ''' </summary>
    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click

        ' All are set to true on dispay. The *1_<nr> is the nr of the devcice that thie panel coresposd to

        Dim i As Integer
        For i = 0 To 9
            OpenRly2(i).Checked = True
        Next
        updatedatList()
        updateView()

    End Sub
    ''' <summary>
    ''' This clears all ten OpenRly2 boxes.
    ''' </summary>
    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click

        Dim i As Integer
        For i = 0 To 9
            OpenRly2(i).Checked = False
        Next
        updatedatList()
        updateView()

    End Sub
    ''' <summary>
    ''' This checks all ten OpenRly3 boxes. PictureBox7 clears them.
    ''' </summary>
    Private Sub PictureBox8_Click(sender As Object, e As EventArgs) Handles PictureBox8.Click

        ' All are set to true on dispay. The *1_<nr> is the nr of the devcice that thie panel coresposd to

        Dim i As Integer
        For i = 0 To 9
            OpenRly3(i).Checked = True
        Next
        updatedatList()
        updateView()


    End Sub
    ''' <summary>
    ''' This clears all ten OpenRly3 boxes.
    ''' </summary>
    Private Sub PictureBox7_Click(sender As Object, e As EventArgs) Handles PictureBox7.Click

        Dim i As Integer
        For i = 0 To 9
            OpenRly3(i).Checked = False
        Next
        updatedatList()
        updateView()

    End Sub

    ''' <summary>
    ''' This checks all ten CodeRly1 boxes. PictureBox13 clears them.
    ''' </summary>
    Private Sub PictureBox14_Click(sender As Object, e As EventArgs) Handles PictureBox14.Click

        ' All are set to true on dispay. The *1_<nr> is the nr of the devcice that thie panel coresposd to

        Dim i As Integer
        For i = 0 To 9
            CodeRly1(i).Checked = True
        Next
        updatedatList()
        updateView()

    End Sub
    ''' <summary>
    ''' This clears all ten CodeRly1 boxes.
    ''' </summary>
    Private Sub PictureBox13_Click(sender As Object, e As EventArgs) Handles PictureBox13.Click

        Dim i As Integer
        For i = 0 To 9
            CodeRly1(i).Checked = False
        Next
        updatedatList()
        updateView()

    End Sub
    ''' <summary>
    ''' This checks all ten CodeRly2 boxes. PictureBox11 clears them.
    ''' </summary>
    Private Sub PictureBox12_Click(sender As Object, e As EventArgs) Handles PictureBox12.Click

        ' All are set to true on dispay. The *1_<nr> is the nr of the devcice that thie panel coresposd to

        Dim i As Integer
        For i = 0 To 9
            CodeRly2(i).Checked = True
        Next
        updatedatList()
        updateView()

    End Sub
    ''' <summary>
    ''' This clears all ten CodeRly2 boxes.
    ''' </summary>
    Private Sub PictureBox11_Click(sender As Object, e As EventArgs) Handles PictureBox11.Click

        Dim i As Integer
        For i = 0 To 9
            CodeRly2(i).Checked = False
        Next
        updatedatList()
        updateView()

    End Sub
    ''' <summary>
    ''' This checks all ten CodeRly3 boxes. PictureBox9 clears them.
    ''' </summary>
    Private Sub PictureBox10_Click(sender As Object, e As EventArgs) Handles PictureBox10.Click

        ' All are set to true on dispay. The *1_<nr> is the nr of the devcice that thie panel coresposd to

        Dim i As Integer
        For i = 0 To 9
            CodeRly3(i).Checked = True
        Next
        updatedatList()
        updateView()


    End Sub
    ''' <summary>
    ''' This clears all ten CodeRly3 boxes.
    ''' </summary>
    Private Sub PictureBox9_Click(sender As Object, e As EventArgs) Handles PictureBox9.Click

        Dim i As Integer
        For i = 0 To 9
            CodeRly3(i).Checked = False
        Next
        updatedatList()
        updateView()

    End Sub
    ''' <summary>
    ''' This checks all ten ProxRly1 boxes. PictureBox19 clears them.
    ''' </summary>
    Private Sub PictureBox20_Click(sender As Object, e As EventArgs) Handles PictureBox20.Click

        ' All are set to true on dispay. The *1_<nr> is the nr of the devcice that thie panel coresposd to

        Dim i As Integer
        For i = 0 To 9
            ProxRly1(i).Checked = True
        Next
        updatedatList()
        updateView()

    End Sub

    ''' <summary>
    ''' This clears all ten ProxRly1 boxes.
    ''' </summary>
    Private Sub PictureBox19_Click(sender As Object, e As EventArgs) Handles PictureBox19.Click

        Dim i As Integer
        For i = 0 To 9
            ProxRly1(i).Checked = False
        Next
        updatedatList()
        updateView()

    End Sub
    ''' <summary>
    ''' This checks all ten ProxRly2 boxes. PictureBox17 clears them.
    ''' </summary>
    Private Sub PictureBox18_Click(sender As Object, e As EventArgs) Handles PictureBox18.Click

        ' All are set to true on dispay. The *1_<nr> is the nr of the devcice that thie panel coresposd to

        Dim i As Integer
        For i = 0 To 9
            ProxRly2(i).Checked = True
        Next
        updatedatList()
        updateView()

    End Sub

    ''' <summary>
    ''' This clears all ten ProxRly2 boxes.
    ''' </summary>
    Private Sub PictureBox17_Click(sender As Object, e As EventArgs) Handles PictureBox17.Click

        Dim i As Integer
        For i = 0 To 9
            ProxRly2(i).Checked = False
        Next
        updatedatList()
        updateView()

    End Sub
    ''' <summary>
    ''' This checks all ten ProxRly3 boxes. PictureBox15 clears them.
    ''' </summary>
    Private Sub PictureBox16_Click(sender As Object, e As EventArgs) Handles PictureBox16.Click

        ' All are set to true on dispay. The *1_<nr> is the nr of the devcice that thie panel coresposd to

        Dim i As Integer
        For i = 0 To 9
            ProxRly3(i).Checked = True
        Next
        updatedatList()
        updateView()

    End Sub


    ''' <summary>
    ''' This clears all ten ProxRly3 boxes.
    ''' </summary>
    Private Sub PictureBox15_Click(sender As Object, e As EventArgs) Handles PictureBox15.Click

        Dim i As Integer
        For i = 0 To 9
            ProxRly3(i).Checked = False
        Next
        updatedatList()
        updateView()

    End Sub

    ''' <summary>
    ''' Both delegate types take no arguments and return nothing, so an instance of either can wrap
    ''' any parameterless Sub.
    ''' </summary>
    Public Delegate Sub DoSetSerialPortReset()
    Public Delegate Sub DoSetSerialPortLocal()

End Class
