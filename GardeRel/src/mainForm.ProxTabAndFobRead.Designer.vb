Partial Class mainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents BER4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents BER3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents BER2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents BER1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents UpdateFirewareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProxTabPage As System.Windows.Forms.TabPage
    Friend WithEvents TBProxCodeU9 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxCodeU8 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxCodeU7 As System.Windows.Forms.TextBox
    Friend WithEvents BUFobRead9 As System.Windows.Forms.Button
    Friend WithEvents BUFobRead8 As System.Windows.Forms.Button
    Friend WithEvents BUFobRead7 As System.Windows.Forms.Button
    Friend WithEvents La26Wiegand9 As System.Windows.Forms.Label
    Friend WithEvents La26Wiegand8 As System.Windows.Forms.Label
    Friend WithEvents La26Wiegand7 As System.Windows.Forms.Label
    Friend WithEvents TBProxCodeL9 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxCodeL8 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxCodeL7 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxID9 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxID8 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxID7 As System.Windows.Forms.TextBox
    Friend WithEvents LaPresentCard As System.Windows.Forms.Label
    Friend WithEvents VScrollBarProx As System.Windows.Forms.VScrollBar
    Friend WithEvents UploadProximityKeysToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadProximityKeysToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LBDIV3 As System.Windows.Forms.Label
    Friend WithEvents divert3NoTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents divert3NoTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents divert3NoTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents divert3NoTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents divert3NoTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents divert3NoTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents divert3NoTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents divert3NoTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents divert3NoTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents divert3NoTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents LBDIV2 As System.Windows.Forms.Label
    Friend WithEvents divert2NoTextBox9 As System.Windows.Forms.TextBox
End Class
