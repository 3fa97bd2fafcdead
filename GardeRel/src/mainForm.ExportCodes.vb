' Exports the 400 code records to a file the user chooses, through Excel automation when Excel can
' be started and otherwise as comma-separated text. ExportCodes picks the mode once, through the
' mySave flag. Each later step branches on that flag: writing the header, copying each record and
' saving. Records are fixed-width lines fetched by number from the form's fVXDatFiles instance,
' while CSV output is gathered in a separate local VXdatFiles list and written in one go by
' CreateFile. Each Excel exit path closes the workbook, quits Excel and hands the COM objects to
' releaseObject.
Option Compare Text

Imports System.Resources
Imports System.IO
Imports System.IO.Ports
Imports System.Net.Sockets


Imports System.Text

Imports HIDLibrary

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ' This function opens the code database onto a Excel worksheet

    Private Sub ExportCodes()

        ' True selects the CSV fallback; it is set when Excel cannot be created or the workbook
        ' setup throws.
        Dim mySave As Boolean

        ' This local instance only collects CSV output lines; the records themselves are read from
        ' the form's own Me.fVXDatFiles.
        Dim fVXDatFiles As VXdatFiles
        Dim i As Integer
        Dim j As Integer
        Dim xlApp As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim xlRange As Microsoft.Office.Interop.Excel.Range
        Dim xlWorkbook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim xlWorksheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        ' Passed for optional COM parameters so Excel applies its own defaults.
        Dim missing As Object = Reflection.Missing.Value
        Dim numberCodes As Integer

        Dim codeStr As String
        Dim fileName As String
        Dim res As Boolean  ' Return code from VXdatFiles functions

        Dim cont As String = ""

        fVXDatFiles = New VXdatFiles
        ' Empties the output list so the CSV starts with only the header written below.
        fVXDatFiles.clearListForDatFile()
        res = False

        ' Cancelling the dialog exits before Excel is ever started.
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            fileName = SaveFileDialog1.FileName
        Else

            Exit Sub
        End If

        ' Create an instance of Excel if it fails assume it is not
        ' present on the current system

        mySave = False

        ' Any exception while starting Excel or preparing the workbook switches to CSV, and
        ' whatever was already created is closed and released rather than left open.
        Try
            xlApp = New Microsoft.Office.Interop.Excel.Application

            If xlApp Is Nothing Then
                mySave = True
            Else
                xlWorkbook = xlApp.Workbooks.Add(missing)
                '  ALERT
                ' Looks as if XL2010 has no sheets initially, whereas XL2000 may have
                ' need to check that there is at least one sheet
                If xlWorkbook.Sheets.Count = 0 Then


                    xlWorkbook.Sheets.Add()
                End If

                ' Excel collections are 1-based, so Sheets(1) is the first worksheet.
                xlWorksheet = CType(xlWorkbook.Sheets(1), Microsoft.Office.Interop.Excel.Worksheet)
            End If
        Catch ex As Exception
            mySave = True
            Try
                If xlWorkbook IsNot Nothing Then
                    xlWorkbook.Close(False)
                    releaseObject(xlWorkbook)
                End If
                If xlApp IsNot Nothing Then
                    xlApp.Quit()
                    releaseObject(xlApp)
                End If
            Catch e4 As Exception
            End Try

        End Try



        ' Just write a CSV file

        If mySave Then

            ' The extension is appended unless present, so a chosen name "codes" becomes "codes.csv".
            If Not fileName.EndsWith(".csv", StringComparison.OrdinalIgnoreCase) Then fileName = fileName & ".csv"

            Try
                fVXDatFiles.DataFileName = fileName
                res = True
            Catch e1 As Exception
                MsgBox(RM.GetString("NoSave", culture), MsgBoxStyle.Information, "Fenmenex")
            End Try

        End If

        ' Create a suitable file

        If mySave Then

            ' The header has seven columns, matching the seven fields cut from each record line.
            cont = RM.GetString("Location", culture) & "," &
            RM.GetString("Code", culture) & "," &
            RM.GetString("Name", culture) & "," &
             RM.GetString("Access", culture) & "," &
             "RLY1,RLY2,RLY3"
            fVXDatFiles.AddToListFordatFile(cont)




        Else

            xlWorksheet.Cells(1, 1) = RM.GetString("Location", culture)
            xlWorksheet.Cells(1, 2) = RM.GetString("Code", culture)
            xlWorksheet.Cells(1, 3) = RM.GetString("Name", culture)
            xlWorksheet.Cells(1, 4) = RM.GetString("Access", culture)
            xlWorksheet.Cells(1, 5) = "RLY1"
            xlWorksheet.Cells(1, 6) = "RLY2"
            xlWorksheet.Cells(1, 7) = "RLY3"


            ' Format "@" makes the column text, and it is set before any data is written, so
            ' values such as codes with leading zeros are kept as typed instead of being turned
            ' into numbers.
            xlRange = xlWorksheet.Columns("A")

            xlRange.ColumnWidth = 12
            xlRange.NumberFormat = "@"

            xlRange = xlWorksheet.Columns("B")
            xlRange.ColumnWidth = 20
            xlRange.NumberFormat = "@"

            xlRange = xlWorksheet.Columns("C")
            xlRange.ColumnWidth = 20
            xlRange.NumberFormat = "@"

            xlRange = xlWorksheet.Columns("D")
            xlRange.ColumnWidth = 12
            xlRange.NumberFormat = "@"

            xlRange = xlWorksheet.Columns("E")
            xlRange.ColumnWidth = 12
            xlRange.NumberFormat = "@"

            xlRange = xlWorksheet.Columns("F")
            xlRange.ColumnWidth = 12
            xlRange.NumberFormat = "@"

            xlRange = xlWorksheet.Columns("G")
            xlRange.ColumnWidth = 12
            xlRange.NumberFormat = "@"

            ' Repeats the header row at the top of every printed page.
            xlWorksheet.PageSetup.PrintTitleRows = "$1:$1"
            ' A workbook style gives the seven header cells a yellow fill; ToOle turns the colour
            ' into the integer form Excel expects.
            Dim customStyle As Microsoft.Office.Interop.Excel.Style = xlWorksheet.Application.ActiveWorkbook.Styles.Add("NewStyle", missing)
            customStyle.Interior.Color = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Yellow)


            For j = 1 To 7
                xlWorksheet.Cells(1, j).style = "NewStyle"

            Next

        End If

        Me.Cursor = Cursors.WaitCursor

        Try

            ToolStripProgressBar1.Value = 0
            ' The maximum equals the last loop index, so the bar is full exactly at the last
            ' record.
            ToolStripProgressBar1.Maximum = 399

            numberCodes = 399

            ' Indices 0 to 399 give 400 records, fetched as line numbers 4000 to 4399.
            For i = 0 To numberCodes
                ToolStripProgressBar1.Value = (i)

                If mySave Then

                    Try
                        codeStr = Me.fVXDatFiles.GetListLine(i + 4000)
                        ' Fixed-width layout: characters 1-4 location, 5-12 code, 13-28 name, 29
                        ' access, 30-32 the three relays. For example, Mid(codeStr, 13, 16) takes
                        ' 16 characters starting at 13 and ending at 28. Every field is trimmed,
                        ' only the name goes through CsvField, and each line ends with a trailing
                        ' comma.
                        cont = Trim(Mid(codeStr, 1, 4)) & "," &
                        Trim(Mid(codeStr, 5, 8)) & "," &
                        CsvField(Trim(Mid(codeStr, 13, 16))) & "," &
                         Trim(Mid(codeStr, 29, 1)) & "," & Trim(Mid(codeStr, 30, 1)) & "," & Trim(Mid(codeStr, 31, 1)) & "," & Trim(Mid(codeStr, 32, 1)) & ","
                        fVXDatFiles.AddToListFordatFile(cont)
                    Catch e1 As Exception
                        ' A failing record abandons the export without a message, and no file is
                        ' written because CreateFile is never reached.
                        ToolStripProgressBar1.Value = 0
                        Exit Sub
                    End Try


                Else
                    Try
                        codeStr = Me.fVXDatFiles.GetListLine(i + 4000)
                        ' Row 1 holds the header, so record i goes to row i + 2: i = 0 lands in
                        ' row 2, i = 399 in row 401.
                        xlWorksheet.Cells(i + 2, 1) = Trim(Mid(codeStr, 1, 4))
                        xlWorksheet.Cells(i + 2, 2) = Trim(Mid(codeStr, 5, 8))
                        xlWorksheet.Cells(i + 2, 3) = Trim(Mid(codeStr, 13, 16))
                        xlWorksheet.Cells(i + 2, 4) = Trim(Mid(codeStr, 29, 1))
                        xlWorksheet.Cells(i + 2, 5) = Trim(Mid(codeStr, 30, 1))
                        xlWorksheet.Cells(i + 2, 6) = Trim(Mid(codeStr, 31, 1))
                        xlWorksheet.Cells(i + 2, 7) = Trim(Mid(codeStr, 32, 1))
                    Catch e1 As Exception
                        ' Cleanup errors are swallowed so the database error message is still
                        ' shown.
                        Try
                            xlWorkbook.Close(False)
                            xlApp.Quit()
                            releaseObject(xlApp)
                            releaseObject(xlWorkbook)
                            releaseObject(xlWorksheet)
                        Catch e3 As Exception
                        End Try

                        MsgBox(RM.GetString("DatabaseError", culture), MsgBoxStyle.Information, "Fenmenex")
                        Me.Cursor = Cursors.Default
                        ToolStripProgressBar1.Value = 0
                        Exit Sub
                    End Try
                End If

            Next

        Catch e1 As Exception

            MsgBox(RM.GetString("DatabaseError", culture), MsgBoxStyle.Information, "Fenmenex")

            Try
                xlWorkbook.Close(False)
                xlApp.Quit()
                releaseObject(xlApp)
                releaseObject(xlWorkbook)
                releaseObject(xlWorksheet)
            Catch e2 As Exception
            End Try
            Me.Cursor = Cursors.Default
            ToolStripProgressBar1.Value = 0
            Exit Sub
        End Try


        ' Do the actual writing to file name and tidy up

        If mySave Then

            ' All collected lines are written at once to the DataFileName set earlier.
            res = fVXDatFiles.CreateFile()

            If (res = False) Then
                MsgBox(RM.GetString("NoCreate", culture), MsgBoxStyle.Information, "Fenmenex")
                Me.Cursor = Cursors.Default
                ToolStripProgressBar1.Value = 0
                Exit Sub
            End If

        Else

            Try
                ' SaveAs with only a name uses Excel's default format, and the chosen name is kept
                ' as it is, with no extension added as on the CSV path.
                xlWorksheet.SaveAs(fileName)
            Catch e5 As Exception
                MsgBox(RM.GetString("NoSave", culture), MsgBoxStyle.Information, "Fenmenex")
                Try
                    xlWorkbook.Close(False)
                    xlApp.Quit()
                    releaseObject(xlApp)
                    releaseObject(xlWorkbook)
                    releaseObject(xlWorksheet)
                Catch e6 As Exception
                End Try
                Me.Cursor = Cursors.Default
                ToolStripProgressBar1.Value = 0
                Exit Sub
            End Try

            ' After a successful save the workbook is closed, then Excel quits, then the COM
            ' references are released.
            xlWorkbook.Close()
            xlApp.Quit()

            releaseObject(xlApp)
            releaseObject(xlWorkbook)
            releaseObject(xlWorksheet)

        End If

        Me.Cursor = Cursors.Default
        ToolStripProgressBar1.Value = 0

        MsgBox(RM.GetString("ExportExcel", culture) & fileName, MsgBoxStyle.Information, "Fenmenex")
    End Sub
    ''' <summary>
    ''' Releases a COM object so that Excel can exit once it is no longer referenced.
    ''' ReleaseComObject lowers the runtime wrapper's reference count, and any failure is ignored.
    ''' GC.Collect in Finally runs either way, so wrappers that are still pending are collected.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing

        Finally
            GC.Collect()
        End Try
    End Sub
End Class
