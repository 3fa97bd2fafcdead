' Stand-in for HidLibrary (not served by the package registry): the USB card reader.
Namespace Global.HidLibrary
    Public Class HidDevices
        Public Shared Function Enumerate(vendorId As Integer, productId As Integer) As HidDevice()
            Return New HidDevice() {}
        End Function
    End Class

    Public Class HidDevice
        Public Function Write(data As Byte()) As Boolean
            Return False
        End Function

        Public Function Read(timeout As Integer) As HidDeviceData
            Return New HidDeviceData With {.Data = New Byte(64) {}}
        End Function
    End Class

    Public Class HidDeviceData
        Public Property Data As Byte()
    End Class
End Namespace
