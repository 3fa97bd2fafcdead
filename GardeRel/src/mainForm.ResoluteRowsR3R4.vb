' Declares form-level control fields for two groups of widgets, those suffixed _R4 and those
' suffixed _R3, as members of the partial mainForm class. The groups mix labels, checkboxes, text
' boxes and, for _R4, a button. Every field is declared WithEvents, so any method whose Handles
' clause names one of them is wired to that control's events when the field is assigned. The
' fields start as Nothing, so each needs a control instance before any code reads its Text or
' Checked value.
Imports System.Threading.Thread
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Security.Permissions

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Labels and checkboxes share a digit suffix: LaTB0_R4 through LaTB5_R4 and CBTB0_R4 through
    ''' CBTB6_R4.
    ''' </summary>
    Friend WithEvents LaTB5_R4 As System.Windows.Forms.Label
    Friend WithEvents LaTB4_R4 As System.Windows.Forms.Label
    Friend WithEvents LaTB3_R4 As System.Windows.Forms.Label
    Friend WithEvents LaTB2_R4 As System.Windows.Forms.Label
    Friend WithEvents LaTB1_R4 As System.Windows.Forms.Label
    Friend WithEvents LaTB0_R4 As System.Windows.Forms.Label
    Friend WithEvents CBTB6_R4 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTB5_R4 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTB4_R4 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTB3_R4 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTB2_R4 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTB1_R4 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTB0_R4 As System.Windows.Forms.CheckBox
    Friend WithEvents LBID_R4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning a new TextBox to a WithEvents field detaches Handles-clause handlers from the old
    ''' instance and attaches them to the new one, so replaced controls keep their event wiring.
    ''' </summary>
    Friend WithEvents IDTextBox_R4 As System.Windows.Forms.TextBox
    Friend WithEvents LBTele_R4 As System.Windows.Forms.Label
    Friend WithEvents LBDIV9No_R4 As System.Windows.Forms.Label
    Friend WithEvents divert9NoTextBox_R4 As System.Windows.Forms.TextBox
    Friend WithEvents TeleNoTextBox_R4 As System.Windows.Forms.TextBox
    Friend WithEvents LBDIV2No_R4 As System.Windows.Forms.Label
    Friend WithEvents LBDIV3No_R4 As System.Windows.Forms.Label
    Friend WithEvents divert3NoTextBox_R4 As System.Windows.Forms.TextBox
    Friend WithEvents LBDIV5No_R4 As System.Windows.Forms.Label
    Friend WithEvents divert5NoTextBox_R4 As System.Windows.Forms.TextBox
    Friend WithEvents LBDIV8No_R4 As System.Windows.Forms.Label
    Friend WithEvents divert8NoTextBox_R4 As System.Windows.Forms.TextBox
    Friend WithEvents divert2NoTextBox_R4 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' BuUpdateApt_R4 is the only Button declared here, and its click response is whatever method
    ''' names it in a Handles clause or an AddHandler call.
    ''' </summary>
    Friend WithEvents BuUpdateApt_R4 As System.Windows.Forms.Button
    Friend WithEvents LBDIV6No_R4 As System.Windows.Forms.Label
    Friend WithEvents divert6NoTextBox_R4 As System.Windows.Forms.TextBox
    Friend WithEvents LBDIV4No_R4 As System.Windows.Forms.Label
    Friend WithEvents divert4NoTextBox_R4 As System.Windows.Forms.TextBox
    Friend WithEvents LBName_R4 As System.Windows.Forms.Label
    Friend WithEvents LBDIV7No_R4 As System.Windows.Forms.Label
    Friend WithEvents LBDIV1No_R4 As System.Windows.Forms.Label
    Friend WithEvents NameTextBox_R4 As System.Windows.Forms.TextBox
    Friend WithEvents divert7NoTextBox_R4 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' divertNoTextBox_R4 carries no digit, while its siblings run divert2 through divert9, so
    ''' search by the exact name when tracing it.
    ''' </summary>
    Friend WithEvents divertNoTextBox_R4 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The _R3 fields extend the pattern with CBTB7_R3 through CBTB9_R3 and LaTB7_R3 through
    ''' LaTB9_R3, plus LaTB_R3, which has no digit.
    ''' </summary>
    Friend WithEvents LaTB_R3 As System.Windows.Forms.Label
    Friend WithEvents LaTB9_R3 As System.Windows.Forms.Label
    Friend WithEvents CBTB9_R3 As System.Windows.Forms.CheckBox
    Friend WithEvents LaTB8_R3 As System.Windows.Forms.Label
    Friend WithEvents CBTB8_R3 As System.Windows.Forms.CheckBox
    Friend WithEvents LaTB7_R3 As System.Windows.Forms.Label
    Friend WithEvents CBTB7_R3 As System.Windows.Forms.CheckBox
    Friend WithEvents LaTB6_R3 As System.Windows.Forms.Label
    Friend WithEvents LaTB5_R3 As System.Windows.Forms.Label
    Friend WithEvents LaTB4_R3 As System.Windows.Forms.Label
    Friend WithEvents LaTB3_R3 As System.Windows.Forms.Label
    Friend WithEvents LaTB2_R3 As System.Windows.Forms.Label
    Friend WithEvents LaTB1_R3 As System.Windows.Forms.Label
    Friend WithEvents LaTB0_R3 As System.Windows.Forms.Label
    Friend WithEvents CBTB6_R3 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTB5_R3 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTB4_R3 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTB3_R3 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTB2_R3 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTB1_R3 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTB0_R3 As System.Windows.Forms.CheckBox
    Friend WithEvents LBID_R3 As System.Windows.Forms.Label
    Friend WithEvents IDTextBox_R3 As System.Windows.Forms.TextBox
    Friend WithEvents LBTele_R3 As System.Windows.Forms.Label
    Friend WithEvents LBDIV9No_R3 As System.Windows.Forms.Label
    Friend WithEvents divert9NoTextBox_R3 As System.Windows.Forms.TextBox
    Friend WithEvents TeleNoTextBox_R3 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A Handles clause naming a field that is not declared WithEvents fails to compile, so
    ''' renaming any field here means updating every clause that names it.
    ''' </summary>
    Friend WithEvents LBDIV2No_R3 As System.Windows.Forms.Label

End Class
