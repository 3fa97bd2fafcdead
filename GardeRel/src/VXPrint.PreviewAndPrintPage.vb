Option Compare Text

Imports System
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports Newtonsoft
Imports Newtonsoft.Json


Partial Public Class VXPrint
    Inherits System.Windows.Forms.Form


    Private Sub TSCZoom_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSCZoom.TextChanged
        ' Text that matches none of these cases leaves the zoom unchanged.
        Select Case TSCZoom.Text
            Case "25%"
                PrintPreviewControl1.Zoom = 0.25
            Case "50%"
                PrintPreviewControl1.Zoom = 0.5
            Case "100%"
                PrintPreviewControl1.Zoom = 1
            Case "150%"
                PrintPreviewControl1.Zoom = 1.5
            Case "200%"
                PrintPreviewControl1.Zoom = 2
            Case "500%"
                PrintPreviewControl1.Zoom = 5
        End Select
    End Sub

    Private Sub TSBPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSBPrint.Click

        ' With Option Compare Text this match ignores case, so any spelling of "EVENTS" is kept
        ' and every other value is cleared.
        If Not PrintWhat = "EVENTS" Then

            PrintWhat = ""

        End If

        ' Holds the preview page before fPageNumber is moved to the first page to print.
        fPageNumberTemp = fPageNumber

        APrintDialog.PrinterSettings.FromPage = 1
        APrintDialog.PrinterSettings.ToPage = TotalPrintPages

        If APrintDialog.ShowDialog() = DialogResult.OK Then

            If APrintDialog.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.SomePages Then

                ' A From page outside 1..TotalPrintPages falls back to 1, and a To page out of
                ' range falls back to the last page. With 5 pages, 2 to 9 prints 2 to 5.
                If APrintDialog.PrinterSettings.FromPage > 0 And APrintDialog.PrinterSettings.FromPage <= TotalPrintPages Then
                    APrintRangeFrom = APrintDialog.PrinterSettings.FromPage
                Else
                    APrintRangeFrom = 1
                End If
                If APrintDialog.PrinterSettings.ToPage > 0 And APrintDialog.PrinterSettings.ToPage <= TotalPrintPages Then
                    APrintRangeTo = APrintDialog.PrinterSettings.ToPage
                Else
                    APrintRangeTo = TotalPrintPages
                End If

                fPageNumber = APrintRangeFrom

            Else
                APrintRangeFrom = 0
                APrintRangeTo = 0
                fPageNumber = 1
            End If

            aPrintDocument.PrinterSettings.PrinterName = APrintDialog.PrinterSettings.PrinterName
            aPrintDocument.PrinterSettings.Copies = APrintDialog.PrinterSettings.Copies
            aPrintDocument.PrinterSettings.Collate = APrintDialog.PrinterSettings.Collate
            ' Mono's preview control leaves its preview controller on the document; the printer
            ' takes the standard controller (Mono's stand-in for it).
            aPrintDocument.PrintController = New MonoPrintController()

            ' Any print exception is caught so the reset below still runs.
            Try
                aPrintDocument.Print()
            Catch Ex As System.Exception
                MessageBox.Show(Ex.Message)
            End Try

        End If


        ' Runs whether the dialog was confirmed or cancelled, returning to the preview page shown
        ' before printing.
        APrintRangeFrom = 0
        APrintRangeTo = 0
        fPageNumber = fPageNumberTemp
        BuPageDown.Enabled = (fPageNumber > 1)
        ' PrintPage left the label on "1 of" and page up on; both follow the restored page.
        BuPageUp.Enabled = (fPageNumber < TotalPrintPages)
        LaPageNo.Text = PageLabel()

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        Me.Close()

    End Sub


    Private Sub BuPageUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuPageUp.Click
        fPageNumber = fPageNumber + 1
        If fPageNumber >= TotalPrintPages Then BuPageUp.Enabled = False
        LaPageNo.Text = fPageNumber.ToString + " " + _
        mainForm.RM.GetString("Laof", mainForm.culture) + " " + TotalPrintPages.ToString
        ' StartPage counts from zero, so page 3 shows at StartPage 2.
        PrintPreviewControl1.StartPage = fPageNumber - 1
        BuPageDown.Enabled = True

    End Sub

    Private Sub BuPageDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuPageDown.Click
        fPageNumber = fPageNumber - 1
        If fPageNumber = 1 Then BuPageDown.Enabled = False

        PrintPreviewControl1.StartPage = fPageNumber - 1
        BuPageUp.Enabled = True

        LaPageNo.Text = fPageNumber.ToString + " " + _
        mainForm.RM.GetString("Laof", mainForm.culture) + " " + TotalPrintPages.ToString

    End Sub

    Dim PrintLines As List(Of String)
    Dim PrintFont As New Font(FontFamily.GenericMonospace, 9)

    ''' <summary>
    ''' Draws page fPageNumber: a title line with the page label, then the next slice of
    ''' PrintLines. The preview runs from page 1; TSBPrint_Click sets fPageNumber to the From page
    ''' and APrintRangeTo to the To page (0 for all pages). After the last page fPageNumber is 1
    ''' again and the page label and paging buttons show the page count.
    ''' </summary>
    Private Sub aPrintDocument_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles aPrintDocument.PrintPage
        ' Page units are hundredths of an inch on the preview and on the printer alike, so the line
        ' height at 100 dpi puts the same lines on each page of both.
        Dim LineHeight As Single = PrintFont.GetHeight(100)
        ' The title line and a blank line take two lines of every page.
        Dim PageLines As Integer = Math.Max(1, CInt(Int(e.MarginBounds.Height / LineHeight)) - 2)
        Dim Y As Single = e.MarginBounds.Top
        Dim LastPage As Integer

        If PrintLines Is Nothing Then MakePrintLines()
        TotalPrintPages = Math.Max(1, CInt(Math.Ceiling(PrintLines.Count / PageLines)))

        e.Graphics.DrawString(aPrintDocument.DocumentName & "   " & DeviceType & "   " & PageLabel(), PrintFont, Brushes.Black, e.MarginBounds.Left, Y)
        Y += LineHeight
        For i As Integer = (fPageNumber - 1) * PageLines To Math.Min(fPageNumber * PageLines, PrintLines.Count) - 1
            Y += LineHeight
            e.Graphics.DrawString(PrintLines(i), PrintFont, Brushes.Black, e.MarginBounds.Left, Y)
        Next

        LastPage = TotalPrintPages
        If APrintRangeTo > 0 Then LastPage = APrintRangeTo
        fPageNumber = fPageNumber + 1
        e.HasMorePages = fPageNumber <= LastPage
        If Not e.HasMorePages Then
            fPageNumber = 1
            LaPageNo.Text = PageLabel()
            BuPageUp.Enabled = TotalPrintPages > 1
        End If
    End Sub

    Private Function PageLabel() As String
        Return fPageNumber.ToString + " " + mainForm.RM.GetString("Laof", mainForm.culture) + " " + TotalPrintPages.ToString
    End Function

    ''' <summary>
    ''' One text line per printed line. Events: date, time, type and name of each row. Otherwise
    ''' the settings records 0 to 49 that are not blank, then the call records 50 to 549 that hold
    ''' a telephone, divert, apartment number or name, in the layout updatedatList writes (number
    ''' 1-4, telephone 5-36, divert 37-68, apartment 69-74, name 75-90).
    ''' </summary>
    Private Sub MakePrintLines()
        Dim RM As Resources.ResourceManager = mainForm.RM
        Dim Rec As String
        PrintLines = New List(Of String)
        If PrintWhat = "EVENTS" Then
            PrintLines.Add(Col(RM.GetString("TheDate", mainForm.culture), 10) & Col(RM.GetString("TheTime", mainForm.culture), 10) & _
                           Col(RM.GetString("TheEvent", mainForm.culture), 36) & RM.GetString("TheData", mainForm.culture))
            For Each EventRow As String() In SentEventsList
                PrintLines.Add(Col(EventRow(2), 10) & Col(EventRow(3), 10) & Col(EventRow(0), 36) & EventRow(1))
            Next
        Else
            PrintLines.Add(RM.GetString("Settings", mainForm.culture))
            For i As Integer = 0 To 49
                If Trim(fVXDatFiles(i)) <> "" Then PrintLines.Add(Col(i.ToString, 5) & Trim(fVXDatFiles(i)))
            Next
            PrintLines.Add("")
            PrintLines.Add(RM.GetString("CallSetup", mainForm.culture))
            PrintLines.Add(Col("", 5) & Col(RM.GetString("AptNo", mainForm.culture), 8) & Col(RM.GetString("Name", mainForm.culture), 18) & _
                           Col(RM.GetString("TeleNo", mainForm.culture), 22) & RM.GetString("DivTeleNo", mainForm.culture))
            For i As Integer = 50 To Math.Min(549, fVXDatFiles.GetListCount - 1)
                Rec = fVXDatFiles(i)
                If Trim(Mid(Rec, 5, 86)) <> "" Then
                    PrintLines.Add(Col(Trim(Mid(Rec, 1, 4)), 5) & Col(Trim(Mid(Rec, 69, 6)), 8) & Col(Trim(Mid(Rec, 75, 16)), 18) & _
                                   Col(Trim(Mid(Rec, 5, 32)), 22) & Trim(Mid(Rec, 37, 32)))
                End If
            Next
        End If
    End Sub

    Private Function Col(ByVal Text As String, ByVal Width As Integer) As String
        Return (Text & "").PadRight(Width)
    End Function

End Class
