Partial Class mainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents BuRemoveOldHolidays As System.Windows.Forms.Button
    Friend WithEvents LaHolidays As System.Windows.Forms.Label
    Friend WithEvents UpdateVoiceFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CB2200Isolation As System.Windows.Forms.CheckBox
    Friend WithEvents TeReg0 As System.Windows.Forms.TextBox
    Friend WithEvents LaANPR As System.Windows.Forms.Label
    Friend WithEvents CBANPR9 As System.Windows.Forms.CheckBox
    Friend WithEvents TeReg9 As System.Windows.Forms.TextBox
    Friend WithEvents CBANPR8 As System.Windows.Forms.CheckBox
    Friend WithEvents TeReg8 As System.Windows.Forms.TextBox
    Friend WithEvents CBANPR7 As System.Windows.Forms.CheckBox
    Friend WithEvents TeReg7 As System.Windows.Forms.TextBox
    Friend WithEvents CBANPR6 As System.Windows.Forms.CheckBox
    Friend WithEvents TeReg6 As System.Windows.Forms.TextBox
    Friend WithEvents CBANPR5 As System.Windows.Forms.CheckBox
    Friend WithEvents TeReg5 As System.Windows.Forms.TextBox
    Friend WithEvents CBANPR4 As System.Windows.Forms.CheckBox
    Friend WithEvents TeReg4 As System.Windows.Forms.TextBox
    Friend WithEvents CBANPR3 As System.Windows.Forms.CheckBox
    Friend WithEvents TeReg3 As System.Windows.Forms.TextBox
    Friend WithEvents CBANPR2 As System.Windows.Forms.CheckBox
    Friend WithEvents TeReg2 As System.Windows.Forms.TextBox
    Friend WithEvents CBANPR1 As System.Windows.Forms.CheckBox
    Friend WithEvents TeReg1 As System.Windows.Forms.TextBox
    Friend WithEvents CBANPR0 As System.Windows.Forms.CheckBox
    Friend WithEvents callSetupTabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents LBTele_R0 As System.Windows.Forms.Label
    Friend WithEvents LBDIV3No_R0 As System.Windows.Forms.Label
    Friend WithEvents divert3NoTextBox_R0 As System.Windows.Forms.TextBox
    Friend WithEvents TeleNoTextBox_R0 As System.Windows.Forms.TextBox
    Friend WithEvents LBDIV2No_R0 As System.Windows.Forms.Label
    Friend WithEvents LBDIV9No_R0 As System.Windows.Forms.Label
    Friend WithEvents divert9NoTextBox_R0 As System.Windows.Forms.TextBox
    Friend WithEvents LBDIV5No_R0 As System.Windows.Forms.Label
    Friend WithEvents divert5NoTextBox_R0 As System.Windows.Forms.TextBox
    Friend WithEvents LBDIV8No_R0 As System.Windows.Forms.Label
    Friend WithEvents divert8NoTextBox_R0 As System.Windows.Forms.TextBox
    Friend WithEvents divert2NoTextBox_R0 As System.Windows.Forms.TextBox
    Friend WithEvents BuUpdateApt_R0 As System.Windows.Forms.Button
    Friend WithEvents LBDIV6No_R0 As System.Windows.Forms.Label
    Friend WithEvents divert6NoTextBox_R0 As System.Windows.Forms.TextBox
    Friend WithEvents LBDIV4No_R0 As System.Windows.Forms.Label
    Friend WithEvents divert4NoTextBox_R0 As System.Windows.Forms.TextBox
    Friend WithEvents LBName_R0 As System.Windows.Forms.Label
    Friend WithEvents LBDIV7No_R0 As System.Windows.Forms.Label
    Friend WithEvents LBDIV1No_R0 As System.Windows.Forms.Label
    Friend WithEvents NameTextBox_R0 As System.Windows.Forms.TextBox

End Class
