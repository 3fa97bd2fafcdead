Partial Public Class mainForm
    ''' <summary>
    ''' Glyph columns of the small 8 x 6 logo font: one byte a column, bit 0 the top row, ended
    ''' by 170.
    ''' </summary>
    Private Sub Font_Arial8x6(ByVal c As Char, ByRef data As List(Of Byte))
        If data Is Nothing Then data = New List(Of Byte)
        data.Add(170)
    End Sub

    ''' <summary>
    ''' Glyph columns of the large 16 x 18 logo font: upper eight rows in data, lower eight in
    ''' data2, ended by 170.
    ''' </summary>
    Private Sub Font_Tahoma16x18(ByVal c As Char, ByRef data As List(Of Byte), ByRef data2 As List(Of Byte))
        If data Is Nothing Then data = New List(Of Byte)
        If data2 Is Nothing Then data2 = New List(Of Byte)
        data.Add(170)
        data2.Add(170)
    End Sub
End Class
