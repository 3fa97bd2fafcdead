' Declares the main window's controls, components and a few state fields as one part of a partial
' Form class. Each control field is marked WithEvents, so any method in the class that names it in
' a Handles clause is wired to its events. Assigning a new object to such a field moves that
' wiring from the old object to the new one. The fields are Friend, so other code in the same
' assembly can reach them directly. The three Dim fields at the end are private state that starts
' at False, zero and Nothing.
Imports System.Resources
Imports System.Globalization
Imports System.Threading
Imports System.IO.Ports
Imports System.Globalization.CultureInfo


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The ToolStripMenuItem fields further down are declared flat, so their order here says
    ''' nothing about where they sit in this menu's item tree.
    ''' </summary>
    Friend WithEvents mainVXMenuStrip As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' WithEvents lets handlers receive this port's events. SerialPort raises DataReceived on a
    ''' worker thread, not the UI thread, so a handler that touches any control declared here must
    ''' marshal back to the UI thread, for example through Invoke. PortName can only be changed
    ''' while the port is closed, and setting it on an open port throws InvalidOperationException.
    ''' </summary>
    Friend WithEvents VXSerialPort As System.IO.Ports.SerialPort
    ''' <summary>
    ''' The four TabPage fields that follow exist apart from this control. A page shows only while
    ''' it is in TabControl1's TabPages collection, and removing it from there hides the page
    ''' without disposing it.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents mainTabPage As System.Windows.Forms.TabPage
    Friend WithEvents settingsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents callSetupTabPage As System.Windows.Forms.TabPage
    Friend WithEvents dialToOpenTabPage As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A NumericUpDown's Value is a Decimal kept within Minimum and Maximum, so reading it into an
    ''' Integer needs a conversion. A number typed outside the range is pulled back to the nearer
    ''' bound when the control validates.
    ''' </summary>
    Friend WithEvents callTimeNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents callTimeLabel As System.Windows.Forms.Label
    Friend WithEvents auxTimeNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents auxTimeLabel As System.Windows.Forms.Label
    Friend WithEvents relayTimeNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents relayTimeLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Declaring this label before its divertTimeNumericUpDown has no effect; placement comes from
    ''' each control's Location and its parent, not from the field order.
    ''' </summary>
    Friend WithEvents divertTimeLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' SelectedIndex is -1 while nothing is chosen, so code that uses it to index a list of modes
    ''' has to handle that case first.
    ''' </summary>
    Friend WithEvents auxModeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents auxModeLabel As System.Windows.Forms.Label
    Friend WithEvents autoDialNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents autoDialLabel As System.Windows.Forms.Label
    Friend WithEvents divertTimeNumericUpDown As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' The three group boxes are containers, and a control placed inside one is positioned relative
    ''' to the box, not to the tab page.
    ''' </summary>
    Friend WithEvents timesGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents modesGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents generalSettingsGroupBox As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' MaxLength, when set, limits only what the user types; text assigned from code is not cut to
    ''' that length.
    ''' </summary>
    Friend WithEvents masterCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents masterCodeLabel As System.Windows.Forms.Label
    Friend WithEvents masterNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents masterNumberLabel As System.Windows.Forms.Label
    Friend WithEvents balanceCheckTextBox As System.Windows.Forms.TextBox
    Friend WithEvents balanceCheckLabel As System.Windows.Forms.Label
    Friend WithEvents aux2MessageTextBox As System.Windows.Forms.TextBox
    Friend WithEvents aux2MessageLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Each call setup row is made of six separate fields, IDTextBox, accessCodeTextBox,
    ''' nameTextBox, aptNoTextBox, divertNoTextBox and teleNoTextBox, with a suffix digit from 0 to
    ''' 9. That gives ten rows and 60 boxes, and no array holds them, so code that walks the rows
    ''' has to name each field or look it up by name.
    ''' </summary>
    Friend WithEvents IDTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox0 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The rows are declared out of numeric order: 0, 3, 2 and 1, then 9 down to 4. Field order
    ''' sets neither layout nor tab order, which come from each control's Location and TabIndex.
    ''' </summary>
    Friend WithEvents accessCodeTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TextBox1 to TextBox6 carry no row suffix and are separate from the ten numbered call setup
    ''' rows.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox4 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A user can scroll a VScrollBar only up to Maximum minus LargeChange plus one, not to Maximum
    ''' itself. For example, with Maximum 99 and LargeChange 10, dragging stops at Value 90,
    ''' although code can still set Value anywhere from Minimum to Maximum.
    ''' </summary>
    Friend WithEvents callSetupVScrollBar As System.Windows.Forms.VScrollBar
    ''' <summary>
    ''' These six labels match the six kinds of box in each call setup row, one label per kind
    ''' rather than one per row.
    ''' </summary>
    Friend WithEvents teleNoLabel As System.Windows.Forms.Label
    Friend WithEvents IDLabel As System.Windows.Forms.Label
    Friend WithEvents accessCodeLabel As System.Windows.Forms.Label
    Friend WithEvents nameLabel As System.Windows.Forms.Label
    Friend WithEvents aptNoLabel As System.Windows.Forms.Label
    Friend WithEvents divertNoLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' The openName, openTeleNo and openID boxes that follow form three fields per suffix, declared
    ''' from 9 down to 0, for 30 boxes in all, again without any array.
    ''' </summary>
    Friend WithEvents openNameLabel As System.Windows.Forms.Label
    Friend WithEvents openTeleNoLabel As System.Windows.Forms.Label
    Friend WithEvents openIDLabel As System.Windows.Forms.Label
    Friend WithEvents openNameTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox0 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The same range rule as for callSetupVScrollBar applies: with LargeChange above one, the
    ''' thumb cannot be dragged all the way to Maximum.
    ''' </summary>
    Friend WithEvents dialToOpenVScrollBar As System.Windows.Forms.VScrollBar
    Friend WithEvents FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CallSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DialToOpenListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms a file. On Cancel, FileName
    ''' keeps its earlier value, so the result must be checked before FileName is read.
    ''' </summary>
    Friend WithEvents datOpenFileDialog As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' While OverwritePrompt is on, which is the default, the dialog asks before an existing file
    ''' is chosen for replacement.
    ''' </summary>
    Friend WithEvents datSaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents mobilePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    ''' <summary>
    ''' This field has the same name as its type, so inside the class the bare name means this
    ''' field, and the type has to be written fully qualified, as it is here.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Setting Value outside Minimum to Maximum throws ArgumentOutOfRangeException. With the
    ''' default range of 0 to 100, for example, assigning 101 fails.
    ''' </summary>
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents infoToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents DataMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UploadMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UploadAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UploadSettingsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UploadCallsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UploadDialToOpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadSettingsMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The trailing 1 is part of this field's name as it stands, and it is distinct from the
    ''' UploadCallsMenuItem field above.
    ''' </summary>
    Friend WithEvents DownloadCallsMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadDialToOpensMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Fifteen labels, suffixed 0 to 9 and A to E, are declared as separate fields in mixed order.
    ''' </summary>
    Friend WithEvents mobileDigLabel2 As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabel3 As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabelA As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabel9 As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabel8 As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabel7 As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabel6 As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabel5 As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabel4 As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabelB As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabel0 As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabelC As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabel1 As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabelD As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabelE As System.Windows.Forms.Label
    ''' <summary>
    ''' Whether this box accepts typing depends on its ReadOnly setting, which is not shown among
    ''' these declarations.
    ''' </summary>
    Friend WithEvents mobileDisplayTextBox As System.Windows.Forms.TextBox
    Friend WithEvents signalStrengthGroupBox As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Power Packs shapes are not controls. They draw only inside a ShapeContainer, so SigRec1 to
    ''' SigRec7 appear only while they belong to its shape collection, and the Power Packs assembly
    ''' must be referenced for this class to compile.
    ''' </summary>
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    ''' <summary>
    ''' Seven RectangleShape fields, numbered 1 to 7, are declared in the order 1, 4, 3, 2, 7, 6, 5.
    ''' The numbering, not this order, is what tells them apart.
    ''' </summary>
    Friend WithEvents SigRec1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents SigRec4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents SigRec3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents SigRec2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents SigRec7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents SigRec6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents SigRec5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    ''' <summary>
    ''' A button's Click event also fires when code calls PerformClick, so that route runs the same
    ''' handler as a mouse click.
    ''' </summary>
    Friend WithEvents SigButton As System.Windows.Forms.Button
    Friend WithEvents InfoGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SignalLabel As System.Windows.Forms.Label
    Friend WithEvents BalanceLabel As System.Windows.Forms.Label
    Friend WithEvents BalanceButton As System.Windows.Forms.Button
    Friend WithEvents commGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents offlinePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents onlinePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents commStatusLabel As System.Windows.Forms.Label
    Friend WithEvents commDetectButton As System.Windows.Forms.Button
    Friend WithEvents commRefreshButton As System.Windows.Forms.Button
    Friend WithEvents portsComboBox As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A Windows Forms Timer ticks on the UI thread through the message loop, so its Tick handler
    ''' can touch controls directly, but a long step inside it freezes the window. Interval is in
    ''' milliseconds and must be greater than zero.
    ''' </summary>
    Friend WithEvents serialTimer As System.Windows.Forms.Timer
    Friend WithEvents firmwareButton As System.Windows.Forms.Button
    Friend WithEvents FirmwareLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' updateTimer and backgroundTimer are the same kind of timer. Ticks from all three timers run
    ''' one after another on the UI thread and do not overlap unless a handler pumps messages, for
    ''' example with Application.DoEvents.
    ''' </summary>
    Friend WithEvents updateTimer As System.Windows.Forms.Timer
    Friend WithEvents backgroundTimer As System.Windows.Forms.Timer
    Friend WithEvents LaNameNote As System.Windows.Forms.Label
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents DTOLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Ten check boxes are declared from 9 down to 0. Checked is a Boolean, while CheckState can
    ''' also be Indeterminate when ThreeState is on.
    ''' </summary>
    Friend WithEvents OpenIDCheck9 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenIDCheck8 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenIDCheck7 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenIDCheck6 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenIDCheck5 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenIDCheck4 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenIDCheck3 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenIDCheck2 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenIDCheck1 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenIDCheck0 As System.Windows.Forms.CheckBox
    Friend WithEvents SpeechBoardModeComboBox As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Like the other NumericUpDown fields, this one returns a Decimal, so a volume sent as a whole
    ''' number needs an explicit conversion.
    ''' </summary>
    Friend WithEvents SpeechBoardVolumeNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents SpeechBoardModeLabel As System.Windows.Forms.Label
    Friend WithEvents SpeechBoardVolumeLabel As System.Windows.Forms.Label
    Friend WithEvents UploadCallInRangeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FromToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' SelectedItem is Nothing until a choice is made. In Visual Basic, a For loop from a larger
    ''' From value to a smaller To value with the default Step of 1 runs no passes; for example, 7
    ''' To 3 runs zero times.
    ''' </summary>
    Friend WithEvents ToolStripComboBoxFromRange As System.Windows.Forms.ToolStripComboBox
    ''' <summary>
    ''' The doubled o in this name is part of the field name as it stands, and other code has to use
    ''' the same spelling.
    ''' </summary>
    Friend WithEvents ToolStripComboBoxTooRange As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents SortMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ByApartmentNoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ByNameMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelTypeLabel As System.Windows.Forms.Label
    Friend WithEvents TBLabel As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Ten TBNumericUpDown fields are declared from 9 down to 0, one per suffix digit.
    ''' </summary>
    Friend WithEvents TBNumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBNumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBNumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBNumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBNumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBNumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBNumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBNumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBNumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBNumericUpDown0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents TBLabel4 As System.Windows.Forms.Label
    Friend WithEvents TBLabel3 As System.Windows.Forms.Label
    Friend WithEvents TBLabel2 As System.Windows.Forms.Label
    Friend WithEvents TBLabel1 As System.Windows.Forms.Label
    Friend WithEvents TBLabel0 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker's Value is a full DateTime even when only the time is shown, so comparing
    ''' two pickers also compares their dates. Use TimeOfDay to compare times alone. For example, an
    ''' ON time of 22:00 and an OFF time of 06:00 give an OFF TimeOfDay smaller than the ON
    ''' TimeOfDay, which code must read as crossing midnight.
    ''' </summary>
    Friend WithEvents TBTimeON0 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeOFF0 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' The ON and OFF pickers form ten pairs, suffixed 0 to 9 and declared as 0, 4, 3, 2, 1, 9, 8,
    ''' 7, 6, 5, for 20 pickers in all.
    ''' </summary>
    Friend WithEvents TBTimeOFF4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeON4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeOFF3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeON3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeOFF2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeON2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeOFF1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeON1 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Only two pairs of ON and OFF labels are declared, suffixed 0 and 1, not one pair per picker
    ''' row.
    ''' </summary>
    Friend WithEvents TBOFFLabel0 As System.Windows.Forms.Label
    Friend WithEvents TBONLabel0 As System.Windows.Forms.Label
    Friend WithEvents TBTimeOFF9 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeON9 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeOFF8 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeON8 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeOFF7 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeON7 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeOFF6 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeON6 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBOFFLabel1 As System.Windows.Forms.Label
    Friend WithEvents TBONLabel1 As System.Windows.Forms.Label
    Friend WithEvents TBTimeOFF5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeON5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBLabel9 As System.Windows.Forms.Label
    Friend WithEvents TBLabel8 As System.Windows.Forms.Label
    Friend WithEvents TBLabel7 As System.Windows.Forms.Label
    Friend WithEvents TBLabel6 As System.Windows.Forms.Label
    Friend WithEvents TBLabel5 As System.Windows.Forms.Label
    Friend WithEvents MicNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents MicVolumeLabel As System.Windows.Forms.Label
    Friend WithEvents SpeakerNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents SpeakerVolumeLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckedChanged fires when Checked is set from code as well as on a click, so loading stored
    ''' values into these boxes raises the same events a user would.
    ''' </summary>
    Friend WithEvents CheckBoxSilentDialling As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxExtendedDivert As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' With the default DropDown style, the user can type text that is not in the list, so Text and
    ''' SelectedItem can disagree. The DropDownList style rules that out.
    ''' </summary>
    Friend WithEvents CBDTMFD1 As System.Windows.Forms.ComboBox
    Friend WithEvents CBDTMFP1 As System.Windows.Forms.ComboBox
    Friend WithEvents LaDTMFD1 As System.Windows.Forms.Label
    Friend WithEvents LaDTMFP1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The DecimalPlaces setting controls only what is shown. Value can still hold a fraction when
    ''' Increment is fractional.
    ''' </summary>
    Friend WithEvents NUDDTMFTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents LaDTMFTime As System.Windows.Forms.Label
    Friend WithEvents TBSwitchedDisplay As System.Windows.Forms.TextBox
    Friend WithEvents LaSwitchedDisplay As System.Windows.Forms.Label
    Friend WithEvents TBDisplay As System.Windows.Forms.TextBox
    Friend WithEvents LaDisplay As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting SelectedIndex from code raises SelectedIndexChanged just as a user choice does, so
    ''' loading a language setting can trigger its handler.
    ''' </summary>
    Friend WithEvents CBLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents LaLanguage As System.Windows.Forms.Label
    Friend WithEvents LanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' This is a second pair of file dialogs, apart from datOpenFileDialog and datSaveFileDialog,
    ''' so each pair keeps its own Filter, InitialDirectory and last FileName.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ExportExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ImportExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' A class-level Dim is Private and, unlike the fields above, is not WithEvents. This flag
    ''' starts as False.
    ''' </summary>
    Dim DataReceivedWait As Boolean
    ''' <summary>
    ''' This counter starts at zero. Adding past 2,147,483,647 raises OverflowException, because
    ''' Visual Basic checks integer overflow unless that check is switched off for the project.
    ''' </summary>
    Dim RetrieveTimeout As Integer
    ''' <summary>
    ''' This field holds a TabPage reference and is Nothing until assigned. A page kept here after
    ''' being removed from TabControl1's TabPages stays alive with its child controls and can be
    ''' added back to the collection.
    ''' </summary>
    Dim StoredTab As TabPage

End Class
