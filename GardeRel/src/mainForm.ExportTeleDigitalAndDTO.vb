Option Compare Text

Imports System.IO.Ports
Imports System.Reflection
Imports System.Data.OleDb
Imports System.Text
Imports System.Threading.Thread
Imports System.Resources
Imports Microsoft.Office.Interop
Imports Newtonsoft

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

#Region "Excel GSM traitement"


    ''' <summary>
    ''' Chooses between the Excel and CSV outputs once, before any data is read. That choice
    ''' (CaseOfFile) then steers the header, the row loop and the final save.
    ''' </summary>
    Private Sub ExportTeleDigital()

        Dim ObjetVXdatFiles As VXdatFiles
        Dim max As Integer
        Dim obj As Object
        Dim strPathFile As String
        Dim dataTeleDigit As String
        Dim createdFile As Boolean


        Dim head As Integer
        Dim xlApp As Excel.Application = Nothing
        Dim xlBook As Excel.Workbook = Nothing
        Dim xlSheet As Excel.Worksheet = Nothing
        Dim CaseOfFile As Boolean
        obj = Missing.Value
        ' First line index passed to GetListLine. Record i of the export is line i + 50.
        head = 50
        dataTeleDigit = ""


        ' A new list is cleared so the CSV output holds only this export's header and rows.
        ObjetVXdatFiles = New VXdatFiles()
        ObjetVXdatFiles.clearListForDatFile()
        createdFile = False

        ' Cancelling the dialog returns before Excel is started, so nothing needs cleaning up.
        If (Me.SaveFileDialog1.ShowDialog() = DialogResult.OK) Then
            strPathFile = Me.SaveFileDialog1.FileName
        Else
            Exit Sub
        End If

        ' Sets the record count by device type. For example, "VXJ" or "vxo" gives 1000 lines (50
        ' to 1049), "VXI" or "VXN" gives 750, and any other type gives 500.
        If (fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN") Then
            max = 750
        ElseIf (fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXO") Then
            max = 1000
        Else
            max = 500
        End If



        CaseOfFile = False
        Try

            ' The object created from this class id is used as an Excel.Application. If creation
            ' throws or yields Nothing, the export falls back to CSV.
            Dim typ As Type = Type.GetTypeFromCLSID(New Guid("{00024500-0000-0000-C000-000000000046}"))
            xlApp = Activator.CreateInstance(typ)
            If xlApp Is Nothing Then
                CaseOfFile = True
            Else
                xlBook = xlApp.Workbooks.Add(obj)


                ' Sheets are indexed from 1, so at least one must exist before Sheets(1) is read.
                If xlBook.Sheets.Count = 0 Then
                    xlBook.Sheets.Add()
                End If

                xlSheet = xlBook.Sheets(1)

            End If

        Catch ex As Exception

            ' A partly started Excel instance is quit and released here. Cleanup errors are
            ' swallowed so the CSV fallback still runs.
            CaseOfFile = True
            If xlApp IsNot Nothing Then
                Try
                    xlApp.Quit()
                    releaseObject(xlApp)
                Catch ex2 As Exception

                End Try
            End If

        End Try

        If CaseOfFile Then

            ' The CSV path always ends in ".csv", checked without regard to case. The final
            ' message therefore shows the adjusted name.
            If Not strPathFile.EndsWith(".csv", StringComparison.OrdinalIgnoreCase) Then strPathFile &= ".csv"

            Try
                ' DataFileName must be set before CreateFile runs at the end of the method.
                ObjetVXdatFiles.DataFileName = strPathFile
                createdFile = True
            Catch ex As Exception
                MsgBox(RM.GetString("NoSave", culture), MsgBoxStyle.Information, "Fenmenex")
            End Try
        End If

        If CaseOfFile Then
            Dim data As String = ""
            ' The header line goes into the list first, so it becomes the first line of the CSV
            ' file.
            data = RM.GetString("Mem", culture) & "," & RM.GetString("TeleNo", culture) & "," & RM.GetString("DivTelNo", culture) & "1," & RM.GetString("DivTelNo", culture) & "2," & RM.GetString("DivTelNo", culture) & "3," & RM.GetString("AptNo", culture) & "," & RM.GetString("AptName", culture) & "," & RM.GetString("AccessCode", culture) & "," & RM.GetString("DialToOpen", culture) & "," & RM.GetString("TimeBand", culture)
            ObjetVXdatFiles.AddToListFordatFile(data)

        Else

            ' Row 1 holds the headers, and data starts at row 2.
            xlSheet.Cells(1, 1) = RM.GetString("Mem", culture)
            xlSheet.Cells(1, 2) = RM.GetString("TeleNo", culture)
            xlSheet.Cells(1, 3) = RM.GetString("DivTeleNo", culture) & "1"
            xlSheet.Cells(1, 4) = RM.GetString("DivTeleNo", culture) & "2"
            xlSheet.Cells(1, 5) = RM.GetString("DivTeleNo", culture) & "3"
            xlSheet.Cells(1, 6) = RM.GetString("AptNo", culture)
            xlSheet.Cells(1, 7) = RM.GetString("AptName", culture)
            xlSheet.Cells(1, 8) = RM.GetString("AccessCode", culture)
            xlSheet.Cells(1, 9) = RM.GetString("DialToOpen", culture)
            xlSheet.Cells(1, 10) = RM.GetString("TimeBand", culture)


            Dim col As Excel.Range

            ' Each column gets the "@" text format before any data is written. Values such as
            ' phone numbers are then stored as text rather than converted to numbers.
            col = CType(xlSheet.Columns.Item("A", CType(Missing.Value, Object)), Excel.Range)
            col.ColumnWidth = 12

            col.NumberFormat = "@"

            col = CType(xlSheet.Columns.Item("B", CType(Missing.Value, Object)), Excel.Range)
            col.ColumnWidth = 20

            col.NumberFormat = "@"

            col = CType(xlSheet.Columns.Item("C", CType(Missing.Value, Object)), Excel.Range)
            col.ColumnWidth = 20

            col.NumberFormat = "@"


            col = CType(xlSheet.Columns.Item("D", CType(Missing.Value, Object)), Excel.Range)
            col.ColumnWidth = 20

            col.NumberFormat = "@"

            col = CType(xlSheet.Columns.Item("E", CType(Missing.Value, Object)), Excel.Range)
            col.ColumnWidth = 20

            col.NumberFormat = "@"


            col = CType(xlSheet.Columns.Item("F", CType(Missing.Value, Object)), Excel.Range)
            col.ColumnWidth = 15

            col.NumberFormat = "@"

            col = CType(xlSheet.Columns.Item("G", CType(Missing.Value, Object)), Excel.Range)
            col.ColumnWidth = 20

            col.NumberFormat = "@"

            col = CType(xlSheet.Columns.Item("H", CType(Missing.Value, Object)), Excel.Range)
            col.ColumnWidth = 15

            col.NumberFormat = "@"

            col = CType(xlSheet.Columns.Item("I", CType(Missing.Value, Object)), Excel.Range)
            col.ColumnWidth = 12

            col.NumberFormat = "@"

            col = CType(xlSheet.Columns.Item("J", CType(Missing.Value, Object)), Excel.Range)
            col.ColumnWidth = 12

            col.NumberFormat = "@"

            ' Repeats header row 1 at the top of every printed page.
            xlSheet.PageSetup.PrintTitleRows = "$1:$1"

            Dim style As Excel.Style

            ' ColorTranslator.ToOle converts the .NET color into the OLE color value that Excel's
            ' Interior.Color expects.
            style = xlSheet.Application.ActiveWorkbook.Styles.Add("NewStyle", Missing.Value)
            style.Interior.Color = ColorTranslator.ToOle(Color.Yellow)
            For i As Integer = 1 To 10
                xlSheet.Cells(1, i).style = "NewStyle"
            Next


        End If


        Me.Cursor = Cursors.WaitCursor

        Try
            ToolStripProgressBar1.Value = 0
            ' The bar runs 0 to max - 1, matching the loop index, so the last Value assignment
            ' stays in range.
            ToolStripProgressBar1.Maximum = max - 1
            For i As Integer = 0 To max - 1
                ToolStripProgressBar1.Value = i
                If CaseOfFile Then
                    Try
                        dataTeleDigit = fVXDatFiles.GetListLine(i + head)
                        Dim str As String
                        ' Mid is 1-based. Memory is chars 1-4, phone 5-36, first extra phone
                        ' 37-68, apartment number 69-74, name 75-90, access code 91-96, and the
                        ' two flags are chars 97 and 98. The second and third extra phones come
                        ' later, at 99-130 and 131-162. Only the apartment number and name pass
                        ' through CsvField.
                        str = Trim(Mid(dataTeleDigit, 1, 4)) & "," & Trim(Mid(dataTeleDigit, 5, 32)) & "," & Trim(Mid(dataTeleDigit, 37, 32)) & "," & Trim(Mid(dataTeleDigit, 99, 32)) & "," & Trim(Mid(dataTeleDigit, 131, 32)) & "," & CsvField(Trim(Mid(dataTeleDigit, 69, 6))) & "," & CsvField(Trim(Mid(dataTeleDigit, 75, 16))) & "," & Trim(Mid(dataTeleDigit, 91, 6)) & "," & Trim(Mid(dataTeleDigit, 97, 1)) & "," & Trim(Mid(dataTeleDigit, 98, 1))
                        ObjetVXdatFiles.AddToListFordatFile(str)
                    Catch ex As Exception
                        ' A failure here leaves the method before CreateFile, so no CSV file is
                        ' written.
                        ToolStripProgressBar1.Value = 0
                        Exit Sub
                    End Try
                Else
                    Try
                        dataTeleDigit = fVXDatFiles.GetListLine(i + head)
                        ' Excel rows are offset by 2: one for the header and one because rows
                        ' start at 1. So i = 0 fills row 2.
                        xlSheet.Cells(i + 2, 1) = Trim(Mid(dataTeleDigit, 1, 4))
                        xlSheet.Cells(i + 2, 2) = Trim(Mid(dataTeleDigit, 5, 32))
                        xlSheet.Cells(i + 2, 3) = Trim(Mid(dataTeleDigit, 37, 32))
                        xlSheet.Cells(i + 2, 4) = Trim(Mid(dataTeleDigit, 99, 32))
                        xlSheet.Cells(i + 2, 5) = Trim(Mid(dataTeleDigit, 131, 32))
                        xlSheet.Cells(i + 2, 6) = Trim(Mid(dataTeleDigit, 69, 6))
                        xlSheet.Cells(i + 2, 7) = Trim(Mid(dataTeleDigit, 75, 16))
                        xlSheet.Cells(i + 2, 8) = Trim(Mid(dataTeleDigit, 91, 6))
                        xlSheet.Cells(i + 2, 9) = Trim(Mid(dataTeleDigit, 97, 1))
                        xlSheet.Cells(i + 2, 10) = Trim(Mid(dataTeleDigit, 98, 1))
                    Catch ex As Exception
                        ' Closing with False discards the unsaved workbook. The nested Try lets
                        ' the error message show even if COM cleanup fails.
                        Try
                            xlBook.Close(False)
                            xlApp.Quit()
                            releaseObject(xlApp)
                            releaseObject(xlBook)
                            releaseObject(xlSheet)
                        Catch ex2 As Exception

                        End Try

                        MsgBox(RM.GetString("DatabaseError", culture), MsgBoxStyle.Information, "Fenmenex")
                        Me.Cursor = Cursors.Default
                        ToolStripProgressBar1.Value = 0
                        Exit Sub
                    End Try

                End If

            Next

        Catch ex As Exception
            ' Catches errors raised outside the per-row Try blocks, such as from the progress bar
            ' assignments.
            MsgBox(RM.GetString("DatabaseError", culture), MsgBoxStyle.Information, "Fenmenex")

            Try

                xlBook.Close(False)
                xlApp.Quit()
                releaseObject(xlApp)
                releaseObject(xlBook)
                releaseObject(xlSheet)

            Catch ex2 As Exception

            End Try

            Me.Cursor = Cursors.Default
            ToolStripProgressBar1.Value = 0
            Exit Sub
        End Try

        If CaseOfFile Then
            ' CreateFile writes the collected header and rows to DataFileName. A False result
            ' stops the method before the success message.
            createdFile = ObjetVXdatFiles.CreateFile()

            If Not createdFile Then
                MsgBox(RM.GetString("NoCreate", culture), MsgBoxStyle.Information, "Fenmenex")
                Me.Cursor = Cursors.Default
                ToolStripProgressBar1.Value = 0
                Exit Sub
            End If

        Else
            Try
                ' Unlike the CSV path, the chosen file name is passed to SaveAs without adding an
                ' extension.
                xlSheet.SaveAs(strPathFile)
            Catch ex As Exception
                MsgBox(RM.GetString("NoSave", culture), MsgBoxStyle.Information, "Fenmenex")
                Try
                    xlBook.Close(False)
                    xlApp.Quit()
                    releaseObject(xlApp)
                    releaseObject(xlBook)
                    releaseObject(xlSheet)
                Catch ex2 As Exception

                End Try
                Me.Cursor = Cursors.Default
                ToolStripProgressBar1.Value = 0
                Exit Sub
            End Try
            ' Normal finish. The workbook was just saved, then Excel is quit and all three COM
            ' references are released.
            xlBook.Close()
            xlApp.Quit()

            releaseObject(xlApp)
            releaseObject(xlBook)
            releaseObject(xlSheet)

        End If


        Me.Cursor = Cursors.Default

        ToolStripProgressBar1.Value = 0

        ' The message appends the final path, including any ".csv" added for the fallback.
        MsgBox(RM.GetString("ExportExcel", culture) & strPathFile, MsgBoxStyle.Information, "Fenmenex")

    End Sub

    ''' <summary>
    ''' Same flow as ExportTeleDigital, but with a four-column layout and a fixed count of 1000
    ''' lines starting at an offset chosen by DTONumber.
    ''' </summary>
    Private Sub ExportDTO(ByVal DTONumber As Integer)

        Dim ObjetVXdatFiles As VXdatFiles
        Dim obj As Object
        Dim strPathFile As String
        Dim dataTeleDigit As String
        Dim createdFile As Boolean


        Dim head As Integer
        Dim xlApp As Excel.Application = Nothing
        Dim xlBook As Excel.Workbook = Nothing
        Dim xlSheet As Excel.Worksheet = Nothing
        Dim CaseOfFile As Boolean
        obj = Missing.Value
        ' Default offset. Any DTONumber other than 2 or 3 reads the same lines as DTO 1.
        head = 550
        dataTeleDigit = ""


        ObjetVXdatFiles = New VXdatFiles()
        ObjetVXdatFiles.clearListForDatFile()
        createdFile = False

        If (Me.SaveFileDialog1.ShowDialog() = DialogResult.OK) Then
            strPathFile = Me.SaveFileDialog1.FileName
        Else
            Exit Sub
        End If


        CaseOfFile = False
        Select Case DTONumber
            Case 1

                head = 550

            Case 2

                head = 1550

            Case 3

                head = 2550

        End Select

        Try

            ' If creation fails, CaseOfFile becomes True, and every later step in this method
            ' takes the CSV branch.
            Dim typ As Type = Type.GetTypeFromCLSID(New Guid("{00024500-0000-0000-C000-000000000046}"))
            xlApp = Activator.CreateInstance(typ)
            If xlApp Is Nothing Then
                CaseOfFile = True
            Else
                xlBook = xlApp.Workbooks.Add(obj)


                If xlBook.Sheets.Count = 0 Then
                    xlBook.Sheets.Add()
                End If

                xlSheet = xlBook.Sheets(1)

            End If

        Catch ex As Exception

            CaseOfFile = True
            If xlApp IsNot Nothing Then
                Try
                    xlApp.Quit()
                    releaseObject(xlApp)
                Catch ex2 As Exception

                End Try
            End If

        End Try

        If CaseOfFile Then

            If Not strPathFile.EndsWith(".csv", StringComparison.OrdinalIgnoreCase) Then strPathFile &= ".csv"

            Try
                ObjetVXdatFiles.DataFileName = strPathFile
                createdFile = True
            Catch ex As Exception
                MsgBox(RM.GetString("NoSave", culture), MsgBoxStyle.Information, "Fenmenex")
            End Try
        End If

        If CaseOfFile Then
            Dim data As String = ""
            ' The CSV header has four fields, matching the four values built per row below.
            data = RM.GetString("Location", culture) & "," & RM.GetString("TeleNo", culture) & "," & RM.GetString("Name", culture) & "," & RM.GetString("Access", culture)
            ObjetVXdatFiles.AddToListFordatFile(data)

        Else

            xlSheet.Cells(1, 1) = RM.GetString("Location", culture)
            xlSheet.Cells(1, 2) = RM.GetString("TeleNo", culture)
            xlSheet.Cells(1, 3) = RM.GetString("Name", culture)
            xlSheet.Cells(1, 4) = RM.GetString("Access", culture)

            Dim col As Excel.Range

            col = CType(xlSheet.Columns.Item("A", CType(Missing.Value, Object)), Excel.Range)
            col.ColumnWidth = 12

            col.NumberFormat = "@"

            col = CType(xlSheet.Columns.Item("B", CType(Missing.Value, Object)), Excel.Range)
            col.ColumnWidth = 20

            col.NumberFormat = "@"

            col = CType(xlSheet.Columns.Item("C", CType(Missing.Value, Object)), Excel.Range)
            ' Column C is widest (30) because it holds the 16-character name field.
            col.ColumnWidth = 30

            col.NumberFormat = "@"


            col = CType(xlSheet.Columns.Item("D", CType(Missing.Value, Object)), Excel.Range)
            col.ColumnWidth = 12

            col.NumberFormat = "@"

            xlSheet.PageSetup.PrintTitleRows = "$1:$1"

            Dim style As Excel.Style

            style = xlSheet.Application.ActiveWorkbook.Styles.Add("NewStyle", Missing.Value)
            style.Interior.Color = ColorTranslator.ToOle(Color.Yellow)
            For i As Integer = 1 To 4
                xlSheet.Cells(1, i).style = "NewStyle"
            Next


        End If


        Me.Cursor = Cursors.WaitCursor

        Try
            ToolStripProgressBar1.Value = 0
            ' Maximum 999 matches the last loop index, so 1000 rows are read.
            ToolStripProgressBar1.Maximum = 999
            For i As Integer = 0 To 999
                ToolStripProgressBar1.Value = i
                If CaseOfFile Then
                    Try
                        dataTeleDigit = fVXDatFiles.GetListLine(i + head)
                        Dim str As String
                        ' Location is chars 1-4, phone 5-36, name 37-52 and the access flag char
                        ' 53. Only the name passes through CsvField.
                        str = Trim(Mid(dataTeleDigit, 1, 4)) & "," & Trim(Mid(dataTeleDigit, 5, 32)) & "," & CsvField(Trim(Mid(dataTeleDigit, 37, 16))) & "," & Trim(Mid(dataTeleDigit, 53, 1))
                        ObjetVXdatFiles.AddToListFordatFile(str)
                    Catch ex As Exception
                        ToolStripProgressBar1.Value = 0
                        Exit Sub
                    End Try
                Else
                    Try
                        dataTeleDigit = fVXDatFiles.GetListLine(i + head)
                        ' The same offsets as the CSV row are written into row i + 2, below the
                        ' header.
                        xlSheet.Cells(i + 2, 1) = Trim(Mid(dataTeleDigit, 1, 4))
                        xlSheet.Cells(i + 2, 2) = Trim(Mid(dataTeleDigit, 5, 32))
                        xlSheet.Cells(i + 2, 3) = Trim(Mid(dataTeleDigit, 37, 16))
                        xlSheet.Cells(i + 2, 4) = Trim(Mid(dataTeleDigit, 53, 1))
                    Catch ex As Exception
                        Try
                            xlBook.Close(False)
                            xlApp.Quit()
                            releaseObject(xlApp)
                            releaseObject(xlBook)
                            releaseObject(xlSheet)
                        Catch ex2 As Exception

                        End Try
                        MsgBox(RM.GetString("DatabaseError", culture), MsgBoxStyle.Information, "Fenmenex")
                        Me.Cursor = Cursors.Default
                        ToolStripProgressBar1.Value = 0
                        Exit Sub
                    End Try

                End If

            Next

        Catch ex As Exception
            ' The workbook is closed unsaved here, so a partial export is never left on disk.
            MsgBox(RM.GetString("DatabaseError", culture), MsgBoxStyle.Information, "Fenmenex")

            Try

                xlBook.Close(False)
                xlApp.Quit()
                releaseObject(xlApp)
                releaseObject(xlBook)
                releaseObject(xlSheet)

            Catch ex2 As Exception

            End Try

            Me.Cursor = Cursors.Default
            ToolStripProgressBar1.Value = 0
            Exit Sub
        End Try

        If CaseOfFile Then
            ' If CreateFile fails, the user is told the file was not created and the success
            ' message is skipped.
            createdFile = ObjetVXdatFiles.CreateFile()

            If Not createdFile Then
                MsgBox(RM.GetString("NoCreate", culture), MsgBoxStyle.Information, "Fenmenex")
                Me.Cursor = Cursors.Default
                ToolStripProgressBar1.Value = 0
                Exit Sub
            End If

        Else
            Try
                ' A failed save closes Excel without saving and exits before the success message.
                xlSheet.SaveAs(strPathFile)
            Catch ex As Exception
                MsgBox(RM.GetString("NoSave", culture), MsgBoxStyle.Information, "Fenmenex")
                Try
                    xlBook.Close(False)
                    xlApp.Quit()
                    releaseObject(xlApp)
                    releaseObject(xlBook)
                    releaseObject(xlSheet)
                Catch ex2 As Exception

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

        ' Reached only after a successful save on either path.
        MsgBox(RM.GetString("ExportExcel", culture) & strPathFile, MsgBoxStyle.Information, "Fenmenex")

    End Sub

#End Region

End Class
