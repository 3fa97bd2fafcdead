' Checks whether an entered number string contains any character other than the digits 0 to 9 or a
' plus sign.
Option Compare Text

Imports System.Net.Mail
Imports System.Net.Sockets
Imports Newtonsoft.Json
Imports VB = Microsoft.VisualBasic


Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    Private Function numberDataEnteredException(ByVal CurrentLine As String) As Boolean
        Dim NumberDataError As Boolean = False

        For j = 1 To CurrentLine.Length
            ' Codes 48 to 57 are '0' to '9' and 43 is '+', so "+331" passes, while "3 1" sets the
            ' error at the space (code 32).
            If (((AscW(Mid(CurrentLine, j, 1)) > 57) Or (AscW(Mid(CurrentLine, j, 1)) < 48)) And (AscW(Mid(CurrentLine, j, 1)) <> 43)) Then
                NumberDataError = True
            End If
        Next

        ' An empty string skips the loop, so it returns False.
        Return NumberDataError
    End Function
End Class
