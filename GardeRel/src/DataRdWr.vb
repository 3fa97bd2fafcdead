' Declares part of a partial class, and string comparisons here ignore case.
Option Compare Text
Imports System.IO.File
Imports Newtonsoft.Json

Partial Public Class DataRdWr
    ''' <summary>
    ''' Private string visible to every partial part of this class.
    ''' </summary>
    Private TempMessage As String
End Class
