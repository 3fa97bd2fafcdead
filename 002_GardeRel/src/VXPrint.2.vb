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

            ' Any print exception is caught so the reset below still runs.
            Try
                aPrintDocument.Print()
            Catch Ex As System.Exception
            End Try

        End If


        ' Runs whether the dialog was confirmed or cancelled, leaving the preview on page 1, where
        ' paging down is not possible.
        APrintRangeFrom = 0
        APrintRangeTo = 0
        fPageNumber = 1
        BuPageDown.Enabled = False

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

End Class
