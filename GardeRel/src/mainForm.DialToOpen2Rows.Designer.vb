Partial Class mainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents openTeleNo2TextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNo2Label As System.Windows.Forms.Label
    Friend WithEvents openName2TextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents openID2TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents openName2TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNo2TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNo2TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents openName2TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents openID2TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents openID2TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents openName2TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNo2TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNo2TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents openName2TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents openID2TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents openID2TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents openName2TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNo2TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNo2TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents openName2TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents openID2TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents openID2TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents openName2TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNo2TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNo2TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents openName2TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents openID2TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents openID2TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents openName2TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNo2TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents LaNameNote3 As System.Windows.Forms.Label
    Friend WithEvents openID3Label As System.Windows.Forms.Label
    Friend WithEvents openID3TextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents openName3Label As System.Windows.Forms.Label
End Class
