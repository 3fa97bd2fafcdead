' Stand-in for Windows Script Host's shell object, made by CreateObject("WScript.Shell"): Popup
' shows the text in a message box with the given title, which closes by itself after the given
' seconds (0 = stays until answered). It returns 1 for OK and -1 when it closed by itself.
Imports System.Runtime.InteropServices

<ProgId("WScript.Shell")>
Public Class WshShell
    Public Function Popup(text As String, Optional secondsToWait As Integer = 0, Optional title As String = "") As Integer
        Using box As New Form With {.Text = title, .FormBorderStyle = FormBorderStyle.FixedDialog, .MinimizeBox = False, .MaximizeBox = False,
                                    .StartPosition = FormStartPosition.CenterScreen, .ShowInTaskbar = False, .TopMost = True,
                                    .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .Padding = New Padding(12)}
            Dim message As New Label With {.Text = text, .AutoSize = True, .Location = New Point(12, 12)}
            Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(12, message.PreferredHeight + 24)}
            box.Controls.AddRange({message, ok})
            box.AcceptButton = ok
            Dim timer As New Timer With {.Interval = Math.Max(secondsToWait, 1) * 1000}
            AddHandler timer.Tick, Sub() box.Close()
            timer.Enabled = secondsToWait > 0
            Dim answer = box.ShowDialog()
            timer.Dispose()
            Return If(answer = DialogResult.OK, 1, -1)
        End Using
    End Function
End Class
