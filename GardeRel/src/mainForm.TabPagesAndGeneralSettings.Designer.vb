Partial Class mainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents mainVXMenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents VXSerialPort As MonoSerialPort
    Friend WithEvents TabPage1 As System.Windows.Forms.TabControl
    Friend WithEvents mainTabPage As System.Windows.Forms.TabPage
    Friend WithEvents settingsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents callSetupTabPage As System.Windows.Forms.TabPage
    Friend WithEvents dialToOpenTabPage As System.Windows.Forms.TabPage
    Friend WithEvents callTimeNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents callTimeLabel As System.Windows.Forms.Label
    Friend WithEvents auxTimeNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents auxTimeLabel As System.Windows.Forms.Label
    Friend WithEvents relayTimeNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents relayTimeLabel As System.Windows.Forms.Label
    Friend WithEvents divertTimeLabel As System.Windows.Forms.Label
    Friend WithEvents auxModeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents auxModeLabel As System.Windows.Forms.Label
    Friend WithEvents autoDialNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents autoDialLabel As System.Windows.Forms.Label
    Friend WithEvents divertTimeNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents timesGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents modesGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents generalSettingsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents masterCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents masterCodeLabel As System.Windows.Forms.Label
    Friend WithEvents masterNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents masterNumberLabel As System.Windows.Forms.Label
    Friend WithEvents balanceCheckTextBox As System.Windows.Forms.TextBox
    Friend WithEvents balanceCheckLabel As System.Windows.Forms.Label
    Friend WithEvents aux2MessageTextBox As System.Windows.Forms.TextBox
    Friend WithEvents aux2MessageLabel As System.Windows.Forms.Label
    Friend WithEvents IDTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox3 As System.Windows.Forms.TextBox
End Class
