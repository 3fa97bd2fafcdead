Option Compare Text

Imports System.Text
Imports System.Resources

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Imports up to 1000 directory entries into the block of configuration lines chosen by
    ''' DTONumber. The entries come from a CSV file or from the first worksheet of a workbook. The
    ''' user confirms first, and cancelling either prompt leaves the configuration unchanged.
    ''' </summary>
    Private Sub ImportExcelDTO(ByVal DTONumber As Integer)

        ' Serves as the loop counter in three bases: CSV line numbers counted from 1, worksheet
        ' rows counted from 2, and list indexes counted from 0 in the final write loop.
        Dim fids As Integer
        Dim tmp, tmp2 As String
        Dim ReqFieldLength As Integer
        Dim teleEx As Boolean
        Dim ExcelTeleName, ExcelTeleNumber, ExcelRLCType As List(Of String)
        Dim oWorksheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim oWorkbook As Microsoft.Office.Interop.Excel.Workbook
        Dim oApp As Microsoft.Office.Interop.Excel.Application
        Dim StrPos3 As String = ""
        Dim StrPos As String = ""
        Dim ReadNextLine As String = ""

        Dim CSVFile As Boolean = False
        Dim OurCSVFile As New VXdatFiles
        Dim readOK As Boolean = False

        Dim Commapos As Integer = 0

        Dim excelStartLine As Integer = 550
        Dim answer As DialogResult

        Select Case DTONumber
            Case 1 : excelStartLine = 550
            Case 2 : excelStartLine = 1550
            Case 3 : excelStartLine = 2550
        End Select

        ' The question comes before the lists are created or a file is chosen, so answering No
        ' leaves everything untouched.
        answer = MessageBox.Show(RM.GetString("ExcelImportAsk", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If answer = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ExcelTeleName = New List(Of String)
        ExcelTeleNumber = New List(Of String)
        ExcelRLCType = New List(Of String)

        ' Cancelling the file dialog exits before the wait cursor is set, so this path has no
        ' cursor to restore.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            StrPos = OpenFileDialog1.FileName
        Else
            Exit Sub
        End If

        ' Every exit after this point restores the default cursor.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' The extension test ignores case. Any file whose name does not end in "csv" is opened
        ' through Excel.
        If LCase(Mid(StrPos, StrPos.Length - 2, 3)) = "csv" Then
            ' Mid takes the last three characters of the full path. A file named "data.CSV" is
            ' therefore read as CSV, and "data.xlsx" goes to Excel.
            CSVFile = True
        End If

        If CSVFile Then
            OurCSVFile.DataFileName = StrPos

            ' OpenDatFile reports success as a Boolean. On failure the import stops before any
            ' list is filled or any line is written.
            readOK = OurCSVFile.OpenDatFile

            If Not readOK Then
                MsgBox(RM.GetString("UnableToOpenCSV", culture), MsgBoxStyle.Information, "Fenmenex")
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            ' The progress maximum equals the entry count, and each entry steps the bar once.
            ToolStripProgressBar1.Maximum = 1000
            ToolStripProgressBar1.Value = 0

            ' Each pass adds exactly one item to each of the three lists, so after pass fids every
            ' list holds fids items. The write loop depends on this when it indexes the lists from
            ' 0 to 999.
            For fids = 1 To 1000
                StrPos3 = OurCSVFile.GetListLine(fids)
                ' A blank line still adds three empty fields, so list positions keep matching
                ' entry numbers and the configuration line gets blank fields.
                If StrPos3.Trim = "" Then
                    ExcelTeleName.Add("")
                    ExcelTeleNumber.Add("")
                    ExcelRLCType.Add("")
                Else

                    ' Commapos holds the position of the last comma consumed, and each field scan
                    ' starts just after it, so it must start at 0 for every line.
                    Commapos = 0

                    StrPos = ""

                    ' The first field is skipped. Commapos ends on its comma, or stays 0 when the
                    ' line has none.
                    For TmpCount As Integer = 1 To StrPos3.Length
                        If Mid(StrPos3, TmpCount, 1) = "," Then
                            StrPos = ""
                            Commapos = TmpCount
                            Exit For
                        End If
                        StrPos = StrPos & Mid(StrPos3, TmpCount, 1)
                    Next

                    ' A name or number with no comma after it takes the rest of the line, so each
                    ' non-blank line adds one item to every list.
                    StrPos = ""

                    'read tele name
                    For TmpCount As Integer = Commapos + 1 To StrPos3.Length
                        ' Worked example: for the line "5,John Smith,0123 456 789,A", the first
                        ' scan stops at the comma in position 2. This scan collects "John Smith"
                        ' up to the comma at 13 and stores "JohnSmith". The number scan stores
                        ' "0123456789" and stops at 26, and the type is "A".
                        If Mid(StrPos3, TmpCount, 1) = "," Then
                            ' Every space is removed before the 32-character limit is checked, so
                            ' the limit counts only non-space characters.
                            StrPos = StrPos.Replace(" ", "")
                            StrPos = Trim(StrPos)
                            If StrPos.Length > 32 Then
                                ExcelTeleName.Add(Mid(StrPos, 1, 32))
                            Else
                                ExcelTeleName.Add(StrPos)
                            End If
                            StrPos = ""
                            Commapos = TmpCount
                            Exit For
                        Else
                            StrPos = StrPos & Mid(StrPos3, TmpCount, 1)
                        End If
                    Next

                    ' When the name scan found no comma it added nothing, and comparing the count
                    ' with fids detects that. The name then takes everything after the first
                    ' comma. Commapos is set to the line length, so the number scan runs zero
                    ' times and the number and type come out empty. A line with no comma at all,
                    ' such as "Alice", is read whole as the name because Commapos stayed 0.
                    If ExcelTeleName.Count < fids Then
                        StrPos = Trim(StrPos.Replace(" ", ""))
                        ExcelTeleName.Add(Mid(StrPos, 1, 32))
                        Commapos = StrPos3.Length
                    End If

                    StrPos = ""

                    'read tele num
                    For TmpCount As Integer = Commapos + 1 To StrPos3.Length
                        If Mid(StrPos3, TmpCount, 1) = "," Then
                            StrPos = StrPos.Replace(" ", "")
                            StrPos = Trim(StrPos)
                            ' As with the name, spaces are removed before the 16-character cut, so
                            ' "0123 456 789" is stored as "0123456789".
                            If StrPos.Length > 16 Then
                                ExcelTeleNumber.Add(Mid(StrPos, 1, 16))
                            Else
                                ExcelTeleNumber.Add(StrPos)
                            End If
                            StrPos = ""
                            Commapos = TmpCount
                            Exit For
                        Else
                            StrPos = StrPos & Mid(StrPos3, TmpCount, 1)
                        End If
                    Next

                    ' Same fallback as for the name: the number takes the rest of the line, and
                    ' setting Commapos to the line length leaves the type empty.
                    If ExcelTeleNumber.Count < fids Then
                        StrPos = Trim(StrPos.Replace(" ", ""))
                        ExcelTeleNumber.Add(Mid(StrPos, 1, 16))
                        Commapos = StrPos3.Length
                    End If

                    StrPos = ""

                    'read RLC type
                    If Commapos <> StrPos3.Length Then
                        StrPos = Mid(StrPos3, Commapos + 1, StrPos3.Length)
                    End If

                    If StrPos.Length > 1 Then
                        ExcelRLCType.Add(Mid(StrPos, 1, 1))
                    Else
                        ExcelRLCType.Add(StrPos)
                    End If

                End If

                StrPos = ""

                ToolStripProgressBar1.Value += 1
            Next

        Else

            ' Any failure while opening or reading the workbook ends the import before any
            ' configuration line is written.
            Try
                'Start Excel and get Application object.
                oApp = New Microsoft.Office.Interop.Excel.Application

                ' If Workbooks.Open or any cell read throws, control passes to the Catch below
                ' with whichever objects have been created so far.
                oWorkbook = oApp.Workbooks.Open(StrPos)
                ' Worksheets is a 1-based COM collection, so index 1 is the first sheet in the
                ' workbook's tab order.
                oWorksheet = oWorkbook.Worksheets(1)
                ToolStripProgressBar1.Maximum = 1000
                ToolStripProgressBar1.Value = 0

                ' Row 1 is skipped as a header. Rows 2 to 1001 become entries 1 to 1000, read from
                ' columns B (name), C (number) and D (relay type); column A is not read.
                For fids = 2 To 1001
                    ' A cell value may be numeric, and the assignment turns it into a string. An
                    ' empty cell gives Nothing, which becomes an empty string.
                    StrPos = oWorksheet.Cells(fids, 2).value
                    ' In VB string comparison Nothing and "" are equal, so a cell holding an empty
                    ' string also passes this test and stays empty.
                    If StrPos = Nothing Then
                        StrPos = ""
                    End If
                    StrPos = Trim(StrPos)
                    StrPos = StrPos.Replace(" ", "")
                    ' As in the CSV path, all spaces are removed before the 32-character cut.
                    If StrPos.Length > 32 Then
                        ExcelTeleName.Add(Mid(StrPos, 1, 32))
                    Else
                        ExcelTeleName.Add(StrPos)
                    End If
                    StrPos = oWorksheet.Cells(fids, 3).value
                    If StrPos = Nothing Then
                        StrPos = ""
                    End If
                    ' Numbers from the worksheet keep their inner spaces, while the CSV path
                    ' removes them.
                    StrPos = Trim(StrPos)
                    If StrPos.Length > 16 Then
                        ExcelTeleNumber.Add(Mid(StrPos, 1, 16))
                    Else
                        ExcelTeleNumber.Add(StrPos)
                    End If
                    StrPos = oWorksheet.Cells(fids, 4).value
                    If StrPos = Nothing Then
                        StrPos = ""
                    End If
                    StrPos = Trim(StrPos)
                    ' The type cell is trimmed before its first character is kept, so " A" becomes
                    ' "A" here, whereas the CSV path keeps the leading space.
                    If StrPos.Length > 1 Then
                        ExcelRLCType.Add(Mid(StrPos, 1, 1))
                    Else
                        ExcelRLCType.Add(StrPos)
                    End If

                    ToolStripProgressBar1.Value += 1
                Next
            Catch ex As Exception
                Try
                    ' Local object variables start as Nothing, so these tests skip objects that
                    ' were never created, for example when Open failed. Close(False) closes
                    ' without saving. The inner Try discards any cleanup error so that the message
                    ' and the cursor reset below still run.
                    If oWorkbook IsNot Nothing Then oWorkbook.Close(False)
                    If oApp IsNot Nothing Then oApp.Quit()
                    releaseObject(oWorksheet)
                    releaseObject(oWorkbook)
                    releaseObject(oApp)
                Catch ex2 As Exception
                End Try
                MsgBox(RM.GetString("UnableToOpen", culture), MsgBoxStyle.Information, "Fenmenex")
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub

            End Try
        End If


        For fids = 0 To 999
            StrPos = fVXDatFiles(fids + excelStartLine)
            ' Only the first four characters of the existing line are kept. The rest of the line
            ' is rebuilt from the imported fields.
            StrPos3 = Mid(StrPos, 1, 4)
            tmp = ExcelTeleName(fids)
            tmp = tmp.Trim
            ' A rejected name is reported with its 1-based entry number and then written as blank.
            ' The number and relay type of that entry are still written.
            teleEx = numberDataEnteredException(tmp)
            ' Only the name goes through numberDataEnteredException; the number and type are
            ' written without that check.
            If teleEx Then
                tmp2 = RM.GetString("TeleNoError", culture)
                ' Worked example: list index 4 is reported as entry 5, with "xxxx" replaced by
                ' that number and "????" replaced by the rejected name. Each rejected name opens
                ' its own message box.
                tmp2 = tmp2.Replace("????", tmp)
                tmp2 = tmp2.Replace("xxxx", (fids + 1).ToString)
                MessageBox.Show(tmp2)
                tmp = ""
                teleEx = False
            End If
            ' This padding is never negative because names were cut to 32 characters when read.
            ' For example, "JohnSmith" (9 characters) gets 23 spaces.
            ReqFieldLength = tmp.Length
            ReqFieldLength = 32 - ReqFieldLength
            StrPos3 = StrPos3 & tmp & Space(ReqFieldLength)

            tmp = ExcelTeleNumber(fids)
            ' Numbers were cut to 16 characters when read, so this padding is never negative. For
            ' example, "0123456789" gets 6 spaces.
            ReqFieldLength = tmp.Length
            ReqFieldLength = 16 - ReqFieldLength
            StrPos3 = StrPos3 & tmp & Space(ReqFieldLength)

            tmp = ExcelRLCType(fids)

            ' The type is at most one character and may be empty, which is why records come in two
            ' lengths.
            StrPos3 = StrPos3 & tmp

            ' Record layout is a 4-character prefix, a 32-character name, a 16-character number,
            ' the one-letter relay type, then 45 spaces. A record with a type is 4 + 32 + 16 + 1 +
            ' 45 = 98 characters long; one without a type is 97.
            StrPos3 = StrPos3 & Space(45)

            ' The rebuilt text is stored at the same line index it was read from, replacing that
            ' line.
            fVXDatFiles.UpdateListLine(StrPos3, fids + excelStartLine)
            StrPos3 = ""
        Next

        ' Excel objects exist only in the spreadsheet path, so they are closed and released only
        ' there, after every line has been written.
        If Not CSVFile Then
            'Close the workbook object.
            oWorkbook.Close()


            'Quit Excel and clean up.
            oApp.Quit()
            releaseObject(oApp)
            releaseObject(oWorkbook)
            releaseObject(oWorksheet)
        End If


        ' The bar returns to 0 for the next import, while the Maximum set above stays in place.
        ToolStripProgressBar1.Value = 0
        Me.Cursor = System.Windows.Forms.Cursors.Default
        ' This message appears whether or not any names were rejected and blanked.
        MsgBox(RM.GetString("ExcelImport", culture), MsgBoxStyle.Information, "Fenmenex")

    End Sub

    Private Sub ImportExcelDTODigital()

        Dim fids As Integer
        Dim tmp, tmp2 As String
        Dim ReqFieldLength As Integer
        Dim teleEx As Boolean
        Dim ExcelTeleName, ExcelTeleNumber, ExcelRLCType As List(Of String)
        Dim oWorksheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim oWorkbook As Microsoft.Office.Interop.Excel.Workbook
        Dim oApp As Microsoft.Office.Interop.Excel.Application
        Dim StrPos3 As String = ""
        Dim StrPos As String = ""
        Dim ReadNextLine As String = ""

        Dim CSVFile As Boolean = False
        Dim OurCSVFile As New VXdatFiles
        Dim readOK As Boolean = False

        Dim Commapos As Integer = 0

        ' No parameter chooses a block here. The write loop always covers the 200 lines starting
        ' at this value.
        Dim excelStartLine As Integer = 1050
        Dim answer As DialogResult

        ' Answering No exits before any file is chosen or any state changes.
        answer = MessageBox.Show(RM.GetString("ExcelImportAsk", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If answer = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ExcelTeleName = New List(Of String)
        ExcelTeleNumber = New List(Of String)
        ExcelRLCType = New List(Of String)

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            StrPos = OpenFileDialog1.FileName
        Else
            Exit Sub
        End If

        ' From here on every exit restores the default cursor.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' This is a case-insensitive test on the last three characters of the path. Any other file
        ' is opened through Excel.
        If LCase(Mid(StrPos, StrPos.Length - 2, 3)) = "csv" Then
            CSVFile = True
        End If

        If CSVFile Then
            OurCSVFile.DataFileName = StrPos

            readOK = OurCSVFile.OpenDatFile

            If Not readOK Then
                MsgBox(RM.GetString("UnableToOpenCSV", culture), MsgBoxStyle.Information, "Fenmenex")
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            ' The maximum of 200 matches the 200 passes below, and each pass steps the bar once.
            ToolStripProgressBar1.Maximum = 200
            ToolStripProgressBar1.Value = 0

            For fids = 1 To 200
                StrPos3 = OurCSVFile.GetListLine(fids)
                ' A blank line still adds one empty item to each list, so every list index stays
                ' one less than its CSV line number.
                If StrPos3.Trim = "" Then
                    ExcelTeleName.Add("")
                    ExcelTeleNumber.Add("")
                    ExcelRLCType.Add("")
                Else

                    Commapos = 0

                    StrPos = ""

                    ' Skips the first field. If the line has no comma, Commapos stays 0 and the
                    ' whole line becomes the name.
                    For TmpCount As Integer = 1 To StrPos3.Length
                        If Mid(StrPos3, TmpCount, 1) = "," Then
                            StrPos = ""
                            Commapos = TmpCount
                            Exit For
                        End If
                        StrPos = StrPos & Mid(StrPos3, TmpCount, 1)
                    Next

                    StrPos = ""

                    'read tele name
                    For TmpCount As Integer = Commapos + 1 To StrPos3.Length
                        If Mid(StrPos3, TmpCount, 1) = "," Then
                            StrPos = StrPos.Replace(" ", "")
                            StrPos = Trim(StrPos)
                            If StrPos.Length > 32 Then
                                ExcelTeleName.Add(Mid(StrPos, 1, 32))
                            Else
                                ExcelTeleName.Add(StrPos)
                            End If
                            StrPos = ""
                            Commapos = TmpCount
                            Exit For
                        Else
                            StrPos = StrPos & Mid(StrPos3, TmpCount, 1)
                        End If
                    Next

                    ' If no comma ended the name, it takes the rest of the line, and the number
                    ' and type come out empty.
                    If ExcelTeleName.Count < fids Then
                        StrPos = Trim(StrPos.Replace(" ", ""))
                        ExcelTeleName.Add(Mid(StrPos, 1, 32))
                        Commapos = StrPos3.Length
                    End If

                    StrPos = ""

                    'read tele num
                    For TmpCount As Integer = Commapos + 1 To StrPos3.Length
                        If Mid(StrPos3, TmpCount, 1) = "," Then
                            StrPos = StrPos.Replace(" ", "")
                            StrPos = Trim(StrPos)
                            If StrPos.Length > 16 Then
                                ExcelTeleNumber.Add(Mid(StrPos, 1, 16))
                            Else
                                ExcelTeleNumber.Add(StrPos)
                            End If
                            StrPos = ""
                            Commapos = TmpCount
                            Exit For
                        Else
                            StrPos = StrPos & Mid(StrPos3, TmpCount, 1)
                        End If
                    Next

                    ' Same fallback for the number: it takes the rest of the line, and Commapos at
                    ' the line length leaves the type empty.
                    If ExcelTeleNumber.Count < fids Then
                        StrPos = Trim(StrPos.Replace(" ", ""))
                        ExcelTeleNumber.Add(Mid(StrPos, 1, 16))
                        Commapos = StrPos3.Length
                    End If

                    StrPos = ""

                    'read RLC type
                    If Commapos <> StrPos3.Length Then
                        StrPos = Mid(StrPos3, Commapos + 1, StrPos3.Length)
                    End If

                    If StrPos.Length > 1 Then
                        ExcelRLCType.Add(Mid(StrPos, 1, 1))
                    Else
                        ExcelRLCType.Add(StrPos)
                    End If

                End If

                StrPos = ""

                ToolStripProgressBar1.Value += 1
            Next

        Else

            Try
                'Start Excel and get Application object.
                oApp = New Microsoft.Office.Interop.Excel.Application

                oWorkbook = oApp.Workbooks.Open(StrPos)
                oWorksheet = oWorkbook.Worksheets(1)
                ToolStripProgressBar1.Maximum = 200
                ToolStripProgressBar1.Value = 0

                ' Row 1 is skipped as a header. Rows 2 to 201 become entries 1 to 200, read from
                ' columns B, C and D.
                For fids = 2 To 201
                    StrPos = oWorksheet.Cells(fids, 2).value
                    If StrPos = Nothing Then
                        StrPos = ""
                    End If
                    StrPos = Trim(StrPos)
                    StrPos = StrPos.Replace(" ", "")
                    If StrPos.Length > 32 Then
                        ExcelTeleName.Add(Mid(StrPos, 1, 32))
                    Else
                        ExcelTeleName.Add(StrPos)
                    End If
                    StrPos = oWorksheet.Cells(fids, 3).value
                    If StrPos = Nothing Then
                        StrPos = ""
                    End If
                    ' Numbers keep their inner spaces here, while the CSV path removes them.
                    StrPos = Trim(StrPos)
                    If StrPos.Length > 16 Then
                        ExcelTeleNumber.Add(Mid(StrPos, 1, 16))
                    Else
                        ExcelTeleNumber.Add(StrPos)
                    End If
                    StrPos = oWorksheet.Cells(fids, 4).value
                    If StrPos = Nothing Then
                        StrPos = ""
                    End If
                    StrPos = Trim(StrPos)
                    If StrPos.Length > 1 Then
                        ExcelRLCType.Add(Mid(StrPos, 1, 1))
                    Else
                        ExcelRLCType.Add(StrPos)
                    End If

                    ToolStripProgressBar1.Value += 1
                Next
            Catch ex As Exception
                ' Objects never created are still Nothing and are skipped. Cleanup errors are
                ' discarded so that the message and cursor reset still run.
                Try
                    If oWorkbook IsNot Nothing Then oWorkbook.Close(False)
                    If oApp IsNot Nothing Then oApp.Quit()
                    releaseObject(oWorksheet)
                    releaseObject(oWorkbook)
                    releaseObject(oApp)
                Catch ex2 As Exception
                End Try
                MsgBox(RM.GetString("UnableToOpen", culture), MsgBoxStyle.Information, "Fenmenex")
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub

            End Try
        End If


        For fids = 0 To 199
            StrPos = fVXDatFiles(fids + excelStartLine)
            StrPos3 = Mid(StrPos, 1, 4)
            tmp = ExcelTeleName(fids)
            tmp = tmp.Trim
            ' A name rejected here is reported with its 1-based entry number and then written
            ' blank. Its number and type are still written.
            teleEx = numberDataEnteredException(tmp)
            If teleEx Then
                tmp2 = RM.GetString("TeleNoError", culture)
                tmp2 = tmp2.Replace("????", tmp)
                tmp2 = tmp2.Replace("xxxx", (fids + 1).ToString)
                MessageBox.Show(tmp2)
                tmp = ""
                teleEx = False
            End If
            ' Names were cut to 32 characters and numbers to 16, so neither padding can go
            ' negative. A record with a type is 98 characters long, and one without is 97.
            ReqFieldLength = tmp.Length
            ReqFieldLength = 32 - ReqFieldLength
            StrPos3 = StrPos3 & tmp & Space(ReqFieldLength)

            tmp = ExcelTeleNumber(fids)
            ReqFieldLength = tmp.Length
            ReqFieldLength = 16 - ReqFieldLength
            StrPos3 = StrPos3 & tmp & Space(ReqFieldLength)

            tmp = ExcelRLCType(fids)

            StrPos3 = StrPos3 & tmp

            StrPos3 = StrPos3 & Space(45)

            fVXDatFiles.UpdateListLine(StrPos3, fids + excelStartLine)
            StrPos3 = ""
        Next

        ' Excel objects exist only in the spreadsheet path, so they are closed and released only
        ' there, after all 200 lines are written.
        If Not CSVFile Then
            'Close the workbook object.
            oWorkbook.Close()


            'Quit Excel and clean up.
            oApp.Quit()
            releaseObject(oApp)
            releaseObject(oWorkbook)
            releaseObject(oWorksheet)
        End If


        ' Resets the bar to empty and restores the cursor before the completion message.
        ToolStripProgressBar1.Value = 0
        Me.Cursor = System.Windows.Forms.Cursors.Default
        MsgBox(RM.GetString("ExcelImport", culture), MsgBoxStyle.Information, "Fenmenex")

    End Sub

End Class
