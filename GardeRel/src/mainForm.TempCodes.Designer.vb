Partial Class mainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TBCode6 As System.Windows.Forms.TextBox
    Friend WithEvents TBCode5 As System.Windows.Forms.TextBox
    Friend WithEvents TBCode4 As System.Windows.Forms.TextBox
    Friend WithEvents TBCode3 As System.Windows.Forms.TextBox
    Friend WithEvents TBCode2 As System.Windows.Forms.TextBox
    Friend WithEvents TBCode1 As System.Windows.Forms.TextBox
    Friend WithEvents TBCode0 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents BuFind1 As System.Windows.Forms.Button
    Friend WithEvents LaCode1 As System.Windows.Forms.Label
    Friend WithEvents TBCode10 As System.Windows.Forms.TextBox
    Friend WithEvents LaFind1 As System.Windows.Forms.Label
    Friend WithEvents LaCodeMem1 As System.Windows.Forms.Label
    Friend WithEvents TBTempCodeID4 As System.Windows.Forms.TextBox
    Friend WithEvents TBTempCodeID3 As System.Windows.Forms.TextBox
    Friend WithEvents TBTempCodeID2 As System.Windows.Forms.TextBox
    Friend WithEvents TBTempCodeID1 As System.Windows.Forms.TextBox
    Friend WithEvents TBTempCodeID0 As System.Windows.Forms.TextBox
    Friend WithEvents VScrollBarTempCode As System.Windows.Forms.VScrollBar
    Friend WithEvents LaHours As System.Windows.Forms.Label
    Friend WithEvents NUDTEMPCODEHr4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDTEMPCODEHr3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDTEMPCODEHr2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDTEMPCODEHr1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDTEMPCODEHr0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LaCode2 As System.Windows.Forms.Label
    Friend WithEvents TBTempCode4 As System.Windows.Forms.TextBox
    Friend WithEvents TBTempCode3 As System.Windows.Forms.TextBox
End Class
