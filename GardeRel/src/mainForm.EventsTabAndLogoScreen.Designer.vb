Partial Class mainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents divert2NoTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents divert2NoTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents divert2NoTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents divert2NoTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents divert2NoTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents divert2NoTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents divert2NoTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents divert2NoTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents divert2NoTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents xmlSaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents mnuDownloadEvents As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabEvents As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents EventView As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataView As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateView As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TimeView As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BuLoadEventXML As System.Windows.Forms.Button
    Friend WithEvents xmlOpenDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BuEventDownload As System.Windows.Forms.Button
    Friend WithEvents LaProxBytes As System.Windows.Forms.Label
    Friend WithEvents CBProxBytes As System.Windows.Forms.ComboBox
    Friend WithEvents CBEnableProx As System.Windows.Forms.CheckBox
    Friend WithEvents TBProxName9 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxName8 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxName7 As System.Windows.Forms.TextBox
    Friend WithEvents TabScreens As System.Windows.Forms.TabPage
    Friend WithEvents TBColumns As System.Windows.Forms.TextBox
    Friend WithEvents TBPages As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TBLogoBytes As System.Windows.Forms.TextBox
    Friend WithEvents CBLogoText As System.Windows.Forms.CheckBox
    Friend WithEvents CBEBox As System.Windows.Forms.CheckBox
    Friend WithEvents CBBox As System.Windows.Forms.CheckBox
    Friend WithEvents BuClear As System.Windows.Forms.Button
    Friend WithEvents BuLogoInvert As System.Windows.Forms.Button
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents BuImageDown As System.Windows.Forms.Button
    Friend WithEvents BuImageRight As System.Windows.Forms.Button
    Friend WithEvents BuImageLeft As System.Windows.Forms.Button
    Friend WithEvents BuImageUp As System.Windows.Forms.Button
    Friend WithEvents BuLogo1Import As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class
