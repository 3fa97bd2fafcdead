Partial Class mainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents CBRLY3CDE7 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY3CDE6 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY3CDE5 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY3CDE4 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY3CDE3 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY3CDE2 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY3CDE1 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY3CDE0 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY2CDE9 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY2CDE8 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY2CDE7 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY2CDE6 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY2CDE5 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY2CDE4 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY2CDE3 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY2CDE2 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY2CDE1 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY2CDE0 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY1CDE9 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY1CDE8 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY1CDE7 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY1CDE6 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY1CDE5 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY1CDE4 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY1CDE3 As System.Windows.Forms.CheckBox
End Class
