' Exports a panel's telephone table to a file picked with SaveFileDialog1. When Excel can be
' started through Office interop, it writes a workbook; otherwise it writes comma-separated lines.
' ExportTele first gets the path, then tries to start Excel, and the errorFound flag from that
' attempt decides how the header, the records and the final save are done. Records come from
' fVXDatFiles starting at entry 50 and are cut into fixed-width fields with Mid, and PanType sets
' how many columns and records there are. Option Compare Text makes the PanType string comparisons
' case-insensitive, and every exit resets the cursor and ToolStripProgressBar1.
Option Compare Text
Imports Microsoft.Win32
Imports Newtonsoft.Json
Imports System.Text
Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' PanType "ERA" gives twelve columns: key, number, nine divided numbers and name. Every other
    ''' value gives six columns. "VX2200" heads the first column ID instead of Button.
    ''' </summary>
    Private Sub ExportTele(ByVal PanType As String)
        Dim errorFound As Boolean
        Dim objExcel As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim m_xlRange As Microsoft.Office.Interop.Excel.Range
        Dim objWorkBook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim objWorkSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Dim itemMissing As Object = Type.Missing
        Dim Rows As Integer
        Dim i As Integer
        Dim RowStr As String
        Dim lastCol As Integer
        ' Records are read from fVXDatFiles at i + initIndex, so loop index 0 maps to entry 50.
        Dim initIndex As Integer = 50
        Dim s As String = ""
        Dim filename As String
        Dim VXDatFiles As New VXdatFiles
        Dim ret_value As Boolean
        VXDatFiles.clearListForDatFile()
        ret_value = False
        Dim result As DialogResult
        ' Cancelling leaves before Excel is started, so there are no COM objects to clean up on
        ' that path. filename is only assigned when the dialog returns OK.
        result = SaveFileDialog1.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            filename = SaveFileDialog1.FileName
        Else
            Exit Sub
        End If

        errorFound = False
        ' A failure while creating Excel, adding the workbook or getting the first sheet sets
        ' errorFound, which switches the whole export to CSV mode. A partly started Excel instance
        ' is quit and released, and errors during that cleanup are ignored.
        Try
            objExcel = New Microsoft.Office.Interop.Excel.Application
            If objExcel Is Nothing Then
                errorFound = True
            Else
                objWorkBook = objExcel.Workbooks.Add(itemMissing)
                ' Makes sure Sheets(1) exists before it is taken as the target worksheet.
                If objWorkBook.Sheets.Count = 0 Then
                    objWorkBook.Sheets.Add()
                End If
                objWorkSheet = objWorkBook.Sheets(1)
            End If
        Catch ex As Exception
            errorFound = True
            If objExcel IsNot Nothing Then
                Try
                    objExcel.Quit()
                    releaseObject(objExcel)
                Catch ex2 As Exception

                End Try
            End If
        End Try


        ' When Excel cannot be started, output falls back to CSV, and ".csv" is appended to the
        ' chosen name unless it already ends with it.
        If errorFound = True Then
            If Not filename.EndsWith(".csv", StringComparison.OrdinalIgnoreCase) Then filename = filename & ".csv"

            Try
                ' In CSV mode the path is handed to VXDatFiles here, and the lines gathered below
                ' are passed to CreateFile at the end.
                VXDatFiles.DataFileName = filename
                ret_value = True
            Catch ex As Exception
                MsgBox(RM.GetString("NoSave", culture), MsgBoxStyle.Information, "Fenmenex")
            End Try
        End If


        ' The header uses the same column order as the record fields below, so headers and values
        ' line up. In CSV mode it is the first line added.
        If errorFound Then
            If PanType = "VX2200" Then
                s = "ID," & RM.GetString("TeleNo", culture) & "," & RM.GetString("DivTelNo", culture) & "1," & RM.GetString("DivTelNo", culture) & "2," & RM.GetString("DivTelNo", culture) & _
                   "3," & RM.GetString("Name", culture)
            ElseIf PanType = "ERA" Then
                s = RM.GetString("Button", culture) & "," & RM.GetString("TeleNo", culture) & "," & RM.GetString("DivTelNo", culture) & "1," & RM.GetString("DivTelNo", culture) & "2," & RM.GetString("DivTelNo", culture) & _
                    "3," & RM.GetString("DivTelNo", culture) & "4," & RM.GetString("DivTelNo", culture) & "5," & RM.GetString("DivTelNo", culture) & "6," & RM.GetString("DivTelNo", culture) & "7," & RM.GetString("DivTelNo", culture) & "8," & RM.GetString("DivTelNo", culture) & "9" & "," & RM.GetString("Name", culture)
            Else
                s = RM.GetString("Button", culture) & "," & RM.GetString("TeleNo", culture) & "," & RM.GetString("DivTelNo", culture) & "1," & RM.GetString("DivTelNo", culture) & "2," & RM.GetString("DivTelNo", culture) & "3" & "," & RM.GetString("Name", culture)
            End If

            VXDatFiles.AddToListFordatFile(s)
        Else   ' errorFound false
            ' In Excel mode row 1 holds the headers, so records start at row 2.
            If PanType = "VX2200" Then
                objWorkSheet.Cells(1, 1) = "ID"
            Else
                objWorkSheet.Cells(1, 1) = RM.GetString("Button", culture)
            End If
            objWorkSheet.Cells(1, 2) = RM.GetString("TeleNo", culture)
            objWorkSheet.Cells(1, 3) = RM.GetString("DivTeleNo", culture) & "1"
            objWorkSheet.Cells(1, 4) = RM.GetString("DivTeleNo", culture) & "2"
            objWorkSheet.Cells(1, 5) = RM.GetString("DivTeleNo", culture) & "3"
            If PanType = "ERA" Then
                objWorkSheet.Cells(1, 6) = RM.GetString("DivTeleNo", culture) & "4"
                objWorkSheet.Cells(1, 7) = RM.GetString("DivTeleNo", culture) & "5"
                objWorkSheet.Cells(1, 8) = RM.GetString("DivTeleNo", culture) & "6"
                objWorkSheet.Cells(1, 9) = RM.GetString("DivTeleNo", culture) & "7"
                objWorkSheet.Cells(1, 10) = RM.GetString("DivTeleNo", culture) & "8"
                objWorkSheet.Cells(1, 11) = RM.GetString("DivTeleNo", culture) & "9"
                objWorkSheet.Cells(1, 12) = RM.GetString("Name", culture)
            Else
                objWorkSheet.Cells(1, 6) = RM.GetString("Name", culture)
            End If

            'Modify column is string type
            m_xlRange = objWorkSheet.Columns("A", Type.Missing)
            ' Text format "@" is set on each used column before any record is written, so values
            ' such as numbers with leading zeros stay text instead of being converted. Column A is
            ' 12 wide, B through K are 20, and the name column (F or L) is 30.
            m_xlRange.ColumnWidth = 12
            m_xlRange.NumberFormat = "@"

            m_xlRange = objWorkSheet.Columns("B", Type.Missing)
            m_xlRange.ColumnWidth = 20
            m_xlRange.NumberFormat = "@"

            m_xlRange = objWorkSheet.Columns("C", Type.Missing)
            m_xlRange.ColumnWidth = 20
            m_xlRange.NumberFormat = "@"

            m_xlRange = objWorkSheet.Columns("D", Type.Missing)
            m_xlRange.ColumnWidth = 20
            m_xlRange.NumberFormat = "@"

            m_xlRange = objWorkSheet.Columns("E", Type.Missing)
            m_xlRange.ColumnWidth = 20
            m_xlRange.NumberFormat = "@"
            If PanType = "ERA" Then
                m_xlRange = objWorkSheet.Columns("F", Type.Missing)
                m_xlRange.ColumnWidth = 20
                m_xlRange.NumberFormat = "@"

                m_xlRange = objWorkSheet.Columns("G", Type.Missing)
                m_xlRange.ColumnWidth = 20
                m_xlRange.NumberFormat = "@"

                m_xlRange = objWorkSheet.Columns("H", Type.Missing)
                m_xlRange.ColumnWidth = 20
                m_xlRange.NumberFormat = "@"

                m_xlRange = objWorkSheet.Columns("I", Type.Missing)
                m_xlRange.ColumnWidth = 20
                m_xlRange.NumberFormat = "@"

                m_xlRange = objWorkSheet.Columns("J", Type.Missing)
                m_xlRange.ColumnWidth = 20
                m_xlRange.NumberFormat = "@"

                m_xlRange = objWorkSheet.Columns("K", Type.Missing)
                m_xlRange.ColumnWidth = 20
                m_xlRange.NumberFormat = "@"

                m_xlRange = objWorkSheet.Columns("L", Type.Missing)
                m_xlRange.ColumnWidth = 30
                m_xlRange.NumberFormat = "@"
            Else
                m_xlRange = objWorkSheet.Columns("F", Type.Missing)
                m_xlRange.ColumnWidth = 30
                m_xlRange.NumberFormat = "@"
            End If

            ' Repeats row 1 at the top of every printed page.
            objWorkSheet.PageSetup.PrintTitleRows = "$1:$1"
            ' A workbook style with a yellow fill is added and applied to header cells 1 through
            ' lastCol. lastCol is 12 for ERA and 6 otherwise, matching the header column count.
            Dim newStyle = objWorkSheet.Application.ActiveWorkbook.Styles.Add("NewStyle")
            newStyle.Interior.Color = ColorTranslator.ToOle(System.Drawing.Color.Yellow)
            If PanType = "ERA" Then
                lastCol = 12
            Else
                lastCol = 6
            End If
            For j = 1 To lastCol
                objWorkSheet.Cells(1, j).style = "NewStyle"
            Next
        End If

        Me.Cursor = Cursors.WaitCursor


        Try
            ' Each branch sets Maximum equal to Rows, and Value runs from 0 to Rows, so Value
            ' never goes past Maximum.
            ToolStripProgressBar1.Value = 0
            ' Rows is the last loop index, not a count. For "VR", Rows = 28 reads entries 50
            ' through 78 (29 records) into sheet rows 2 through 30. ERA reads 9 records, VX2200
            ' reads 180, and any other type reads 50.
            If PanType = "VR" Then
                ToolStripProgressBar1.Maximum = 28
                Rows = 28
            ElseIf PanType = "VX2200" Then
                ToolStripProgressBar1.Maximum = 179
                Rows = 179
            ElseIf PanType = "ERA" Then
                ToolStripProgressBar1.Maximum = 8
                Rows = 8
            Else
                ToolStripProgressBar1.Maximum = 49
                Rows = 49
            End If
            For i = 0 To Rows
                ToolStripProgressBar1.Value = i
                If errorFound Then
                    Try
                        ' Fields are 1-based Mid slices, each trimmed: 1–4 is the key, 5–36 the
                        ' number, and 32-character divided numbers start at 37, 99 and 131. ERA
                        ' adds six more starting at 164, 196, 228, 260, 292 and 324. The name is
                        ' 16 characters from position 75.
                        RowStr = fVXDatFiles(i + initIndex)
                        If PanType = "ERA" Then
                            ' Only the name field goes through CsvField before joining; the other
                            ' fields are joined with commas as they are.
                            s = Trim(Mid(RowStr, 1, 4)) & "," & Trim(Mid(RowStr, 5, 32)) & "," & Trim(Mid(RowStr, 37, 32)) & "," & Trim(Mid(RowStr, 99, 32)) & _
                                "," & Trim(Mid(RowStr, 131, 32)) & "," & Trim(Mid(RowStr, 164, 32)) & "," & Trim(Mid(RowStr, 196, 32)) & "," & Trim(Mid(RowStr, 228, 32)) & "," & Trim(Mid(RowStr, 260, 32)) & _
                                "," & Trim(Mid(RowStr, 292, 32)) & "," & Trim(Mid(RowStr, 324, 32)) & "," & CsvField(Trim(Mid(RowStr, 75, 16)))
                        Else
                            s = Trim(Mid(RowStr, 1, 4)) & "," & Trim(Mid(RowStr, 5, 32)) & "," & Trim(Mid(RowStr, 37, 32)) & "," & Trim(Mid(RowStr, 99, 32)) & _
                                "," & Trim(Mid(RowStr, 131, 32)) & "," & CsvField(Trim(Mid(RowStr, 75, 16)))
                        End If
                        VXDatFiles.AddToListFordatFile(s)
                    Catch ex As Exception
                        ' A failing record in CSV mode exits without a message after resetting the
                        ' cursor and progress bar, so CreateFile is not reached.
                        Me.Cursor = Cursors.Default
                        ToolStripProgressBar1.Value = 0
                        Exit Sub
                    End Try
                Else
                    Try
                        RowStr = fVXDatFiles(i + initIndex)

                        ' Record i goes to sheet row i + 2 because row 1 holds the headers. The
                        ' column order matches the CSV branch.
                        objWorkSheet.Cells(i + 2, 1) = Trim(Mid(RowStr, 1, 4))
                        objWorkSheet.Cells(i + 2, 2) = Trim(Mid(RowStr, 5, 32))
                        objWorkSheet.Cells(i + 2, 3) = Trim(Mid(RowStr, 37, 32))
                        objWorkSheet.Cells(i + 2, 4) = Trim(Mid(RowStr, 99, 32))
                        objWorkSheet.Cells(i + 2, 5) = Trim(Mid(RowStr, 131, 32))
                        If PanType = "ERA" Then
                            objWorkSheet.Cells(i + 2, 6) = Trim(Mid(RowStr, 164, 32))
                            objWorkSheet.Cells(i + 2, 7) = Trim(Mid(RowStr, 196, 32))
                            objWorkSheet.Cells(i + 2, 8) = Trim(Mid(RowStr, 228, 32))
                            objWorkSheet.Cells(i + 2, 9) = Trim(Mid(RowStr, 260, 32))
                            objWorkSheet.Cells(i + 2, 10) = Trim(Mid(RowStr, 292, 32))
                            objWorkSheet.Cells(i + 2, 11) = Trim(Mid(RowStr, 324, 32))
                            objWorkSheet.Cells(i + 2, 12) = Trim(Mid(RowStr, 75, 16))
                        Else
                            objWorkSheet.Cells(i + 2, 6) = Trim(Mid(RowStr, 75, 16))
                        End If
                    Catch ex As Exception
                        ' On a record failure the workbook is closed with SaveChanges False, then
                        ' Excel is quit and the application, workbook and sheet are released
                        ' before leaving. Errors during this cleanup are swallowed.
                        MsgBox(RM.GetString("DatabaseError", culture), MsgBoxStyle.Information, "Fenmenex")
                        Try
                            objWorkBook.Close(False, Type.Missing, Type.Missing)
                            objExcel.Quit()
                            releaseObject(objExcel)
                            releaseObject(objWorkBook)
                            releaseObject(objWorkSheet)
                        Catch ex2 As Exception

                        End Try
                        Me.Cursor = Cursors.Default
                        ToolStripProgressBar1.Value = 0
                        Exit Sub
                    End Try

                End If
            Next
        Catch ex As Exception
            ' Catches errors raised outside the per-record handlers, such as setting the progress
            ' bar limits, and cleans up the same way as a record failure.
            MsgBox(RM.GetString("DatabaseError", culture), MsgBoxStyle.Information, "Fenmenex")
            Try
                objWorkBook.Close(False, Type.Missing, Type.Missing)
                objExcel.Quit()
                releaseObject(objExcel)
                releaseObject(objWorkBook)
                releaseObject(objWorkSheet)
            Catch ex2 As Exception

            End Try
            Me.Cursor = Cursors.Default
            ToolStripProgressBar1.Value = 0
            Exit Sub
        End Try
        If errorFound Then

            ' CreateFile's Boolean result decides success. False shows NoCreate and leaves without
            ' the final export message.
            ret_value = VXDatFiles.CreateFile
            If ret_value = False Then
                MsgBox(RM.GetString("NoCreate", culture), MsgBoxStyle.Information, "Fenmenex")
                Me.Cursor = Cursors.Default
                ToolStripProgressBar1.Value = 0
                Exit Sub
            End If

        Else
            Try
                ' On a SaveAs failure the workbook is closed unsaved and Excel is quit and
                ' released, as in the record error path.
                objWorkSheet.SaveAs(filename)
            Catch ex As Exception
                MsgBox(RM.GetString("NoSave", culture), MsgBoxStyle.Information, "Fenmenex")
                Try
                    objWorkBook.Close(False, Type.Missing, Type.Missing)
                    objExcel.Quit()
                    releaseObject(objExcel)
                    releaseObject(objWorkBook)
                    releaseObject(objWorkSheet)
                Catch ex2 As Exception

                End Try
                Me.Cursor = Cursors.Default
                ToolStripProgressBar1.Value = 0
                Exit Sub
            End Try
            ' After a successful save the workbook is closed and Excel quit. Then the application,
            ' workbook and sheet objects are released in that order.
            objWorkBook.Close(Type.Missing, Type.Missing, Type.Missing)
            objExcel.Quit()

            releaseObject(objExcel)
            releaseObject(objWorkBook)
            releaseObject(objWorkSheet)
        End If
        Me.Cursor = Cursors.Default
        ToolStripProgressBar1.Value = 0
        ' Both modes end with the same ExportExcel message followed by the path. In CSV mode the
        ' path includes any ".csv" appended earlier.
        MsgBox(RM.GetString("ExportExcel", culture) & filename, MsgBoxStyle.Information, "Fenmenex")
    End Sub
End Class
