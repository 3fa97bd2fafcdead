' Stand-in for Office's Excel interop (Microsoft.Office.Interop.Excel), not to be had here. A
' workbook keeps its cells in memory; Worksheet.SaveAs writes them to the named file as plain
' text, one line per row from row 1 with the cells of a row separated by tabs, and
' Workbooks.Open reads such a file back into a workbook of one sheet.
Imports System.IO
Imports System.Reflection

Namespace Global.Microsoft.Office.Interop.Excel
    Public Class Application
        Public ReadOnly Property Workbooks As Workbooks
        Public Property ActiveWorkbook As Workbook

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        Public Sub Quit()
            ActiveWorkbook = Nothing
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly app As Application

        Public Sub New(owner As Application)
            app = owner
        End Sub

        Public Function Add(Optional template As Object = Nothing) As Workbook
            app.ActiveWorkbook = New Workbook(app)
            Return app.ActiveWorkbook
        End Function

        Public Function Open(fileName As String) As Workbook
            Dim lines = File.ReadAllLines(fileName)
            Dim book = Add()
            Dim sheet As Worksheet = book.Sheets(1)
            For r = 0 To lines.Length - 1
                Dim fields = lines(r).Split(ControlChars.Tab)
                For c = 0 To fields.Length - 1
                    If fields(c) <> "" Then sheet.Cells(r + 1, c + 1) = fields(c)
                Next
            Next
            Return book
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Sheets As Sheets
        Public ReadOnly Property Styles As New Styles
        Private ReadOnly app As Application

        Public Sub New(owner As Application)
            app = owner
            Sheets = New Sheets(Me)
            Sheets.Add()
        End Sub

        Public ReadOnly Property Application As Application
            Get
                Return app
            End Get
        End Property

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return Sheets
            End Get
        End Property

        Public Sub Close(ParamArray rest As Object())
            If app.ActiveWorkbook Is Me Then app.ActiveWorkbook = Nothing
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly book As Workbook
        Private ReadOnly list As New List(Of Worksheet)

        Public Sub New(owner As Workbook)
            book = owner
        End Sub

        Default Public ReadOnly Property Item(index As Object) As Object
            Get
                Return list(CInt(index) - 1)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property

        Public Function Add() As Object
            list.Insert(0, New Worksheet(book.Application))
            Return list(0)
        End Function
    End Class

    Public Class Worksheet
        Public ReadOnly Property Application As Application
        Public ReadOnly Property PageSetup As New PageSetup
        Public ReadOnly Property Cells As Range
        Public ReadOnly Property Columns As Range
        ' Cells and columns met so far, by (row, column); a column has row 0.
        Friend ReadOnly Kept As New Dictionary(Of (Integer, Integer), Range)

        Public Sub New(app As Application)
            Application = app
            Cells = New Range(Me, -1, 0)
            Columns = New Range(Me, 0, -1)
        End Sub

        Public Sub SaveAs(fileName As String)
            Dim filled = Kept.Where(Function(k) k.Key.Item1 > 0 AndAlso k.Value.Value IsNot Nothing).ToList()
            Dim rows = filled.Select(Function(k) k.Key.Item1).DefaultIfEmpty(0).Max()
            Dim cols = filled.Select(Function(k) k.Key.Item2).DefaultIfEmpty(0).Max()
            Dim grid = Enumerable.Range(0, rows).Select(Function(r) New String(cols - 1) {}).ToArray()
            For Each k In filled
                grid(k.Key.Item1 - 1)(k.Key.Item2 - 1) = CStr(k.Value.Value)
            Next
            File.WriteAllLines(fileName, grid.Select(Function(cells) String.Join(ControlChars.Tab, cells).TrimEnd(ControlChars.Tab)))
        End Sub
    End Class

    ' One range class serves the whole sheet's Cells (row -1), its Columns (column -1), a
    ' column (row 0) and a cell.
    Public Class Range
        Private ReadOnly sheet As Worksheet
        Private ReadOnly row, column As Integer

        Friend Sub New(owner As Worksheet, r As Integer, c As Integer)
            sheet = owner
            row = r
            column = c
        End Sub

        Default Public Property Item(rowIndex As Object, Optional columnIndex As Object = Nothing) As Object
            Get
                Dim key = If(row = 0, (0, ColumnNumber(rowIndex)), (CInt(rowIndex), ColumnNumber(columnIndex)))
                If Not sheet.Kept.ContainsKey(key) Then sheet.Kept(key) = New Range(sheet, key.Item1, key.Item2)
                Return sheet.Kept(key)
            End Get
            Set(value As Object)
                CType(Item(rowIndex, columnIndex), Range).Value = value
            End Set
        End Property

        ' A column is named by its letters ("A", "AB") or its number.
        Private Shared Function ColumnNumber(index As Object) As Integer
            If Not TypeOf index Is String Then Return CInt(index)
            Dim n = 0
            For Each ch In CStr(index).ToUpperInvariant()
                n = n * 26 + AscW(ch) - AscW("A"c) + 1
            Next
            Return n
        End Function

        ' An empty text leaves the cell empty, as Excel does.
        Private fValue As Object
        Public Property Value As Object
            Get
                Return fValue
            End Get
            Set(v As Object)
                fValue = If(TypeOf v Is String AndAlso CStr(v) = "", Nothing, v)
            End Set
        End Property

        Public Property ColumnWidth As Object
        Public Property NumberFormat As Object
        Public Property Style As Object
    End Class

    Public Class Styles
        Private ReadOnly named As New Dictionary(Of String, Style)

        Public Function Add(name As String, Optional basedOn As Object = Nothing) As Style
            named(name) = New Style
            Return named(name)
        End Function
    End Class

    Public Class Style
        Public ReadOnly Property Interior As New Interior
    End Class

    Public Class Interior
        Public Property Color As Object
    End Class

    Public Class PageSetup
        Public Property PrintTitleRows As String
    End Class
End Namespace

' Mono answers Type.GetTypeFromCLSID with a COM wrapper type whose creation ends the whole
' process (the runtime finds no ole32). Before the form first asks for Excel by its class id,
' that class id is entered in Mono's own class id table for the Application above, as an
' installed Excel answers it on Windows.
Partial Public Class mainForm
    Shared Sub New()
        Dim table = GetType(Type).Assembly.GetType("System.RuntimeType").GetField("clsid_types", BindingFlags.NonPublic Or BindingFlags.Static)
        If table Is Nothing Then Return
        If table.GetValue(Nothing) Is Nothing Then table.SetValue(Nothing, New Dictionary(Of Guid, Type))
        CType(table.GetValue(Nothing), Dictionary(Of Guid, Type))(New Guid("00024500-0000-0000-C000-000000000046")) = GetType(Microsoft.Office.Interop.Excel.Application)
    End Sub
End Class
