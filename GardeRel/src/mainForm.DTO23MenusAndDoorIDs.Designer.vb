Partial Class mainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents UploadDialToOpen2MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UploadDialToOpen3MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadDialToOpens2MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadDialToOpens3MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NUDEID As System.Windows.Forms.NumericUpDown
    Friend WithEvents LaEID As System.Windows.Forms.Label
    Friend WithEvents NUDSID As System.Windows.Forms.NumericUpDown
    Friend WithEvents LaSID As System.Windows.Forms.Label
    Friend WithEvents ImportDTO2FromExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportDTO3FromExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportDTO2ToExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportDTO3ToExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NUDDelayCall As System.Windows.Forms.NumericUpDown
    Friend WithEvents LaDelayCall As System.Windows.Forms.Label
    Friend WithEvents BuRemoveDB As System.Windows.Forms.Button
    Friend WithEvents CBEndOnDivert As System.Windows.Forms.CheckBox
    Friend WithEvents NUDDoorID As System.Windows.Forms.NumericUpDown
    Friend WithEvents LaDoorID As System.Windows.Forms.Label
    Friend WithEvents timebandsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents CodesTabPage As System.Windows.Forms.TabPage
    Friend WithEvents openALLabel As System.Windows.Forms.Label
    Friend WithEvents NUDDTOAL9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTOAL8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTOAL7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTOAL6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTOAL5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTOAL4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTOAL3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTOAL2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTOAL1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTOAL0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents open2ALLabel As System.Windows.Forms.Label
    Friend WithEvents NUDDTO2AL9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTO2AL8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTO2AL7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTO2AL6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTO2AL5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTO2AL4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTO2AL3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTO2AL2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTO2AL1 As System.Windows.Forms.NumericUpDown
End Class
