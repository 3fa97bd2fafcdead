' Stand-in for the members of System.IO.Ports.SerialPort that Mono lacks: Mono throws on
' DiscardNull and ReceivedBytesThreshold and never raises DataReceived. This port keeps the
' DiscardNull and ReceivedBytesThreshold settings and raises DataReceived from a watching thread
' when new bytes wait (at least ReceivedBytesThreshold of them), as the framework does.
Imports System.IO.Ports
Imports System.Threading

Public Class MonoSerialPort
    Inherits SerialPort

    Public Shadows Event DataReceived As SerialDataReceivedEventHandler
    Public Shadows Property DiscardNull As Boolean
    Public Shadows Property ReceivedBytesThreshold As Integer = 1

    Public Sub New(container As System.ComponentModel.IContainer)
        MyBase.New(container)
        Dim watcher As New Thread(AddressOf Watch) With {.IsBackground = True}
        watcher.Start()
    End Sub

    Private Sub Watch()
        Dim seen As Integer = 0
        Do
            Try
                Dim waiting = If(IsOpen, BytesToRead, 0)
                If waiting > seen AndAlso waiting >= ReceivedBytesThreshold Then
                    RaiseEvent DataReceived(Me, Nothing)
                    waiting = If(IsOpen, BytesToRead, 0)
                End If
                seen = waiting
            Catch ex As Exception
                seen = 0
            End Try
            Thread.Sleep(5)
        Loop
    End Sub
End Class
