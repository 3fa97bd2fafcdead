' Stand-in for the page units that Mono's printing lacks: on a printer (CUPS) Mono's page graphics
' draws one unit as a point, where the framework draws it as a hundredth of an inch, as the print
' preview does. This controller prints as StandardPrintController does, with each page's graphics
' scaled from hundredths of an inch to points.
Imports System.Drawing.Printing

Public Class MonoPrintController
    Inherits StandardPrintController

    Public Overrides Function OnStartPage(document As PrintDocument, e As PrintPageEventArgs) As Graphics
        Dim page = MyBase.OnStartPage(document, e)
        page.ResetTransform()
        page.ScaleTransform(0.72F, 0.72F)
        Return page
    End Function
End Class
