' Stand-in for Windows Script Host's "WScript.Shell" COM object (no COM here), of which the program
' calls Popup: a message that closes by itself after the given seconds. Returns 1 for OK and -1
' when the time ran out, as the original does.
<System.Runtime.InteropServices.ProgId("WScript.Shell")>
Public Class WScriptShell
    Public Function Popup(text As String, Optional secondsToWait As Integer = 0, Optional title As String = "", Optional type As Integer = 0) As Integer
        Dim owner = If(Application.OpenForms.Count > 0, Application.OpenForms(0), Nothing)
        If owner IsNot Nothing AndAlso owner.InvokeRequired Then
            Return CInt(owner.Invoke(New Func(Of Integer)(Function() Popup(text, secondsToWait, title, type))))
        End If
        Using box As New Form With {.Text = title, .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterScreen,
                                    .MinimizeBox = False, .MaximizeBox = False, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink}
            Dim message As New Label With {.Text = text, .AutoSize = True, .Location = New Point(20, 20)}
            Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(20, 60)}
            box.Controls.Add(message)
            box.Controls.Add(ok)
            box.AcceptButton = ok
            Dim timer As New Timer With {.Interval = Math.Max(1, secondsToWait) * 1000}
            AddHandler timer.Tick, Sub()
                                       timer.Stop()
                                       box.DialogResult = DialogResult.Cancel
                                   End Sub
            If secondsToWait > 0 Then timer.Start()
            Dim result = box.ShowDialog()
            timer.Dispose()
            Return If(result = DialogResult.OK, 1, -1)
        End Using
    End Function
End Class
