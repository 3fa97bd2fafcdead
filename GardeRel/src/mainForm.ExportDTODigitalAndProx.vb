' Exports fixed-width entries to a spreadsheet, driving Excel through COM interop when it can be
' started and otherwise writing a comma-separated file through a VXdatFiles list. Both export
' routines follow one path: ask for a target name with SaveFileDialog1, try to open a workbook,
' write a header row, then walk a fixed range of entries from fVXDatFiles, cut each into fields by
' character position and place them on rows two onward. ExcelControlled records which output was
' chosen and steers every later step. CsvField quotes fields for the CSV path only. Option Compare
' Text makes the = string tests here, such as the PanType checks, ignore case.
Option Compare Text

Imports System.Text
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO
Imports System.Reflection
Imports System.IO.IsolatedStorage
Imports Excel = Microsoft.Office.Interop.Excel


Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Exports 200 entries as four columns; the row for loop index i is i + 2, so entry 1050 lands
    ''' on row 2 and entry 1249 on row 201.
    ''' </summary>
    Private Sub ExportDTODigital()
        ' False while Excel output is in use; once True it selects the CSV path for the header,
        ' the rows and the final write.
        Dim ExcelControlled As Boolean = False
        Dim fExportDatFiles As VXdatFiles
        Dim i As Integer
        Dim DTOStart As Integer
        ' Passed to Workbooks.Add as the omitted optional template argument, so a new blank
        ' workbook is created.
        Dim Missing = System.Reflection.Missing.Value
        Dim EntryDefinition As String
        Dim ExportFileName As String
        Dim CreateStatus As Boolean
        Dim DatString As String = ""
        Dim capColumn As Excel.Range
        Dim xlApp As Excel.Application
        Dim xlBook As Excel.Workbook
        Dim xlSheet As Excel.Worksheet
        xlApp = Nothing
        xlBook = Nothing
        xlSheet = Nothing
        ' First entry index read by the loop; with i running 0 to 199, entries 1050 through 1249
        ' are exported.
        DTOStart = 1050
        fExportDatFiles = New VXdatFiles
        ' Starts the CSV line list empty so only this export's header and rows are collected.
        fExportDatFiles.clearListForDatFile()
        CreateStatus = False
        ' Cancelling the dialog returns before Excel is started, so there is nothing to close.
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ExportFileName = SaveFileDialog1.FileName
        Else
            Return
        End If
        ' Creating the Excel application throws when Excel cannot be started through COM; the
        ' Catch then switches to CSV mode.
        Try
            'instantiate the Microsoft Excel application
            xlApp = New Excel.Application
            If xlApp Is Nothing Then
                'MSExcelMissing - UNABLE to locate Microsoft Excel
                ExcelControlled = True
            Else
                'add a workbook
                xlBook = xlApp.Workbooks.Add(Missing)

                'see if there is at least 1 worksheet in the workbook
                'if not, add a worksheet
                If xlBook.Sheets.Count = 0 Then
                    xlBook.Sheets.Add()
                End If
                'create a reference to the default, first spreadsheet
                xlSheet = xlBook.Sheets(1)
            End If
        Catch ex As Exception
            ' If Excel started but the workbook could not be set up, Excel is quit and passed to
            ' releaseObject before falling back to CSV.
            ExcelControlled = True
            If xlApp IsNot Nothing Then
                Try
                    xlApp.Quit()
                    releaseObject(xlApp)
                Catch ex2 As Exception
                End Try
            End If
        End Try
        If ExcelControlled Then
            ' The extension is appended to the chosen name unless it already ends with it, so
            ' "list" becomes "list.csv".
            If Not ExportFileName.EndsWith(".csv", StringComparison.OrdinalIgnoreCase) Then ExportFileName &= ".csv"
            Try
                ' The chosen name is handed to fExportDatFiles here; CreateFile writes the
                ' collected lines to it after the loop.
                fExportDatFiles.DataFileName = ExportFileName
                CreateStatus = True
            Catch ex As Exception
                MsgBox(RM.GetString("NoSave", culture), MsgBoxStyle.Information, "Fenmenex")
            End Try
        End If
        If ExcelControlled Then
            ' The CSV header uses the same four looked-up texts as the workbook header, so both
            ' outputs have matching columns.
            DatString = RM.GetString("Location", culture) & "," & RM.GetString("TeleNo", culture) & "," & RM.GetString("Name", culture) & "," & RM.GetString("Access", culture)
            fExportDatFiles.AddToListFordatFile(DatString)
        Else

            'Column Headers
            xlSheet.Cells(1, 1) = RM.GetString("Location", culture)
            xlSheet.Cells(1, 2) = RM.GetString("TeleNo", culture)
            xlSheet.Cells(1, 3) = RM.GetString("Name", culture)
            xlSheet.Cells(1, 4) = RM.GetString("Access", culture)
            ' Text format "@" keeps each value as cut from the entry, so a value such as 0012 is
            ' not turned into the number 12.
            capColumn = xlSheet.Columns("A")
            capColumn.ColumnWidth = 12
            capColumn.NumberFormat = "@"
            capColumn = xlSheet.Columns("B")
            capColumn.ColumnWidth = 20
            capColumn.NumberFormat = "@"
            capColumn = xlSheet.Columns("C")
            capColumn.ColumnWidth = 30
            capColumn.NumberFormat = "@"
            capColumn = xlSheet.Columns("D")
            capColumn.ColumnWidth = 12
            capColumn.NumberFormat = "@"
            ' Repeats the header row at the top of every printed page.
            xlSheet.PageSetup.PrintTitleRows = "$1:$1"
            'Header row style
            Dim s As Excel.Style = xlSheet.Application.ActiveWorkbook.Styles.Add("NewStyle")
            s.Interior.Color = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Yellow)

            For column As Integer = 1 To 4
                xlSheet.Cells(1, column).style = "NewStyle"
            Next

        End If
        Me.Cursor = Cursors.WaitCursor
        Try
            ToolStripProgressBar1.Value = 0
            ' Maximum equals the last loop index, so setting Value to i stays inside the bar's
            ' range, where a larger value would throw.
            ToolStripProgressBar1.Maximum = 199
            For i = 0 To 199
                ToolStripProgressBar1.Value = i
                If ExcelControlled Then
                    Try
                        ' Fields are cut by 1-based position with Mid: characters 1-4, 5-36, 37-52
                        ' and 53; a string too short for a slice yields a shorter or empty field
                        ' rather than an error.
                        EntryDefinition = fVXDatFiles(i + DTOStart)
                        ' Each field passes through CsvField so a comma inside it does not split
                        ' the column.
                        DatString = CsvField(Trim(Mid(EntryDefinition, 1, 4))) & "," & CsvField(Trim(Mid(EntryDefinition, 5, 32))) & "," & CsvField(Trim(Mid(EntryDefinition, 37, 16))) & "," & CsvField(Trim(Mid(EntryDefinition, 53, 1)))
                        fExportDatFiles.AddToListFordatFile(DatString)
                    Catch ex As Exception
                        ' A failing entry ends the export here, before CreateFile is reached, so
                        ' no CSV file is written.
                        ToolStripProgressBar1.Value = 0
                        Exit Sub
                    End Try
                Else
                    Try
                        EntryDefinition = fVXDatFiles(i + DTOStart)
                        ' Rows start at 2, below the header; assigning to a cell sets its value.
                        xlSheet.Cells(i + 2, 1) = Trim(Mid(EntryDefinition, 1, 4))
                        xlSheet.Cells(i + 2, 2) = Trim(Mid(EntryDefinition, 5, 32))
                        xlSheet.Cells(i + 2, 3) = Trim(Mid(EntryDefinition, 37, 16))
                        xlSheet.Cells(i + 2, 4) = Trim(Mid(EntryDefinition, 53, 1))
                    Catch ex As Exception
                        ' Each cleanup call sits in its own Try so a failing Close or Quit still
                        ' ends the export, and the partial workbook is never saved.
                        MsgBox(RM.GetString("DatabaseError", culture), MsgBoxStyle.Information, "Fenmenex")
                        Try
                            ' Close(False) discards the workbook without saving, so no partial
                            ' export reaches disk.
                            xlBook.Close(False)
                            xlApp.Quit()
                            releaseObject(xlApp)
                            releaseObject(xlBook)
                            releaseObject(xlSheet)
                        Catch ex4 As Exception
                        End Try
                        Me.Cursor = Cursors.Default
                        ToolStripProgressBar1.Value = 0
                        Exit Sub
                    End Try
                End If
            Next
        Catch ex As Exception
            ' Reached for errors outside the per-entry Try blocks, such as setting the progress
            ' bar; the same close-and-quit cleanup runs.
            MsgBox(RM.GetString("DatabaseError", culture), MsgBoxStyle.Information, "Fenmenex")
            Try
                xlBook.Close(False)
                xlApp.Quit()
                releaseObject(xlApp)
                releaseObject(xlBook)
                releaseObject(xlSheet)
            Catch ex3 As Exception
            End Try
            Me.Cursor = Cursors.Default
            ToolStripProgressBar1.Value = 0
            Exit Sub
        End Try

        If ExcelControlled Then
            ' CreateFile reports success as a Boolean; only True lets the export reach the success
            ' message.
            CreateStatus = fExportDatFiles.CreateFile()
            If CreateStatus = False Then
                MsgBox(RM.GetString("NoCreate", culture), MsgBoxStyle.Information, "Fenmenex")
                Me.Cursor = Cursors.Default
                ToolStripProgressBar1.Value = 0
                Exit Sub
            End If
        Else
            Try
                ' SaveAs receives the name exactly as chosen; the .csv suffix is added only in CSV
                ' mode.
                xlSheet.SaveAs(ExportFileName)
            Catch ex As Exception
                MsgBox(RM.GetString("NoSave", culture), MsgBoxStyle.Information, "Fenmenex")
                Try
                    xlBook.Close(False)
                    xlApp.Quit()
                    releaseObject(xlApp)
                    releaseObject(xlBook)
                    releaseObject(xlSheet)
                Catch ex5 As Exception
                End Try
                Me.Cursor = Cursors.Default
                ToolStripProgressBar1.Value = 0
                Exit Sub
            End Try
            ' After a successful save the workbook is closed, Excel is quit and all three COM
            ' references are passed to releaseObject.
            xlBook.Close()
            xlApp.Quit()
            releaseObject(xlApp)
            releaseObject(xlBook)
            releaseObject(xlSheet)
        End If
        Me.Cursor = Cursors.Default
        ToolStripProgressBar1.Value = 0
        ' In CSV mode the name shown includes any ".csv" added earlier.
        MsgBox(RM.GetString("ExportExcel", culture) & ExportFileName, MsgBoxStyle.Information, "Fenmenex")
    End Sub

    ''' <summary>
    ''' Follows the same flow as ExportDTODigital, with five columns and an entry range chosen from
    ''' PanType.
    ''' </summary>
    Private Sub ExportProx(ByRef PanType As String)
        Dim ExcelControlled As Boolean = False
        Dim fExportDatFiles As VXdatFiles
        Dim i As Integer
        Dim DTOStart As Integer
        Dim NumEntries As Integer
        Dim Missing = System.Reflection.Missing.Value
        Dim EntryDefinition As String
        Dim ExportFileName As String
        Dim CreateStatus As Boolean
        Dim DatString As String = ""
        Dim capColumn As Excel.Range
        Dim xlApp As Excel.Application
        Dim xlBook As Excel.Workbook
        Dim xlSheet As Excel.Worksheet
        xlApp = Nothing
        xlBook = Nothing
        xlSheet = Nothing
        ' Only "2870" starts at 6000; every other PanType starts at 1550.
        If PanType = "2870" Then
            DTOStart = 6000
        Else
            DTOStart = 1550
        End If
        fExportDatFiles = New VXdatFiles
        fExportDatFiles.clearListForDatFile()
        CreateStatus = False
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ExportFileName = SaveFileDialog1.FileName
        Else
            Return
        End If
        Try
            'instantiate the Microsoft Excel application
            xlApp = New Excel.Application
            If xlApp Is Nothing Then
                'MSExcelMissing - UNABLE to locate Microsoft Excel
                ExcelControlled = True
            Else
                'add a workbook
                xlBook = xlApp.Workbooks.Add(Missing)

                'see if there is at least 1 worksheet in the workbook
                'if not, add a worksheet
                If xlBook.Sheets.Count = 0 Then
                    xlBook.Sheets.Add()
                End If
                'create a reference to the default, first spreadsheet
                xlSheet = xlBook.Sheets(1)
            End If
        Catch ex As Exception
            ExcelControlled = True
            If xlApp IsNot Nothing Then
                Try
                    xlApp.Quit()
                    releaseObject(xlApp)
                Catch ex2 As Exception
                End Try
            End If
        End Try
        If ExcelControlled Then
            ' Same suffix rule as the digital export, so "list" becomes "list.csv".
            If Not ExportFileName.EndsWith(".csv", StringComparison.OrdinalIgnoreCase) Then ExportFileName &= ".csv"
            Try
                fExportDatFiles.DataFileName = ExportFileName
                CreateStatus = True
            Catch ex As Exception
                MsgBox(RM.GetString("NoSave", culture), MsgBoxStyle.Information, "Fenmenex")
            End Try
        End If
        If ExcelControlled Then
            ' Five header texts, one for each field cut from an entry below.
            DatString = RM.GetString("Location", culture) & "," & RM.GetString("SiteCode", culture) & "," & RM.GetString("UserCode", culture) & "," & RM.GetString("Name", culture) & "," & RM.GetString("Access", culture)
            fExportDatFiles.AddToListFordatFile(DatString)
        Else

            'Column Headers
            xlSheet.Cells(1, 1) = RM.GetString("Location", culture)
            xlSheet.Cells(1, 2) = RM.GetString("SiteCode", culture)
            xlSheet.Cells(1, 3) = RM.GetString("UserCode", culture)
            xlSheet.Cells(1, 4) = RM.GetString("Name", culture)
            xlSheet.Cells(1, 5) = RM.GetString("Access", culture)
            ' Widths 12, 20, 20, 20 and 12 follow the field order; every column uses text format.
            capColumn = xlSheet.Columns("A")
            capColumn.ColumnWidth = 12
            capColumn.NumberFormat = "@"
            capColumn = xlSheet.Columns("B")
            capColumn.ColumnWidth = 20
            capColumn.NumberFormat = "@"
            capColumn = xlSheet.Columns("C")
            capColumn.ColumnWidth = 20
            capColumn.NumberFormat = "@"
            capColumn = xlSheet.Columns("D")
            capColumn.ColumnWidth = 20
            capColumn.NumberFormat = "@"
            capColumn = xlSheet.Columns("E")
            capColumn.ColumnWidth = 12
            capColumn.NumberFormat = "@"
            xlSheet.PageSetup.PrintTitleRows = "$1:$1"
            'Header row style
            Dim s As Excel.Style = xlSheet.Application.ActiveWorkbook.Styles.Add("NewStyle")
            s.Interior.Color = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Yellow)

            For column As Integer = 1 To 5
                xlSheet.Cells(1, column).style = "NewStyle"
            Next

        End If
        Me.Cursor = Cursors.WaitCursor
        Try
            ToolStripProgressBar1.Value = 0
            ' Example: "2870" gives 2000 entries, 6000 through 7999; "DIG" gives 1550 through
            ' 3549; any other PanType gives 1000 entries, 1550 through 2549.
            If PanType = "DIG" Or PanType = "2870" Then
                ToolStripProgressBar1.Maximum = 1999
                NumEntries = 1999
            Else
                ToolStripProgressBar1.Maximum = 999
                NumEntries = 999
            End If
            For i = 0 To NumEntries
                ToolStripProgressBar1.Value = i
                If ExcelControlled Then
                    Try
                        EntryDefinition = fVXDatFiles(i + DTOStart)
                        ' Layout here is characters 1-4, 5-12, 13-20, 21-36 and 37, one field
                        ' each, each quoted by CsvField when it holds a comma.
                        DatString = CsvField(Trim(Mid(EntryDefinition, 1, 4))) & "," & CsvField(Trim(Mid(EntryDefinition, 5, 8))) & "," & CsvField(Trim(Mid(EntryDefinition, 13, 8))) & "," & CsvField(Trim(Mid(EntryDefinition, 21, 16))) & "," & CsvField(Trim(Mid(EntryDefinition, 37, 1)))

                        fExportDatFiles.AddToListFordatFile(DatString)
                    Catch ex As Exception
                        ToolStripProgressBar1.Value = 0
                        Exit Sub
                    End Try
                Else
                    Try
                        EntryDefinition = fVXDatFiles(i + DTOStart)
                        ' Row i + 2, so the last of 2000 entries lands on row 2001.
                        xlSheet.Cells(i + 2, 1) = Trim(Mid(EntryDefinition, 1, 4))
                        xlSheet.Cells(i + 2, 2) = Trim(Mid(EntryDefinition, 5, 8))
                        xlSheet.Cells(i + 2, 3) = Trim(Mid(EntryDefinition, 13, 8))
                        xlSheet.Cells(i + 2, 4) = Trim(Mid(EntryDefinition, 21, 16))
                        xlSheet.Cells(i + 2, 5) = Trim(Mid(EntryDefinition, 37, 1))
                    Catch ex As Exception
                        ' A failing entry discards the unsaved workbook and ends the export
                        ' without a file.
                        MsgBox(RM.GetString("DatabaseError", culture), MsgBoxStyle.Information, "Fenmenex")
                        Try
                            xlBook.Close(False)
                            xlApp.Quit()
                            releaseObject(xlApp)
                            releaseObject(xlBook)
                            releaseObject(xlSheet)
                        Catch ex4 As Exception
                        End Try
                        Me.Cursor = Cursors.Default
                        ToolStripProgressBar1.Value = 0
                        Exit Sub
                    End Try
                End If
            Next
        Catch ex As Exception
            MsgBox(RM.GetString("DatabaseError", culture), MsgBoxStyle.Information, "Fenmenex")
            Try
                xlBook.Close(False)
                xlApp.Quit()
                releaseObject(xlApp)
                releaseObject(xlBook)
                releaseObject(xlSheet)
            Catch ex3 As Exception
            End Try
            Me.Cursor = Cursors.Default
            ToolStripProgressBar1.Value = 0
            Exit Sub
        End Try

        If ExcelControlled Then
            CreateStatus = fExportDatFiles.CreateFile()
            If CreateStatus = False Then
                MsgBox(RM.GetString("NoCreate", culture), MsgBoxStyle.Information, "Fenmenex")
                Me.Cursor = Cursors.Default
                ToolStripProgressBar1.Value = 0
                Exit Sub
            End If
        Else
            Try
                ' A failed save still closes and quits Excel before leaving.
                xlSheet.SaveAs(ExportFileName)
            Catch ex As Exception
                MsgBox(RM.GetString("NoSave", culture), MsgBoxStyle.Information, "Fenmenex")
                Try
                    xlBook.Close(False)
                    xlApp.Quit()
                    releaseObject(xlApp)
                    releaseObject(xlBook)
                    releaseObject(xlSheet)
                Catch ex5 As Exception
                End Try
                Me.Cursor = Cursors.Default
                ToolStripProgressBar1.Value = 0
                Exit Sub
            End Try
            xlBook.Close()
            xlApp.Quit()
            releaseObject(xlApp)
            releaseObject(xlBook)
            releaseObject(xlSheet)
        End If
        Me.Cursor = Cursors.Default
        ToolStripProgressBar1.Value = 0
        MsgBox(RM.GetString("ExportExcel", culture) & ExportFileName, MsgBoxStyle.Information, "Fenmenex")
    End Sub

    ' Quotes a CSV field that holds a comma, doubling any quote inside it, so the field stays
    ' one column. Other fields are written as they are, as the CSV imports read them.
    Private Function CsvField(ByVal value As String) As String
        ' Example: Smith, J becomes "Smith, J" and A"B,C becomes "A""B,C"; A"B with no comma is
        ' returned unchanged.
        If value.Contains(",") Then
            Return """" & value.Replace("""", """""") & """"
        End If
        Return value
    End Function

End Class
