Imports System.Runtime.InteropServices

Imports System.Resources
Imports System.Globalization
'Reference needs to be added to project references
Imports Microsoft.Office.Interop



Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every message shown during the import is looked up here by key, together with culture.
    ''' </summary>
    Public Property RM As ResourceManager

    Public Property culture As CultureInfo


#Region "Excel Import"

    Private Sub ImportExcel()
        Dim helper As String = ""
        Dim s1 As String = ""
        Dim sTmp As String = ""
        Dim i As Integer
        Dim l As Integer
        Dim sr As String
        Dim excelCSV As Boolean = False
        Dim vxDat As New VXdatFiles
        Dim dataStart As Integer
        Dim DivertOffset As Integer = 50
        Dim importFileName As String
        Dim flagError As Boolean
        Dim sTitle As String
        Dim arrAdCardTel As List(Of String)
        Dim arrAdRPTel As List(Of String)
        Dim arrAdCardID As List(Of String)

        Dim arrAdCardName As List(Of String)
        Dim arrAdPhoneNum As List(Of String)
        Dim arrLevel As List(Of String)
        Dim arrOperator As List(Of String)

        Dim oExcel As Excel.Application
        Dim oBooks As Excel.Workbook
        Dim oSheets As Excel.Worksheet
        Dim col As Integer
        Dim row As Integer


        ' Declining here leaves the lists, the cursor and fVXDatFiles untouched.
        Dim answer = MessageBox.Show(RM.GetString("ExcelImportAsk", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If answer = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        arrAdCardTel = New List(Of String)
        arrAdRPTel = New List(Of String)
        arrAdCardID = New List(Of String)
        arrAdCardName = New List(Of String)
        arrAdPhoneNum = New List(Of String)
        arrLevel = New List(Of String)
        arrOperator = New List(Of String)

        If OpenFileDialog1.ShowDialog <> DialogResult.OK Then
            Exit Sub
        End If
        importFileName = OpenFileDialog1.FileName

        Me.Cursor = Cursors.WaitCursor

        ' Only the last three characters are compared, ignoring case: "Book.CSV" takes the CSV
        ' path, while any other ending, such as ".xlsx", goes to Excel.
        If Not LCase(Mid(importFileName, importFileName.Length - 2, 3)) = "csv" Then
            'xlxs
        Else
            excelCSV = True
        End If

        If excelCSV Then

            vxDat.DataFileName = importFileName
            ' A False return is treated as failure to open, even though the result is stored in
            ' flagError.
            flagError = vxDat.OpenDatFile
            If Not flagError Then
                MsgBox(RM.GetString("UnableToOpenCSV", culture))
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ToolStripProgressBar1.Maximum = 1000
            ToolStripProgressBar1.Value = 0

            ' A field is added only when its closing comma is found. Lists left without an entry for
            ' a line are given a blank one, which keeps the seven lists in step, since they are read
            ' by the same index later.
            For i = 1 To 1000
                s1 = vxDat(i)
                dataStart = 0
                sTmp = ""
                ' Each field scan starts just after the previous comma and stops at the next one.
                ' If no comma is found, nothing is added and dataStart stays where it was, so the
                ' next scan covers the same text again.
                For col = 1 To s1.Length
                    If Mid(s1, col, 1) = "," Then
                        ' All spaces are removed before the value is cut to 32 characters, so "
                        ' Front Desk " is stored as "FrontDesk".
                        sTmp = sTmp.Replace(" ", "")
                        sTmp = Trim(sTmp)
                        If sTmp.Length > 32 Then
                            arrAdCardName.Add(Mid(sTmp, 1, 32))
                        Else
                            arrAdCardName.Add(sTmp)
                        End If

                        sTmp = ""

                        dataStart = col
                        Exit For
                    End If
                    sTmp = sTmp & Mid(s1, col, 1)
                Next
                'Get the Phone number
                sTmp = ""
                For col = dataStart + 1 To s1.Length
                    If Mid(s1, col, 1) = "," Then
                        sTmp = sTmp.Replace(" ", "")
                        sTmp = Trim(sTmp)
                        If sTmp.Length > 32 Then
                            arrAdPhoneNum.Add(Mid(sTmp, 1, 32))
                        Else
                            arrAdPhoneNum.Add(sTmp)
                        End If

                        sTmp = ""

                        dataStart = col
                        Exit For
                    End If
                    sTmp = sTmp & Mid(s1, col, 1)
                Next

                'Get the Card telephone number
                sTmp = ""
                For col = dataStart + 1 To s1.Length
                    If Mid(s1, col, 1) = "," Then
                        sTmp = sTmp.Replace(" ", "")
                        sTmp = Trim(sTmp)
                        If sTmp.Length > 6 Then
                            arrAdCardTel.Add(Mid(sTmp, 1, 6))
                        Else
                            arrAdCardTel.Add(sTmp)
                        End If
                        sTmp = ""

                        dataStart = col
                        Exit For
                    End If
                    sTmp = sTmp & Mid(s1, col, 1)
                Next

                'Get the Card ID
                sTmp = ""
                For col = dataStart + 1 To s1.Length
                    If Mid(s1, col, 1) = "," Then
                        ' Unlike the earlier fields, the card ID is neither trimmed nor stripped
                        ' of spaces, so any spaces count toward its 16 characters.
                        If sTmp.Length > 16 Then
                            arrAdCardID.Add(Mid(sTmp, 1, 16))
                        Else
                            arrAdCardID.Add(sTmp)
                        End If
                        sTmp = ""

                        dataStart = col
                        Exit For
                    End If
                    sTmp = sTmp & Mid(s1, col, 1)
                Next

                'Get Divert Tel
                sTmp = ""
                For col = dataStart + 1 To s1.Length
                    If Mid(s1, col, 1) = "," Then
                        ' Only the ends are trimmed here, so spaces inside the divert number stay
                        ' in it.
                        sTmp = Trim(sTmp)
                        If sTmp.Length > 6 Then
                            arrAdRPTel.Add(Mid(sTmp, 1, 6))
                        Else
                            arrAdRPTel.Add(sTmp)
                        End If
                        sTmp = ""

                        dataStart = col
                        Exit For
                    End If
                    sTmp = sTmp & Mid(s1, col, 1)
                Next
                sTmp = ""
                For col = dataStart + 1 To s1.Length
                    If Mid(s1, col, 1) = "," Then

                        ' Only the first character of the level field is kept.
                        If sTmp.Length > 1 Then
                            arrLevel.Add(Mid(sTmp, 1, 1))
                        Else
                            arrLevel.Add(sTmp)
                        End If
                        sTmp = ""

                        dataStart = col
                        Exit For
                    End If
                    sTmp = sTmp & Mid(s1, col, 1)
                Next

                sTmp = ""
                ' The operator takes everything after the sixth comma up to the end of the line,
                ' including any further commas. It adds exactly one entry per line, which is why
                ' arrOperator needs no PadList call.
                For col = dataStart + 1 To s1.Length
                    sTmp = sTmp & Mid(s1, col, 1)
                Next
                sTmp = sTmp.Replace(" ", "")

                If sTmp.Length > 1 Then
                    arrOperator.Add(Mid(sTmp, 1, 1))
                Else
                    arrOperator.Add(sTmp)
                End If

                ' After line i each list must hold i entries. A line with only three commas, for
                ' example, adds a name, a phone and a card tel, so the card ID, divert and level
                ' lists each get a blank entry to reach i.
                PadList(arrAdCardName, i)
                PadList(arrAdPhoneNum, i)
                PadList(arrAdCardTel, i)
                PadList(arrAdCardID, i)
                PadList(arrAdRPTel, i)
                PadList(arrLevel, i)

                ToolStripProgressBar1.Value += 1
            Next i
        Else
            ' Creating the COM object, opening the workbook and taking sheet 1 share one Try, so a
            ' failure in any of them reaches the same Catch.
            Dim magicType As Type = Type.GetTypeFromCLSID(New Guid("00024500-0000-0000-C000-000000000046"))
            Try
                oExcel = Activator.CreateInstance(magicType)
                oBooks = oExcel.workbooks.open(importFileName)
                oSheets = oBooks.Worksheets(1)
            Catch ex As Exception
                Try
                    ' Cleanup has its own Try so that a failure while quitting cannot keep the
                    ' message from showing or the cursor from being reset.
                    If oExcel IsNot Nothing Then oExcel.Quit()
                    releaseObject(oExcel)
                Catch ex2 As Exception
                End Try
                MsgBox(RM.GetString("UnableToOpen", culture))
                Me.Cursor = Cursors.Default
                Exit Sub
            End Try

            ToolStripProgressBar1.Maximum = 1000
            ToolStripProgressBar1.Value = 0

            ' Rows 2 to 1001 are read, skipping row 1. Every row adds exactly one entry to each
            ' list, so this path needs no padding.
            For row = 2 To 1001
                'Get Ad Card Name
                sTmp = oSheets.Cells(row, 1).value ' value of cell 
                ' An empty cell gives Nothing, which is turned into "" so the length checks and
                ' Replace below can run.
                If sTmp = Nothing Then sTmp = ""
                sTmp = Trim(sTmp)
                sTmp = sTmp.Replace(" ", "")
                If sTmp.Length > 32 Then
                    arrAdCardName.Add(Mid(sTmp, 1, 32))
                Else
                    arrAdCardName.Add(sTmp)
                End If

                'Get Phone name
                sTmp = oSheets.Cells(row, 2).value ' value of cell
                If sTmp = Nothing Then sTmp = ""
                sTmp = Trim(sTmp)
                sTmp = sTmp.Replace(" ", "")
                If sTmp.Length > 32 Then
                    arrAdPhoneNum.Add(Mid(sTmp, 1, 32))
                Else
                    arrAdPhoneNum.Add(sTmp)
                End If


                'Get Card telephone number
                sTmp = oSheets.Cells(row, 3).value ' value of cell 
                If sTmp = Nothing Then sTmp = ""
                sTmp = sTmp.Replace(" ", "")
                sTmp = Trim(sTmp)
                If sTmp.Length > 6 Then
                    arrAdCardTel.Add(Mid(sTmp, 1, 6))
                Else
                    arrAdCardTel.Add(sTmp)
                End If

                'Get Card ID
                sTmp = Trim(oSheets.Cells(row, 4).value) ' value of cell 
                If sTmp.Length > 16 Then
                    arrAdCardID.Add(Mid(sTmp, 1, 16))
                Else
                    arrAdCardID.Add(sTmp)
                End If

                'Get Divert Tel
                sTmp = oSheets.Cells(row, 5).value ' value of cell 
                If sTmp = Nothing Then sTmp = ""
                sTmp = sTmp.Replace(" ", "")
                sTmp = Trim(sTmp)
                If sTmp.Length > 6 Then
                    arrAdRPTel.Add(Mid(sTmp, 1, 6))
                Else
                    arrAdRPTel.Add(sTmp)
                End If

                'Get the ad card level
                sTmp = oSheets.Cells(row, 6).value ' value of cell
                If sTmp = Nothing Then sTmp = ""
                If sTmp.Length > 1 Then
                    arrLevel.Add(Mid(sTmp, 1, 1))
                Else
                    arrLevel.Add(sTmp)
                End If

                sTmp = oSheets.Cells(row, 7).value ' value of cell
                If sTmp = Nothing Then sTmp = ""
                If sTmp.Length > 1 Then
                    arrOperator.Add(Mid(sTmp, 1, 1))
                Else
                    arrOperator.Add(sTmp)
                End If

                ToolStripProgressBar1.Value += 1

            Next
        End If
        '-----------------------------------------------

        For i = 0 To 999
            ' The line about to be replaced supplies both the 4-character prefix and the tail kept
            ' after character 98.
            sr = fVXDatFiles(i + DivertOffset)

            helper = Mid(sr, 1, 4)

            s1 = arrAdCardName.Item(i)
            ' A True result rejects the value. The message fills "????" with the value and "xxxx"
            ' with the 1-based entry number, then the field is written blank.
            flagError = numberDataEnteredException(s1)
            If flagError = True Then
                sTitle = RM.GetString("TeleNoError", culture)
                sTitle = sTitle.Replace("????", s1)
                sTitle = sTitle.Replace("xxxx", (i + 1).ToString)

                MessageBox.Show(sTitle)
                s1 = ""
                flagError = False
            End If

            l = s1.Length
            ' The lists were already cut to their widths, so l is never negative here. For
            ' example, "Reception" has 9 characters and gets 23 spaces, making the field exactly
            ' 32 characters wide.
            l = 32 - l

            helper = helper & s1 & Space(l)


            s1 = arrAdPhoneNum.Item(i)
            flagError = numberDataEnteredException(s1)
            If flagError = True Then
                sTitle = RM.GetString("DivertNoError", culture)
                sTitle = sTitle.Replace("????", s1)
                sTitle = sTitle.Replace("xxxx", (i + 1).ToString)
                MessageBox.Show(sTitle)
                s1 = ""
                flagError = False
            End If
            l = s1.Length
            l = 32 - l
            helper = helper & s1 & Space(l)

            ' The card tel and card ID are not checked by numberDataEnteredException. They are
            ' only padded to 6 and 16 characters.
            s1 = arrAdCardTel.Item(i)
            l = s1.Length
            l = 6 - l
            helper = helper & s1 & Space(l)

            s1 = arrAdCardID.Item(i)

            l = s1.Length
            l = 16 - l
            helper = helper & s1 & Space(l)

            s1 = arrAdRPTel.Item(i)
            flagError = numberDataEnteredException(s1)
            If flagError = True Then
                sTitle = RM.GetString("DivertNoError", culture)
                sTitle = sTitle.Replace("????", s1)
                sTitle = sTitle.Replace("xxxx", (i + 1).ToString)

                MessageBox.Show(sTitle)
                s1 = ""
                flagError = False
            End If
            l = s1.Length
            l = 6 - l
            helper = helper & s1 & Space(l)

            s1 = arrLevel.Item(i)
            ' Level and operator each take one column: an empty value gives one space, and a
            ' one-character value gives none.
            helper = helper & s1 & Space(1 - s1.Length)

            s1 = arrOperator.Item(i)
            helper = helper & s1 & Space(1 - s1.Length)

            ' The fixed part is 4+32+32+6+16+6+1+1 = 98 characters. The old row's tail from
            ' character 99 on is appended after it.
            If sr.Length >= 99 Then
                ' The length passed is more than what remains, so Mid returns everything from
                ' character 99 to the end.
                helper = helper & Mid(sr, 99, sr.Length)
            End If

            ' The record is written back to the same index it was read from, i + 50.
            fVXDatFiles.UpdateListLine(helper, i + DivertOffset)

            helper = ""
        Next i
        ' The Excel objects are only assigned on the workbook path, so they are closed and
        ' released only when excelCSV is False, after the build loop has finished.
        If Not excelCSV Then
            oBooks.Close()

            oExcel.Quit()
            releaseObject(oExcel)
            releaseObject(oBooks)
            releaseObject(oSheets)
        End If
        ToolStripProgressBar1.Value = 0
        Me.Cursor = Cursors.Default
        MsgBox(RM.GetString("ExcelImport", culture))

    End Sub

#End Region

    ''' <summary>
    ''' Appends "" until lst holds count entries. It never removes entries, so a list that is
    ''' already long enough, or a count of 0, leaves it unchanged.
    ''' </summary>
    Private Sub PadList(ByVal lst As List(Of String), ByVal count As Integer)
        While lst.Count < count
            lst.Add("")
        End While
    End Sub

    Private Sub ImportExcelToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ImportExcelToolStripMenuItem.Click

        ' ImportExcel returns early if the user declines, cancels the file dialog or the file
        ' cannot be opened, and updateView still runs in each of those cases.
        updatedatList()
        ImportExcel()
        updateView()

    End Sub


End Class
