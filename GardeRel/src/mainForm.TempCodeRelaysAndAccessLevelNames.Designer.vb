Partial Class mainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents CBRLY1CDE2 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY1CDE1 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY1CDE0 As System.Windows.Forms.CheckBox
    Friend WithEvents LaTMPCDERLY3 As System.Windows.Forms.Label
    Friend WithEvents LaTMPCDERLY2 As System.Windows.Forms.Label
    Friend WithEvents LaTMPCDERLY1 As System.Windows.Forms.Label
    Friend WithEvents CBRLY3TMPCDE4 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY3TMPCDE3 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY3TMPCDE2 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY3TMPCDE1 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY3TMPCDE0 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY2TMPCDE4 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY2TMPCDE3 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY2TMPCDE2 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY2TMPCDE1 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY2TMPCDE0 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY1TMPCDE4 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY1TMPCDE3 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY1TMPCDE2 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY1TMPCDE1 As System.Windows.Forms.CheckBox
    Friend WithEvents CBRLY1TMPCDE0 As System.Windows.Forms.CheckBox
    Friend WithEvents LaCDERLY3 As System.Windows.Forms.Label
    Friend WithEvents LaCDERLY2 As System.Windows.Forms.Label
    Friend WithEvents LaCDERLY1 As System.Windows.Forms.Label
    Friend WithEvents BuUnchkAll As System.Windows.Forms.Button
    Friend WithEvents BuAccAll As System.Windows.Forms.Button
    Friend WithEvents GBACcessLevelNames As System.Windows.Forms.GroupBox
    Friend WithEvents TBACCLEV9 As System.Windows.Forms.TextBox
    Friend WithEvents TBACCLEV8 As System.Windows.Forms.TextBox
    Friend WithEvents TBACCLEV7 As System.Windows.Forms.TextBox
    Friend WithEvents TBACCLEV6 As System.Windows.Forms.TextBox
    Friend WithEvents TBACCLEV5 As System.Windows.Forms.TextBox
    Friend WithEvents TBACCLEV4 As System.Windows.Forms.TextBox
    Friend WithEvents TBACCLEV3 As System.Windows.Forms.TextBox
    Friend WithEvents TBACCLEV2 As System.Windows.Forms.TextBox
    Friend WithEvents TBACCLEV1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
