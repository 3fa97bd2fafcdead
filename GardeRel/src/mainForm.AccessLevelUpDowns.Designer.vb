Partial Class mainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents NUDDTO2AL0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents open3ALLabel As System.Windows.Forms.Label
    Friend WithEvents NUDDTO3AL9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTO3AL8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTO3AL7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTO3AL6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTO3AL5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTO3AL4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTO3AL3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTO3AL2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTO3AL1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDTO3AL0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents FobALLabel As System.Windows.Forms.Label
    Friend WithEvents NUDFOBAL9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDFOBAL8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDFOBAL7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDFOBAL6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDFOBAL5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDFOBAL4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDFOBAL3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDFOBAL2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDFOBAL1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDFOBAL0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CodeALLabel As System.Windows.Forms.Label
    Friend WithEvents NUDCODEAL9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDCODEAL8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDCODEAL7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDCODEAL6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDCODEAL5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDCODEAL4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDCODEAL3 As System.Windows.Forms.NumericUpDown
End Class
