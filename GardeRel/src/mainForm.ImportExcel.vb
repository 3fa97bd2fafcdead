Option Compare Text

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' PanType sets both the entry count and the record layout: "VR" gives 29 entries, "VX2200"
    ''' 180, "ERA" 9, and any other value 50. Only "ERA" carries the six extra number fields (lists
    ''' D to I) and the longer line. The user can back out at the confirmation box or at the file
    ''' dialog; in both cases the method returns before the cursor changes or any file is opened.
    ''' </summary>
    Private Sub ImportExcel(ByVal PanType As String)

        Dim excelApp As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim excelBook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim Sheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing

        Dim dataString As String
        Dim Str2 As String
        Dim str4 As String
        Dim ImportFileName As String
        Dim strl As Integer
        Dim strMessage, strBotData As String
        Dim errorMessage As String
        Dim dataEnteredError As Boolean
        Dim ValueCount As Integer
        Dim loopCount As Integer
        Dim Result As DialogResult
        Dim LastExitCode As Integer
        Dim CVS As Boolean
        ' Reader for the CSV source. It is only used when the chosen file ends in csv; otherwise
        ' the Excel objects above are used instead.
        Dim cvsFile As VXdatFiles
        Dim listDataStart As Integer
        Dim cvsChar As String
        Dim gotCSV As Boolean
        Dim TeleList As New List(Of String)
        Dim DivertList As New List(Of String)
        Dim ListBList As New List(Of String)
        Dim ListCList As New List(Of String)
        Dim ListDList As New List(Of String)
        Dim ListEList As New List(Of String)
        Dim ListFList As New List(Of String)
        Dim ListGList As New List(Of String)
        Dim ListHList As New List(Of String)
        Dim ListIList As New List(Of String)
        Dim MemoList As New List(Of String)
        Dim i, j As Integer
        dataString = ""
        str4 = ""
        cvsChar = ""
        CVS = False
        cvsFile = New VXdatFiles
        gotCSV = False

        LastExitCode = 0
        listDataStart = 50
        ' The import replaces the stored entries, so the user is asked to confirm before a file is
        ' even chosen.
        Result = MessageBox.Show(RM.GetString("ExcelImportAsk", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If Result = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ImportFileName = OpenFileDialog1.FileName
        Else
            Exit Sub
        End If
        ' From here on, every exit path resets the cursor to Default before returning.
        Me.Cursor = Cursors.WaitCursor

        ' Takes the last three characters of the path: for "list.CSV" (length 8), Mid starts at 6
        ' and yields "CSV", which LCase turns into "csv". Any other ending, such as "xlsx" or
        ' "xls", goes to the Excel branch.
        If LCase(Mid(ImportFileName, ImportFileName.Length - 2, 3)) = "csv" Then
            CVS = True
        End If

        If CVS = True Then

            cvsFile.DataFileName = ImportFileName
            ' OpenDatFile reports success as a Boolean. On failure the user is told, and the
            ' method returns before any list is built.
            gotCSV = cvsFile.OpenDatFile

            If gotCSV = False Then
                MsgBox(RM.GetString("UnableToOpenCSV", culture), MsgBoxStyle.Information, "Fenmenex")
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' For CSV, the source line numbers and the progress bar both run from 1 to ValueCount,
            ' so the two counts are equal here. The Excel branch differs by one because it starts
            ' at row 2.
            If PanType = "VR" Then
                ToolStripProgressBar1.Maximum = 29
                ValueCount = 29
            ElseIf PanType = "VX2200" Then
                ToolStripProgressBar1.Maximum = 180
                ValueCount = 180
            ElseIf PanType = "ERA" Then
                ToolStripProgressBar1.Maximum = 9
                ValueCount = 9
            Else
                ToolStripProgressBar1.Maximum = 50
                ValueCount = 50
            End If
            ToolStripProgressBar1.Value = 0

            ' Each pass of this loop adds exactly one item to every list, either directly or
            ' through the padding at the end. After the loop, every list, the memo list included,
            ' holds ValueCount items.
            For i = 1 To ValueCount
                dataString = cvsFile.GetListLine(i)
                ' A blank or whitespace-only line becomes an entry with every field empty. The
                ' write pass turns it into a record that is all spaces after its first four
                ' characters.
                If dataString.Trim = "" Then
                    TeleList.Add("")
                    DivertList.Add("")
                    ListBList.Add("")
                    ListCList.Add("")
                    ListDList.Add("")
                    ListEList.Add("")
                    ListFList.Add("")
                    ListGList.Add("")
                    ListHList.Add("")
                    ListIList.Add("")
                    MemoList.Add("")
                Else
                    ' LastExitCode holds the position of the last comma consumed on this line, and
                    ' each field scan starts just after it. Resetting it to 0 makes the first scan
                    ' start at character 1.
                    LastExitCode = 0
                    str4 = ""
                    ' This scan only finds the first comma: the text before it (the first column)
                    ' is discarded and never stored. If the line has no comma, LastExitCode stays
                    ' 0 and the field scans below start again from the first character.
                    For j = 1 To dataString.Length
                        If Mid(dataString, j, 1) = "," Then
                            str4 = ""
                            LastExitCode = j
                            Exit For
                        Else
                            str4 = str4 + Mid(dataString, j, 1)
                        End If
                    Next j

                    ' ERA lines carry ten comma-terminated number fields after the first column,
                    ' mapped in order to Tele, Divert and lists B to I. Whatever follows the last
                    ' consumed comma becomes the memo.
                    If PanType = "ERA" Then
                        str4 = ""
                        ' Each field scan collects characters up to the next comma, stores the
                        ' field and moves LastExitCode to that comma. If no comma is found before
                        ' the end of the line, nothing is stored and LastExitCode stays put. Every
                        ' later scan on the line then also finds no comma, and those fields are
                        ' blanked by the padding below.
                        For j = (LastExitCode + 1) To dataString.Length
                            If Mid(dataString, j, 1) = "," Then
                                ' Spaces anywhere in the value are removed, not just at the ends,
                                ' so "0123 456" is stored as "0123456". Values longer than 32
                                ' characters are cut to their first 32, which keeps the padding
                                ' arithmetic in the write pass from going negative.
                                str4 = str4.Replace(" ", "")
                                str4 = Trim(str4)
                                If str4.Length > 32 Then
                                    TeleList.Add(Mid(str4, 1, 32))
                                Else
                                    TeleList.Add(str4)
                                End If
                                str4 = ""
                                LastExitCode = j
                                Exit For
                            Else
                                str4 = str4 + Mid(dataString, j, 1)
                            End If
                        Next j
                        str4 = ""
                        For j = (LastExitCode + 1) To dataString.Length
                            If Mid(dataString, j, 1) = "," Then
                                str4 = str4.Replace(" ", "")
                                str4 = Trim(str4)
                                If str4.Length > 32 Then
                                    DivertList.Add(Mid(str4, 1, 32))
                                Else
                                    DivertList.Add(str4)
                                End If
                                str4 = ""
                                LastExitCode = j
                                Exit For
                            Else
                                str4 = str4 + Mid(dataString, j, 1)
                            End If
                        Next j

                        str4 = ""
                        For j = (LastExitCode + 1) To dataString.Length
                            If Mid(dataString, j, 1) = "," Then
                                str4 = str4.Replace(" ", "")
                                str4 = Trim(str4)
                                If str4.Length > 32 Then
                                    ListBList.Add(Mid(str4, 1, 32))
                                Else
                                    ListBList.Add(str4)
                                End If
                                str4 = ""
                                LastExitCode = j
                                Exit For
                            Else
                                str4 = str4 + Mid(dataString, j, 1)
                            End If
                        Next j
                        str4 = ""
                        For j = (LastExitCode + 1) To dataString.Length
                            If Mid(dataString, j, 1) = "," Then
                                str4 = str4.Replace(" ", "")
                                str4 = Trim(str4)
                                If str4.Length > 32 Then
                                    ListCList.Add(Mid(str4, 1, 32))
                                Else
                                    ListCList.Add(str4)
                                End If
                                str4 = ""
                                LastExitCode = j
                                Exit For
                            Else
                                str4 = str4 + Mid(dataString, j, 1)
                            End If
                        Next j

                        str4 = ""
                        For j = (LastExitCode + 1) To dataString.Length
                            If Mid(dataString, j, 1) = "," Then
                                str4 = str4.Replace(" ", "")
                                str4 = Trim(str4)
                                If str4.Length > 32 Then
                                    ListDList.Add(Mid(str4, 1, 32))
                                Else
                                    ListDList.Add(str4)
                                End If
                                str4 = ""
                                LastExitCode = j
                                Exit For
                            Else
                                str4 = str4 + Mid(dataString, j, 1)
                            End If
                        Next j
                        str4 = ""
                        For j = (LastExitCode + 1) To dataString.Length
                            If Mid(dataString, j, 1) = "," Then
                                str4 = str4.Replace(" ", "")
                                str4 = Trim(str4)
                                If str4.Length > 32 Then
                                    ListEList.Add(Mid(str4, 1, 32))
                                Else
                                    ListEList.Add(str4)
                                End If
                                str4 = ""
                                LastExitCode = j
                                Exit For
                            Else
                                str4 = str4 + Mid(dataString, j, 1)
                            End If
                        Next j

                        str4 = ""
                        For j = (LastExitCode + 1) To dataString.Length
                            If Mid(dataString, j, 1) = "," Then
                                str4 = str4.Replace(" ", "")
                                str4 = Trim(str4)
                                If str4.Length > 32 Then
                                    ListFList.Add(Mid(str4, 1, 32))
                                Else
                                    ListFList.Add(str4)
                                End If
                                str4 = ""
                                LastExitCode = j
                                Exit For
                            Else
                                str4 = str4 + Mid(dataString, j, 1)
                            End If
                        Next j
                        str4 = ""
                        For j = (LastExitCode + 1) To dataString.Length
                            If Mid(dataString, j, 1) = "," Then
                                str4 = str4.Replace(" ", "")
                                str4 = Trim(str4)
                                If str4.Length > 32 Then
                                    ListGList.Add(Mid(str4, 1, 32))
                                Else
                                    ListGList.Add(str4)
                                End If
                                str4 = ""
                                LastExitCode = j
                                Exit For
                            Else
                                str4 = str4 + Mid(dataString, j, 1)
                            End If
                        Next j

                        str4 = ""
                        For j = (LastExitCode + 1) To dataString.Length
                            If Mid(dataString, j, 1) = "," Then
                                str4 = str4.Replace(" ", "")
                                str4 = Trim(str4)
                                If str4.Length > 32 Then
                                    ListHList.Add(Mid(str4, 1, 32))
                                Else
                                    ListHList.Add(str4)
                                End If
                                str4 = ""
                                LastExitCode = j
                                Exit For
                            Else
                                str4 = str4 + Mid(dataString, j, 1)
                            End If
                        Next j
                        str4 = ""
                        For j = (LastExitCode + 1) To dataString.Length
                            If Mid(dataString, j, 1) = "," Then
                                str4 = str4.Replace(" ", "")
                                str4 = Trim(str4)
                                If str4.Length > 32 Then
                                    ListIList.Add(Mid(str4, 1, 32))
                                Else
                                    ListIList.Add(str4)
                                End If
                                str4 = ""
                                LastExitCode = j
                                Exit For
                            Else
                                str4 = str4 + Mid(dataString, j, 1)
                            End If
                        Next j
                        str4 = ""
                        ' The memo is the rest of the line after the last consumed comma. When the
                        ' line ends with that comma the memo is empty; otherwise Mid takes from
                        ' LastExitCode + 1 to the end of the line, since its length argument only
                        ' needs to be large enough.
                        If Not (LastExitCode = dataString.Length) Then
                            str4 = Mid(dataString, LastExitCode + 1, dataString.Length)
                        End If
                        str4 = str4.Replace(" ", "")
                        For j = 1 To str4.Length
                            If Mid(str4, j, 1) = " " Then
                                Mid(str4, j, 1) = ""
                            End If
                        Next j
                        ' The memo field is 16 characters wide in the output line, so longer memos
                        ' are cut to their first 16.
                        If str4.Length > 16 Then
                            MemoList.Add(Mid(str4, 1, 16))
                        Else
                            MemoList.Add(str4)
                        End If
                    Else
                        ' Other panel types carry four comma-terminated number fields after the
                        ' first column (Tele, Divert, B and C), followed by the memo.
                        str4 = ""
                        For j = (LastExitCode + 1) To dataString.Length
                            If Mid(dataString, j, 1) = "," Then
                                str4 = str4.Replace(" ", "")
                                str4 = Trim(str4)
                                If str4.Length > 32 Then
                                    TeleList.Add(Mid(str4, 1, 32))
                                Else
                                    TeleList.Add(str4)
                                End If
                                str4 = ""
                                LastExitCode = j
                                Exit For
                            Else
                                str4 = str4 + Mid(dataString, j, 1)
                            End If
                        Next j

                        str4 = ""
                        For j = (LastExitCode + 1) To dataString.Length
                            If Mid(dataString, j, 1) = "," Then
                                str4 = str4.Replace(" ", "")
                                str4 = Trim(str4)
                                If str4.Length > 32 Then
                                    DivertList.Add(Mid(str4, 1, 32))
                                Else
                                    DivertList.Add(str4)
                                End If
                                str4 = ""
                                LastExitCode = j
                                Exit For
                            Else
                                str4 = str4 + Mid(dataString, j, 1)
                            End If
                        Next j

                        str4 = ""
                        For j = (LastExitCode + 1) To dataString.Length
                            If Mid(dataString, j, 1) = "," Then
                                str4 = str4.Replace(" ", "")
                                str4 = Trim(str4)
                                If str4.Length > 32 Then
                                    ListBList.Add(Mid(str4, 1, 32))
                                Else
                                    ListBList.Add(str4)
                                End If
                                str4 = ""
                                LastExitCode = j
                                Exit For
                            Else
                                str4 = str4 + Mid(dataString, j, 1)
                            End If
                        Next j

                        str4 = ""
                        For j = (LastExitCode + 1) To dataString.Length
                            If Mid(dataString, j, 1) = "," Then
                                str4 = str4.Replace(" ", "")
                                str4 = Trim(str4)
                                If str4.Length > 32 Then
                                    ListCList.Add(Mid(str4, 1, 32))
                                Else
                                    ListCList.Add(str4)
                                End If
                                str4 = ""
                                LastExitCode = j
                                Exit For
                            Else
                                str4 = str4 + Mid(dataString, j, 1)
                            End If
                        Next j

                        ' Example: in the line "1,0123,0456" the first comma is at 2, and Tele
                        ' becomes "0123" with LastExitCode 7. The Divert, B and C scans find no
                        ' further comma, so the memo is Mid from position 8, giving "0456", and
                        ' Divert, B and C are left for the padding to blank.
                        str4 = ""
                        If Not (LastExitCode = dataString.Length) Then
                            str4 = Mid(dataString, LastExitCode + 1, dataString.Length)
                        End If
                        str4 = str4.Replace(" ", "")
                        For j = 1 To str4.Length
                            If Mid(str4, j, 1) = " " Then
                                Mid(str4, j, 1) = ""
                            End If
                        Next j
                        If str4.Length > 16 Then
                            MemoList.Add(Mid(str4, 1, 16))
                        Else
                            MemoList.Add(str4)
                        End If
                    End If
                    ' Adds a blank for every field this line did not supply, so each list reaches
                    ' exactly i items and stays aligned with the others. The memo list needs no
                    ' padding because both branches above always add one memo.
                    If TeleList.Count < i Then TeleList.Add("")
                    If DivertList.Count < i Then DivertList.Add("")
                    If ListBList.Count < i Then ListBList.Add("")
                    If ListCList.Count < i Then ListCList.Add("")
                    If ListDList.Count < i Then ListDList.Add("")
                    If ListEList.Count < i Then ListEList.Add("")
                    If ListFList.Count < i Then ListFList.Add("")
                    If ListGList.Count < i Then ListGList.Add("")
                    If ListHList.Count < i Then ListHList.Add("")
                    If ListIList.Count < i Then ListIList.Add("")
                End If

                ' Progress advances by one per source line and ends at Maximum.
                ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            Next i

        Else

            Try
                ' Opens the workbook through a new Excel instance. Any failure from here to the
                ' end of the row loop is handled by the Catch below.
                excelApp = New Microsoft.Office.Interop.Excel.Application
                excelBook = excelApp.Workbooks.Open(ImportFileName)
                ' Only the first worksheet is read; other sheets in the workbook are ignored.
                Sheet = excelBook.Worksheets(1)

                ' ValueCount is the last row read, one more than the entry count because reading
                ' starts at row 2. VR reads rows 2 to 30, which is 29 entries and matches the
                ' progress maximum of 29.
                If PanType = "VR" Then
                    ToolStripProgressBar1.Maximum = 29
                    ValueCount = 30
                ElseIf PanType = "VX2200" Then
                    ToolStripProgressBar1.Maximum = 180
                    ValueCount = 181
                ElseIf PanType = "ERA" Then
                    ToolStripProgressBar1.Maximum = 9
                    ValueCount = 10
                Else
                    ToolStripProgressBar1.Maximum = 50
                    ValueCount = 51
                End If
                ToolStripProgressBar1.Value = 0

                ' Row loopCount becomes list index loopCount - 2, which the write pass places on
                ' line loopCount + 48. Column 1 is never read, matching the discarded first CSV
                ' column.
                For loopCount = 2 To ValueCount

                    ' The cell value is converted to a string on assignment. An empty cell yields
                    ' Nothing, which is replaced by an empty string so Trim and Replace have a
                    ' value to work on. Each cell then gets the same cleaning as a CSV field:
                    ' spaces removed and a 32-character limit.
                    str4 = Sheet.Cells(loopCount, 2).value
                    If str4 = Nothing Then str4 = ""
                    str4 = Trim(str4)
                    str4 = str4.Replace(" ", "")
                    If str4.Length > 32 Then
                        TeleList.Add(Mid(str4, 1, 32))
                    Else
                        TeleList.Add(str4)
                    End If

                    str4 = Sheet.Cells(loopCount, 3).value
                    If str4 = Nothing Then str4 = ""
                    str4 = Trim(str4)
                    str4 = str4.Replace(" ", "")
                    If str4.Length > 32 Then
                        DivertList.Add(Mid(str4, 1, 32))
                    Else
                        DivertList.Add(str4)
                    End If

                    str4 = Sheet.Cells(loopCount, 4).value
                    If str4 = Nothing Then str4 = ""
                    str4 = Trim(str4)
                    str4 = str4.Replace(" ", "")
                    If str4.Length > 32 Then
                        ListBList.Add(Mid(str4, 1, 32))
                    Else
                        ListBList.Add(str4)
                    End If

                    str4 = Sheet.Cells(loopCount, 5).value
                    If str4 = Nothing Then str4 = ""
                    str4 = Trim(str4)
                    str4 = str4.Replace(" ", "")
                    If str4.Length > 32 Then
                        ListCList.Add(Mid(str4, 1, 32))
                    Else
                        ListCList.Add(str4)
                    End If

                    If PanType = "ERA" Then
                        str4 = Sheet.Cells(loopCount, 6).value
                        If str4 = Nothing Then str4 = ""
                        str4 = Trim(str4)
                        str4 = str4.Replace(" ", "")
                        If str4.Length > 32 Then
                            ListDList.Add(Mid(str4, 1, 32))
                        Else
                            ListDList.Add(str4)
                        End If


                        str4 = Sheet.Cells(loopCount, 7).value
                        If str4 = Nothing Then str4 = ""
                        str4 = Trim(str4)
                        str4 = str4.Replace(" ", "")
                        If str4.Length > 32 Then
                            ListEList.Add(Mid(str4, 1, 32))
                        Else
                            ListEList.Add(str4)
                        End If

                        str4 = Sheet.Cells(loopCount, 8).value
                        If str4 = Nothing Then str4 = ""
                        str4 = Trim(str4)
                        str4 = str4.Replace(" ", "")
                        If str4.Length > 32 Then
                            ListFList.Add(Mid(str4, 1, 32))
                        Else
                            ListFList.Add(str4)
                        End If

                        str4 = Sheet.Cells(loopCount, 9).value
                        If str4 = Nothing Then str4 = ""
                        str4 = Trim(str4)
                        str4 = str4.Replace(" ", "")
                        If str4.Length > 32 Then
                            ListGList.Add(Mid(str4, 1, 32))
                        Else
                            ListGList.Add(str4)
                        End If

                        str4 = Sheet.Cells(loopCount, 10).value
                        If str4 = Nothing Then str4 = ""
                        str4 = Trim(str4)
                        str4 = str4.Replace(" ", "")
                        If str4.Length > 32 Then
                            ListHList.Add(Mid(str4, 1, 32))
                        Else
                            ListHList.Add(str4)
                        End If

                        str4 = Sheet.Cells(loopCount, 11).value
                        If str4 = Nothing Then str4 = ""
                        str4 = Trim(str4)
                        str4 = str4.Replace(" ", "")
                        If str4.Length > 32 Then
                            ListIList.Add(Mid(str4, 1, 32))
                        Else
                            ListIList.Add(str4)
                        End If

                        str4 = Sheet.Cells(loopCount, 12).value
                        If str4 = Nothing Then str4 = ""
                        str4 = Trim(str4)
                        str4 = str4.Replace(" ", "")
                        If str4.Length > 16 Then
                            MemoList.Add(Mid(str4, 1, 16))
                        Else
                            MemoList.Add(str4)
                        End If
                    Else
                        ' Non-ERA rows keep the memo in column 6, straight after list C, with the
                        ' same 16-character limit.
                        str4 = Sheet.Cells(loopCount, 6).value
                        If str4 = Nothing Then str4 = ""
                        str4 = Trim(str4)
                        str4 = str4.Replace(" ", "")
                        If str4.Length > 16 Then
                            MemoList.Add(Mid(str4, 1, 16))
                        Else
                            MemoList.Add(str4)
                        End If
                    End If

                    ' One step per row, so after row ValueCount the bar reaches its maximum.
                    ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

                Next loopCount

            Catch Ex As Exception

                ' Any failure while opening or reading the workbook ends the import before any
                ' data line is written. Excel, if started, is closed and released first.
                Try
                    If excelBook IsNot Nothing Then excelBook.Close(False)
                    If excelApp IsNot Nothing Then excelApp.Quit()
                    If Sheet IsNot Nothing Then releaseObject(Sheet)
                    If excelBook IsNot Nothing Then releaseObject(excelBook)
                    If excelApp IsNot Nothing Then releaseObject(excelApp)
                Catch ex2 As Exception
                End Try
                MsgBox(RM.GetString("UnableToOpen", culture), MsgBoxStyle.Information, "Fenmenex")
                Me.Cursor = Cursors.Default
                Exit Sub

            End Try
        End If

        ' The write pass indexes the lists from zero, so ValueCount becomes the last index, one
        ' less than the entry count. For VR, 28 gives indexes 0 to 28, the same 29 entries read
        ' above.
        If PanType = "VR" Then
            ValueCount = 28
        ElseIf PanType = "VX2200" Then
            ValueCount = 179
        ElseIf PanType = "ERA" Then
            ValueCount = 8
        Else
            ValueCount = 49
        End If

        ' Rebuilds one fixed-width record per entry from the lists. The field order and widths
        ' below define the line layout, so changing any of them shifts every field that follows in
        ' every line written.
        For j = 0 To ValueCount
            ' Reads the line currently stored for this entry. Its first four characters are the
            ' only part carried into the rebuilt line.
            Str2 = fVXDatFiles.GetListLine(j + listDataStart)

            strBotData = Mid(Str2, 1, 4)

            ' Entry j of every list comes from the same source row or line, which holds because
            ' each read branch added exactly one item per entry.
            strMessage = TeleList.Item(j)
            strMessage = strMessage.Trim

            ' When numberDataEnteredException returns True for the value, the user sees a message
            ' built from the TeleNoError text and the field is written as blank. The import then
            ' carries on with the next field instead of stopping.
            dataEnteredError = numberDataEnteredException(strMessage)
            If dataEnteredError = True Then
                errorMessage = RM.GetString("TeleNoError", culture)
                errorMessage = errorMessage.Replace("????", strMessage)
                ' The message text holds two placeholders: "????" becomes the rejected value and
                ' "xxxx" the one-based entry number, so index j = 0 is reported as entry 1.
                errorMessage = errorMessage.Replace("xxxx", (j + 1).ToString)
                MessageBox.Show(errorMessage)
                strMessage = ""
                dataEnteredError = False
            End If

            ' Pads the value to a fixed 32 characters. The first pass cut every value to at most
            ' 32, so strl is never negative; a 7-character value such as "0123456" gets 25
            ' trailing spaces.
            strl = strMessage.Length
            strl = 32 - strl
            strBotData = strBotData & strMessage & Space(strl)

            strMessage = DivertList.Item(j)
            strMessage = strMessage.Trim

            dataEnteredError = numberDataEnteredException(strMessage)
            If dataEnteredError = True Then
                errorMessage = RM.GetString("DivertNoError", culture)
                errorMessage = errorMessage.Replace("????", strMessage)
                errorMessage = errorMessage.Replace("xxxx", (j + 1).ToString)
                MessageBox.Show(errorMessage)
                strMessage = ""
                dataEnteredError = False
            End If

            strl = strMessage.Length
            strl = 32 - strl
            strBotData = strBotData & strMessage & Space(strl)

            ' Six positions after the divert field are written as spaces; whatever the stored line
            ' held there is not kept.
            strBotData = strBotData & Space(6)  'Jump over Lock codes

            ' The memo is not passed to numberDataEnteredException. The first pass already removed
            ' its spaces and cut it to 16 characters, so its 16-wide padding is never negative.
            strMessage = MemoList.Item(j)
            strl = strMessage.Length
            strl = 16 - strl
            strBotData = strBotData & strMessage & Space(strl)

            ' Eight more positions are written as spaces before list B.
            strBotData = strBotData & Space(8) 'Jump over Temp Tele

            strMessage = ListBList.Item(j)
            strMessage = strMessage.Trim

            dataEnteredError = numberDataEnteredException(strMessage)
            If dataEnteredError = True Then
                errorMessage = RM.GetString("DivertNoError", culture)
                errorMessage = errorMessage.Replace("????", strMessage)
                errorMessage = errorMessage.Replace("xxxx", (j + 1).ToString)
                MessageBox.Show(errorMessage)
                strMessage = ""
                dataEnteredError = False
            End If

            strl = strMessage.Length
            strl = 32 - strl
            strBotData = strBotData & strMessage & Space(strl)

            strMessage = ListCList.Item(j)
            strMessage = strMessage.Trim

            dataEnteredError = numberDataEnteredException(strMessage)
            If dataEnteredError = True Then
                errorMessage = RM.GetString("DivertNoError", culture)
                errorMessage = errorMessage.Replace("????", strMessage)
                errorMessage = errorMessage.Replace("xxxx", (j + 1).ToString)
                MessageBox.Show(errorMessage)
                strMessage = ""
                dataEnteredError = False
            End If

            strl = strMessage.Length
            strl = 32 - strl
            strBotData = strBotData & strMessage & Space(strl)

            ' Only ERA records continue past list C: one separating space, then six more
            ' 32-character number fields from lists D to I, each checked like the ones above.
            If PanType = "ERA" Then
                strBotData = strBotData & Space(1)

                strMessage = ListDList.Item(j)
                strMessage = strMessage.Trim

                dataEnteredError = numberDataEnteredException(strMessage)
                If dataEnteredError = True Then
                    errorMessage = RM.GetString("DivertNoError", culture)
                    errorMessage = errorMessage.Replace("????", strMessage)
                    errorMessage = errorMessage.Replace("xxxx", (j + 1).ToString)
                    MessageBox.Show(errorMessage)
                    strMessage = ""
                    dataEnteredError = False
                End If

                strl = strMessage.Length
                strl = 32 - strl
                strBotData = strBotData & strMessage & Space(strl)

                strMessage = ListEList.Item(j)
                strMessage = strMessage.Trim

                dataEnteredError = numberDataEnteredException(strMessage)
                If dataEnteredError = True Then
                    errorMessage = RM.GetString("DivertNoError", culture)
                    errorMessage = errorMessage.Replace("????", strMessage)
                    errorMessage = errorMessage.Replace("xxxx", (j + 1).ToString)
                    MessageBox.Show(errorMessage)
                    strMessage = ""
                    dataEnteredError = False
                End If

                strl = strMessage.Length
                strl = 32 - strl
                strBotData = strBotData & strMessage & Space(strl)

                strMessage = ListFList.Item(j)
                strMessage = strMessage.Trim

                dataEnteredError = numberDataEnteredException(strMessage)
                If dataEnteredError = True Then
                    errorMessage = RM.GetString("DivertNoError", culture)
                    errorMessage = errorMessage.Replace("????", strMessage)
                    errorMessage = errorMessage.Replace("xxxx", (j + 1).ToString)
                    MessageBox.Show(errorMessage)
                    strMessage = ""
                    dataEnteredError = False
                End If

                strl = strMessage.Length
                strl = 32 - strl
                strBotData = strBotData & strMessage & Space(strl)

                strMessage = ListGList.Item(j)
                strMessage = strMessage.Trim

                dataEnteredError = numberDataEnteredException(strMessage)
                If dataEnteredError = True Then
                    errorMessage = RM.GetString("DivertNoError", culture)
                    errorMessage = errorMessage.Replace("????", strMessage)
                    errorMessage = errorMessage.Replace("xxxx", (j + 1).ToString)
                    MessageBox.Show(errorMessage)
                    strMessage = ""
                    dataEnteredError = False
                End If

                strl = strMessage.Length
                strl = 32 - strl
                strBotData = strBotData & strMessage & Space(strl)

                strMessage = ListHList.Item(j)
                strMessage = strMessage.Trim

                dataEnteredError = numberDataEnteredException(strMessage)
                If dataEnteredError = True Then
                    errorMessage = RM.GetString("DivertNoError", culture)
                    errorMessage = errorMessage.Replace("????", strMessage)
                    errorMessage = errorMessage.Replace("xxxx", (j + 1).ToString)
                    MessageBox.Show(errorMessage)
                    strMessage = ""
                    dataEnteredError = False
                End If

                strl = strMessage.Length
                strl = 32 - strl
                strBotData = strBotData & strMessage & Space(strl)

                strMessage = ListIList.Item(j)
                strMessage = strMessage.Trim

                dataEnteredError = numberDataEnteredException(strMessage)
                If dataEnteredError = True Then
                    errorMessage = RM.GetString("DivertNoError", culture)
                    errorMessage = errorMessage.Replace("????", strMessage)
                    errorMessage = errorMessage.Replace("xxxx", (j + 1).ToString)
                    MessageBox.Show(errorMessage)
                    strMessage = ""
                    dataEnteredError = False
                End If

                strl = strMessage.Length
                strl = 32 - strl
                strBotData = strBotData & strMessage & Space(strl)
            End If

            ' Writes the rebuilt line back in place of the one read at the top of the loop. A
            ' non-ERA line is 4 + 32 + 32 + 6 + 16 + 8 + 32 + 32 = 162 characters long; an ERA
            ' line adds 1 + 6 x 32, giving 355.
            fVXDatFiles.UpdateListLine(strBotData, j + listDataStart)
            strBotData = ""
        Next j
        ' Excel is only open on the workbook path, so the CSV path skips this. The workbook is
        ' closed, Excel is quit, and each interop object is passed to releaseObject.
        If CVS = False Then
            excelBook.Close()
            excelApp.Quit()
            releaseObject(excelApp)
            releaseObject(excelBook)
            releaseObject(Sheet)
        End If
        ' The progress bar returns to empty, and the completion message is shown even when some
        ' fields were rejected and written as blank.
        ToolStripProgressBar1.Value = 0
        Me.Cursor = Cursors.Default
        MsgBox(RM.GetString("ExcelImport", culture), MsgBoxStyle.Information, "Fenmenex")

    End Sub

End Class
