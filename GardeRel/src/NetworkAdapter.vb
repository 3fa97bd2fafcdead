Imports System.Net
Imports System.Net.NetworkInformation
Imports System.Net.Sockets

#Region "Пользовательские объекты"

''' <summary>
''' Взаимодействие с сетевым адаптером.
''' </summary>
Public Class NetworkAdapter
    ''' <summary>
    ''' Every property reads this interface when called, so values follow the adapter's current
    ''' state.
    ''' </summary>
    Private g_ni As NetworkInterface    ''' Сетевые настройки адаптера.

    ''' <summary>
    ''' Конструктор класса.
    ''' </summary>
    ''' <param name="ni">Свойства адаптера.</param>
    Sub New(ByVal ni As NetworkInterface)
        Me.g_ni = ni
    End Sub

    ''' <summary>
    ''' Возвращает строковое представление объекта.
    ''' </summary>
    ''' <returns>Название сетевого адаптера.</returns>
    Public Overrides Function ToString() As String
        If String.IsNullOrEmpty(Me.IPv4Address) = False Then
            ' Если IPv4 в наличии, включаем адрес в состав имени
            Return "[" & Me.IPv4Address & "] " & g_ni.Name
        End If

        ' В противном случае, возвращаем только имя
        Return g_ni.Name
    End Function

    ''' <summary>
    ''' Название сетевого адаптера.
    ''' </summary>
    ReadOnly Property Name() As String
        Get
            Return g_ni.Description
        End Get
    End Property

    ''' <summary>
    ''' Аппаратный (MAC) адрес.
    ''' </summary>
    ReadOnly Property MAC() As String
        Get
            ' Gives hex digits with no separators, e.g. "001A2B3C4D5E", and an empty string
            ' when the adapter has no hardware address.
            Return Me.g_ni.GetPhysicalAddress.ToString
        End Get
    End Property

    ''' <summary>
    ''' IP-адрес (IPv4).
    ''' </summary>
    ReadOnly Property IPv4Address() As String
        Get
            Dim uaic As UnicastIPAddressInformation

            ' Only the first IPv4 unicast address, in the order the system lists them, is
            ' used. IPv6 entries are skipped.
            For Each uaic In g_ni.GetIPProperties.UnicastAddresses
                If uaic.Address.AddressFamily = AddressFamily.InterNetwork Then
                    Return uaic.Address.ToString
                End If
            Next

            ' В случае, если адрес не определён
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' IP-адрес (IPv4, Long).
    ''' </summary>
    ReadOnly Property IPv4AddressLong() As IPAddress
        Get
            Dim uaic As UnicastIPAddressInformation

            For Each uaic In g_ni.GetIPProperties.UnicastAddresses
                If uaic.Address.AddressFamily = AddressFamily.InterNetwork Then
                    Return uaic.Address

                End If
            Next

            ' В случае, если адрес не определён
            Return IPAddress.Parse("0.0.0.0")
        End Get
    End Property
End Class

#End Region
