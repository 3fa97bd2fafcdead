Partial Class mainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents accessCodeTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox8 As System.Windows.Forms.TextBox
End Class
