' Imports up to 500, 750 or 1000 telephone-entry rows from a CSV file or from the first sheet of
' an Excel workbook into lines of fVXDatFiles, starting at index 50. The first pass fills nine
' parallel lists, one per field, with one entry per row, either by scanning each CSV line
' character by character or by reading worksheet cells through Excel COM automation. A second pass
' joins the i-th entry of each list into a fixed-width record and passes it to
' fVXDatFiles.UpdateListLine, so the lists must stay the same length and in row order. Option
' Compare Text makes every string comparison here case-insensitive, including the device-type and
' file-extension checks.
Option Compare Text

Imports Microsoft.Office.Interop

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The user is asked to confirm and then to pick a file, and cancelling either leaves
    ''' fVXDatFiles untouched. Numbers flagged by numberDataEnteredException are reported by row and
    ''' blanked, and the import does not stop.
    ''' </summary>
    Private Sub ImportExcelTeleDigitial()
        Dim lA As Excel.Application = Nothing
        Dim lwb As Excel.Workbook = Nothing
        Dim lAS As Excel.Worksheet = Nothing
        Dim lT As DialogResult
        Dim lVL_data As String = ""
        Dim lVL_updata As String = ""
        Dim lVL As Integer
        Dim lError As Boolean
        Dim lFN As String
        Dim lText As String
        Dim lVL_CSV As Boolean
        Dim lVXdatFiles As VXdatFiles
        Dim lCSVOk As Boolean
        Dim l_Line As Integer
        Dim lNumLine As Integer

        ' One list per record field. Every branch of both readers adds exactly one item to each
        ' list per row, so index i refers to the same row in all of them and the write loop can
        ' read them all with one index.
        Dim lLFlashTel As New List(Of String)
        Dim lLdivertAll As New List(Of String)
        Dim lLdivert As New List(Of String)
        Dim lLdivertFax As New List(Of String)
        Dim lLPW As New List(Of String)
        Dim lLRestriction As New List(Of String)
        Dim lLCFW As New List(Of String)
        Dim lLCFWTime As New List(Of String)
        Dim lLactivateAA As New List(Of String)

        ' n to n8 are separate scan positions, one per CSV field. l is used both as the Excel row
        ' number and, later, as the padding width.
        Dim i, l, n, n1, n2, n3, n4, n5, n6, n7, n8 As Integer

        lVL_CSV = False
        lVXdatFiles = New VXdatFiles
        lCSVOk = False
        l_Line = 0
        ' Records are written at fVXDatFiles indices lNumLine to lNumLine + lVL - 1, for example
        ' 50 to 549 for 500 rows.
        lNumLine = 50  'the 50 first lines reserved for other types of data

        ' The row count depends on device type: 750 for VXI or VXN, 1000 for VXJ or VXO, and 500
        ' for any other value. It sets the number of rows read, the progress-bar maximum and the
        ' number of records rewritten.
        If fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN" Then
            lVL = 750
        Else
            If fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXO" Then
                lVL = 1000
            Else
                lVL = 500
            End If
        End If


        ' Answering No returns before any file is chosen or any data changes.
        lT = MessageBox.Show(RM.GetString("ExcelImportAsk", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If lT = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If


        'access the file that contains the data
        Dim lstrFileName As String

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            lstrFileName = OpenFileDialog1.FileName
        Else
            Exit Sub
        End If

        ' From here on, every exit path resets the cursor to Default.
        Me.Cursor = Cursors.WaitCursor


        ' The format is chosen only from the last three characters of the path, so "list.CSV"
        ' takes the CSV branch and every other name goes to Excel. For "a.csv" (length 5), Mid
        ' starts at 3 and returns "csv".
        If LCase(Mid(lstrFileName, lstrFileName.Length - 2, 3)) = "csv" Then
            lVL_CSV = True
        End If

        If lVL_CSV Then
            lVXdatFiles.DataFileName = lstrFileName
            ' If the CSV cannot be opened, the user gets a message and the method returns without
            ' changing anything.
            lCSVOk = lVXdatFiles.OpenDatFile()
            If lCSVOk = False Then
                MsgBox(RM.GetString("UnableToOpenCSV", culture), MsgBoxStyle.Information, "Fenmenex")
                Me.Cursor = Cursors.Default
                Exit Sub
            End If


            ToolStripProgressBar1.Maximum = lVL
            ToolStripProgressBar1.Value = 0

            ' CSV rows are fetched through the default indexer at positions 1 to lVL, while the
            ' write loop uses 0-based list indices.
            For i = 1 To lVL

                lVL_updata = lVXdatFiles(i)
                ' A blank or whitespace-only line gives an empty entry in every list, so that slot
                ' is later rewritten as its four-character prefix followed by spaces.
                If lVL_updata.Trim = "" Then
                    lLFlashTel.Add("")
                    lLdivertAll.Add("")
                    lLdivert.Add("")
                    lLdivertFax.Add("")
                    lLPW.Add("")
                    lLRestriction.Add("")
                    lLCFW.Add("")
                    lLCFWTime.Add("")
                    lLactivateAA.Add("")

                Else
                    ' The text before the first comma is skipped; this loop only stores that
                    ' comma's position in l_Line. For example, the line "5,0123
                    ' 456,0789,,,1234,abc,12,1,1" gives tel 0123456, divert-all 0789, empty divert
                    ' and divert-fax, PW 1234, restriction abc, CFW 12, CFW time 1 and activate-AA
                    ' 1.
                    l_Line = 0
                    lVL_data = ""
                    For n = 1 To lVL_updata.Length
                        If (Mid(lVL_updata, n, 1) = ",") Then
                            lVL_data = ""
                            l_Line = n
                            GoTo 100

                        Else
                            lVL_data = lVL_data & Mid(lVL_updata, n, 1)
                        End If

                    Next n

100:
                    ' Each block below reads one field from just after l_Line up to the next
                    ' comma, removes spaces, truncates it to its record width and jumps past the
                    ' fallback Add. If no comma follows, the field gets "" and l_Line stays put,
                    ' so every later field also gets "" and the leftover text goes to activate-AA.
                    For n1 = l_Line + 1 To lVL_updata.Length
                        If (Mid(lVL_updata, n1, 1) = ",") Then
                            lVL_data = lVL_data.Replace(" ", "")
                            lVL_data = Trim(lVL_data)
                            ' 32 characters is the width of this field in the record, so longer
                            ' numbers are cut rather than rejected.
                            If lVL_data.Length > 32 Then
                                'problem of tel force
                                lLFlashTel.Add(Mid(lVL_data, 1, 32))
                            Else
                                lLFlashTel.Add(lVL_data)
                            End If

                            lVL_data = ""
                            l_Line = n1
                            GoTo 101
                        Else
                            lVL_data = lVL_data & Mid(lVL_updata, n1, 1)
                        End If
                    Next n1
                    lLFlashTel.Add("")
101:
                    lVL_data = ""
                    For n2 = l_Line + 1 To lVL_updata.Length
                        If (Mid(lVL_updata, n2, 1) = ",") Then
                            lVL_data = lVL_data.Replace(" ", "")
                            lVL_data = Trim(lVL_data)
                            If lVL_data.Length > 32 Then
                                'problem of tel div 
                                lLdivertAll.Add(Mid(lVL_data, 1, 32))
                            Else
                                lLdivertAll.Add(lVL_data)
                            End If
                            lVL_data = ""
                            l_Line = n2
                            GoTo 102
                        Else
                            lVL_data = lVL_data & Mid(lVL_updata, n2, 1)
                        End If
                    Next n2
                    lLdivertAll.Add("")
102:
                    lVL_data = ""
                    For n3 = l_Line + 1 To lVL_updata.Length
                        If (Mid(lVL_updata, n3, 1) = ",") Then
                            lVL_data = lVL_data.Replace(" ", "")
                            lVL_data = Trim(lVL_data)
                            If lVL_data.Length > 32 Then
                                'problem of tel div
                                lLdivert.Add(Mid(lVL_data, 1, 32))
                            Else
                                lLdivert.Add(lVL_data)
                            End If
                            lVL_data = ""
                            l_Line = n3
                            GoTo 103
                        Else
                            lVL_data = lVL_data & Mid(lVL_updata, n3, 1)
                        End If
                    Next n3
                    lLdivert.Add("")
103:
                    lVL_data = ""
                    For n4 = l_Line + 1 To lVL_updata.Length
                        If (Mid(lVL_updata, n4, 1) = ",") Then
                            lVL_data = lVL_data.Replace(" ", "")
                            lVL_data = Trim(lVL_data)
                            If lVL_data.Length > 32 Then
                                'problem of tel div
                                lLdivertFax.Add(Mid(lVL_data, 1, 32))
                            Else
                                lLdivertFax.Add(lVL_data)
                            End If
                            lVL_data = ""
                            l_Line = n4
                            GoTo 104
                        Else
                            lVL_data = lVL_data & Mid(lVL_updata, n4, 1)
                        End If
                    Next n4
                    lLdivertFax.Add("")
104:
                    lVL_data = ""
                    For n5 = l_Line + 1 To lVL_updata.Length
                        If (Mid(lVL_updata, n5, 1) = ",") Then
                            lVL_data = lVL_data.Replace(" ", "")
                            lVL_data = Trim(lVL_data)
                            ' PW keeps at most 6 characters, the width of its slot.
                            If lVL_data.Length > 6 Then
                                lLPW.Add(Mid(lVL_data, 1, 6))
                            Else
                                lLPW.Add(lVL_data)
                            End If
                            lVL_data = ""
                            l_Line = n5
                            GoTo 105
                        Else
                            lVL_data = lVL_data & Mid(lVL_updata, n5, 1)
                        End If
                    Next n5
                    lLPW.Add("")
105:
                    lVL_data = ""
                    For n6 = l_Line + 1 To lVL_updata.Length
                        If (Mid(lVL_updata, n6, 1) = ",") Then
                            ' Unlike the other fields, restriction is only trimmed and keeps its
                            ' inner spaces. Up to 16 characters are kept.
                            lVL_data = Trim(lVL_data)
                            If lVL_data.Length > 16 Then
                                lLRestriction.Add(Mid(lVL_data, 1, 16))
                            Else
                                lLRestriction.Add(lVL_data)
                            End If
                            lVL_data = ""
                            l_Line = n6
                            GoTo 106
                        Else
                            lVL_data = lVL_data & Mid(lVL_updata, n6, 1)
                        End If
                    Next n6
                    lLRestriction.Add("")
106:
                    lVL_data = ""
                    For n7 = l_Line + 1 To lVL_updata.Length
                        If (Mid(lVL_updata, n7, 1) = ",") Then
                            lVL_data = lVL_data.Replace(" ", "")
                            lVL_data = Trim(lVL_data)
                            If lVL_data.Length > 6 Then
                                lLCFW.Add(Mid(lVL_data, 1, 6))
                            Else
                                lLCFW.Add(lVL_data)
                            End If
                            lVL_data = ""
                            l_Line = n7
                            GoTo 107
                        Else
                            lVL_data = lVL_data & Mid(lVL_updata, n7, 1)
                        End If
                    Next n7
                    lLCFW.Add("")
107:
                    lVL_data = ""
                    For n8 = l_Line + 1 To lVL_updata.Length
                        If (Mid(lVL_updata, n8, 1) = ",") Then
                            lVL_data = lVL_data.Replace(" ", "")
                            lVL_data = Trim(lVL_data)
                            ' CFW time and activate-AA are single-character fields, so only the
                            ' first character is kept.
                            If lVL_data.Length > 1 Then
                                lLCFWTime.Add(Mid(lVL_data, 1, 1))
                            Else
                                lLCFWTime.Add(lVL_data)
                            End If
                            lVL_data = ""
                            l_Line = n8
                            GoTo 108
                        Else
                            lVL_data = lVL_data & Mid(lVL_updata, n8, 1)
                        End If
                    Next n8
                    lLCFWTime.Add("")
108:
                    lVL_data = ""

                    ' The text after the last comma consumed becomes activate-AA. When the line
                    ' ends in a comma, l_Line equals the length and the field stays empty.
                    If l_Line <> lVL_updata.Length Then
                        lVL_data = Mid(lVL_updata, l_Line + 1, lVL_updata.Length)
                    End If

                    If lVL_data.Length > 1 Then
                        lLactivateAA.Add(Mid(lVL_data, 1, 1))
                    Else
                        lLactivateAA.Add(lVL_data)
                    End If

                End If
                ' The progress bar advances one step per CSV row, blank or not.
                ToolStripProgressBar1.Value += 1
            Next i

        Else
            Try


                ' Excel is started from this COM class ID and cast to Excel.Application. The
                ' workbook is opened and only its first worksheet is read.
                Dim clsidVal As New Guid("00024500-0000-0000-C000-000000000046")
                lA = CType(Activator.CreateInstance(Type.GetTypeFromCLSID(clsidVal)), Excel.Application)
                lwb = lA.Workbooks.Open(lstrFileName)
                lAS = CType(lwb.Worksheets(1), Excel.Worksheet)
                ToolStripProgressBar1.Maximum = lVL
                ToolStripProgressBar1.Value = 0
                ' Rows 2 to lVL + 1 are read, so row 1 and column 1 are ignored. Columns 2 to 10
                ' feed tel, divert-all, divert, divert-fax, PW, restriction, CFW, CFW time and
                ' activate-AA, which is not the order of the record built later.
                For l = 2 To lVL + 1


                    'getting tel 
                    lVL_data = lAS.Cells(l, 2).value
                    ' An empty cell yields Nothing. Comparing with vbNullString is true for both
                    ' Nothing and "", so the value becomes "" and the later Replace and Length
                    ' calls never run on Nothing.
                    If lVL_data = vbNullString Then lVL_data = ""
                    lVL_data = Trim(lVL_data)
                    lVL_data = lVL_data.Replace(" ", "")
                    If lVL_data.Length > 32 Then
                        lLFlashTel.Add(Mid(lVL_data, 1, 32))
                    Else
                        lLFlashTel.Add(lVL_data)
                    End If

                    'getting divert all
                    lVL_data = lAS.Cells(l, 3).value
                    If lVL_data = vbNullString Then lVL_data = ""
                    lVL_data = Trim(lVL_data)
                    lVL_data = lVL_data.Replace(" ", "")
                    'problem of tel div 
                    If lVL_data.Length > 32 Then
                        lLdivertAll.Add(Mid(lVL_data, 1, 32))
                    Else
                        lLdivertAll.Add(lVL_data)
                    End If

                    'getting div
                    lVL_data = lAS.Cells(l, 4).value
                    If lVL_data = vbNullString Then lVL_data = ""
                    lVL_data = Trim(lVL_data)
                    lVL_data = lVL_data.Replace(" ", "")
                    If lVL_data.Length > 32 Then
                        lLdivert.Add(Mid(lVL_data, 1, 32))
                    Else
                        lLdivert.Add(lVL_data)
                    End If

                    'getting divfax 
                    lVL_data = lAS.Cells(l, 5).value
                    If lVL_data = vbNullString Then lVL_data = ""
                    lVL_data = Trim(lVL_data)
                    lVL_data = lVL_data.Replace(" ", "")
                    If lVL_data.Length > 32 Then
                        lLdivertFax.Add(Mid(lVL_data, 1, 32))
                    Else
                        lLdivertFax.Add(lVL_data)
                    End If

                    'getting PW
                    lVL_data = lAS.Cells(l, 6).value
                    If lVL_data = vbNullString Then lVL_data = ""
                    lVL_data = Trim(lVL_data)
                    lVL_data = lVL_data.Replace(" ", "")
                    If lVL_data.Length > 6 Then
                        lLPW.Add(Mid(lVL_data, 1, 6))
                    Else
                        lLPW.Add(lVL_data)
                    End If

                    'getting restriction
                    lVL_data = lAS.Cells(l, 7).value
                    If lVL_data = vbNullString Then lVL_data = ""
                    lVL_data = Trim(lVL_data)
                    ' Restriction is trimmed but keeps inner spaces, the same as in the CSV
                    ' reader.
                    If lVL_data.Length > 16 Then
                        lLRestriction.Add(Mid(lVL_data, 1, 16))
                    Else
                        lLRestriction.Add(lVL_data)
                    End If

                    'getting CFW
                    lVL_data = lAS.Cells(l, 8).value
                    If lVL_data = vbNullString Then lVL_data = ""
                    lVL_data = Trim(lVL_data)
                    lVL_data = lVL_data.Replace(" ", "")
                    If lVL_data.Length > 6 Then
                        lLCFW.Add(Mid(lVL_data, 1, 6))
                    Else
                        lLCFW.Add(lVL_data)
                    End If

                    'gettingCFWtime 
                    lVL_data = lAS.Cells(l, 9).value
                    If lVL_data = vbNullString Then lVL_data = ""
                    lVL_data = Trim(lVL_data)
                    lVL_data = lVL_data.Replace(" ", "")
                    If lVL_data.Length > 1 Then
                        lLCFWTime.Add(Mid(lVL_data, 1, 1))
                    Else
                        lLCFWTime.Add(lVL_data)
                    End If

                    'getting activatAA 
                    lVL_data = lAS.Cells(l, 10).value
                    If lVL_data = vbNullString Then lVL_data = ""
                    lVL_data = Trim(lVL_data)
                    lVL_data = lVL_data.Replace(" ", "")
                    If lVL_data.Length > 1 Then
                        lLactivateAA.Add(Mid(lVL_data, 1, 1))
                    Else
                        lLactivateAA.Add(lVL_data)
                    End If
                    ' There is one progress step per worksheet row.
                    ToolStripProgressBar1.Value += 1
                Next l

            Catch lEX As Exception
                ' A failing Close or Quit must not stop the message and cursor reset below.
                Try
                    If lwb IsNot Nothing Then lwb.Close(False)
                    If lA IsNot Nothing Then lA.Quit()
                    If lAS IsNot Nothing Then releaseObject(lAS)
                    If lwb IsNot Nothing Then releaseObject(lwb)
                    If lA IsNot Nothing Then releaseObject(lA)
                Catch ex2 As Exception
                End Try
                ' Any failure while opening or reading the workbook abandons the whole import. The
                ' lists are discarded and fVXDatFiles is not touched, because nothing is written
                ' before the second pass.
                MsgBox(RM.GetString("UnableToOpen", culture), MsgBoxStyle.Information, "Fenmenex")
                Me.Cursor = Cursors.Default
                Exit Sub
            End Try

        End If


        ' The second pass builds one fixed-width record per row: the existing 4-character prefix,
        ' tel 32, divert-all 32, PW 6, restriction 16, CFW 6, CFW time 1, activate-AA 1, divert 32
        ' and divert-fax 32, for 162 characters in all. Divert and divert-fax come last, although
        ' both readers take them third and fourth.
        For i = 0 To lVL - 1

            ' Only the first four characters of the current line are carried over, and the rest of
            ' the line is replaced.
            lVL_data = fVXDatFiles(i + (lNumLine))

            'setting tel 
            lVL_updata = Mid(lVL_data, 1, 4)

            lFN = lLFlashTel(i)
            lFN = lFN.Trim
            ' A flagged number is reported with its 1-based row (i + 1) in place of xxxx and the
            ' value in place of ????. It is then written as blanks, and the import continues.
            lError = numberDataEnteredException(lFN)
            If lError Then
                lText = RM.GetString("TeleNoError", culture)
                lText = lText.Replace("????", lFN)
                lText = lText.Replace("xxxx", (i + 1).ToString)
                MessageBox.Show(lText)
                lFN = ""
                lError = False
            End If
            ' The padding is 32 minus the length. The readers already cut numbers to 32
            ' characters, so Space never gets a negative count. For example, "0123456" (7
            ' characters) is followed by 25 spaces.
            l = lFN.Length
            l = 32 - l
            lVL_updata = lVL_updata & lFN & Space(l)

            'setting divertAll

            lFN = lLdivertAll(i)
            lFN = lFN.Trim
            lError = numberDataEnteredException(lFN)
            If lError Then
                lText = RM.GetString("DivertNoError", culture)
                lText = lText.Replace("????", lFN)
                lText = lText.Replace("xxxx", (i + 1).ToString)
                MessageBox.Show(lText)
                lFN = ""
                lError = False
            End If
            l = lFN.Length
            l = 32 - l
            lVL_updata = lVL_updata & lFN & Space(l)

            'setting PW

            lFN = lLPW(i)
            ' PW, restriction, CFW and the single-character fields skip numberDataEnteredException
            ' and are only padded to width.
            lFN = lFN.Trim
            l = lFN.Length
            l = 6 - l
            lVL_updata = lVL_updata & lFN & Space(l)

            'setting restriction

            lFN = lLRestriction(i)
            ' Restriction is not trimmed again here; it relies on the trim done by the reader.
            l = lFN.Length
            l = (16) - l
            lVL_updata = lVL_updata & lFN & Space(l)

            'setting CFW

            lFN = lLCFW(i)
            lFN = lFN.Trim
            l = lFN.Length
            l = (6) - l
            lVL_updata = lVL_updata & lFN & Space(l)

            'setting CFWtime

            lFN = lLCFWTime(i)
            l = lFN.Length
            l = (1) - l
            ' An empty CFW time becomes a single space.
            lVL_updata = lVL_updata & lFN & Space(l)

            'setting activatAA

            lFN = lLactivateAA(i)
            l = lFN.Length
            l = (1) - l
            ' An empty activate-AA value becomes a single space.
            lVL_updata = lVL_updata & lFN & Space(l)

            'completing tel div

            lFN = lLdivert(i)
            lFN = lFN.Trim
            lError = numberDataEnteredException(lFN)
            If lError Then
                lText = RM.GetString("DivertNoError", culture)
                lText = lText.Replace("????", lFN)
                lText = lText.Replace("xxxx", (i + 1).ToString)
                MessageBox.Show(lText)
                lFN = ""
                lError = False
            End If
            l = lFN.Length
            l = 32 - l
            lVL_updata = lVL_updata & lFN & Space(l)

            'completing tel divFax

            lFN = lLdivertFax(i)
            lFN = lFN.Trim
            lError = numberDataEnteredException(lFN)
            If lError Then
                lText = RM.GetString("DivertNoError", culture)
                lText = lText.Replace("????", lFN)
                lText = lText.Replace("xxxx", (i + 1).ToString)
                MessageBox.Show(lText)
                lFN = ""
                lError = False
            End If
            l = lFN.Length
            l = 32 - l
            lVL_updata = lVL_updata & lFN & Space(l)

            fVXDatFiles.UpdateListLine(lVL_updata, i + lNumLine)

            lVL_updata = ""

        Next i

        ' Only the Excel branch holds COM objects. The workbook is closed before Excel quits, and
        ' then each reference is released through releaseObject.
        If lVL_CSV = False Then
            lwb.Close()
            lA.Quit()

            releaseObject(lA)
            releaseObject(lwb)
            releaseObject(lAS)
        End If

        ' The progress bar is cleared only after all records are written.
        ToolStripProgressBar1.Value = 0

        Me.Cursor = Cursors.Default
        MsgBox(RM.GetString("ExcelImport", culture), MsgBoxStyle.Information, "Fenmenex")

    End Sub

End Class
