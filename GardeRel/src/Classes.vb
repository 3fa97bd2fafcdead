' Keeps a text file's lines in memory as a list that callers read, slice, append to and replace by
' zero-based index. OpenDatFile fills the list from the path in DataFileName, and CreateFile
' writes the list back to that path, so DataFileName must be set before either call.
' FlagSaveRequired is only stored here and is set by callers. UserCred just holds an email and
' password pair.
Option Compare Text
Imports Newtonsoft.Json
Class UserCred
    Public Email As String
    Public Password As String
End Class

Public Class VXdatFiles
    ''' <summary>
    ''' One entry per file line, stored without its line terminator.
    ''' </summary>
    Private fDatFile As New List(Of String)
    Private fFileName As String = ""
    Private fSaveRequired As Boolean = False


    Public Property DataFileName() As String
        Get
            Return fFileName
        End Get
        Set(ByVal value As String)
            fFileName = value
        End Set
    End Property

    Public Property FlagSaveRequired() As Boolean
        Get
            Return fSaveRequired
        End Get
        Set(ByVal value As Boolean)
            fSaveRequired = value
        End Set
    End Property

    ''' <summary>
    ''' Any index the list lacks, including negative ones or Count itself (which passes the check,
    ''' throws and is caught), returns two spaces instead of raising an error.
    ''' </summary>
    Default ReadOnly Property GetListLine(ByVal LineToGet As Integer) As String
        Get
            Try
                If LineToGet <= fDatFile.Count Then
                    Return fDatFile.Item(LineToGet)
                Else
                    Return "  "
                End If
            Catch ex As Exception
                Return "  "
            End Try
        End Get

    End Property

    ReadOnly Property GetListCount() As Integer
        Get
            Return fDatFile.Count
        End Get

    End Property

    ''' <summary>
    ''' Padding means a slice past the line's end never throws: for line "ABC", FromPosition 2 and
    ''' LineLength 4, it pads to "ABC   " and returns "C   ". A bad line index or a negative
    ''' argument returns LineLength spaces.
    ''' </summary>
    Public Function GetSubString(ByVal FromLine As Integer, ByVal FromPosition As Integer, ByVal LineLength As Integer) As String
        Try
            Return fDatFile.Item(FromLine).PadRight(FromPosition + LineLength).Substring(FromPosition, LineLength)
        Catch ex As Exception
            Return Space(LineLength)
        End Try

    End Function

    ''' <summary>
    ''' FromPosition equal to the length gives an empty string, but unlike the other readers an
    ''' invalid line index is not caught and throws.
    ''' </summary>
    Public Function GetSubStringToEnd(ByVal FromLine As Integer, ByVal FromPosition As Integer) As String
        Dim strtmp As String = ""
        If FromPosition <= fDatFile.Item(FromLine).Length Then strtmp = fDatFile.Item(FromLine).Substring(FromPosition)

        Return strtmp

    End Function

    Public Sub clearListForDatFile()

        fDatFile.Clear()

    End Sub

    Public Sub AddToListFordatFile(ByVal lineToAdd As String)

        fDatFile.Add(lineToAdd)

    End Sub
    ''' <summary>
    ''' Indexes outside the list are ignored silently, so this cannot append lines.
    ''' </summary>
    Public Sub UpdateListLine(ByVal updatedLine As String, ByVal lineToUpdate As Integer)
        Try
            If lineToUpdate <= fDatFile.Count Then
                fDatFile.Item(lineToUpdate) = updatedLine
            End If
        Catch ex As Exception
            'Do nothing on error
        End Try
    End Sub

    ''' <summary>
    ''' Creates or truncates the file and returns False on any exception; the writer is closed
    ''' before the stream so its buffered text is flushed first.
    ''' </summary>
    Public Function CreateFile() As Boolean
        Dim Outfile As IO.StreamWriter = Nothing
        Dim fs As IO.FileStream = Nothing
        Dim boolRetval As Boolean = True
        Dim intMaxCount As Integer = fDatFile.Count
        Try
            fs = New IO.FileStream(fFileName, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.ReadWrite)
            Outfile = New IO.StreamWriter(fs)

            For i As Integer = 0 To intMaxCount - 1
                Outfile.WriteLine(fDatFile(i))
            Next i
        Catch ex As Exception
            boolRetval = False
        Finally
            If Not Outfile Is Nothing Then
                Outfile.Close()
            End If
            If Not fs Is Nothing Then
                fs.Close()
            End If
        End Try

        Return boolRetval

    End Function

    Public Function OpenDatFile() As Boolean
        Dim readFile As IO.StreamReader = Nothing
        Dim fs As IO.FileStream = Nothing
        Dim boolRetval As Boolean = True

        Try
            fs = New IO.FileStream(fFileName, IO.FileMode.Open, IO.FileAccess.Read)
            readFile = New IO.StreamReader(fs)

            ' The list is cleared only after the file opens, so a missing file keeps the old
            ' lines, while a read failure partway leaves a partial list.
            fDatFile.Clear()

            ' now fill the list from the file

            Do While Not readFile.EndOfStream
                fDatFile.Add(readFile.ReadLine)
            Loop
        Catch ex As Exception
            boolRetval = False
        Finally
            If Not readFile Is Nothing Then
                readFile.Close()
            End If
            If Not fs Is Nothing Then
                fs.Close()
            End If
        End Try

        Return boolRetval

    End Function

End Class
