' Shows a splash form whose status label scrolls the latest device-search messages read from
' mainForm.fVXSerial, and lets the user skip that search. A timer polls InfoStatus and appends
' each new value, keeping at most six lines. The checkbox sets mainForm.bypassSearch.
Option Compare Text
Partial Public NotInheritable Class VXSplashScreen1

    Dim LaStatusString As String
    Dim LaStatusString1 As String
    Dim LaStringQty As Integer
    Sub New()

        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        LaStatus.Text = mainForm.RM.GetString("CheckingDevices", mainForm.culture)
        CBBypassDeviceSearch.Text = mainForm.RM.GetString("BypassDeviceSearch", mainForm.culture)

    End Sub

    Private Sub SplashScreen1_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        LaStringQty = 0
        LaStatusString = ""
        'Set up the version information label.
        Me.Version.Text = System.String.Format(Me.Version.Text, My.Application.Info.Version.ToString)

        'Set up the copyright information label.
        Me.Copyright.Text = My.Application.Info.Copyright
    End Sub

    Sub TimerSplash_Tick(sender As System.Object, e As System.EventArgs) Handles TimerSplash.Tick

        ' Only a changed InfoStatus is appended; under Option Compare Text, a change in letter
        ' case alone counts as unchanged.
        If LaStatusString1 = mainForm.fVXSerial.InfoStatus Then
        Else
            ' checar cuantos renglones va permitir

            If LaStringQty = 0 Then
                LaStatus.Text = ""
            End If
            LaStringQty = LaStringQty + 1
            LaStatusString = Me.LaStatus.Text
            ' The text starts with a CRLF, so five messages fill five lines; from the sixth on,
            ' everything up to the first CRLF is dropped, keeping six lines.
            If LaStringQty >= 6 Then
                LaStatusString = LaStatusString.Substring(LaStatusString.IndexOf(vbCrLf) + vbCrLf.Length, LaStatusString.Length - LaStatusString.IndexOf(vbCrLf) - vbCrLf.Length)
            End If
            Me.LaStatus.Text = LaStatusString & vbCrLf & mainForm.fVXSerial.InfoStatus
            LaStatusString1 = mainForm.fVXSerial.InfoStatus

            Me.LaStatus.Refresh()
            Me.CBBypassDeviceSearch.Refresh()
            ' Repaints and pumps pending messages at once so each update shows immediately.
            My.Application.DoEvents()
        End If

    End Sub

    Private Sub CBBypassDeviceSearch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBBypassDeviceSearch.CheckedChanged
        If CBBypassDeviceSearch.Checked = True Then
            mainForm.bypassSearch = True
            ' Once checked, the box is disabled, so the bypass cannot be undone here.
            CBBypassDeviceSearch.Enabled = False
        Else
            mainForm.bypassSearch = False
        End If
        Me.CBBypassDeviceSearch.Refresh()
        My.Application.DoEvents()
    End Sub
End Class
