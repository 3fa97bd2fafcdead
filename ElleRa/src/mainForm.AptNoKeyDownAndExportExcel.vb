' Handles two jobs for the main form: arrow-key movement across two columns of ten text boxes tied
' to dialToOpenVScrollBar, and exporting 1000 records to a file. Down and Up move focus within a
' column. At the ends of a column they shift the scrollbar by one instead, and updatedatList and
' updateView run afterwards. The export starts from the menu after updatedatList. It drives Excel
' through COM interop and falls back to a comma-separated file built with VXdatFiles when Excel
' cannot be started. Both export paths slice the same fixed-width records from fVXDatFiles, and
' every caption comes from RM with culture.
Imports System.Globalization
Imports System.Text
Imports System.Resources
Imports System.IO.Ports
Imports System.Reflection
Imports Microsoft.Office.Interop


Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

#Region " TBAptNo_KeyDown even handler "

    ''' <summary>
    ''' Both columns of boxes share this handler, and the sender's Name picks the action. A box with
    ''' any other name moves nothing but still triggers the refresh. Keys other than Down and Up
    ''' match neither If block and have no effect.
    ''' </summary>
    Private Sub openTeleNoTextBox0_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Down Then
            Select Case CType(sender, TextBox).Name
                Case "openTeleNoTextBox0"
                    openTeleNoTextBox1.Focus()
                Case "openTeleNoTextBox1"
                    openTeleNoTextBox2.Focus()
                Case "openTeleNoTextBox2"
                    openTeleNoTextBox3.Focus()
                Case "openTeleNoTextBox3"
                    openTeleNoTextBox4.Focus()
                Case "openTeleNoTextBox4"
                    openTeleNoTextBox5.Focus()
                Case "openTeleNoTextBox5"
                    openTeleNoTextBox6.Focus()
                Case "openTeleNoTextBox6"
                    openTeleNoTextBox7.Focus()
                Case "openTeleNoTextBox7"
                    openTeleNoTextBox8.Focus()
                Case "openTeleNoTextBox8"
                    openTeleNoTextBox9.Focus()
                Case "openTeleNoTextBox9"
                    ' At the bottom box the focus stays put and the scrollbar advances instead,
                    ' but only while Value + 9 < Maximum, so Value stops at Maximum - 9. For
                    ' example, with Maximum 999, Value 989 becomes 990, and 990 no longer moves.
                    If ((dialToOpenVScrollBar.Value + 9) < dialToOpenVScrollBar.Maximum) Then
                        dialToOpenVScrollBar.Value += 1
                    End If
                Case "openNameTextBox0"
                    openNameTextBox1.Focus()
                Case "openNameTextBox1"
                    openNameTextBox2.Focus()
                Case "openNameTextBox2"
                    openNameTextBox3.Focus()
                Case "openNameTextBox3"
                    openNameTextBox4.Focus()
                Case "openNameTextBox4"
                    openNameTextBox5.Focus()
                Case "openNameTextBox5"
                    openNameTextBox6.Focus()
                Case "openNameTextBox6"
                    openNameTextBox7.Focus()
                Case "openNameTextBox7"
                    openNameTextBox8.Focus()
                Case "openNameTextBox8"
                    openNameTextBox9.Focus()
                Case "openNameTextBox9"
                    ' Uses the same scrollbar and the same limit as the telephone column.
                    If (dialToOpenVScrollBar.Value + 9) < dialToOpenVScrollBar.Maximum Then
                        dialToOpenVScrollBar.Value += 1
                    End If
            End Select

            ' Runs after every Down press, whether focus moved, the scrollbar moved, or the sender
            ' matched no case.
            updatedatList()
            updateView()
            Exit Sub
        End If


        If e.KeyCode = Keys.Up Then
            Select Case CType(sender, TextBox).Name
                Case "openTeleNoTextBox0"
                    ' At the top box the scrollbar steps back one instead of moving focus,
                    ' stopping at Minimum. For example, with Minimum 0, Value 1 becomes 0, and 0
                    ' stays.
                    If dialToOpenVScrollBar.Value <> dialToOpenVScrollBar.Minimum Then
                        dialToOpenVScrollBar.Value -= 1
                    End If

                Case "openTeleNoTextBox1"
                    openTeleNoTextBox0.Focus()
                Case "openTeleNoTextBox2"
                    openTeleNoTextBox1.Focus()
                Case "openTeleNoTextBox3"
                    openTeleNoTextBox2.Focus()
                Case "openTeleNoTextBox4"
                    openTeleNoTextBox3.Focus()
                Case "openTeleNoTextBox5"
                    openTeleNoTextBox4.Focus()
                Case "openTeleNoTextBox6"
                    openTeleNoTextBox5.Focus()
                Case "openTeleNoTextBox7"
                    openTeleNoTextBox6.Focus()
                Case "openTeleNoTextBox8"
                    openTeleNoTextBox7.Focus()
                Case "openTeleNoTextBox9"
                    openTeleNoTextBox8.Focus()
                Case "openNameTextBox0"
                    If dialToOpenVScrollBar.Value <> dialToOpenVScrollBar.Minimum Then
                        dialToOpenVScrollBar.Value -= 1
                    End If

                Case "openNameTextBox1"
                    openNameTextBox0.Focus()
                Case "openNameTextBox2"
                    openNameTextBox1.Focus()
                Case "openNameTextBox3"
                    openNameTextBox2.Focus()
                Case "openNameTextBox4"
                    openNameTextBox3.Focus()
                Case "openNameTextBox5"
                    openNameTextBox4.Focus()
                Case "openNameTextBox6"
                    openNameTextBox5.Focus()
                Case "openNameTextBox7"
                    openNameTextBox6.Focus()
                Case "openNameTextBox8"
                    openNameTextBox7.Focus()
                Case "openNameTextBox9"
                    openNameTextBox8.Focus()
            End Select

            ' As with Down, the refresh runs for every Up press, including one at the top with the
            ' scrollbar already at Minimum.
            updatedatList()
            updateView()
            Exit Sub
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Writes a header row and then 1000 records to the file chosen in SaveFileDialog1, and does
    ''' nothing if the dialog is cancelled. IsError selects the path for the rest of the method.
    ''' When False, an Excel workbook is built cell by cell. When True, comma-separated lines are
    ''' collected in newdatfile and handed to CreateFile at the end.
    ''' </summary>
    Private Sub ExportTele()
        Dim m_strline As String = ""
        Dim m_objExcel As Excel.Application
        Dim m_objBook As Excel.Workbook
        Dim m_objSheet As Excel.Worksheet
        Dim m_objRange As Excel.Range
        Dim m_strTo As String
        ' "@" is Excel's Text number format. It is applied to every output column so telephone
        ' numbers and codes are kept as typed, with leading zeros, rather than turned into numeric
        ' values.
        Dim numStringFormat As String = "@"
        Dim style As Excel.Style
        Dim inum As Integer
        Dim IsError As Boolean
        Dim miss As Object = Reflection.Missing.Value
        Dim rturn As Boolean
        Dim m_ss As String
        ' Records before this index are skipped: loop index 0 reads fVXDatFiles(50) and index 999
        ' reads fVXDatFiles(1049).
        Dim NumGSMEntries As Integer = 50
        Dim newdatfile As VXdatFiles


        ' The list is cleared before the header line is added, so the CSV output begins with that
        ' header.
        newdatfile = New VXdatFiles
        newdatfile.clearListForDatFile()

        rturn = False
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            m_strTo = SaveFileDialog1.FileName
            IsError = False
            Try
                ' Any exception from starting Excel through fetching the first sheet switches to
                ' the CSV path. The Catch quits an Excel instance that did start and releases it.
                m_objExcel = New Excel.Application
                If m_objExcel Is Nothing Then
                    IsError = True
                    Exit Try
                End If
                m_objBook = m_objExcel.Workbooks.Add(miss)

                ' One sheet is added when the new workbook has none, so Sheets(1) below has
                ' something to return.
                If m_objBook.Sheets.Count = 0 Then
                    m_objBook.Sheets.Add(Missing.Value, Missing.Value, Missing.Value, Missing.Value)
                End If

                m_objSheet = CType(m_objBook.Sheets(1), Excel.Worksheet)

            Catch ex As Exception
                IsError = True
                Try
                    If m_objExcel IsNot Nothing Then
                        m_objExcel.Quit()
                        releaseObject(m_objExcel)
                    End If
                Catch ex1 As Exception
                End Try
            End Try
            If IsError Then

                ' The CSV fallback writes to the chosen name with ".csv" appended, unless the
                ' name already ends with it.
                If Not m_strTo.EndsWith(".csv", StringComparison.OrdinalIgnoreCase) Then m_strTo += ".csv"
                ' If setting DataFileName throws, NoSave is shown, but the export still continues
                ' through the loop and CreateFile.
                Try
                    newdatfile.DataFileName = m_strTo
                    rturn = True
                Catch ex As Exception
                    MsgBox(RM.GetString("NoSave", culture))
                End Try
            End If
            If IsError Then

                ' The header line follows the same column order as the Excel header row and the
                ' data lines. The captions are not passed through CsvField.
                m_strline = RM.GetString("TeleNo", culture) & "," & RM.GetString("DivTeleNo", culture) & "," & RM.GetString("AptNo", culture) & "," & RM.GetString("AptName", culture) & "," & RM.GetString("AccessCode", culture) & "," & RM.GetString("DTO", culture) & "," & RM.GetString("TB", culture)
                newdatfile.AddToListFordatFile(m_strline)

            Else
                m_objSheet.Cells(1, 1) = RM.GetString("TeleNo", culture) ' Telephone number
                m_objSheet.Cells(1, 2) = RM.GetString("DivTeleNo", culture)    ' Diversion of Telephone
                m_objSheet.Cells(1, 3) = RM.GetString("AptNo", culture)       ' Apartment Number
                m_objSheet.Cells(1, 4) = RM.GetString("AptName", culture)      ' Apartment name
                m_objSheet.Cells(1, 5) = RM.GetString("AccessCode", culture)   ' Access Code
                m_objSheet.Cells(1, 6) = RM.GetString("DTO", culture)      ' Diversion to Operator
                m_objSheet.Cells(1, 7) = RM.GetString("TB", culture)     ' Temporary Bypass


                ' Columns A to G are widened and set to text format before any data is written, so
                ' each value is stored as text when it arrives.
                m_objRange = CType(m_objSheet.Columns("A", Missing.Value), Microsoft.Office.Interop.Excel.Range)

                m_objRange.ColumnWidth = 20
                m_objRange.NumberFormat = numStringFormat

                m_objRange = CType(m_objSheet.Columns("B", Missing.Value), Microsoft.Office.Interop.Excel.Range)
                m_objRange.ColumnWidth = 20
                m_objRange.NumberFormat = numStringFormat
                m_objRange = CType(m_objSheet.Columns("C", Missing.Value), Microsoft.Office.Interop.Excel.Range)
                m_objRange.ColumnWidth = 15
                m_objRange.NumberFormat = numStringFormat
                m_objRange = CType(m_objSheet.Columns("D", Missing.Value), Microsoft.Office.Interop.Excel.Range)
                m_objRange.ColumnWidth = 30
                m_objRange.NumberFormat = numStringFormat
                m_objRange = CType(m_objSheet.Columns("E", Missing.Value), Microsoft.Office.Interop.Excel.Range)
                m_objRange.ColumnWidth = 15
                m_objRange.NumberFormat = numStringFormat
                m_objRange = CType(m_objSheet.Columns("F", Missing.Value), Microsoft.Office.Interop.Excel.Range)
                m_objRange.ColumnWidth = 8
                m_objRange.NumberFormat = numStringFormat
                m_objRange = CType(m_objSheet.Columns("G", Missing.Value), Microsoft.Office.Interop.Excel.Range)
                m_objRange.ColumnWidth = 8
                m_objRange.NumberFormat = numStringFormat
                'Top heading

                m_objSheet.PageSetup.PrintTitleRows = "$1:$1"

                'Changing color of only first row of the rows

                style = m_objSheet.Application.ActiveWorkbook.Styles.Add("NewStyle", Missing.Value)

                ' ToOle converts the .NET color to the OLE color value that Interior.Color takes.
                ' The style is then applied to the seven header cells only.
                style.Interior.Color = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Yellow)

                For inum = 1 To 7
                    m_objSheet.Cells(1, inum).style = "NewStyle"
                Next

            End If

            ' The wait cursor and progress bar span the whole record loop, and every exit below
            ' resets the progress bar to 0.
            Me.Cursor = Cursors.WaitCursor
            Try
                Me.ToolStripProgressBar1.Value = 0
                ' A Maximum of 999 matches the last loop index, so Value = inum stays within range
                ' for all 1000 iterations.
                Me.ToolStripProgressBar1.Maximum = 999
                For inum = 0 To 999

                    Me.ToolStripProgressBar1.Value = inum


                    If IsError Then
                        Try
                            m_ss = fVXDatFiles(inum + NumGSMEntries)
                            ' Each record is fixed width and sliced with 1-based Mid. Characters
                            ' 5-36 hold the telephone number, 37-68 the diversion, 69-74 the
                            ' apartment number, 75-90 the apartment name, 91-96 the access code,
                            ' and 97 and 98 the two flags. Mid returns an empty string when the
                            ' start lies past the end, so a short record yields empty fields. Only
                            ' the apartment number and name pass through CsvField.
                            m_strline = Trim(Mid(m_ss, 5, 32)) & "," & Trim(Mid(m_ss, 37, 32)) & "," & CsvField(Trim(Mid(m_ss, 69, 6))) & "," & CsvField(Trim(Mid(m_ss, 75, 16))) & "," & Trim(Mid(m_ss, 91, 6)) & "," & Trim(Mid(m_ss, 97, 1)) & "," & Trim(Mid(m_ss, 98, 1))
                            newdatfile.AddToListFordatFile(m_strline)

                        Catch ex As Exception
                            ' An exception ends the export here with no message and no file
                            ' created.
                            Me.ToolStripProgressBar1.Value = 0

                            Exit Sub
                            ' Some index wasn't found
                        End Try
                    Else
                        Try
                            m_ss = fVXDatFiles(inum + NumGSMEntries)

                            ' Data starts at row 2 beneath the header, so loop index 0 fills row 2
                            ' and index 999 fills row 1001. The slices match the CSV line, without
                            ' CsvField, since each value has its own cell.
                            m_objSheet.Cells(inum + 2, 1) = Trim(Mid(m_ss, 5, 32)) ' Telephone number
                            m_objSheet.Cells(inum + 2, 2) = Trim(Mid(m_ss, 37, 32))    ' Diversion of Telephone
                            m_objSheet.Cells(inum + 2, 3) = Trim(Mid(m_ss, 69, 6))   ' Apartment Number
                            m_objSheet.Cells(inum + 2, 4) = Trim(Mid(m_ss, 75, 16))  ' Apartment name
                            m_objSheet.Cells(inum + 2, 5) = Trim(Mid(m_ss, 91, 6))  ' Access Code
                            m_objSheet.Cells(inum + 2, 6) = Trim(Mid(m_ss, 97, 1))   ' Diversion to Operator
                            m_objSheet.Cells(inum + 2, 7) = Trim(Mid(m_ss, 98, 1))  ' Temporary Bypass

                        Catch ex As Exception

                            Try
                                ' Close(False) discards the unsaved workbook before Excel quits
                                ' and the three COM references are released.
                                m_objBook.Close(False, Missing.Value, Missing.Value)
                                m_objExcel.Quit()
                                releaseObject(m_objExcel)
                                releaseObject(m_objBook)
                                releaseObject(m_objSheet)
                            Catch ex1 As Exception
                            End Try
                            MsgBox(RM.GetString("DatabaseError", culture))
                            Me.Cursor = Cursors.Default
                            Me.ToolStripProgressBar1.Value = 0
                            Exit Sub
                            ' Some index wasn't found
                        End Try
                    End If

                Next inum
            Catch ex As Exception
                ' Catches exceptions not handled by the per-record Try blocks. The cleanup matches
                ' theirs, though here the message appears before Excel is closed.
                MsgBox(RM.GetString("DatabaseError", culture))
                Try
                    m_objBook.Close(False, Missing.Value, Missing.Value)
                    m_objExcel.Quit()
                    releaseObject(m_objExcel)
                    releaseObject(m_objBook)
                    releaseObject(m_objSheet)
                Catch ex1 As Exception
                End Try
                Me.Cursor = Cursors.Default
                Me.ToolStripProgressBar1.Value = 0
                Exit Sub
                ' Some index wasn't found

            End Try
            If IsError Then
                ' CreateFile's Boolean result decides between the NoCreate message and the success
                ' message.
                rturn = newdatfile.CreateFile()
                If rturn = False Then
                    MsgBox(RM.GetString("NoCreate", culture))
                    Me.Cursor = Cursors.Default
                    Me.ToolStripProgressBar1.Value = 0
                    Exit Sub
                End If
            Else
                Try
                    ' SaveAs uses the path exactly as chosen, with no extension added, unlike the
                    ' CSV path.
                    m_objSheet.SaveAs(m_strTo)
                Catch ex As Exception
                    MsgBox(RM.GetString("NoSave", culture))
                    Try
                        m_objBook.Close(False, Missing.Value, Missing.Value)
                        m_objExcel.Quit()
                        releaseObject(m_objExcel)
                        releaseObject(m_objBook)
                        releaseObject(m_objSheet)
                    Catch ex1 As Exception
                    End Try
                    Me.Cursor = Cursors.Default
                    Me.ToolStripProgressBar1.Value = 0
                    Exit Sub
                End Try
                ' After a successful save, the workbook is closed, Excel quits, and the three COM
                ' references are released so the Excel process is not held open by this program.
                m_objBook.Close(Missing.Value, Missing.Value, Missing.Value)
                m_objExcel.Quit()
                releaseObject(m_objExcel)
                releaseObject(m_objBook)
                releaseObject(m_objSheet)
            End If
            Me.Cursor = Cursors.Default

            Me.ToolStripProgressBar1.Value = 0
            ' Both paths reach this point. On the fallback path, m_strTo includes the appended
            ' ".csv".
            MsgBox(RM.GetString("ExportExcel", culture) & m_strTo)


        End If

    End Sub

    ''' <summary>
    ''' Decrements the runtime wrapper's COM reference count for obj, then forces a garbage
    ''' collection in Finally. The collection runs even when ReleaseComObject throws, as it does for
    ''' an object that is not a COM object.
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

    ' Only a field holding a comma is quoted: the import (ImportExcel) splits at every comma
    ' and keeps quotes as text, so any other field must stay exactly as typed.
    Private Function CsvField(ByVal s As String) As String
        ' For example, 12,B becomes "12,B" and A"1,2 becomes "A""1,2". Nothing and comma-free
        ' values come back unchanged.
        If s IsNot Nothing AndAlso s.IndexOf(","c) >= 0 Then
            Return """" & s.Replace("""", """""") & """"
        End If
        Return s
    End Function

    Private Sub ExportExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportExcelToolStripMenuItem.Click

        ' Calls updatedatList before ExportTele, the same routine the arrow-key handler runs after
        ' each move.
        updatedatList()
        ExportTele()
    End Sub

#Region " Resource Stuff "

    ''' <summary>
    ''' Every caption and message in the export is looked up through RM with culture, so RM must be
    ''' set before ExportTele runs. If culture is Nothing, GetString falls back to the current UI
    ''' culture.
    ''' </summary>
    Public Property RM() As System.Resources.ResourceManager

    Public Property culture() As System.Globalization.CultureInfo

#End Region
End Class
