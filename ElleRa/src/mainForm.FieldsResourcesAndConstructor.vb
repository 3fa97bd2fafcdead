' Builds the main form and restores its settings. After the designer creates the controls, the
' constructor puts the ten numbered copies of each row control into arrays, so other code can
' reach row n by index. It also copies the hour and minute from each on/off time picker. It then
' opens the settings data file through fVXSettings. If the file is missing, it writes a default
' list of a language code and 20 blank entries. If the file is present, it probes it and extends
' and rewrites it when the probe throws. The culture is applied and defaults are filled before
' fVXDatFiles has its save flag cleared.
Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports System.ComponentModel
Imports System.Globalization
Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    '
    '   Global variables
    '
    Private fVXSerial As VXSerial = New VXSerial
    ''' <summary>
    ''' Two separate VXdatFiles instances. In this constructor, only fVXDatFiles has its
    ''' FlagSaveRequired reset, at the very end.
    ''' </summary>
    Private fVXDatFiles As VXdatFiles = New VXdatFiles
    ''' <summary>
    ''' Holds the settings file. Its first entry, written by the missing-file path, is the language
    ''' code.
    ''' </summary>
    Private fVXSettings As VXdatFiles = New VXdatFiles
    '
    '   Text box arrays
    '
    Private IDTextBox(10) As TextBox
    ''' <summary>
    ''' A VB array bound is the top index, so each of these arrays has 11 slots (0 to 10). The
    ''' constructor fills only slots 0 to 9, one per numbered control, and slot 10 stays Nothing.
    ''' </summary>
    Private TeleNoTextBox(10) As TextBox
    Private DivertNoTextBox(10) As TextBox
    Private AptNoTextBox(10) As TextBox
    Private NameTextBox(10) As TextBox
    Private AccessCodeTextBox(10) As TextBox
    Private OpenIDCheck(10) As CheckBox
    Private TBNumericUpdown(10) As NumericUpDown
    '
    '   Open text box arrays
    '
    Private OpenIDTextBox(10) As TextBox
    Private OpenTeleNoTextBox(10) As TextBox
    Private OpenNameTextBox(10) As TextBox
    '
    '   Timer On/Off Time arrays
    '
    Private TBTimeOnHr(10) As Int32
    ''' <summary>
    ''' These are plain Int32 copies, taken once when the form is built. Changing a picker later
    ''' does not change them unless other code writes them again.
    ''' </summary>
    Private TBTimeOffHr(10) As Int32
    Private TBTimeOnMin(10) As Int32
    Private TBTimeOffMin(10) As Int32
    '
    '   Status of Module
    '
    Private FirmwareVer As String = ""
    Private BalanceLevel As String = ""
    Private SigStrength As Int32 = 0
    Private PhoneDisabled As Boolean = False

    '
    '   Status screen variables
    '
    Private UpdateMainScreenTryAgain As Boolean = False
    Private CharacterToSendAgain As String = ""

    '
    '   Scrolling through record pointers
    '
    Private ScrollingProcess As Boolean = False

    ''' <summary>
    ''' RM and culture are auto-properties and stay Nothing until assigned. The constructor uses
    ''' them to look up the NoCreate message text.
    ''' </summary>
    Public Property RM() As System.Resources.ResourceManager

    Public Property culture() As CultureInfo
    '
    '   Constructor of form
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        '
        '   Load the text box arrays
        '
        IDTextBox(0) = IDTextBox0
        ' Slot n holds the control whose name ends in n, so row 3's ID box is IDTextBox(3).
        IDTextBox(1) = IDTextBox1
        IDTextBox(2) = IDTextBox2
        IDTextBox(3) = IDTextBox3
        IDTextBox(4) = IDTextBox4
        IDTextBox(5) = IDTextBox5
        IDTextBox(6) = IDTextBox6
        IDTextBox(7) = IDTextBox7
        IDTextBox(8) = IDTextBox8
        IDTextBox(9) = IDTextBox9
        '
        TeleNoTextBox(0) = teleNoTextBox0
        TeleNoTextBox(1) = teleNoTextBox1
        TeleNoTextBox(2) = teleNoTextBox2
        TeleNoTextBox(3) = teleNoTextBox3
        TeleNoTextBox(4) = teleNoTextBox4
        TeleNoTextBox(5) = teleNoTextBox5
        TeleNoTextBox(6) = teleNoTextBox6
        TeleNoTextBox(7) = teleNoTextBox7
        TeleNoTextBox(8) = teleNoTextBox8
        TeleNoTextBox(9) = teleNoTextBox9
        '
        DivertNoTextBox(0) = divertNoTextBox0
        DivertNoTextBox(1) = divertNoTextBox1
        DivertNoTextBox(2) = divertNoTextBox2
        DivertNoTextBox(3) = divertNoTextBox3
        DivertNoTextBox(4) = divertNoTextBox4
        DivertNoTextBox(5) = divertNoTextBox5
        DivertNoTextBox(6) = divertNoTextBox6
        DivertNoTextBox(7) = divertNoTextBox7
        DivertNoTextBox(8) = divertNoTextBox8
        DivertNoTextBox(9) = divertNoTextBox9
        '
        AptNoTextBox(0) = aptNoTextBox0
        AptNoTextBox(1) = aptNoTextBox1
        AptNoTextBox(2) = aptNoTextBox2
        AptNoTextBox(3) = aptNoTextBox3
        AptNoTextBox(4) = aptNoTextBox4
        AptNoTextBox(5) = aptNoTextBox5
        AptNoTextBox(6) = aptNoTextBox6
        AptNoTextBox(7) = aptNoTextBox7
        AptNoTextBox(8) = aptNoTextBox8
        AptNoTextBox(9) = aptNoTextBox9
        '
        NameTextBox(0) = nameTextBox0
        NameTextBox(1) = nameTextBox1
        NameTextBox(2) = nameTextBox2
        NameTextBox(3) = nameTextBox3
        NameTextBox(4) = nameTextBox4
        NameTextBox(5) = nameTextBox5
        NameTextBox(6) = nameTextBox6
        NameTextBox(7) = nameTextBox7
        NameTextBox(8) = nameTextBox8
        NameTextBox(9) = nameTextBox9
        '
        AccessCodeTextBox(0) = accessCodeTextBox0
        AccessCodeTextBox(1) = accessCodeTextBox1
        AccessCodeTextBox(2) = accessCodeTextBox2
        AccessCodeTextBox(3) = accessCodeTextBox3
        AccessCodeTextBox(4) = accessCodeTextBox4
        AccessCodeTextBox(5) = accessCodeTextBox5
        AccessCodeTextBox(6) = accessCodeTextBox6
        AccessCodeTextBox(7) = accessCodeTextBox7
        AccessCodeTextBox(8) = accessCodeTextBox8
        AccessCodeTextBox(9) = accessCodeTextBox9
        '
        OpenIDCheck(0) = OpenIDCheck0
        OpenIDCheck(1) = OpenIDCheck1
        OpenIDCheck(2) = OpenIDCheck2
        OpenIDCheck(3) = OpenIDCheck3
        OpenIDCheck(4) = OpenIDCheck4
        OpenIDCheck(5) = OpenIDCheck5
        OpenIDCheck(6) = OpenIDCheck6
        OpenIDCheck(7) = OpenIDCheck7
        OpenIDCheck(8) = OpenIDCheck8
        OpenIDCheck(9) = OpenIDCheck9
        '
        TBNumericUpdown(0) = TBNumericUpDown0
        TBNumericUpdown(1) = TBNumericUpDown1
        TBNumericUpdown(2) = TBNumericUpDown2
        TBNumericUpdown(3) = TBNumericUpDown3
        TBNumericUpdown(4) = TBNumericUpDown4
        TBNumericUpdown(5) = TBNumericUpDown5
        TBNumericUpdown(6) = TBNumericUpDown6
        TBNumericUpdown(7) = TBNumericUpDown7
        TBNumericUpdown(8) = TBNumericUpDown8
        TBNumericUpdown(9) = TBNumericUpDown9
        '
        '   Open text box arrays
        '
        OpenIDTextBox(0) = openIDTextBox0
        OpenIDTextBox(1) = openIDTextBox1
        OpenIDTextBox(2) = openIDTextBox2
        OpenIDTextBox(3) = openIDTextBox3
        OpenIDTextBox(4) = openIDTextBox4
        OpenIDTextBox(5) = openIDTextBox5
        OpenIDTextBox(6) = openIDTextBox6
        OpenIDTextBox(7) = openIDTextBox7
        OpenIDTextBox(8) = openIDTextBox8
        OpenIDTextBox(9) = openIDTextBox9
        '
        OpenTeleNoTextBox(0) = openTeleNoTextBox0
        OpenTeleNoTextBox(1) = openTeleNoTextBox1
        OpenTeleNoTextBox(2) = openTeleNoTextBox2
        OpenTeleNoTextBox(3) = openTeleNoTextBox3
        OpenTeleNoTextBox(4) = openTeleNoTextBox4
        OpenTeleNoTextBox(5) = openTeleNoTextBox5
        OpenTeleNoTextBox(6) = openTeleNoTextBox6
        OpenTeleNoTextBox(7) = openTeleNoTextBox7
        OpenTeleNoTextBox(8) = openTeleNoTextBox8
        OpenTeleNoTextBox(9) = openTeleNoTextBox9
        '
        OpenNameTextBox(0) = openNameTextBox0
        OpenNameTextBox(1) = openNameTextBox1
        OpenNameTextBox(2) = openNameTextBox2
        OpenNameTextBox(3) = openNameTextBox3
        OpenNameTextBox(4) = openNameTextBox4
        OpenNameTextBox(5) = openNameTextBox5
        OpenNameTextBox(6) = openNameTextBox6
        OpenNameTextBox(7) = openNameTextBox7
        OpenNameTextBox(8) = openNameTextBox8
        OpenNameTextBox(9) = openNameTextBox9
        '
        TBTimeOnHr(0) = TBTimeON0.Value.Hour
        ' Hour and Minute are read from each picker's DateTime Value, giving hours 0 to 23 and
        ' minutes 0 to 59. The values are whatever InitializeComponent left in the pickers.
        TBTimeOnHr(1) = TBTimeON1.Value.Hour
        TBTimeOnHr(2) = TBTimeON2.Value.Hour
        TBTimeOnHr(3) = TBTimeON3.Value.Hour
        TBTimeOnHr(4) = TBTimeON4.Value.Hour
        TBTimeOnHr(5) = TBTimeON5.Value.Hour
        TBTimeOnHr(6) = TBTimeON6.Value.Hour
        TBTimeOnHr(7) = TBTimeON7.Value.Hour
        TBTimeOnHr(8) = TBTimeON8.Value.Hour
        TBTimeOnHr(9) = TBTimeON9.Value.Hour
        TBTimeOnMin(0) = TBTimeON0.Value.Minute
        TBTimeOnMin(1) = TBTimeON1.Value.Minute
        TBTimeOnMin(2) = TBTimeON2.Value.Minute
        TBTimeOnMin(3) = TBTimeON3.Value.Minute
        TBTimeOnMin(4) = TBTimeON4.Value.Minute
        TBTimeOnMin(5) = TBTimeON5.Value.Minute
        TBTimeOnMin(6) = TBTimeON6.Value.Minute
        TBTimeOnMin(7) = TBTimeON7.Value.Minute
        TBTimeOnMin(8) = TBTimeON8.Value.Minute
        TBTimeOnMin(9) = TBTimeON9.Value.Minute
        TBTimeOffHr(0) = TBTimeOFF0.Value.Hour
        TBTimeOffHr(1) = TBTimeOFF1.Value.Hour
        TBTimeOffHr(2) = TBTimeOFF2.Value.Hour
        TBTimeOffHr(3) = TBTimeOFF3.Value.Hour
        TBTimeOffHr(4) = TBTimeOFF4.Value.Hour
        TBTimeOffHr(5) = TBTimeOFF5.Value.Hour
        TBTimeOffHr(6) = TBTimeOFF6.Value.Hour
        TBTimeOffHr(7) = TBTimeOFF7.Value.Hour
        TBTimeOffHr(8) = TBTimeOFF8.Value.Hour
        TBTimeOffHr(9) = TBTimeOFF9.Value.Hour
        TBTimeOffMin(0) = TBTimeOFF0.Value.Minute
        TBTimeOffMin(1) = TBTimeOFF1.Value.Minute
        TBTimeOffMin(2) = TBTimeOFF2.Value.Minute
        TBTimeOffMin(3) = TBTimeOFF3.Value.Minute
        TBTimeOffMin(4) = TBTimeOFF4.Value.Minute
        TBTimeOffMin(5) = TBTimeOFF5.Value.Minute
        TBTimeOffMin(6) = TBTimeOFF6.Value.Minute
        TBTimeOffMin(7) = TBTimeOFF7.Value.Minute
        TBTimeOffMin(8) = TBTimeOFF8.Value.Minute
        TBTimeOffMin(9) = TBTimeOFF9.Value.Minute
        '
        '   RESTORE THE SETTINGS
        Dim filefound As Boolean = False
        Dim result As Boolean = False
        ' The Boolean returned by OpenDatFile is taken as whether the file was found, and it picks
        ' the branch below.
        fVXSettings.DataFileName = Application.StartupPath & "\VIDEXGSM\ZENNONIASettings.dat"
        filefound = fVXSettings.OpenDatFile()
        '
        '   does the settings.dat file exist?
        '
        If (filefound = False) Then

            Try
                '
                '   No file present, create a new one
                '
                Directory.CreateDirectory(Application.StartupPath & "\VIDEXGSM")
                fVXSettings.DataFileName = Application.StartupPath & "\VIDEXGSM\ZENNONIASettings.dat"
                ' The list is emptied first, so after the appends it holds exactly the 21 default
                ' entries and nothing left over from a failed open.
                fVXSettings.clearListForDatFile()

                Dim k As Int32 = 0

                '
                '   Save the default settings
                '
                '   Language
                fVXSettings.AddToListFordatFile("EN")

                ' The loop runs 20 times and adds Space(20), a string of 20 blanks, each time.
                ' With the language code that makes 21 entries.
                For k = 1 To 20

                    fVXSettings.AddToListFordatFile(Space(20))

                Next

                ' CreateFile's Boolean result decides whether NoCreate is shown. An exception
                ' anywhere in this Try also sets result to False in the Catch.
                result = fVXSettings.CreateFile

            Catch ex As Exception
                result = False
            Finally
                ' Finally runs on both success and failure. The culture, and with it RM, is
                ' applied first, so the NoCreate message and the rest of the start can read their
                ' texts even when the default file could not be written.
                adjustCulture()
                If (result = False) Then
                    MsgBox(RM.GetString("NoCreate", culture))
                End If

            End Try
        Else
            '
            '   restore the settings
            '
            Dim s As String

            Try

                ' This read of entry 21 is only a probe. The value in s is never used; what
                ' matters is whether the read throws.
                s = fVXSettings(21)

            Catch ex As Exception

                Dim j As Int32 = 0
                '
                '   Save the default settings
                '
                For j = 1 To 20

                    ' No clearListForDatFile call comes before these appends, so the 20 blank
                    ' entries are added to whatever list the open left behind, and then the file
                    ' is rewritten.
                    fVXSettings.AddToListFordatFile(Space(20))

                Next

                result = fVXSettings.CreateFile

                If (result = False) Then
                    MsgBox(RM.GetString("NoCreate", culture))
                Else
                    adjustCulture()
                End If

            End Try

            ' This runs after the Try on both outcomes. When the probe succeeds it is the only
            ' adjustCulture call, and when the rewrite succeeds adjustCulture runs twice.
            adjustCulture()
        End If

        ' On every path this runs only after adjustCulture has been called.
        PopulateListWithDefaults()

        ' This clears the flag on fVXDatFiles, not on the settings object, so the form starts with
        ' no save flagged on that data object.
        fVXDatFiles.FlagSaveRequired = False


    End Sub


End Class
