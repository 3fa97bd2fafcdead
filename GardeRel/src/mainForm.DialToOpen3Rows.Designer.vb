Partial Class mainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents openTeleNo3TextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNo3Label As System.Windows.Forms.Label
    Friend WithEvents openName3TextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents openID3TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents openName3TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNo3TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNo3TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents openName3TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents openID3TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents openID3TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents openName3TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNo3TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNo3TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents openName3TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents openID3TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents openID3TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents openName3TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNo3TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNo3TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents openName3TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents openID3TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents openID3TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents openName3TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNo3TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNo3TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents openName3TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents openID3TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents openID3TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents openName3TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNo3TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents dialToOpen2VScrollBar As System.Windows.Forms.VScrollBar
    Friend WithEvents dialToOpen3VScrollBar As System.Windows.Forms.VScrollBar
End Class
