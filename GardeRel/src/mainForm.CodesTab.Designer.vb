Partial Class mainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents NUDCODEAL2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDCODEAL1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDCODEAL0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LaCodeUserName As System.Windows.Forms.Label
    Friend WithEvents LaCode As System.Windows.Forms.Label
    Friend WithEvents TBCodeName9 As System.Windows.Forms.TextBox
    Friend WithEvents TBCodeName8 As System.Windows.Forms.TextBox
    Friend WithEvents TBCodeName7 As System.Windows.Forms.TextBox
    Friend WithEvents TBCodeName6 As System.Windows.Forms.TextBox
    Friend WithEvents TBCodeName5 As System.Windows.Forms.TextBox
    Friend WithEvents TBCodeName4 As System.Windows.Forms.TextBox
    Friend WithEvents TBCodeName3 As System.Windows.Forms.TextBox
    Friend WithEvents TBCodeName2 As System.Windows.Forms.TextBox
    Friend WithEvents TBCodeName1 As System.Windows.Forms.TextBox
    Friend WithEvents TBCodeName0 As System.Windows.Forms.TextBox
    Friend WithEvents VScrollBarCode As System.Windows.Forms.VScrollBar
    Friend WithEvents TBCodeID9 As System.Windows.Forms.TextBox
    Friend WithEvents TBCodeID8 As System.Windows.Forms.TextBox
    Friend WithEvents TBCodeID7 As System.Windows.Forms.TextBox
    Friend WithEvents TBCodeID6 As System.Windows.Forms.TextBox
    Friend WithEvents TBCodeID5 As System.Windows.Forms.TextBox
    Friend WithEvents TBCodeID4 As System.Windows.Forms.TextBox
    Friend WithEvents TBCodeID3 As System.Windows.Forms.TextBox
    Friend WithEvents TBCodeID2 As System.Windows.Forms.TextBox
    Friend WithEvents TBCodeID1 As System.Windows.Forms.TextBox
    Friend WithEvents LaCodeMem As System.Windows.Forms.Label
    Friend WithEvents TBCodeID0 As System.Windows.Forms.TextBox
    Friend WithEvents TBCode9 As System.Windows.Forms.TextBox
    Friend WithEvents TBCode8 As System.Windows.Forms.TextBox
    Friend WithEvents TBCode7 As System.Windows.Forms.TextBox
End Class
