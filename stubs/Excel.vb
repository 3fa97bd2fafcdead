' Stand-in for Office's Excel interop (Microsoft.Office.Interop.Excel), not to be had here.
Namespace Global.Microsoft.Office.Interop.Excel
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks(Me)
        Public Property ActiveWorkbook As Workbook
        Public Property Visible As Boolean
        Public Property DisplayAlerts As Boolean
        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly app As Application
        Public Sub New(owner As Application)
            app = owner
        End Sub
        Public Function Add(Optional template As Object = Nothing) As Workbook
            Return Nothing
        End Function
        Public Function Open(fileName As String, ParamArray rest As Object()) As Workbook
            Return Nothing
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Sheets As Sheets
        Public ReadOnly Property Worksheets As Sheets
        Public ReadOnly Property Styles As Styles
        Public Sub Close(ParamArray rest As Object())
        End Sub
        Public Sub SaveAs(fileName As Object, ParamArray rest As Object())
        End Sub
    End Class

    Public Class Sheets
        Default Public ReadOnly Property Item(index As Object) As Object
            Get
                Return Nothing
            End Get
        End Property
        Public ReadOnly Property Count As Integer
        Public Function Add(ParamArray rest As Object()) As Object
            Return Nothing
        End Function
    End Class

    Public Class Worksheet
        Public ReadOnly Property Application As Application
        Public ReadOnly Property PageSetup As New PageSetup
        Public ReadOnly Property Cells As Range
        Public ReadOnly Property Columns As Range
        Public ReadOnly Property Rows As Range
        Public ReadOnly Property UsedRange As Range
        Public Sub SaveAs(fileName As Object, ParamArray rest As Object())
        End Sub
    End Class

    Public Class Range
        Default Public Property Item(row As Object, Optional column As Object = Nothing) As Object
            Get
                Return Nothing
            End Get
            Set(value As Object)
            End Set
        End Property
        Public Property Value As Object
        Public Property Value2 As Object
        Public Property Text As Object
        Public Property ColumnWidth As Object
        Public Property NumberFormat As Object
        Public Property Style As Object
        Public ReadOnly Property Count As Integer
        Public ReadOnly Property Rows As Range
        Public ReadOnly Property Columns As Range
    End Class

    Public Class Styles
        Public Function Add(name As String, Optional basedOn As Object = Nothing) As Style
            Return New Style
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
