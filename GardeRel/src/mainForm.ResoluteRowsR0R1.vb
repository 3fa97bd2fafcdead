' Declares the controls for two parallel rows of mainForm, suffixed _R0 and _R1, as Friend
' WithEvents fields of this partial class, with no logic of its own. Each row pairs ten check
' boxes, numbered 0 to 9, with ten labels, and has an ID text box with its label and a rectangle
' shape. The _R1 row adds numbered divert text boxes with labels, TeleNoTextBox_R1 and
' BuUpdateApt_R1. Each field holds Nothing until it is assigned, so reading a property before then
' throws NullReferenceException.
Imports System.Windows.Forms

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

#Region "Controls"

    ''' <summary>
    ''' Only two divert boxes belong to the _R0 row, divert7NoTextBox_R0 and the unnumbered
    ''' divertNoTextBox_R0, while _R1 has boxes numbered 2 to 9. Code that walks both rows by number
    ''' cannot assume they match.
    ''' </summary>
    Friend WithEvents divert7NoTextBox_R0 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox_R0 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A Power Packs ShapeContainer is the control that hosts line and shape objects, such as the
    ''' two rectangle shapes declared here.
    ''' </summary>
    Friend WithEvents ShapeContainer6 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    ''' <summary>
    ''' RectangleShape11 and RectangleShape12 are the only Power Packs shapes besides the container,
    ''' one declared among the _R0 controls and one among the _R1 controls.
    ''' </summary>
    Friend WithEvents RectangleShape11 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents LaTB_R0 As System.Windows.Forms.Label
    Friend WithEvents LaTB9_R0 As System.Windows.Forms.Label
    ''' <summary>
    ''' The check box and label fields follow the same digit-and-suffix pattern in both rows. A new
    ''' control added to one row needs a matching name in the other for any code that pairs them by
    ''' suffix.
    ''' </summary>
    Friend WithEvents CBTB9_R0 As System.Windows.Forms.CheckBox
    Friend WithEvents LaTB8_R0 As System.Windows.Forms.Label
    Friend WithEvents CBTB8_R0 As System.Windows.Forms.CheckBox
    Friend WithEvents LaTB7_R0 As System.Windows.Forms.Label
    Friend WithEvents CBTB7_R0 As System.Windows.Forms.CheckBox
    Friend WithEvents LaTB6_R0 As System.Windows.Forms.Label
    Friend WithEvents LaTB5_R0 As System.Windows.Forms.Label
    Friend WithEvents LaTB4_R0 As System.Windows.Forms.Label
    Friend WithEvents LaTB3_R0 As System.Windows.Forms.Label
    Friend WithEvents LaTB2_R0 As System.Windows.Forms.Label
    Friend WithEvents LaTB1_R0 As System.Windows.Forms.Label
    Friend WithEvents LaTB0_R0 As System.Windows.Forms.Label
    Friend WithEvents CBTB6_R0 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTB5_R0 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTB4_R0 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTB3_R0 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTB2_R0 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTB1_R0 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTB0_R0 As System.Windows.Forms.CheckBox
    Friend WithEvents LBID_R0 As System.Windows.Forms.Label
    ''' <summary>
    ''' WithEvents lets Handles clauses in mainForm bind to this field. Assigning a different
    ''' TextBox to the field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents IDTextBox_R0 As System.Windows.Forms.TextBox
    Friend WithEvents RectangleShape12 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents LaTB_R1 As System.Windows.Forms.Label
    Friend WithEvents LaTB9_R1 As System.Windows.Forms.Label
    Friend WithEvents CBTB9_R1 As System.Windows.Forms.CheckBox
    Friend WithEvents LaTB8_R1 As System.Windows.Forms.Label
    Friend WithEvents CBTB8_R1 As System.Windows.Forms.CheckBox
    Friend WithEvents LaTB7_R1 As System.Windows.Forms.Label
    Friend WithEvents CBTB7_R1 As System.Windows.Forms.CheckBox
    Friend WithEvents LaTB6_R1 As System.Windows.Forms.Label
    Friend WithEvents LaTB5_R1 As System.Windows.Forms.Label
    Friend WithEvents LaTB4_R1 As System.Windows.Forms.Label
    Friend WithEvents LaTB3_R1 As System.Windows.Forms.Label
    Friend WithEvents LaTB2_R1 As System.Windows.Forms.Label
    Friend WithEvents LaTB1_R1 As System.Windows.Forms.Label
    Friend WithEvents LaTB0_R1 As System.Windows.Forms.Label
    Friend WithEvents CBTB6_R1 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTB5_R1 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTB4_R1 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTB3_R1 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTB2_R1 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTB1_R1 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTB0_R1 As System.Windows.Forms.CheckBox
    Friend WithEvents LBID_R1 As System.Windows.Forms.Label
    Friend WithEvents IDTextBox_R1 As System.Windows.Forms.TextBox
    Friend WithEvents LBTele_R1 As System.Windows.Forms.Label
    Friend WithEvents LBDIV3No_R1 As System.Windows.Forms.Label
    Friend WithEvents divert3NoTextBox_R1 As System.Windows.Forms.TextBox
    Friend WithEvents TeleNoTextBox_R1 As System.Windows.Forms.TextBox
    Friend WithEvents LBDIV2No_R1 As System.Windows.Forms.Label
    Friend WithEvents LBDIV6No_R1 As System.Windows.Forms.Label
    Friend WithEvents divert6NoTextBox_R1 As System.Windows.Forms.TextBox
    Friend WithEvents LBDIV5No_R1 As System.Windows.Forms.Label
    Friend WithEvents divert5NoTextBox_R1 As System.Windows.Forms.TextBox
    Friend WithEvents LBDIV8No_R1 As System.Windows.Forms.Label
    Friend WithEvents divert8NoTextBox_R1 As System.Windows.Forms.TextBox
    Friend WithEvents divert2NoTextBox_R1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' BuUpdateApt_R1 is the only button declared, and it sits in the _R1 row. Its Click has to be
    ''' handled through a Handles clause or AddHandler to do anything.
    ''' </summary>
    Friend WithEvents BuUpdateApt_R1 As System.Windows.Forms.Button
    Friend WithEvents LBDIV9No_R1 As System.Windows.Forms.Label
    Friend WithEvents divert9NoTextBox_R1 As System.Windows.Forms.TextBox
    Friend WithEvents LBDIV4No_R1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Friend access makes these controls reachable from any code in the same assembly, not just
    ''' from mainForm.
    ''' </summary>
    Friend WithEvents divert4NoTextBox_R1 As System.Windows.Forms.TextBox

#End Region

End Class
