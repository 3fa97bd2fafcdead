' Imports patient-related code tables from a CSV or Excel file into fixed-width lines of
' fVXDatFiles, and routes the four recent-file menu items to OpenRecent. Each import asks for
' confirmation, lets the user pick a file, and then reads it. A CSV file (judged by the path's
' last three letters) is read line by line through a VXdatFiles instance; anything else is read
' cell by cell through Excel interop. Both readers fill parallel lists with one entry per row, and
' a second loop formats those entries into fixed-width records and writes each one back with
' UpdateListLine at a fixed line offset. Option Compare Text makes every string = here
' case-insensitive, so "dig" matches "DIG" and ".CSV" counts as CSV.
Option Compare Text

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Imports patient name, room, SIP number and pager code for 2000 records when PanType is "DIG"
    ''' or "2870", and for 1000 records otherwise. The four lists must each hold as many entries as
    ''' the populate loop reads, and both readers meet this by adding exactly one entry per source
    ''' row, blank rows included.
    ''' </summary>
    Private Sub ImportExcelProx(ByVal PanType As String)
        'Time to import codes from CSV
        Dim x2 As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim xw As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim xs As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Dim CSVLine As String = ""

        Dim ContentString As String = ""
        Dim TempString As String = ""
        Dim CSV As Boolean = False
        ' Reader for the chosen CSV file; the loop below fetches its lines through the default
        ' indexer by line number, starting at 1.
        Dim vx = New VXdatFiles
        Dim OK As Boolean = False
        Dim CommaIdx As Integer = 0
        Dim ListMapOffset As Integer = 1550
        Dim XLFileName As String
        Dim MaxCount As Integer
        If PanType = "2870" Then
            ListMapOffset = 6000
        Else
            ListMapOffset = 1550
        End If
        ' Declining returns before any file is chosen or any list line is touched.
        Dim response = MessageBox.Show(RM.GetString("ExcelImportAsk", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If response = Windows.Forms.DialogResult.No Then
            Return
        End If
        Dim PatientCodelist As New List(Of String)
        Dim RoomCodeList As New List(Of String)
        Dim SIPCodeList As New List(Of String)
        Dim PagerCodeList As New List(Of String)
        'Time to import codes from CSV
        ' 2nd column - Patient name
        ' 3rd column - Room number
        ' 4th column - SIP number
        ' 5th column - CS3100 pager code
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            XLFileName = OpenFileDialog1.FileName
        Else
            Return
        End If
        Cursor = Cursors.WaitCursor
        ' Takes the last three characters of the path: "codes.csv" has length 9, so Mid starts at
        ' 7 and yields "csv"; any other ending goes through Excel.
        If LCase(Mid(XLFileName, XLFileName.Length - 2, 3)) = "csv" Then
            CSV = True
        End If
        If CSV Then
            vx.DataFileName = XLFileName
            ' A failed open restores the cursor and returns with nothing imported.
            OK = vx.OpenDatFile()
            If Not OK Then
                MsgBox(RM.GetString("UnableToOpenCSV", culture), MsgBoxStyle.Information, "Fenmenex")
                Cursor = Cursors.Default
                Return
            End If
            ' The progress bar maximum and the line count both follow PanType, and they match the
            ' record count used by the populate loop below.
            If PanType = "DIG" Or PanType = "2870" Then
                ToolStripProgressBar1.Maximum = 2000
                MaxCount = 2000
            Else
                ToolStripProgressBar1.Maximum = 1000
                MaxCount = 1000
            End If
            ToolStripProgressBar1.Value = 0
            For i = 1 To MaxCount
                CSVLine = vx(i)
                ' A blank line still adds an empty entry to every list, so list index i keeps
                ' matching record i.
                If CSVLine.Trim = "" Then
                    PatientCodelist.Add("")
                    RoomCodeList.Add("")
                    SIPCodeList.Add("")
                    PagerCodeList.Add("")
                    GoTo GetNextCode
                End If
                ' A row with fewer than five columns is padded with commas so every list still
                ' gets one entry for it.
                CSVLine = CSVLine + New String(","c, Math.Max(0, 5 - CSVLine.Split(","c).Length))
                ' This first scan only locates the first comma, and the first column is discarded.
                ' For "7,Jones Ann,12B,555 1234,3" the scans below yield patient "JonesAnn", room
                ' "12B", SIP "5551234" and pager "3".
                CommaIdx = 0
                TempString = ""
                For j = 1 To CSVLine.Length
                    If Mid(CSVLine, j, 1) = "," Then
                        TempString = ""
                        CommaIdx = j
                        Exit For
                    Else
                        TempString = TempString + Mid(CSVLine, j, 1)
                    End If
                Next
                TempString = ""
                ' Each field scan starts just after the previous comma and collects characters up
                ' to the next one. It then strips all spaces, truncates the field and moves
                ' CommaIdx onto that comma. The comma padding above guarantees that each of these
                ' scans finds one.
                For j = CommaIdx + 1 To CSVLine.Length
                    If Mid(CSVLine, j, 1) = "," Then
                        TempString = TempString.Replace(" ", "")
                        TempString = Trim(TempString)
                        ' Patient names are cut to 8 characters after spaces are removed, so
                        ' "Richardson" becomes "Richards".
                        If TempString.Length > 8 Then
                            PatientCodelist.Add(Mid(TempString, 1, 8))
                        Else
                            PatientCodelist.Add(TempString)
                        End If
                        TempString = ""
                        CommaIdx = j
                        Exit For
                    Else
                        TempString = TempString + Mid(CSVLine, j, 1)
                    End If
                Next
                TempString = ""
                For j = CommaIdx + 1 To CSVLine.Length
                    If Mid(CSVLine, j, 1) = "," Then
                        TempString = TempString.Replace(" ", "")
                        TempString = Trim(TempString)
                        If TempString.Length > 8 Then
                            RoomCodeList.Add(Mid(TempString, 1, 8))
                        Else
                            RoomCodeList.Add(TempString)
                        End If
                        TempString = ""
                        CommaIdx = j
                        Exit For
                    Else
                        TempString = TempString + Mid(CSVLine, j, 1)
                    End If
                Next
                TempString = ""
                For j = CommaIdx + 1 To CSVLine.Length
                    If Mid(CSVLine, j, 1) = "," Then
                        TempString = TempString.Replace(" ", "")
                        TempString = Trim(TempString)

                        ' SIP numbers keep up to 16 characters, the width of their field in the
                        ' output line.
                        If TempString.Length > 16 Then
                            SIPCodeList.Add(Mid(TempString, 1, 16))
                        Else
                            SIPCodeList.Add(TempString)
                        End If
                        TempString = ""
                        CommaIdx = j
                        Exit For
                    Else
                        TempString = TempString + Mid(CSVLine, j, 1)
                    End If
                Next
                TempString = ""
                ' The pager code is everything after the fourth comma, including any further
                ' columns, and it is neither trimmed nor stripped of spaces. Only its first
                ' character is kept. When the line ends on that comma, the code is empty.
                If CommaIdx <> CSVLine.Length Then
                    TempString = Mid(CSVLine, CommaIdx + 1, CSVLine.Length)
                End If
                If TempString.Length > 1 Then
                    PagerCodeList.Add(Mid(TempString, 1, 1))
                Else
                    PagerCodeList.Add(TempString)
                End If
' Jump target for blank lines, so the progress bar still advances once per line read.
GetNextCode:
                TempString = ""
                ToolStripProgressBar1.Value += 1

            Next
        Else
            ' Any exception while starting Excel, opening the workbook or reading a cell lands in
            ' the Catch below, and everything read so far is discarded.
            Try
                ' Create the Excel Application object.
                x2 = New Microsoft.Office.Interop.Excel.Application()

                ' Open the workbook.
                xw = x2.Workbooks.Open(XLFileName)
                ' Get the first worksheet.
                xs = xw.Worksheets(1)
                ' Rows run from 2 to 2001 or 1001, skipping row 1 as a header, which still gives
                ' 2000 or 1000 rows to match the progress bar maximum.
                If PanType = "DIG" Or PanType = "2870" Then
                    ToolStripProgressBar1.Maximum = 2000
                    MaxCount = 2001
                Else
                    ToolStripProgressBar1.Maximum = 1000
                    MaxCount = 1001
                End If
                ToolStripProgressBar1.Value = 0
                For i = 2 To MaxCount
                    ' The cell value is assigned to a String, so a numeric cell arrives as text.
                    ' An empty cell gives Nothing, which is replaced by "" before Trim and the
                    ' length checks.
                    TempString = xs.Cells(i, 2).value
                    If TempString = Nothing Then
                        TempString = ""
                    End If
                    TempString = Trim(TempString)
                    TempString = TempString.Replace(" ", "")
                    If TempString.Length > 8 Then
                        PatientCodelist.Add(Mid(TempString, 1, 8))
                    Else
                        PatientCodelist.Add(TempString)
                    End If

                    TempString = xs.Cells(i, 3).value
                    If TempString = Nothing Then
                        TempString = ""
                    End If
                    TempString = Trim(TempString)
                    TempString = TempString.Replace(" ", "")
                    If TempString.Length > 8 Then
                        RoomCodeList.Add(Mid(TempString, 1, 8))
                    Else
                        RoomCodeList.Add(TempString)
                    End If
                    ' Unlike the CSV path, SIP and pager cells are only trimmed, so inner spaces
                    ' survive and count toward the 16- and 1-character limits.
                    TempString = xs.Cells(i, 4).value
                    If TempString = Nothing Then
                        TempString = ""
                    End If
                    TempString = Trim(TempString)
                    If TempString.Length > 16 Then
                        SIPCodeList.Add(Mid(TempString, 1, 16))
                    Else
                        SIPCodeList.Add(TempString)
                    End If
                    TempString = xs.Cells(i, 5).value
                    If TempString = Nothing Then
                        TempString = ""
                    End If
                    TempString = Trim(TempString)
                    If TempString.Length > 1 Then
                        PagerCodeList.Add(Mid(TempString, 1, 1))
                    Else
                        PagerCodeList.Add(TempString)
                    End If

                    ToolStripProgressBar1.Value += 1

                Next
            Catch ex As Exception
                ' A failing Close or Quit must not stop the message and cursor reset below.
                Try
                    ' The workbook is closed without saving and Excel is quit before the three
                    ' interop objects are passed to releaseObject.
                    If xw IsNot Nothing Then xw.Close(False)
                    If x2 IsNot Nothing Then x2.Quit()
                    If xs IsNot Nothing Then releaseObject(xs)
                    If xw IsNot Nothing Then releaseObject(xw)
                    If x2 IsNot Nothing Then releaseObject(x2)
                Catch ex2 As Exception
                End Try
                MsgBox(RM.GetString("UnableToOpen", culture), MsgBoxStyle.Information, "Fenmenex")
                Cursor = Cursors.Default
                Return
            End Try
        End If
        ' The populate loop uses zero-based list indices, from 0 to 1999 or from 0 to 999, one per
        ' record read above.
        If PanType = "DIG" Or PanType = "2870" Then
            MaxCount = 1999
        Else
            MaxCount = 999
        End If
        'Populate the data.
        For i = 0 To MaxCount
            Dim VXStr As String = ""
            Dim LineStr As String = ""
            Dim NewLen As Integer

            ' The first four characters of the existing list line are kept, and the imported
            ' fields replace everything after them.
            VXStr = fVXDatFiles(i + ListMapOffset)
            LineStr = Mid(VXStr, 1, 4)
            ' The rebuilt line is the 4 kept characters, then the patient padded to 8, the room
            ' padded to 8, the SIP padded to 16, the pager code and 61 spaces, for 97 or 98
            ' characters in total. Each padding width is 8 or 16 minus the field length, which
            ' cannot go negative because the readers truncate to those widths.
            LineStr = LineStr + PatientCodelist(i)
            NewLen = PatientCodelist(i).Length
            NewLen = 8 - NewLen
            LineStr = LineStr + Space(NewLen)

            LineStr = LineStr + RoomCodeList(i)
            NewLen = RoomCodeList(i).Length
            NewLen = 8 - NewLen
            LineStr = LineStr + Space(NewLen)

            LineStr = LineStr + SIPCodeList(i)
            NewLen = SIPCodeList(i).Length
            NewLen = 16 - NewLen
            LineStr = LineStr + Space(NewLen)

            ' The pager code is not padded, so an empty one makes the line one character shorter.
            LineStr = LineStr + PagerCodeList(i)

            LineStr = LineStr + Space(61)
            fVXDatFiles.UpdateListLine(LineStr, i + ListMapOffset)
            LineStr = ""
        Next
        ' Excel is closed and released here only on the success path; the CSV reader has no
        ' cleanup step.
        If Not CSV Then
            xw.Close()
            x2.Quit()
            releaseObject(x2)
            releaseObject(xw)
            releaseObject(xs)
        End If

        ' Resets the progress bar and cursor before the completion message, so the form is idle
        ' again once it shows.
        ToolStripProgressBar1.Value = 0
        Cursor = Cursors.Default
        MsgBox(RM.GetString("ExcelImport", culture), MsgBoxStyle.Information, "Fenmenex")
    End Sub
    ''' <summary>
    ''' Imports 400 records of patient name, Code 1, Code 2 and three keypad values, following the
    ''' same confirm, pick, read and populate steps as ImportExcelProx. It reads seven columns
    ''' instead of five and does not depend on any panel type.
    ''' </summary>
    Private Sub ImportExcelCodes()
        'Time to import codes from CSV
        Dim x2 As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim xw As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim xs As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Dim CSVLine As String = ""

        Dim ContentString As String = ""
        Dim TempString As String = ""
        Dim CSV As Boolean = False
        Dim vx = New VXdatFiles
        Dim OK As Boolean = False
        Dim CommaIdx As Integer = 0
        Dim ListMapOffset As Integer = 4000
        Dim XLFileName As String
        Dim MaxCount As Integer

        Dim response = MessageBox.Show(RM.GetString("ExcelImportAsk", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If response = Windows.Forms.DialogResult.No Then
            Return
        End If
        Dim PatientCodelist As New List(Of String)
        Dim KeyCode1 As New List(Of String)
        Dim KeyCode2 As New List(Of String)
        Dim KeyPadList1 As New List(Of String)
        Dim KeyPadList2 As New List(Of String)
        Dim KeyPadList3 As New List(Of String)
        'Time to import codes from CSV
        ' 2nd column - Patient name
        ' 3rd column - Code 1
        ' 4th column - Code 2
        ' 5th column - I7 Keypad 1
        ' 6th column - i7 Keypad 2
        ' 7th column - i7 Keypad 3
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            XLFileName = OpenFileDialog1.FileName
        Else
            Return
        End If
        Cursor = Cursors.WaitCursor
        If LCase(Mid(XLFileName, XLFileName.Length - 2, 3)) = "csv" Then
            CSV = True
        End If
        If CSV Then
            vx.DataFileName = XLFileName
            OK = vx.OpenDatFile()
            If Not OK Then
                MsgBox(RM.GetString("UnableToOpenCSV", culture), MsgBoxStyle.Information, "Fenmenex")
                Cursor = Cursors.Default
                Return
            End If
            ToolStripProgressBar1.Maximum = 400
            MaxCount = 400
            ToolStripProgressBar1.Value = 0
            For i = 1 To MaxCount
                CSVLine = vx(i)
                ' A blank line adds an empty entry to all six lists, keeping their indices aligned
                ' with the record numbers.
                If CSVLine.Trim = "" Then
                    PatientCodelist.Add("")
                    KeyCode1.Add("")
                    KeyCode2.Add("")
                    KeyPadList1.Add("")
                    KeyPadList2.Add("")
                    KeyPadList3.Add("")
                    GoTo GetNextCode
                End If
                ' A row with fewer than seven columns is padded with commas so every list still
                ' gets one entry for it.
                CSVLine = CSVLine + New String(","c, Math.Max(0, 7 - CSVLine.Split(","c).Length))
                ' Padding to seven columns guarantees at least six commas. The first scan and the
                ' five field scans below each find one, and KeyPad 3 takes whatever is left.
                CommaIdx = 0
                TempString = ""
                For j = 1 To CSVLine.Length
                    If Mid(CSVLine, j, 1) = "," Then
                        TempString = ""
                        CommaIdx = j
                        Exit For
                    Else
                        TempString = TempString + Mid(CSVLine, j, 1)
                    End If
                Next
                TempString = ""
                For j = CommaIdx + 1 To CSVLine.Length
                    If Mid(CSVLine, j, 1) = "," Then
                        TempString = TempString.Replace(" ", "")
                        TempString = Trim(TempString)
                        If TempString.Length > 8 Then
                            PatientCodelist.Add(Mid(TempString, 1, 8))
                        Else
                            PatientCodelist.Add(TempString)
                        End If
                        TempString = ""
                        CommaIdx = j
                        Exit For
                    Else
                        TempString = TempString + Mid(CSVLine, j, 1)
                    End If
                Next
                TempString = ""
                For j = CommaIdx + 1 To CSVLine.Length
                    If Mid(CSVLine, j, 1) = "," Then
                        TempString = TempString.Replace(" ", "")
                        TempString = Trim(TempString)

                        ' Code 1 keeps up to 16 characters, while Code 2 and the three keypad
                        ' values keep only their first character.
                        If TempString.Length > 16 Then
                            KeyCode1.Add(Mid(TempString, 1, 16))
                        Else
                            KeyCode1.Add(TempString)
                        End If
                        TempString = ""
                        CommaIdx = j
                        Exit For
                    Else
                        TempString = TempString + Mid(CSVLine, j, 1)
                    End If
                Next
                TempString = ""
                For j = CommaIdx + 1 To CSVLine.Length
                    If Mid(CSVLine, j, 1) = "," Then
                        TempString = TempString.Replace(" ", "")
                        TempString = Trim(TempString)
                        If TempString.Length > 1 Then
                            KeyCode2.Add(Mid(TempString, 1, 1))
                        Else
                            KeyCode2.Add(TempString)
                        End If

                        TempString = ""
                        CommaIdx = j
                        Exit For
                    Else
                        TempString = TempString + Mid(CSVLine, j, 1)
                    End If
                Next
                TempString = ""
                For j = CommaIdx + 1 To CSVLine.Length
                    If Mid(CSVLine, j, 1) = "," Then
                        TempString = TempString.Replace(" ", "")
                        TempString = Trim(TempString)
                        If TempString.Length > 1 Then
                            KeyPadList1.Add(Mid(TempString, 1, 1))
                        Else
                            KeyPadList1.Add(TempString)
                        End If

                        TempString = ""
                        CommaIdx = j
                        Exit For
                    Else
                        TempString = TempString + Mid(CSVLine, j, 1)
                    End If
                Next
                TempString = ""
                For j = CommaIdx + 1 To CSVLine.Length
                    If Mid(CSVLine, j, 1) = "," Then
                        TempString = TempString.Replace(" ", "")
                        TempString = Trim(TempString)
                        If TempString.Length > 1 Then
                            KeyPadList2.Add(Mid(TempString, 1, 1))
                        Else
                            KeyPadList2.Add(TempString)
                        End If

                        TempString = ""
                        CommaIdx = j
                        Exit For
                    Else
                        TempString = TempString + Mid(CSVLine, j, 1)
                    End If
                Next
                TempString = ""
                ' KeyPad 3 is everything after the sixth comma, neither trimmed nor stripped of
                ' spaces, cut to its first character.
                If CommaIdx <> CSVLine.Length Then
                    TempString = Mid(CSVLine, CommaIdx + 1, CSVLine.Length)
                End If
                If TempString.Length > 1 Then
                    KeyPadList3.Add(Mid(TempString, 1, 1))
                Else
                    KeyPadList3.Add(TempString)
                End If
GetNextCode:
                TempString = ""
                ToolStripProgressBar1.Value += 1

            Next
        Else
            Try
                ' Create the Excel Application object.
                x2 = New Microsoft.Office.Interop.Excel.Application()

                ' Open the workbook.
                xw = x2.Workbooks.Open(XLFileName)
                ' Get the first worksheet.
                xs = xw.Worksheets(1)
                ' Rows 2 to 401 give 400 rows, with row 1 skipped as a header.
                ToolStripProgressBar1.Maximum = 400
                MaxCount = 401
                ToolStripProgressBar1.Value = 0
                For i = 2 To MaxCount
                    TempString = xs.Cells(i, 2).value
                    If TempString = Nothing Then
                        TempString = ""
                    End If
                    TempString = Trim(TempString)
                    TempString = TempString.Replace(" ", "")
                    If TempString.Length > 8 Then
                        PatientCodelist.Add(Mid(TempString, 1, 8))
                    Else
                        PatientCodelist.Add(TempString)
                    End If

                    TempString = xs.Cells(i, 3).value
                    If TempString = Nothing Then
                        TempString = ""
                    End If
                    TempString = Trim(TempString)
                    ' Code 1 loses its inner spaces as in the CSV path, while Code 2 and the
                    ' keypad cells are only trimmed.
                    TempString = TempString.Replace(" ", "")
                    If TempString.Length > 16 Then
                        KeyCode1.Add(Mid(TempString, 1, 16))
                    Else
                        KeyCode1.Add(TempString)
                    End If
                    TempString = xs.Cells(i, 4).value
                    If TempString = Nothing Then
                        TempString = ""
                    End If
                    TempString = Trim(TempString)
                    If TempString.Length > 1 Then
                        KeyCode2.Add(Mid(TempString, 1, 1))
                    Else
                        KeyCode2.Add(TempString)
                    End If
                    TempString = xs.Cells(i, 5).value
                    If TempString = Nothing Then
                        TempString = ""
                    End If
                    TempString = Trim(TempString)
                    If TempString.Length > 1 Then
                        KeyPadList1.Add(Mid(TempString, 1, 1))
                    Else
                        KeyPadList1.Add(TempString)
                    End If

                    TempString = xs.Cells(i, 6).value
                    If TempString = Nothing Then
                        TempString = ""
                    End If
                    TempString = Trim(TempString)
                    If TempString.Length > 1 Then
                        KeyPadList2.Add(Mid(TempString, 1, 1))
                    Else
                        KeyPadList2.Add(TempString)
                    End If

                    TempString = xs.Cells(i, 7).value
                    If TempString = Nothing Then
                        TempString = ""
                    End If
                    TempString = Trim(TempString)
                    If TempString.Length > 1 Then
                        KeyPadList3.Add(Mid(TempString, 1, 1))
                    Else
                        KeyPadList3.Add(TempString)
                    End If

                    ToolStripProgressBar1.Value += 1

                Next
            Catch ex As Exception
                ' A failing Close or Quit must not stop the message and cursor reset below.
                Try
                    If xw IsNot Nothing Then xw.Close(False)
                    If x2 IsNot Nothing Then x2.Quit()
                    If xs IsNot Nothing Then releaseObject(xs)
                    If xw IsNot Nothing Then releaseObject(xw)
                    If x2 IsNot Nothing Then releaseObject(x2)
                Catch ex2 As Exception
                End Try
                MsgBox(RM.GetString("UnableToOpen", culture), MsgBoxStyle.Information, "Fenmenex")
                Cursor = Cursors.Default
                Return
            End Try
        End If
        ' Indices 0 to 399 match the 400 entries each list holds.
        MaxCount = 399
        'Populate list.
        For i = 0 To MaxCount
            Dim VXStr As String = ""
            Dim LineStr As String = ""
            Dim NewLen As Integer

            VXStr = fVXDatFiles(i + ListMapOffset)
            ' The rebuilt line is the 4 kept characters, the patient padded to 8 and Code 1 padded
            ' to 16, then Code 2 and the three keypad values unpadded, then 66 spaces. With every
            ' single-character field present, the line is 98 characters long. Each empty field
            ' shortens the line and shifts the later values left, so an empty Code 2 puts KeyPad 1
            ' where Code 2 would sit.
            LineStr = Mid(VXStr, 1, 4)
            LineStr = LineStr + PatientCodelist(i)
            NewLen = PatientCodelist(i).Length
            NewLen = 8 - NewLen
            LineStr = LineStr + Space(NewLen)

            LineStr = LineStr + KeyCode1(i)
            NewLen = KeyCode1(i).Length
            NewLen = 16 - NewLen
            LineStr = LineStr + Space(NewLen)
            LineStr = LineStr + KeyCode2(i)

            LineStr = LineStr + KeyPadList1(i)
            LineStr = LineStr + KeyPadList2(i)
            LineStr = LineStr + KeyPadList3(i)
            LineStr = LineStr + Space(66)
            fVXDatFiles.UpdateListLine(LineStr, i + ListMapOffset)
            LineStr = ""
        Next
        ' Excel cleanup happens only after a successful Excel read; the failure path releases its
        ' objects in the Catch above.
        If Not CSV Then
            xw.Close()
            x2.Quit()
            releaseObject(x2)
            releaseObject(xw)
            releaseObject(xs)
        End If

        ToolStripProgressBar1.Value = 0
        Cursor = Cursors.Default
        MsgBox(RM.GetString("ExcelImport", culture), MsgBoxStyle.Information, "Fenmenex")
    End Sub
    ''' <summary>
    ''' Each of the four recent-file items passes its own menu text to OpenRecent.
    ''' </summary>
    Private Sub mnuOR1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOR1.Click
        OpenRecent(mnuOR1.Text)
    End Sub

    Private Sub mnuOR2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOR2.Click
        OpenRecent(mnuOR2.Text)
    End Sub

    Private Sub mnuOR3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOR3.Click
        OpenRecent(mnuOR3.Text)
    End Sub

    Private Sub mnuOR4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOR4.Click
        OpenRecent(mnuOR4.Text)
    End Sub

End Class
