' Event handlers that drive an attached device through the serial port owned by mainForm. One
' handler closes that port and reopens it at 19200 baud on the name chosen in CBUpdateComsDiag.
' Relay buttons send a fixed frame without handshake, and only while the port is open. Audio
' buttons send a "t" frame with a command letter, discard pending input and ask SetSerialPort to
' reset reception. The SIM check and modem reset buttons leave diagnostic mode if it is on, clear
' fVXSerial's receive state and log what they sent in RTBDIAGNOSTIC.
Partial Public Class Testfrm
    Inherits System.Windows.Forms.Form

    Public Delegate Sub DoSetSerialPortLocal()
    Public Delegate Sub DoSetSerialPortReset()

    Private Sub Bu4903Comm_Click(sender As System.Object, e As System.EventArgs) Handles Bu4903Comm.Click

        ' Errors here are swallowed, so a port that is already closed or was never opened does not
        ' stop the reopen below.
        Try
            mainForm.VXSerialPort.DiscardInBuffer()
            mainForm.VXSerialPort.DiscardOutBuffer()
            mainForm.VXSerialPort.Close()
        Catch ex As Exception
        End Try

        Try
            ' These settings are applied only after the close. If Open fails, a localized message
            ' from mainForm.RM is shown and the port stays closed.
            mainForm.VXSerialPort.BaudRate = 19200
            mainForm.VXSerialPort.PortName = CBUpdateComsDiag.Text
            mainForm.VXSerialPort.Open()
        Catch ex As Exception
            MsgBox(mainForm.RM.GetString("Unabletoopenport", mainForm.culture))
        End Try
    End Sub

    Private Sub Bu4903RLY1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bu4903RLY1.Click
        ' Both relay buttons skip sending when the port is closed and differ only in the last
        ' byte, &H1 or &H2.
        If mainForm.VXSerialPort.IsOpen Then
            Send20BytesWithHeaderNoHandshake("x", &HAA, &H1)
        End If
    End Sub

    Private Sub Bu4903RLY2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bu4903RLY2.Click
        If mainForm.VXSerialPort.IsOpen Then
            Send20BytesWithHeaderNoHandshake("x", &HAA, &H2)
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        
        Send20BytesWithHeader("t", "a")
        ' An error while discarding input is shown, but SetSerialPort("ResetReceive") still runs.
        ' The four handlers below repeat this send, discard and reset order and differ only in the
        ' letter sent.
        Try
            mainForm.VXSerialPort.DiscardInBuffer()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        SetSerialPort("ResetReceive")

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Send20BytesWithHeader("t", "c")
        Try
            mainForm.VXSerialPort.DiscardInBuffer()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        SetSerialPort("ResetReceive")

    End Sub

    Private Sub BuRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuRec.Click
        Send20BytesWithHeader("t", "r")
        Try
            mainForm.VXSerialPort.DiscardInBuffer()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        SetSerialPort("ResetReceive")

    End Sub

    Private Sub BuStopRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuStopRec.Click
        Send20BytesWithHeader("t", "s")
        Try
            mainForm.VXSerialPort.DiscardInBuffer()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        SetSerialPort("ResetReceive")

    End Sub

    Private Sub BuPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuPlay.Click
        Send20BytesWithHeader("t", "p")
        Try
            mainForm.VXSerialPort.DiscardInBuffer()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        SetSerialPort("ResetReceive")

    End Sub

    Private Sub BuSIM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuSIM.Click
        ' Diagnostic mode is left first. Then old input, fVXSerial's received data and its
        ' SerialTimeout are reset before the "m" frame is sent.
        If DiagnosticMode = True Then
            ExitDiagnostics()
        End If

        Try
            mainForm.VXSerialPort.DiscardInBuffer()
            mainForm.fVXSerial.ClearSerialRec()
            mainForm.fVXSerial.SerialTimeout = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Send20BytesWithHeaderNoHandshake("m", &H20, &H20)
        RTBDIAGNOSTIC.AppendText("SIM Check sent" & ControlChars.NewLine)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Same preparation as the SIM check. Only the command letter "h" and the logged text
        ' differ.
        If DiagnosticMode = True Then
            ExitDiagnostics()
        End If

        Try
            mainForm.VXSerialPort.DiscardInBuffer()
            mainForm.fVXSerial.ClearSerialRec()
            mainForm.fVXSerial.SerialTimeout = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Send20BytesWithHeaderNoHandshake("h", &H20, &H20)
        RTBDIAGNOSTIC.AppendText("CRESET sent to modem module" & ControlChars.NewLine)
    End Sub

End Class
