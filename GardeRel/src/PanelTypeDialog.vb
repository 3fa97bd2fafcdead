''' <summary>
''' Asks which panel model is in use when no panel answers the search. returnResult is 1 to 10
''' for the model picked (the order mainForm.CommRefresh reads), 0 when the dialog is cancelled.
''' </summary>
Public Class PanelTypeDialog
    Inherits System.Windows.Forms.Form

    Public returnResult As Integer
    Friend WithEvents LBPanelTypes As New ListBox With {.Location = New Point(12, 32), .Size = New Size(260, 150)}
    Friend WithEvents BuOK As New Button With {.Text = "OK", .Location = New Point(116, 190), .DialogResult = DialogResult.OK}

    Sub New()
        Text = mainForm.RM.GetString("PanelType", mainForm.culture)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(284, 224)
        Controls.Add(New Label With {.Text = Text, .Location = New Point(12, 9), .AutoSize = True})
        For Each model In {"VXC GSMDigital", "VXF zGSMVR", "VXH GSMVX2200", "VXL GSMFunctional", "VXN GSMDigital", "VXO GSMDigital", "VXD GSMVX2200", "VXK GSM2870_2200", "VXM GSM2870_2300", "VXR Era"}
            LBPanelTypes.Items.Add(Split(model)(0) & "  " & mainForm.RM.GetString(Split(model)(1), mainForm.culture))
        Next
        LBPanelTypes.SelectedIndex = 0
        Controls.AddRange({LBPanelTypes, BuOK})
        AcceptButton = BuOK
    End Sub

    Private Sub BuOK_Click(sender As Object, e As EventArgs) Handles BuOK.Click, LBPanelTypes.DoubleClick
        returnResult = LBPanelTypes.SelectedIndex + 1
        Close()
    End Sub
End Class
