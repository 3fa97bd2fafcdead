Partial Class mainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents LBCODE0 As System.Windows.Forms.Label
    Friend WithEvents LBNAME0 As System.Windows.Forms.Label
    Friend WithEvents LBAPT0 As System.Windows.Forms.Label
    Friend WithEvents LBDIV1No0 As System.Windows.Forms.Label
    Friend WithEvents openNameLabel As System.Windows.Forms.Label
    Friend WithEvents openTeleNoLabel As System.Windows.Forms.Label
    Friend WithEvents openIDLabel As System.Windows.Forms.Label
    Friend WithEvents openNameTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox0 As System.Windows.Forms.TextBox
End Class
