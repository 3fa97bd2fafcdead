''' <summary>
''' Collects a four-digit code, one digit per text box, and hands it back through returnResult. Each
''' box's KeyPress handler drops any key but a digit or backspace. Each of the first three boxes
''' moves focus to the next box once it holds one character. The fourth box's TextChanged handler
''' builds the code only when every box holds one digit, and then closes the form. Cancel closes the
''' form with "X" instead.
''' </summary>
Public Class MasterCode
    ''' <summary>
    ''' Holds four digit characters after a complete entry or "X" after Cancel; it stays Nothing if
    ''' the form closes any other way.
    ''' </summary>
    Public returnResult As String
    Sub New()
        InitializeComponent()
        ' This must run before the label lookup below, which reads from this manager; IgnoreCase
        ' makes the resource key match regardless of case.
        mainForm.RM = New Resources.ResourceManager("GardeRel.LangRes", mainForm.GetType().Assembly) With {.IgnoreCase = True}
        La4DigitMasterCode.Text = mainForm.RM.GetString("EnterMaster", mainForm.culture)
    End Sub
    Private Sub TBMastercode1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TBMastercode1.KeyPress
        ' Code 8 is backspace and always passes; any other key outside 48–57 ('0'–'9') is
        ' discarded, so 'a' (97) is dropped.
        If Not Asc(e.KeyChar) = 8 Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub TBMastercode1_TextChanged(sender As Object, e As EventArgs) Handles TBMastercode1.TextChanged
        ' Focus moves only at exactly one character, so backspacing to empty leaves focus here.
        If TBMastercode1.Text.Length = 1 Then TBMastercode2.Select()
    End Sub
    Private Sub TBMastercode2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TBMastercode2.KeyPress
        If Not Asc(e.KeyChar) = 8 Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub TBMastercode2_TextChanged(sender As Object, e As EventArgs) Handles TBMastercode2.TextChanged
        If TBMastercode2.Text.Length = 1 Then TBMastercode3.Select()
    End Sub
    Private Sub TBMastercode3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TBMastercode3.KeyPress
        If Not Asc(e.KeyChar) = 8 Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub TBMastercode3_TextChanged(sender As Object, e As EventArgs) Handles TBMastercode3.TextChanged
        If TBMastercode3.Text.Length = 1 Then TBMastercode4.Select()
    End Sub
    Private Sub TBMastercode4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TBMastercode4.KeyPress
        If Not Asc(e.KeyChar) = 8 Then
            'this logic is to handle backspace
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TBMastercode4_TextChanged(sender As Object, e As EventArgs) Handles TBMastercode4.TextChanged
        ' Like "[0-9]" matches exactly one digit, so an empty or multi-character box blocks
        ' completion.
        If TBMastercode1.Text Like "[0-9]" And TBMastercode2.Text Like "[0-9]" And TBMastercode3.Text Like "[0-9]" And TBMastercode4.Text Like "[0-9]" Then
            ' Each Long round-trip returns the same digit, and joining is by string, so
            ' "0","4","0","7" gives "0407" with its leading zero.
            returnResult = CStr(CType(TBMastercode1.Text, Long)) & CStr(CType(TBMastercode2.Text, Long)) & CStr(CType(TBMastercode3.Text, Long)) & CStr(CType(TBMastercode4.Text, Long))
            Me.Close()
        End If
    End Sub
    Private Sub BuCancel_Click(sender As Object, e As EventArgs) Handles BuCancel.Click
        returnResult = "X"
        Me.Close()
    End Sub

End Class
