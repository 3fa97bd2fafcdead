Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents IDTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents callSetupVScrollBar As System.Windows.Forms.VScrollBar
    Friend WithEvents LBTELE0 As System.Windows.Forms.Label
    Friend WithEvents LBID0 As System.Windows.Forms.Label
End Class
