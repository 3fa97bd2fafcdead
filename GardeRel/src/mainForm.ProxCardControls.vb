' Declares, as part of the main form, the labels and text boxes for numbered rows of
' proximity-card entries, with ID, name, lower-code and upper-code boxes and a per-row label.
' Option Compare Text makes string =, <, > and Like in this file compare case-insensitively under
' the current culture.
Option Compare Text

Imports System.IO.Ports
Imports System.Security.Permissions

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets handlers in other parts of mainForm bind through Handles clauses, and
    ''' assigning a new control to one of these fields moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents LaMSBytes As System.Windows.Forms.Label
    Friend WithEvents LaCardNo As System.Windows.Forms.Label
    Friend WithEvents LaWiegand26 As System.Windows.Forms.Label
    Friend WithEvents LaProxCode As System.Windows.Forms.Label
    ''' <summary>
    ''' The digit suffix groups controls into rows: ID, label and lower-code controls run 0 to 6,
    ''' while name boxes run 1 to 6.
    ''' </summary>
    Friend WithEvents TBProxName6 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxName5 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxName4 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxName3 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxName2 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxName1 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxID6 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxID5 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxID4 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxID3 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxID2 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxID1 As System.Windows.Forms.TextBox
    Friend WithEvents LaProxMem As System.Windows.Forms.Label
    Friend WithEvents TBProxID0 As System.Windows.Forms.TextBox
    Friend WithEvents La26Wiegand6 As System.Windows.Forms.Label
    Friend WithEvents La26Wiegand5 As System.Windows.Forms.Label
    Friend WithEvents La26Wiegand4 As System.Windows.Forms.Label
    Friend WithEvents La26Wiegand3 As System.Windows.Forms.Label
    Friend WithEvents La26Wiegand2 As System.Windows.Forms.Label
    Friend WithEvents La26Wiegand1 As System.Windows.Forms.Label
    Friend WithEvents La26Wiegand0 As System.Windows.Forms.Label
    Friend WithEvents TBProxCodeL6 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxCodeL5 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxCodeL4 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxCodeL3 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxCodeL2 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxCodeL1 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxCodeL0 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Being Friend, these boxes can be read or set by any class in the same assembly, not only
    ''' mainForm.
    ''' </summary>
    Friend WithEvents TBProxCodeU6 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxCodeU5 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxCodeU4 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxCodeU3 As System.Windows.Forms.TextBox
    Friend WithEvents TBProxCodeU2 As System.Windows.Forms.TextBox
End Class
