Option Compare Text

Imports System.Data.SqlClient
Imports System.IO.Ports
Imports System.Math
Imports System.Net.Mail
Imports System.Security.AccessControl
Imports System.Text
Imports System.Drawing.Printing
Imports GardeRel.VX_GSM_Model
Imports GardeRel.WebServerModule

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' fVXSettings is declared without WithEvents, so no Handles clause can bind to its events. It
    ''' is a separate VXdatFiles instance from fVXDatFiles and here backs only the settings file
    ''' read in the constructor.
    ''' </summary>
    Public WithEvents fVXSerial As New VXSerial
    ''' <summary>
    ''' fVXDatFiles is declared WithEvents, so methods in the class can bind to its events with
    ''' Handles clauses. The constructor ends by clearing its FlagSaveRequired once the defaults
    ''' have been loaded.
    ''' </summary>
    Public WithEvents fVXDatFiles As New VXdatFiles
    ''' <summary>
    ''' Field initializers such as this New run before the first line of the constructor body. So
    ''' the instance already exists when the constructor gives it a DataFileName and calls
    ''' OpenDatFile. Its entries are then read by position through its default indexer.
    ''' </summary>
    Public fVXSettings As New VXdatFiles
    ''' <summary>
    ''' Like the three fields above, this object is created by its initializer before the
    ''' constructor body starts. WithEvents lets Handles clauses in the class receive its events.
    ''' </summary>
    Public WithEvents fDataRdWr As New DataRdWr

    ''' <summary>
    ''' These are stored as decimal Int32 values. An ID written in another base must be converted
    ''' before it is compared with them.
    ''' </summary>
    Dim NumericVID As Int32 = 1240, NumericPID As Int32 = 63895
    ''' <summary>
    ''' These five flags start False, the default for Boolean fields, and the constructor never
    ''' assigns any of them.
    ''' </summary>
    Dim HTMLPostAgain As Boolean
    Dim APTPostAgain As Boolean
    Dim PixelWasSent As Boolean
    Dim LogoContainsData As Boolean
    Dim IntercomWRLogo1 As Boolean
    ''' <summary>
    ''' An Int16 field starts at 0 and holds values up to 32767. The constructor does not assign it.
    ''' </summary>
    Dim NumberOfPixelsFromCam As Int16
    ''' <summary>
    ''' VB array bounds are upper indexes, so each of these holds 8193 entries, 0 to 8192. The 128
    ''' columns and 64 rows below give 128 x 64 = 8192 pixels, which is indexes 0 to 8191.
    ''' </summary>
    Public Logo1Pixels(8192) As Boolean
    ''' <summary>
    ''' This has the same bound as Logo1Pixels, 8192, so a slot-for-slot copy between the two arrays
    ''' fits exactly. The constructor does not fill it, so every entry starts False.
    ''' </summary>
    Dim Logo1PixelsBackup(8192) As Boolean
    ''' <summary>
    ''' It starts False explicitly, and the constructor does not change it.
    ''' </summary>
    Dim MouseDownNow As Boolean = False
    ''' <summary>
    ''' An Int16 holds up to 32767, which covers every index of Logo1Pixels, 0 to 8192. It starts at
    ''' 0.
    ''' </summary>
    Dim LastPixelWas As Int16 = 0
    ''' <summary>
    ''' This array has 129 entries. The constructor sets 0 to 127 to True and leaves 128 False.
    ''' </summary>
    Dim Logo1HorizontalPixels(128) As Boolean
    ''' <summary>
    ''' Its bound of 128 matches Logo1HorizontalPixels, so the two arrays can be copied slot for
    ''' slot. The constructor sets only the live array, so this one starts all False.
    ''' </summary>
    Dim Logo1PixelsBackup_H(128) As Boolean
    ''' <summary>
    ''' These two mirror MouseDownNow and LastPixelWas for the horizontal array, with the same False
    ''' and 0 starting values.
    ''' </summary>
    Dim MouseDownNow_H As Boolean = False
    Dim LastPixelWas_H As Int16 = 0
    ''' <summary>
    ''' This array has 65 entries. The constructor sets 0 to 63 to True and leaves 64 False.
    ''' </summary>
    Dim Logo1VerticalPixels(64) As Boolean
    ''' <summary>
    ''' Its bound of 64 matches Logo1VerticalPixels slot for slot. The constructor leaves it all
    ''' False.
    ''' </summary>
    Dim Logo1PixelsBackup_V(64) As Boolean
    ''' <summary>
    ''' These are the vertical counterparts of the mouse flag and last index above, starting False
    ''' and 0.
    ''' </summary>
    Dim MouseDownNow_V As Boolean = False
    Dim LastPixelWas_V As Int16 = 0
    ''' <summary>
    ''' In a VB.NET Dim with several names and one As clause, every name takes that type, so all six
    ''' arrays here are TextBox arrays. A bound of 9 gives 10 slots, 0 to 9, and each slot stays
    ''' Nothing until the constructor assigns a designer control to it.
    ''' </summary>
    Dim IDTextBox(9), NameTextBox(9), OpenIDTextBox(9), OpenNameTextBox(9), OpenID2TextBox(9), OpenName2TextBox(9) As TextBox
    ''' <summary>
    ''' These are also ten-slot TextBox arrays. ProxID, ProxName, ProxReg and CodeID are filled from
    ''' controls whose names differ from the array names, such as TBProxID, TeReg and TBCodeID.
    ''' </summary>
    Dim OpenID3TextBox(9), OpenName3TextBox(9), ProxID(9), ProxName(9), ProxReg(9), CodeID(9) As TextBox
    ''' <summary>
    ''' CodeName is filled from the TBCodeName controls, and ALTB from the TBACCLEV controls.
    ''' </summary>
    Dim CodeName(9), ALTB(9) As TextBox
    ''' <summary>
    ''' These are CheckBox arrays of 10 slots. OpenIDCheck is filled from OpenIDCheck0 to 9, and the
    ''' TB day arrays from the CBTB_ controls that carry two-letter day codes.
    ''' </summary>
    Dim OpenIDCheck(9), TBSunday(9), TBMonday(9), TBTuesday(9), TBWednesday(9), TBThursday(9) As CheckBox
    ''' <summary>
    ''' ProxRegEnable is filled from the CBANPR controls, and the FA day arrays from the CBFA_
    ''' controls.
    ''' </summary>
    Dim TBFriday(9), TBSaturday(9), TBHoliday(9), ProxRegEnable(9), FASunday(9), FAMonday(9) As CheckBox
    ''' <summary>
    ''' FAHoliday completes the FA set: seven weekday boxes plus one holiday box per row.
    ''' </summary>
    Dim FATuesday(9), FAWednesday(9), FAThursday(9), FAFriday(9), FASaturday(9), FAHoliday(9) As CheckBox
    ''' <summary>
    ''' FALatch, FAMom and FABUT take the CBFA_Latch, CBFA_Mom and CBFA_But controls. The AC day
    ''' arrays start here and take the CBAC_ controls.
    ''' </summary>
    Dim FALatch(9), FAMom(9), FABUT(9), ACSunday(9), ACMonday(9), ACTuesday(9) As CheckBox
    Dim ACWednesday(9), ACThursday(9), ACFriday(9), ACSaturday(9), ACHoliday(9) As CheckBox
    ''' <summary>
    ''' Each NumericUpDown array here has 10 slots. DCNumericUpdown is filled from the
    ''' DTNumericUpDown controls, the three OpenAL arrays from NUDDTOAL, NUDDTO2AL and NUDDTO3AL,
    ''' and ProxALNUD from NUDFOBAL.
    ''' </summary>
    Dim TBNumericUpdown(9), DCNumericUpdown(9), OpenALNUD(9), OpenAL2NUD(9), OpenAL3NUD(9), ProxALNUD(9) As NumericUpDown
    ''' <summary>
    ''' It is filled from NUDCODEAL0 to 9.
    ''' </summary>
    Dim CodeALNUD(9) As NumericUpDown
    ''' <summary>
    ''' These are plain Integer arrays, not controls. The constructor copies into them the hour, 0
    ''' to 23, and the minute, 0 to 59, of each time control's Value.
    ''' </summary>
    Dim TBTimeOnHr(9), TBTimeOnMin(9), TBTimeOffHr(9), TBTimeOffMin(9), FATBTimeOnHr(9), FATBTimeOffHr(9) As Integer
    ''' <summary>
    ''' The layout matches the line above: the FA minutes and the AC hours and minutes, one slot per
    ''' row.
    ''' </summary>
    Dim FATBTimeOnMin(9), FATBTimeOffMin(9), ACTBTimeOnHr(9), ACTBTimeOffHr(9), ACTBTimeOnMin(9), ACTBTimeOffMin(9) As Integer
    ''' <summary>
    ''' These are Label arrays of 10 slots. ProxW26 is filled from the La26Wiegand controls, and the
    ''' LB arrays from controls of the same name plus a row digit.
    ''' </summary>
    Dim ProxW26(9), LBID(9), LBAPT(9), LBTELE(9), LBDIV1No(9), LBDIV2No(9) As Label
    ''' <summary>
    ''' LBDC is the array on this line whose controls carry another name, LaDT0 to LaDT9. LBTIMEBAND
    ''' takes the LBTimeBand controls.
    ''' </summary>
    Dim LBDIV3No(9), LBNAME(9), LBCODE(9), LBDTO(9), LBTIMEBAND(9), LBDC(9) As Label
    ''' <summary>
    ''' It is filled from TBCode0 to TBCode10.
    ''' </summary>
    Dim PinCode(10) As TextBox
    ''' <summary>
    ''' A bound of 4 gives 5 slots, 0 to 4. All six arrays on this line are TextBox arrays.
    ''' </summary>
    Dim TempCodeID(4), TempPinCode(4), TempDTOID(4), TempDTO(4), IDTextBox_R(4), TeleNoTextBox_R(4) As TextBox
    ''' <summary>
    ''' The six divert arrays here and the three on the next line put the number after DivertNo.
    ''' Their controls put it after divert, so DivertNo2TextBox_R takes divert2NoTextBox_R0 to R4.
    ''' </summary>
    Dim DivertNoTextBox_R(4), DivertNo2TextBox_R(4), DivertNo3TextBox_R(4), DivertNo4TextBox_R(4), DivertNo5TextBox_R(4), DivertNo6TextBox_R(4) As TextBox
    Dim DivertNo7TextBox_R(4), DivertNo8TextBox_R(4), DivertNo9TextBox_R(4), NameTextBox_R(4) As TextBox
    ''' <summary>
    ''' These are NumericUpDown arrays of 5 slots. DND_R is filled from the NUD_DND controls, and
    ''' DivertTo_R from the NUDDivertTo controls.
    ''' </summary>
    Dim TempPinHourNUD(4), TempDTOHourNUD(4), DND_R(4), DivertTo_R(4) As NumericUpDown
    ''' <summary>
    ''' These are ComboBox arrays of 10 slots, filled from the CBFAOutput and CBButNo controls.
    ''' </summary>
    Dim FAOutput(9), FABUTNO(9) As ComboBox
    ''' <summary>
    ''' These are four TextBox arrays, filled from the TBEntranceName and TBEntranceOPnName
    ''' controls.
    ''' </summary>
    Dim DoorName(15), DoorOP1(15), DoorOP2(15), DoorOP3(15) As TextBox
    ''' <summary>
    ''' This line and the next declare ten CheckBox arrays, TB0_R to TB9_R, each of 5 slots, filled
    ''' from the CBTB0_R to CBTB9_R controls.
    ''' </summary>
    Dim TB0_R(4), TB1_R(4), TB2_R(4), TB3_R(4), TB4_R(4), TB5_R(4) As CheckBox
    Dim TB6_R(4), TB7_R(4), TB8_R(4), TB9_R(4) As CheckBox
    ''' <summary>
    ''' These are Label arrays of 5 slots. The divert label arrays on this line and the next are not
    ''' filled in name order, because the constructor maps several of them to controls with other
    ''' numbers.
    ''' </summary>
    Dim LBID_R(4), LBTELE_R(4), LBDIV1No_R(4), LBDIV2No_R(4), LBDIV3No_R(4), LBDIV4No_R(4) As Label
    Dim LBDIV5No_R(4), LBDIV6No_R(4), LBDIV7No_R(4), LBDIV8No_R(4), LBDIV9No_R(4), LBNAME_R(4) As Label
    ''' <summary>
    ''' LBTIMEBAND_R takes the LaTB_R controls, and LBTB0_R to LBTB9_R take LaTB0_R to LaTB9_R.
    ''' </summary>
    Dim LBTIMEBAND_R(4), LBTB0_R(4), LBTB1_R(4), LBTB2_R(4), LBTB3_R(4), LBTB4_R(4) As Label
    Dim LBTB5_R(4), LBTB6_R(4), LBTB7_R(4), LBTB8_R(4), LBTB9_R(4) As Label
    ''' <summary>
    ''' A bound of 99 gives 100 entries. The constructor does not set them, so each starts as the
    ''' default Date value, DateTime.MinValue.
    ''' </summary>
    Dim HolidayDates(99) As Date
    ''' <summary>
    ''' A bound of 9600 gives 9601 entries, 0 to 9600. All are False at construction, and the
    ''' constructor does not touch them.
    ''' </summary>
    Dim server_TempPixels(9600) As Boolean
    ''' <summary>
    ''' Both public flags start False and are not set by the constructor.
    ''' </summary>
    Public bypassSearch As Boolean
    Public ShowOutputSelection As Boolean
    ''' <summary>
    ''' It starts at 0, and the constructor does not assign it.
    ''' </summary>
    Dim RetrieveTimeout As Integer
    ''' <summary>
    ''' Both names take the trailing As Integer, so FileNo and FileNoCount are each Integer and
    ''' start at 0.
    ''' </summary>
    Dim FileNo, FileNoCount As Integer

    ''' <summary>
    ''' Sets up the form in a fixed order. First the default event range and logo pixel defaults,
    ''' then the designer controls and the arrays that index them. Next come snapshots of the time
    ''' pickers, then the settings file is loaded or created and the language menu set. Last, the
    ''' defaults are loaded and the save flag cleared.
    ''' </summary>
    Public Sub New()
        ' This is the start of the default event range: one calendar month back, then to 00:00:00
        ' on that day. For example, 14:27:09 becomes 00:27:09 after the hours step, 00:00:09 after
        ' the minutes step and 00:00:00 after the seconds step. Each step only zeroes its own
        ' field, so the date never shifts. AddMonths clamps the day, so a 31st becomes the last
        ' day of a shorter month. Milliseconds are not cleared.
        EventDateFrom = EventDateFrom.AddMonths(-1)
        ' DateTime is an immutable value, so each Add call returns a new value that must be
        ' assigned back, as each of these lines does. Without the assignment, EventDateFrom would
        ' stay unchanged.
        EventDateFrom = EventDateFrom.AddHours(-EventDateFrom.Hour)
        ' The line above subtracts whole hours and leaves Minute as it was, so this line reads the
        ' original minute.
        EventDateFrom = EventDateFrom.AddMinutes(-EventDateFrom.Minute)
        ' In the same way, Second still holds its original value here, because only hours and
        ' minutes were removed.
        EventDateFrom = EventDateFrom.AddSeconds(-EventDateFrom.Second)
        ' This is the end of the default event range: the same day, pushed forward to 23:59:59.
        ' For example, 09:10:05 plus 14 hours, 49 minutes and 54 seconds gives 23:59:59. The sum
        ' never reaches midnight, so the date does not change. Milliseconds are kept, so the end
        ' can fall a fraction of a second after 23:59:59.
        EventDateTo = EventDateTo.AddHours(23 - EventDateTo.Hour)
        ' Hours were added in whole units, so Minute is unchanged and 59 minus it stays in the
        ' range 0 to 59.
        EventDateTo = EventDateTo.AddMinutes(59 - EventDateTo.Minute)
        ' Seconds are topped up last. No step crosses into the next hour, because each field is
        ' raised only to its own maximum.
        EventDateTo = EventDateTo.AddSeconds(59 - EventDateTo.Second)
        ' Only slot 32 of TempCheckedEvents changes here. The constructor touches no other slot.
        TempCheckedEvents(32) = True
        ' EventList starts as an empty list rather than Nothing.
        EventList = New List(Of String())
        ' It is assigned before InitializeComponent, so code run from events raised while the
        ' designer sets control properties already sees False.
        InTest = False

        ' These two locals track only the settings file's open and create results. Neither is
        ' stored in a field.
        Dim SettingsOpened, SettingsCreated As Boolean
        ' Language is assigned only on the path where the settings file opened: first from entry
        ' 21, then from entry 0.
        Dim Language As String

        ' These loops run before InitializeComponent, so every column and row flag is True before
        ' any control exists.
        For Pixel As Integer = 0 To 127
            ' The loop variable Pixel is scoped to its For loop, so the second loop can declare
            ' the same name.
            Logo1HorizontalPixels(Pixel) = True
        Next
        For Pixel As Integer = 0 To 63
            ' Row flags 0 to 63 are set the same way. Neither loop touches the backup arrays.
            Logo1VerticalPixels(Pixel) = True
        Next

        InitializeComponent()

        ' Designer control fields are assigned inside InitializeComponent, so every array fill
        ' from here on must stay after that call. Placed earlier, each slot would hold Nothing.
        ' Each group maps one control per row slot, and most grids have 10 slots, 0 to 9.
        IDTextBox(0) = IDTextBox0
        ' In every group in the constructor, slot n gets a control whose name ends in n, or in R n
        ' for the five-row groups. This holds even where the name stem differs from the array
        ' name.
        IDTextBox(1) = IDTextBox1
        IDTextBox(2) = IDTextBox2
        IDTextBox(3) = IDTextBox3
        IDTextBox(4) = IDTextBox4
        IDTextBox(5) = IDTextBox5
        IDTextBox(6) = IDTextBox6
        IDTextBox(7) = IDTextBox7
        IDTextBox(8) = IDTextBox8
        IDTextBox(9) = IDTextBox9
        ' VB names ignore case, so the array TeleNoTextBox and the control teleNoTextBox0 are told
        ' apart only by the trailing digit.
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
        ' DivertNoTextBox takes divertNoTextBox0 to 9. The next two groups take the divert2 and
        ' divert3 controls in the same way.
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
        Divert2NoTextBox(0) = divert2NoTextBox0
        Divert2NoTextBox(1) = divert2NoTextBox1
        Divert2NoTextBox(2) = divert2NoTextBox2
        Divert2NoTextBox(3) = divert2NoTextBox3
        Divert2NoTextBox(4) = divert2NoTextBox4
        Divert2NoTextBox(5) = divert2NoTextBox5
        Divert2NoTextBox(6) = divert2NoTextBox6
        Divert2NoTextBox(7) = divert2NoTextBox7
        Divert2NoTextBox(8) = divert2NoTextBox8
        Divert2NoTextBox(9) = divert2NoTextBox9
        Divert3NoTextBox(0) = divert3NoTextBox0
        Divert3NoTextBox(1) = divert3NoTextBox1
        Divert3NoTextBox(2) = divert3NoTextBox2
        Divert3NoTextBox(3) = divert3NoTextBox3
        Divert3NoTextBox(4) = divert3NoTextBox4
        Divert3NoTextBox(5) = divert3NoTextBox5
        Divert3NoTextBox(6) = divert3NoTextBox6
        Divert3NoTextBox(7) = divert3NoTextBox7
        Divert3NoTextBox(8) = divert3NoTextBox8
        Divert3NoTextBox(9) = divert3NoTextBox9
        ' AptNoTextBox gets one box per row from aptNoTextBox0 to 9.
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
        ' AccessCodeTextBox takes accessCodeTextBox0 to 9.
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
        ' OpenIDCheck shares its name stem with its controls, OpenIDCheck0 to 9, and differs only
        ' by the digit.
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
        ' The array TBNumericUpdown and the control TBNumericUpDown0 differ only in the case of
        ' the D, which VB ignores, so the trailing digit is what sets them apart.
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
        ' DCNumericUpdown is filled from controls named DTNumericUpDown, not DC. Search for that
        ' name when tracing a slot back to the form.
        DCNumericUpdown(0) = DTNumericUpDown0
        DCNumericUpdown(1) = DTNumericUpDown1
        DCNumericUpdown(2) = DTNumericUpDown2
        DCNumericUpdown(3) = DTNumericUpDown3
        DCNumericUpdown(4) = DTNumericUpDown4
        DCNumericUpdown(5) = DTNumericUpDown5
        DCNumericUpdown(6) = DTNumericUpDown6
        DCNumericUpdown(7) = DTNumericUpDown7
        DCNumericUpdown(8) = DTNumericUpDown8
        DCNumericUpdown(9) = DTNumericUpDown9
        ' UpdateAptLine takes the BuUpdateApt controls, one per row.
        UpdateAptLine(0) = BuUpdateApt0
        UpdateAptLine(1) = BuUpdateApt1
        UpdateAptLine(2) = BuUpdateApt2
        UpdateAptLine(3) = BuUpdateApt3
        UpdateAptLine(4) = BuUpdateApt4
        UpdateAptLine(5) = BuUpdateApt5
        UpdateAptLine(6) = BuUpdateApt6
        UpdateAptLine(7) = BuUpdateApt7
        UpdateAptLine(8) = BuUpdateApt8
        UpdateAptLine(9) = BuUpdateApt9
        ' The OpenID, OpenTeleNo, OpenALNUD, OpenRly and OpenName groups from here down form the
        ' first of three parallel sets. The second and third sets repeat them with 2 and 3 in the
        ' names.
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
        ' OpenALNUD is filled from the NUDDTOAL controls, so row n takes NUDDTOALn.
        OpenALNUD(0) = NUDDTOAL0
        OpenALNUD(1) = NUDDTOAL1
        OpenALNUD(2) = NUDDTOAL2
        OpenALNUD(3) = NUDDTOAL3
        OpenALNUD(4) = NUDDTOAL4
        OpenALNUD(5) = NUDDTOAL5
        OpenALNUD(6) = NUDDTOAL6
        OpenALNUD(7) = NUDDTOAL7
        OpenALNUD(8) = NUDDTOAL8
        OpenALNUD(9) = NUDDTOAL9
        ' OpenRly1, OpenRly2 and OpenRly3 take the CBDTOOP1_, CBDTOOP2_ and CBDTOOP3_ controls,
        ' whose names carry an underscore before the row digit.
        OpenRly1(0) = CBDTOOP1_0
        OpenRly1(1) = CBDTOOP1_1
        OpenRly1(2) = CBDTOOP1_2
        OpenRly1(3) = CBDTOOP1_3
        OpenRly1(4) = CBDTOOP1_4
        OpenRly1(5) = CBDTOOP1_5
        OpenRly1(6) = CBDTOOP1_6
        OpenRly1(7) = CBDTOOP1_7
        OpenRly1(8) = CBDTOOP1_8
        OpenRly1(9) = CBDTOOP1_9
        OpenRly2(0) = CBDTOOP2_0
        OpenRly2(1) = CBDTOOP2_1
        OpenRly2(2) = CBDTOOP2_2
        OpenRly2(3) = CBDTOOP2_3
        OpenRly2(4) = CBDTOOP2_4
        OpenRly2(5) = CBDTOOP2_5
        OpenRly2(6) = CBDTOOP2_6
        OpenRly2(7) = CBDTOOP2_7
        OpenRly2(8) = CBDTOOP2_8
        OpenRly2(9) = CBDTOOP2_9
        OpenRly3(0) = CBDTOOP3_0
        OpenRly3(1) = CBDTOOP3_1
        OpenRly3(2) = CBDTOOP3_2
        OpenRly3(3) = CBDTOOP3_3
        OpenRly3(4) = CBDTOOP3_4
        OpenRly3(5) = CBDTOOP3_5
        OpenRly3(6) = CBDTOOP3_6
        OpenRly3(7) = CBDTOOP3_7
        OpenRly3(8) = CBDTOOP3_8
        OpenRly3(9) = CBDTOOP3_9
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
        ' The second set starts here and follows the same pattern with 2 in each name.
        OpenID2TextBox(0) = openID2TextBox0
        OpenID2TextBox(1) = openID2TextBox1
        OpenID2TextBox(2) = openID2TextBox2
        OpenID2TextBox(3) = openID2TextBox3
        OpenID2TextBox(4) = openID2TextBox4
        OpenID2TextBox(5) = openID2TextBox5
        OpenID2TextBox(6) = openID2TextBox6
        OpenID2TextBox(7) = openID2TextBox7
        OpenID2TextBox(8) = openID2TextBox8
        OpenID2TextBox(9) = openID2TextBox9
        OpenTeleNo2TextBox(0) = openTeleNo2TextBox0
        OpenTeleNo2TextBox(1) = openTeleNo2TextBox1
        OpenTeleNo2TextBox(2) = openTeleNo2TextBox2
        OpenTeleNo2TextBox(3) = openTeleNo2TextBox3
        OpenTeleNo2TextBox(4) = openTeleNo2TextBox4
        OpenTeleNo2TextBox(5) = openTeleNo2TextBox5
        OpenTeleNo2TextBox(6) = openTeleNo2TextBox6
        OpenTeleNo2TextBox(7) = openTeleNo2TextBox7
        OpenTeleNo2TextBox(8) = openTeleNo2TextBox8
        OpenTeleNo2TextBox(9) = openTeleNo2TextBox9
        ' OpenAL2NUD takes the NUDDTO2AL controls.
        OpenAL2NUD(0) = NUDDTO2AL0
        OpenAL2NUD(1) = NUDDTO2AL1
        OpenAL2NUD(2) = NUDDTO2AL2
        OpenAL2NUD(3) = NUDDTO2AL3
        OpenAL2NUD(4) = NUDDTO2AL4
        OpenAL2NUD(5) = NUDDTO2AL5
        OpenAL2NUD(6) = NUDDTO2AL6
        OpenAL2NUD(7) = NUDDTO2AL7
        OpenAL2NUD(8) = NUDDTO2AL8
        OpenAL2NUD(9) = NUDDTO2AL9
        OpenName2TextBox(0) = openName2TextBox0
        OpenName2TextBox(1) = openName2TextBox1
        OpenName2TextBox(2) = openName2TextBox2
        OpenName2TextBox(3) = openName2TextBox3
        OpenName2TextBox(4) = openName2TextBox4
        OpenName2TextBox(5) = openName2TextBox5
        OpenName2TextBox(6) = openName2TextBox6
        OpenName2TextBox(7) = openName2TextBox7
        OpenName2TextBox(8) = openName2TextBox8
        OpenName2TextBox(9) = openName2TextBox9
        ' The third set starts here and follows the same pattern with 3.
        OpenID3TextBox(0) = openID3TextBox0
        OpenID3TextBox(1) = openID3TextBox1
        OpenID3TextBox(2) = openID3TextBox2
        OpenID3TextBox(3) = openID3TextBox3
        OpenID3TextBox(4) = openID3TextBox4
        OpenID3TextBox(5) = openID3TextBox5
        OpenID3TextBox(6) = openID3TextBox6
        OpenID3TextBox(7) = openID3TextBox7
        OpenID3TextBox(8) = openID3TextBox8
        OpenID3TextBox(9) = openID3TextBox9
        OpenTeleNo3TextBox(0) = openTeleNo3TextBox0
        OpenTeleNo3TextBox(1) = openTeleNo3TextBox1
        OpenTeleNo3TextBox(2) = openTeleNo3TextBox2
        OpenTeleNo3TextBox(3) = openTeleNo3TextBox3
        OpenTeleNo3TextBox(4) = openTeleNo3TextBox4
        OpenTeleNo3TextBox(5) = openTeleNo3TextBox5
        OpenTeleNo3TextBox(6) = openTeleNo3TextBox6
        OpenTeleNo3TextBox(7) = openTeleNo3TextBox7
        OpenTeleNo3TextBox(8) = openTeleNo3TextBox8
        OpenTeleNo3TextBox(9) = openTeleNo3TextBox9
        ' OpenAL3NUD takes the NUDDTO3AL controls.
        OpenAL3NUD(0) = NUDDTO3AL0
        OpenAL3NUD(1) = NUDDTO3AL1
        OpenAL3NUD(2) = NUDDTO3AL2
        OpenAL3NUD(3) = NUDDTO3AL3
        OpenAL3NUD(4) = NUDDTO3AL4
        OpenAL3NUD(5) = NUDDTO3AL5
        OpenAL3NUD(6) = NUDDTO3AL6
        OpenAL3NUD(7) = NUDDTO3AL7
        OpenAL3NUD(8) = NUDDTO3AL8
        OpenAL3NUD(9) = NUDDTO3AL9
        OpenName3TextBox(0) = openName3TextBox0
        OpenName3TextBox(1) = openName3TextBox1
        OpenName3TextBox(2) = openName3TextBox2
        OpenName3TextBox(3) = openName3TextBox3
        OpenName3TextBox(4) = openName3TextBox4
        OpenName3TextBox(5) = openName3TextBox5
        OpenName3TextBox(6) = openName3TextBox6
        OpenName3TextBox(7) = openName3TextBox7
        OpenName3TextBox(8) = openName3TextBox8
        OpenName3TextBox(9) = openName3TextBox9

        ' These arrays take the pickers' hour and minute values at this moment as plain numbers. A
        ' later change to a picker does not reach them through this assignment.
        TBTimeOnHr(0) = TBTimeON0.Value.Hour
        TBTimeOnHr(1) = TBTimeON1.Value.Hour
        TBTimeOnHr(2) = TBTimeON2.Value.Hour
        TBTimeOnHr(3) = TBTimeON3.Value.Hour
        TBTimeOnHr(4) = TBTimeON4.Value.Hour
        TBTimeOnHr(5) = TBTimeON5.Value.Hour
        TBTimeOnHr(6) = TBTimeON6.Value.Hour
        TBTimeOnHr(7) = TBTimeON7.Value.Hour
        TBTimeOnHr(8) = TBTimeON8.Value.Hour
        TBTimeOnHr(9) = TBTimeON9.Value.Hour
        ' Minutes come from the same ON controls in a second pass. For example, a control showing
        ' 07:30 gives TBTimeOnHr(n) = 7 and TBTimeOnMin(n) = 30.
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
        ' The OFF controls fill in the end of each row's band in the same way, so a control
        ' showing 18:05 gives 18 and 5.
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
        ' The eight day arrays that follow take the CBTB_ controls. In each name, two letters give
        ' the day, Su to Sa or Ho for the holiday box, followed by the row digit.
        TBSunday(0) = CBTB_Su0
        TBSunday(1) = CBTB_Su1
        TBSunday(2) = CBTB_Su2
        TBSunday(3) = CBTB_Su3
        TBSunday(4) = CBTB_Su4
        TBSunday(5) = CBTB_Su5
        TBSunday(6) = CBTB_Su6
        TBSunday(7) = CBTB_Su7
        TBSunday(8) = CBTB_Su8
        TBSunday(9) = CBTB_Su9
        TBMonday(0) = CBTB_Mo0
        TBMonday(1) = CBTB_Mo1
        TBMonday(2) = CBTB_Mo2
        TBMonday(3) = CBTB_Mo3
        TBMonday(4) = CBTB_Mo4
        TBMonday(5) = CBTB_Mo5
        TBMonday(6) = CBTB_Mo6
        TBMonday(7) = CBTB_Mo7
        TBMonday(8) = CBTB_Mo8
        TBMonday(9) = CBTB_Mo9
        TBTuesday(0) = CBTB_Tu0
        TBTuesday(1) = CBTB_Tu1
        TBTuesday(2) = CBTB_Tu2
        TBTuesday(3) = CBTB_Tu3
        TBTuesday(4) = CBTB_Tu4
        TBTuesday(5) = CBTB_Tu5
        TBTuesday(6) = CBTB_Tu6
        TBTuesday(7) = CBTB_Tu7
        TBTuesday(8) = CBTB_Tu8
        TBTuesday(9) = CBTB_Tu9
        TBWednesday(0) = CBTB_We0
        TBWednesday(1) = CBTB_We1
        TBWednesday(2) = CBTB_We2
        TBWednesday(3) = CBTB_We3
        TBWednesday(4) = CBTB_We4
        TBWednesday(5) = CBTB_We5
        TBWednesday(6) = CBTB_We6
        TBWednesday(7) = CBTB_We7
        TBWednesday(8) = CBTB_We8
        TBWednesday(9) = CBTB_We9
        TBThursday(0) = CBTB_Th0
        TBThursday(1) = CBTB_Th1
        TBThursday(2) = CBTB_Th2
        TBThursday(3) = CBTB_Th3
        TBThursday(4) = CBTB_Th4
        TBThursday(5) = CBTB_Th5
        TBThursday(6) = CBTB_Th6
        TBThursday(7) = CBTB_Th7
        TBThursday(8) = CBTB_Th8
        TBThursday(9) = CBTB_Th9
        TBFriday(0) = CBTB_Fr0
        TBFriday(1) = CBTB_Fr1
        TBFriday(2) = CBTB_Fr2
        TBFriday(3) = CBTB_Fr3
        TBFriday(4) = CBTB_Fr4
        TBFriday(5) = CBTB_Fr5
        TBFriday(6) = CBTB_Fr6
        TBFriday(7) = CBTB_Fr7
        TBFriday(8) = CBTB_Fr8
        TBFriday(9) = CBTB_Fr9
        TBSaturday(0) = CBTB_Sa0
        TBSaturday(1) = CBTB_Sa1
        TBSaturday(2) = CBTB_Sa2
        TBSaturday(3) = CBTB_Sa3
        TBSaturday(4) = CBTB_Sa4
        TBSaturday(5) = CBTB_Sa5
        TBSaturday(6) = CBTB_Sa6
        TBSaturday(7) = CBTB_Sa7
        TBSaturday(8) = CBTB_Sa8
        TBSaturday(9) = CBTB_Sa9
        TBHoliday(0) = CBTB_Ho0
        TBHoliday(1) = CBTB_Ho1
        TBHoliday(2) = CBTB_Ho2
        TBHoliday(3) = CBTB_Ho3
        TBHoliday(4) = CBTB_Ho4
        TBHoliday(5) = CBTB_Ho5
        TBHoliday(6) = CBTB_Ho6
        TBHoliday(7) = CBTB_Ho7
        TBHoliday(8) = CBTB_Ho8
        TBHoliday(9) = CBTB_Ho9

        ' The fob group starts here, with ProxID taking TBProxID0 to 9.
        ProxID(0) = TBProxID0
        ProxID(1) = TBProxID1
        ProxID(2) = TBProxID2
        ProxID(3) = TBProxID3
        ProxID(4) = TBProxID4
        ProxID(5) = TBProxID5
        ProxID(6) = TBProxID6
        ProxID(7) = TBProxID7
        ProxID(8) = TBProxID8
        ProxID(9) = TBProxID9
        ' ProxCodeU, ProxCodeL and ProxFobRead have an eleventh slot, index 10, that the other fob
        ' arrays lack. Loops over these arrays must not assume one shared length.
        ProxCodeU(0) = TBProxCodeU0
        ProxCodeU(1) = TBProxCodeU1
        ProxCodeU(2) = TBProxCodeU2
        ProxCodeU(3) = TBProxCodeU3
        ProxCodeU(4) = TBProxCodeU4
        ProxCodeU(5) = TBProxCodeU5
        ProxCodeU(6) = TBProxCodeU6
        ProxCodeU(7) = TBProxCodeU7
        ProxCodeU(8) = TBProxCodeU8
        ProxCodeU(9) = TBProxCodeU9
        ProxCodeU(10) = TBProxCodeU10
        ProxCodeL(0) = TBProxCodeL0
        ProxCodeL(1) = TBProxCodeL1
        ProxCodeL(2) = TBProxCodeL2
        ProxCodeL(3) = TBProxCodeL3
        ProxCodeL(4) = TBProxCodeL4
        ProxCodeL(5) = TBProxCodeL5
        ProxCodeL(6) = TBProxCodeL6
        ProxCodeL(7) = TBProxCodeL7
        ProxCodeL(8) = TBProxCodeL8
        ProxCodeL(9) = TBProxCodeL9
        ProxCodeL(10) = TBProxCodeL10
        ' ProxW26 is a Label array filled from the La26Wiegand controls.
        ProxW26(0) = La26Wiegand0
        ProxW26(1) = La26Wiegand1
        ProxW26(2) = La26Wiegand2
        ProxW26(3) = La26Wiegand3
        ProxW26(4) = La26Wiegand4
        ProxW26(5) = La26Wiegand5
        ProxW26(6) = La26Wiegand6
        ProxW26(7) = La26Wiegand7
        ProxW26(8) = La26Wiegand8
        ProxW26(9) = La26Wiegand9
        ' ProxCardNo is filled here only for slots 0 to 9. ProxCodeU, ProxCodeL and ProxFobRead
        ' also get slot 10.
        ProxCardNo(0) = LaCardNo0
        ProxCardNo(1) = LaCardNo1
        ProxCardNo(2) = LaCardNo2
        ProxCardNo(3) = LaCardNo3
        ProxCardNo(4) = LaCardNo4
        ProxCardNo(5) = LaCardNo5
        ProxCardNo(6) = LaCardNo6
        ProxCardNo(7) = LaCardNo7
        ProxCardNo(8) = LaCardNo8
        ProxCardNo(9) = LaCardNo9
        ProxFobRead(0) = BUFobRead0
        ProxFobRead(1) = BUFobRead1
        ProxFobRead(2) = BUFobRead2
        ProxFobRead(3) = BUFobRead3
        ProxFobRead(4) = BUFobRead4
        ProxFobRead(5) = BUFobRead5
        ProxFobRead(6) = BUFobRead6
        ProxFobRead(7) = BUFobRead7
        ProxFobRead(8) = BUFobRead8
        ProxFobRead(9) = BUFobRead9
        ProxFobRead(10) = BUFobRead10
        ' ProxALNUD takes the NUDFOBAL controls.
        ProxALNUD(0) = NUDFOBAL0
        ProxALNUD(1) = NUDFOBAL1
        ProxALNUD(2) = NUDFOBAL2
        ProxALNUD(3) = NUDFOBAL3
        ProxALNUD(4) = NUDFOBAL4
        ProxALNUD(5) = NUDFOBAL5
        ProxALNUD(6) = NUDFOBAL6
        ProxALNUD(7) = NUDFOBAL7
        ProxALNUD(8) = NUDFOBAL8
        ProxALNUD(9) = NUDFOBAL9
        ' The three ProxRly arrays take the CBProxOP1_, CBProxOP2_ and CBProxOP3_ controls, with
        ' an underscore before the row digit.
        ProxRly1(0) = CBProxOP1_0
        ProxRly1(1) = CBProxOP1_1
        ProxRly1(2) = CBProxOP1_2
        ProxRly1(3) = CBProxOP1_3
        ProxRly1(4) = CBProxOP1_4
        ProxRly1(5) = CBProxOP1_5
        ProxRly1(6) = CBProxOP1_6
        ProxRly1(7) = CBProxOP1_7
        ProxRly1(8) = CBProxOP1_8
        ProxRly1(9) = CBProxOP1_9
        ProxRly2(0) = CBProxOP2_0
        ProxRly2(1) = CBProxOP2_1
        ProxRly2(2) = CBProxOP2_2
        ProxRly2(3) = CBProxOP2_3
        ProxRly2(4) = CBProxOP2_4
        ProxRly2(5) = CBProxOP2_5
        ProxRly2(6) = CBProxOP2_6
        ProxRly2(7) = CBProxOP2_7
        ProxRly2(8) = CBProxOP2_8
        ProxRly2(9) = CBProxOP2_9
        ProxRly3(0) = CBProxOP3_0
        ProxRly3(1) = CBProxOP3_1
        ProxRly3(2) = CBProxOP3_2
        ProxRly3(3) = CBProxOP3_3
        ProxRly3(4) = CBProxOP3_4
        ProxRly3(5) = CBProxOP3_5
        ProxRly3(6) = CBProxOP3_6
        ProxRly3(7) = CBProxOP3_7
        ProxRly3(8) = CBProxOP3_8
        ProxRly3(9) = CBProxOP3_9
        ' ProxName takes the TBProxName controls.
        ProxName(0) = TBProxName0
        ProxName(1) = TBProxName1
        ProxName(2) = TBProxName2
        ProxName(3) = TBProxName3
        ProxName(4) = TBProxName4
        ProxName(5) = TBProxName5
        ProxName(6) = TBProxName6
        ProxName(7) = TBProxName7
        ProxName(8) = TBProxName8
        ProxName(9) = TBProxName9
        ' ProxReg is filled from the TeReg controls, not from controls named ProxReg.
        ProxReg(0) = TeReg0
        ProxReg(1) = TeReg1
        ProxReg(2) = TeReg2
        ProxReg(3) = TeReg3
        ProxReg(4) = TeReg4
        ProxReg(5) = TeReg5
        ProxReg(6) = TeReg6
        ProxReg(7) = TeReg7
        ProxReg(8) = TeReg8
        ProxReg(9) = TeReg9
        ' ProxRegEnable takes the CBANPR check boxes and pairs with ProxReg slot for slot.
        ProxRegEnable(0) = CBANPR0
        ProxRegEnable(1) = CBANPR1
        ProxRegEnable(2) = CBANPR2
        ProxRegEnable(3) = CBANPR3
        ProxRegEnable(4) = CBANPR4
        ProxRegEnable(5) = CBANPR5
        ProxRegEnable(6) = CBANPR6
        ProxRegEnable(7) = CBANPR7
        ProxRegEnable(8) = CBANPR8
        ProxRegEnable(9) = CBANPR9

        ' The code group starts here, with CodeID taking TBCodeID0 to 9.
        CodeID(0) = TBCodeID0
        CodeID(1) = TBCodeID1
        CodeID(2) = TBCodeID2
        CodeID(3) = TBCodeID3
        CodeID(4) = TBCodeID4
        CodeID(5) = TBCodeID5
        CodeID(6) = TBCodeID6
        CodeID(7) = TBCodeID7
        CodeID(8) = TBCodeID8
        CodeID(9) = TBCodeID9
        ' PinCode has an eleventh slot, index 10, while CodeID, CodeALNUD, CodeName and the
        ' CodeRly arrays stop at 9.
        PinCode(0) = TBCode0
        PinCode(1) = TBCode1
        PinCode(2) = TBCode2
        PinCode(3) = TBCode3
        PinCode(4) = TBCode4
        PinCode(5) = TBCode5
        PinCode(6) = TBCode6
        PinCode(7) = TBCode7
        PinCode(8) = TBCode8
        PinCode(9) = TBCode9
        PinCode(10) = TBCode10
        ' CodeALNUD takes the NUDCODEAL controls.
        CodeALNUD(0) = NUDCODEAL0
        CodeALNUD(1) = NUDCODEAL1
        CodeALNUD(2) = NUDCODEAL2
        CodeALNUD(3) = NUDCODEAL3
        CodeALNUD(4) = NUDCODEAL4
        CodeALNUD(5) = NUDCODEAL5
        CodeALNUD(6) = NUDCODEAL6
        CodeALNUD(7) = NUDCODEAL7
        CodeALNUD(8) = NUDCODEAL8
        CodeALNUD(9) = NUDCODEAL9
        ' CodeName takes the TBCodeName controls.
        CodeName(0) = TBCodeName0
        CodeName(1) = TBCodeName1
        CodeName(2) = TBCodeName2
        CodeName(3) = TBCodeName3
        CodeName(4) = TBCodeName4
        CodeName(5) = TBCodeName5
        CodeName(6) = TBCodeName6
        CodeName(7) = TBCodeName7
        CodeName(8) = TBCodeName8
        CodeName(9) = TBCodeName9
        ' CodeRly1 to CodeRly3 take the CBRLY1CDE, CBRLY2CDE and CBRLY3CDE controls, with the row
        ' digit right after CDE.
        CodeRly1(0) = CBRLY1CDE0
        CodeRly1(1) = CBRLY1CDE1
        CodeRly1(2) = CBRLY1CDE2
        CodeRly1(3) = CBRLY1CDE3
        CodeRly1(4) = CBRLY1CDE4
        CodeRly1(5) = CBRLY1CDE5
        CodeRly1(6) = CBRLY1CDE6
        CodeRly1(7) = CBRLY1CDE7
        CodeRly1(8) = CBRLY1CDE8
        CodeRly1(9) = CBRLY1CDE9
        CodeRly2(0) = CBRLY2CDE0
        CodeRly2(1) = CBRLY2CDE1
        CodeRly2(2) = CBRLY2CDE2
        CodeRly2(3) = CBRLY2CDE3
        CodeRly2(4) = CBRLY2CDE4
        CodeRly2(5) = CBRLY2CDE5
        CodeRly2(6) = CBRLY2CDE6
        CodeRly2(7) = CBRLY2CDE7
        CodeRly2(8) = CBRLY2CDE8
        CodeRly2(9) = CBRLY2CDE9
        CodeRly3(0) = CBRLY3CDE0
        CodeRly3(1) = CBRLY3CDE1
        CodeRly3(2) = CBRLY3CDE2
        CodeRly3(3) = CBRLY3CDE3
        CodeRly3(4) = CBRLY3CDE4
        CodeRly3(5) = CBRLY3CDE5
        CodeRly3(6) = CBRLY3CDE6
        CodeRly3(7) = CBRLY3CDE7
        CodeRly3(8) = CBRLY3CDE8
        CodeRly3(9) = CBRLY3CDE9

        ' The temporary code rows and temporary DTO rows have only 5 slots, 0 to 4.
        TempCodeID(0) = TBTempCodeID0
        TempCodeID(1) = TBTempCodeID1
        TempCodeID(2) = TBTempCodeID2
        TempCodeID(3) = TBTempCodeID3
        TempCodeID(4) = TBTempCodeID4
        ' TempPinCode is filled from TBTempCode, not from TBTempPinCode.
        TempPinCode(0) = TBTempCode0
        TempPinCode(1) = TBTempCode1
        TempPinCode(2) = TBTempCode2
        TempPinCode(3) = TBTempCode3
        TempPinCode(4) = TBTempCode4
        ' TempPinHourNUD takes the NUDTEMPCODEHr controls. VB ignores the case of these names.
        TempPinHourNUD(0) = NUDTEMPCODEHr0
        TempPinHourNUD(1) = NUDTEMPCODEHr1
        TempPinHourNUD(2) = NUDTEMPCODEHr2
        TempPinHourNUD(3) = NUDTEMPCODEHr3
        TempPinHourNUD(4) = NUDTEMPCODEHr4
        ' TempCodeRly1 to 3 take the CBRLY1TMPCDE to CBRLY3TMPCDE controls.
        TempCodeRly1(0) = CBRLY1TMPCDE0
        TempCodeRly1(1) = CBRLY1TMPCDE1
        TempCodeRly1(2) = CBRLY1TMPCDE2
        TempCodeRly1(3) = CBRLY1TMPCDE3
        TempCodeRly1(4) = CBRLY1TMPCDE4
        TempCodeRly2(0) = CBRLY2TMPCDE0
        TempCodeRly2(1) = CBRLY2TMPCDE1
        TempCodeRly2(2) = CBRLY2TMPCDE2
        TempCodeRly2(3) = CBRLY2TMPCDE3
        TempCodeRly2(4) = CBRLY2TMPCDE4
        TempCodeRly3(0) = CBRLY3TMPCDE0
        TempCodeRly3(1) = CBRLY3TMPCDE1
        TempCodeRly3(2) = CBRLY3TMPCDE2
        TempCodeRly3(3) = CBRLY3TMPCDE3
        TempCodeRly3(4) = CBRLY3TMPCDE4
        ' The temporary DTO group starts here, with TempDTOID taking TBTempDTOID.
        TempDTOID(0) = TBTempDTOID0
        TempDTOID(1) = TBTempDTOID1
        TempDTOID(2) = TBTempDTOID2
        TempDTOID(3) = TBTempDTOID3
        TempDTOID(4) = TBTempDTOID4
        ' TempDTO takes the TBTempDTONo controls.
        TempDTO(0) = TBTempDTONo0
        TempDTO(1) = TBTempDTONo1
        TempDTO(2) = TBTempDTONo2
        TempDTO(3) = TBTempDTONo3
        TempDTO(4) = TBTempDTONo4
        ' TempDTOHourNUD takes the NUDTempDTOHr controls.
        TempDTOHourNUD(0) = NUDTempDTOHr0
        TempDTOHourNUD(1) = NUDTempDTOHr1
        TempDTOHourNUD(2) = NUDTempDTOHr2
        TempDTOHourNUD(3) = NUDTempDTOHr3
        TempDTOHourNUD(4) = NUDTempDTOHr4

        ' The FA band times are also copied once, as numbers, from the pickers' values at
        ' construction.
        FATBTimeOnHr(0) = TimeFAON0.Value.Hour
        FATBTimeOnHr(1) = TimeFAON1.Value.Hour
        FATBTimeOnHr(2) = TimeFAON2.Value.Hour
        FATBTimeOnHr(3) = TimeFAON3.Value.Hour
        FATBTimeOnHr(4) = TimeFAON4.Value.Hour
        FATBTimeOnHr(5) = TimeFAON5.Value.Hour
        FATBTimeOnHr(6) = TimeFAON6.Value.Hour
        FATBTimeOnHr(7) = TimeFAON7.Value.Hour
        FATBTimeOnHr(8) = TimeFAON8.Value.Hour
        FATBTimeOnHr(9) = TimeFAON9.Value.Hour
        ' Here the OFF hours are read before any minutes, in a different order from the TB group.
        ' The order does not matter, because each line reads only its own control.
        FATBTimeOffHr(0) = TimeFAOFF0.Value.Hour
        FATBTimeOffHr(1) = TimeFAOFF1.Value.Hour
        FATBTimeOffHr(2) = TimeFAOFF2.Value.Hour
        FATBTimeOffHr(3) = TimeFAOFF3.Value.Hour
        FATBTimeOffHr(4) = TimeFAOFF4.Value.Hour
        FATBTimeOffHr(5) = TimeFAOFF5.Value.Hour
        FATBTimeOffHr(6) = TimeFAOFF6.Value.Hour
        FATBTimeOffHr(7) = TimeFAOFF7.Value.Hour
        FATBTimeOffHr(8) = TimeFAOFF8.Value.Hour
        FATBTimeOffHr(9) = TimeFAOFF9.Value.Hour
        ' These are the FA minutes, ON first, then OFF. For example, a control showing 22:45 gives
        ' 22 in the hour array and 45 here.
        FATBTimeOnMin(0) = TimeFAON0.Value.Minute
        FATBTimeOnMin(1) = TimeFAON1.Value.Minute
        FATBTimeOnMin(2) = TimeFAON2.Value.Minute
        FATBTimeOnMin(3) = TimeFAON3.Value.Minute
        FATBTimeOnMin(4) = TimeFAON4.Value.Minute
        FATBTimeOnMin(5) = TimeFAON5.Value.Minute
        FATBTimeOnMin(6) = TimeFAON6.Value.Minute
        FATBTimeOnMin(7) = TimeFAON7.Value.Minute
        FATBTimeOnMin(8) = TimeFAON8.Value.Minute
        FATBTimeOnMin(9) = TimeFAON9.Value.Minute
        FATBTimeOffMin(0) = TimeFAOFF0.Value.Minute
        FATBTimeOffMin(1) = TimeFAOFF1.Value.Minute
        FATBTimeOffMin(2) = TimeFAOFF2.Value.Minute
        FATBTimeOffMin(3) = TimeFAOFF3.Value.Minute
        FATBTimeOffMin(4) = TimeFAOFF4.Value.Minute
        FATBTimeOffMin(5) = TimeFAOFF5.Value.Minute
        FATBTimeOffMin(6) = TimeFAOFF6.Value.Minute
        FATBTimeOffMin(7) = TimeFAOFF7.Value.Minute
        FATBTimeOffMin(8) = TimeFAOFF8.Value.Minute
        FATBTimeOffMin(9) = TimeFAOFF9.Value.Minute
        ' The FA day arrays take the CBFA_ controls, named with the same two-letter day codes as
        ' the TB group.
        FASunday(0) = CBFA_Su0
        FASunday(1) = CBFA_Su1
        FASunday(2) = CBFA_Su2
        FASunday(3) = CBFA_Su3
        FASunday(4) = CBFA_Su4
        FASunday(5) = CBFA_Su5
        FASunday(6) = CBFA_Su6
        FASunday(7) = CBFA_Su7
        FASunday(8) = CBFA_Su8
        FASunday(9) = CBFA_Su9
        FAMonday(0) = CBFA_Mo0
        FAMonday(1) = CBFA_Mo1
        FAMonday(2) = CBFA_Mo2
        FAMonday(3) = CBFA_Mo3
        FAMonday(4) = CBFA_Mo4
        FAMonday(5) = CBFA_Mo5
        FAMonday(6) = CBFA_Mo6
        FAMonday(7) = CBFA_Mo7
        FAMonday(8) = CBFA_Mo8
        FAMonday(9) = CBFA_Mo9
        FATuesday(0) = CBFA_Tu0
        FATuesday(1) = CBFA_Tu1
        FATuesday(2) = CBFA_Tu2
        FATuesday(3) = CBFA_Tu3
        FATuesday(4) = CBFA_Tu4
        FATuesday(5) = CBFA_Tu5
        FATuesday(6) = CBFA_Tu6
        FATuesday(7) = CBFA_Tu7
        FATuesday(8) = CBFA_Tu8
        FATuesday(9) = CBFA_Tu9
        FAWednesday(0) = CBFA_We0
        FAWednesday(1) = CBFA_We1
        FAWednesday(2) = CBFA_We2
        FAWednesday(3) = CBFA_We3
        FAWednesday(4) = CBFA_We4
        FAWednesday(5) = CBFA_We5
        FAWednesday(6) = CBFA_We6
        FAWednesday(7) = CBFA_We7
        FAWednesday(8) = CBFA_We8
        FAWednesday(9) = CBFA_We9
        FAThursday(0) = CBFA_Th0
        FAThursday(1) = CBFA_Th1
        FAThursday(2) = CBFA_Th2
        FAThursday(3) = CBFA_Th3
        FAThursday(4) = CBFA_Th4
        FAThursday(5) = CBFA_Th5
        FAThursday(6) = CBFA_Th6
        FAThursday(7) = CBFA_Th7
        FAThursday(8) = CBFA_Th8
        FAThursday(9) = CBFA_Th9
        FAFriday(0) = CBFA_Fr0
        FAFriday(1) = CBFA_Fr1
        FAFriday(2) = CBFA_Fr2
        FAFriday(3) = CBFA_Fr3
        FAFriday(4) = CBFA_Fr4
        FAFriday(5) = CBFA_Fr5
        FAFriday(6) = CBFA_Fr6
        FAFriday(7) = CBFA_Fr7
        FAFriday(8) = CBFA_Fr8
        FAFriday(9) = CBFA_Fr9
        FASaturday(0) = CBFA_Sa0
        FASaturday(1) = CBFA_Sa1
        FASaturday(2) = CBFA_Sa2
        FASaturday(3) = CBFA_Sa3
        FASaturday(4) = CBFA_Sa4
        FASaturday(5) = CBFA_Sa5
        FASaturday(6) = CBFA_Sa6
        FASaturday(7) = CBFA_Sa7
        FASaturday(8) = CBFA_Sa8
        FASaturday(9) = CBFA_Sa9
        FAHoliday(0) = CBFA_Ho0
        FAHoliday(1) = CBFA_Ho1
        FAHoliday(2) = CBFA_Ho2
        FAHoliday(3) = CBFA_Ho3
        FAHoliday(4) = CBFA_Ho4
        FAHoliday(5) = CBFA_Ho5
        FAHoliday(6) = CBFA_Ho6
        FAHoliday(7) = CBFA_Ho7
        FAHoliday(8) = CBFA_Ho8
        FAHoliday(9) = CBFA_Ho9
        ' FAOutput is a ComboBox array that takes CBFAOutput0 to 9.
        FAOutput(0) = CBFAOutput0
        FAOutput(1) = CBFAOutput1
        FAOutput(2) = CBFAOutput2
        FAOutput(3) = CBFAOutput3
        FAOutput(4) = CBFAOutput4
        FAOutput(5) = CBFAOutput5
        FAOutput(6) = CBFAOutput6
        FAOutput(7) = CBFAOutput7
        FAOutput(8) = CBFAOutput8
        FAOutput(9) = CBFAOutput9
        ' FALatch, FAMom and FABUT are CheckBox arrays that take the CBFA_Latch, CBFA_Mom and
        ' CBFA_But controls.
        FALatch(0) = CBFA_Latch0
        FALatch(1) = CBFA_Latch1
        FALatch(2) = CBFA_Latch2
        FALatch(3) = CBFA_Latch3
        FALatch(4) = CBFA_Latch4
        FALatch(5) = CBFA_Latch5
        FALatch(6) = CBFA_Latch6
        FALatch(7) = CBFA_Latch7
        FALatch(8) = CBFA_Latch8
        FALatch(9) = CBFA_Latch9
        FAMom(0) = CBFA_Mom0
        FAMom(1) = CBFA_Mom1
        FAMom(2) = CBFA_Mom2
        FAMom(3) = CBFA_Mom3
        FAMom(4) = CBFA_Mom4
        FAMom(5) = CBFA_Mom5
        FAMom(6) = CBFA_Mom6
        FAMom(7) = CBFA_Mom7
        FAMom(8) = CBFA_Mom8
        FAMom(9) = CBFA_Mom9
        FABUT(0) = CBFA_But0
        FABUT(1) = CBFA_But1
        FABUT(2) = CBFA_But2
        FABUT(3) = CBFA_But3
        FABUT(4) = CBFA_But4
        FABUT(5) = CBFA_But5
        FABUT(6) = CBFA_But6
        FABUT(7) = CBFA_But7
        FABUT(8) = CBFA_But8
        FABUT(9) = CBFA_But9
        ' FABUTNO is a ComboBox array filled from the CBButNo controls, whose names drop the FA
        ' prefix.
        FABUTNO(0) = CBButNo0
        FABUTNO(1) = CBButNo1
        FABUTNO(2) = CBButNo2
        FABUTNO(3) = CBButNo3
        FABUTNO(4) = CBButNo4
        FABUTNO(5) = CBButNo5
        FABUTNO(6) = CBButNo6
        FABUTNO(7) = CBButNo7
        FABUTNO(8) = CBButNo8
        FABUTNO(9) = CBButNo9

        ' The AC band times are copied the same way, as numbers taken once from the pickers at
        ' construction.
        ACTBTimeOnHr(0) = TimeACON0.Value.Hour
        ACTBTimeOnHr(1) = TimeACON1.Value.Hour
        ACTBTimeOnHr(2) = TimeACON2.Value.Hour
        ACTBTimeOnHr(3) = TimeACON3.Value.Hour
        ACTBTimeOnHr(4) = TimeACON4.Value.Hour
        ACTBTimeOnHr(5) = TimeACON5.Value.Hour
        ACTBTimeOnHr(6) = TimeACON6.Value.Hour
        ACTBTimeOnHr(7) = TimeACON7.Value.Hour
        ACTBTimeOnHr(8) = TimeACON8.Value.Hour
        ACTBTimeOnHr(9) = TimeACON9.Value.Hour
        ' These are the AC OFF hours. As in the FA group, all hours are read before any minutes.
        ACTBTimeOffHr(0) = TimeACOFF0.Value.Hour
        ACTBTimeOffHr(1) = TimeACOFF1.Value.Hour
        ACTBTimeOffHr(2) = TimeACOFF2.Value.Hour
        ACTBTimeOffHr(3) = TimeACOFF3.Value.Hour
        ACTBTimeOffHr(4) = TimeACOFF4.Value.Hour
        ACTBTimeOffHr(5) = TimeACOFF5.Value.Hour
        ACTBTimeOffHr(6) = TimeACOFF6.Value.Hour
        ACTBTimeOffHr(7) = TimeACOFF7.Value.Hour
        ACTBTimeOffHr(8) = TimeACOFF8.Value.Hour
        ACTBTimeOffHr(9) = TimeACOFF9.Value.Hour
        ' The AC minutes come from the TimeACON and TimeACOFF controls, read a second time.
        ACTBTimeOnMin(0) = TimeACON0.Value.Minute
        ACTBTimeOnMin(1) = TimeACON1.Value.Minute
        ACTBTimeOnMin(2) = TimeACON2.Value.Minute
        ACTBTimeOnMin(3) = TimeACON3.Value.Minute
        ACTBTimeOnMin(4) = TimeACON4.Value.Minute
        ACTBTimeOnMin(5) = TimeACON5.Value.Minute
        ACTBTimeOnMin(6) = TimeACON6.Value.Minute
        ACTBTimeOnMin(7) = TimeACON7.Value.Minute
        ACTBTimeOnMin(8) = TimeACON8.Value.Minute
        ACTBTimeOnMin(9) = TimeACON9.Value.Minute
        ACTBTimeOffMin(0) = TimeACOFF0.Value.Minute
        ACTBTimeOffMin(1) = TimeACOFF1.Value.Minute
        ACTBTimeOffMin(2) = TimeACOFF2.Value.Minute
        ACTBTimeOffMin(3) = TimeACOFF3.Value.Minute
        ACTBTimeOffMin(4) = TimeACOFF4.Value.Minute
        ACTBTimeOffMin(5) = TimeACOFF5.Value.Minute
        ACTBTimeOffMin(6) = TimeACOFF6.Value.Minute
        ACTBTimeOffMin(7) = TimeACOFF7.Value.Minute
        ACTBTimeOffMin(8) = TimeACOFF8.Value.Minute
        ACTBTimeOffMin(9) = TimeACOFF9.Value.Minute
        ' The AC day arrays take the CBAC_ controls, named with the same two-letter day codes.
        ACSunday(0) = CBAC_Su0
        ACSunday(1) = CBAC_Su1
        ACSunday(2) = CBAC_Su2
        ACSunday(3) = CBAC_Su3
        ACSunday(4) = CBAC_Su4
        ACSunday(5) = CBAC_Su5
        ACSunday(6) = CBAC_Su6
        ACSunday(7) = CBAC_Su7
        ACSunday(8) = CBAC_Su8
        ACSunday(9) = CBAC_Su9
        ACMonday(0) = CBAC_Mo0
        ACMonday(1) = CBAC_Mo1
        ACMonday(2) = CBAC_Mo2
        ACMonday(3) = CBAC_Mo3
        ACMonday(4) = CBAC_Mo4
        ACMonday(5) = CBAC_Mo5
        ACMonday(6) = CBAC_Mo6
        ACMonday(7) = CBAC_Mo7
        ACMonday(8) = CBAC_Mo8
        ACMonday(9) = CBAC_Mo9
        ACTuesday(0) = CBAC_Tu0
        ACTuesday(1) = CBAC_Tu1
        ACTuesday(2) = CBAC_Tu2
        ACTuesday(3) = CBAC_Tu3
        ACTuesday(4) = CBAC_Tu4
        ACTuesday(5) = CBAC_Tu5
        ACTuesday(6) = CBAC_Tu6
        ACTuesday(7) = CBAC_Tu7
        ACTuesday(8) = CBAC_Tu8
        ACTuesday(9) = CBAC_Tu9
        ACWednesday(0) = CBAC_We0
        ACWednesday(1) = CBAC_We1
        ACWednesday(2) = CBAC_We2
        ACWednesday(3) = CBAC_We3
        ACWednesday(4) = CBAC_We4
        ACWednesday(5) = CBAC_We5
        ACWednesday(6) = CBAC_We6
        ACWednesday(7) = CBAC_We7
        ACWednesday(8) = CBAC_We8
        ACWednesday(9) = CBAC_We9
        ACThursday(0) = CBAC_Th0
        ACThursday(1) = CBAC_Th1
        ACThursday(2) = CBAC_Th2
        ACThursday(3) = CBAC_Th3
        ACThursday(4) = CBAC_Th4
        ACThursday(5) = CBAC_Th5
        ACThursday(6) = CBAC_Th6
        ACThursday(7) = CBAC_Th7
        ACThursday(8) = CBAC_Th8
        ACThursday(9) = CBAC_Th9
        ACFriday(0) = CBAC_Fr0
        ACFriday(1) = CBAC_Fr1
        ACFriday(2) = CBAC_Fr2
        ACFriday(3) = CBAC_Fr3
        ACFriday(4) = CBAC_Fr4
        ACFriday(5) = CBAC_Fr5
        ACFriday(6) = CBAC_Fr6
        ACFriday(7) = CBAC_Fr7
        ACFriday(8) = CBAC_Fr8
        ACFriday(9) = CBAC_Fr9
        ACSaturday(0) = CBAC_Sa0
        ACSaturday(1) = CBAC_Sa1
        ACSaturday(2) = CBAC_Sa2
        ACSaturday(3) = CBAC_Sa3
        ACSaturday(4) = CBAC_Sa4
        ACSaturday(5) = CBAC_Sa5
        ACSaturday(6) = CBAC_Sa6
        ACSaturday(7) = CBAC_Sa7
        ACSaturday(8) = CBAC_Sa8
        ACSaturday(9) = CBAC_Sa9
        ACHoliday(0) = CBAC_Ho0
        ACHoliday(1) = CBAC_Ho1
        ACHoliday(2) = CBAC_Ho2
        ACHoliday(3) = CBAC_Ho3
        ACHoliday(4) = CBAC_Ho4
        ACHoliday(5) = CBAC_Ho5
        ACHoliday(6) = CBAC_Ho6
        ACHoliday(7) = CBAC_Ho7
        ACHoliday(8) = CBAC_Ho8
        ACHoliday(9) = CBAC_Ho9

        ' There are 10 access level rows. Each row has one slot in ALRB, one in ALTB and one in
        ' each of the eight ALREADER arrays.
        ALRB(0) = RBACCLEV0
        ' ALRB takes RBACCLEV0 to 9.
        ALRB(1) = RBACCLEV1
        ALRB(2) = RBACCLEV2
        ALRB(3) = RBACCLEV3
        ALRB(4) = RBACCLEV4
        ALRB(5) = RBACCLEV5
        ALRB(6) = RBACCLEV6
        ALRB(7) = RBACCLEV7
        ALRB(8) = RBACCLEV8
        ALRB(9) = RBACCLEV9
        ' ALTB is a TextBox array that takes TBACCLEV0 to 9.
        ALTB(0) = TBACCLEV0
        ALTB(1) = TBACCLEV1
        ALTB(2) = TBACCLEV2
        ALTB(3) = TBACCLEV3
        ALTB(4) = TBACCLEV4
        ALTB(5) = TBACCLEV5
        ALTB(6) = TBACCLEV6
        ALTB(7) = TBACCLEV7
        ALTB(8) = TBACCLEV8
        ALTB(9) = TBACCLEV9
        ' ALREADER1 to ALREADER8 take CBALTRE1_ to CBALTRE8_. The reader number comes before the
        ' underscore and the row digit after it.
        ALREADER1(0) = CBALTRE1_0
        ALREADER1(1) = CBALTRE1_1
        ALREADER1(2) = CBALTRE1_2
        ALREADER1(3) = CBALTRE1_3
        ALREADER1(4) = CBALTRE1_4
        ALREADER1(5) = CBALTRE1_5
        ALREADER1(6) = CBALTRE1_6
        ALREADER1(7) = CBALTRE1_7
        ALREADER1(8) = CBALTRE1_8
        ALREADER1(9) = CBALTRE1_9
        ALREADER2(0) = CBALTRE2_0
        ALREADER2(1) = CBALTRE2_1
        ALREADER2(2) = CBALTRE2_2
        ALREADER2(3) = CBALTRE2_3
        ALREADER2(4) = CBALTRE2_4
        ALREADER2(5) = CBALTRE2_5
        ALREADER2(6) = CBALTRE2_6
        ALREADER2(7) = CBALTRE2_7
        ALREADER2(8) = CBALTRE2_8
        ALREADER2(9) = CBALTRE2_9
        ALREADER3(0) = CBALTRE3_0
        ALREADER3(1) = CBALTRE3_1
        ALREADER3(2) = CBALTRE3_2
        ALREADER3(3) = CBALTRE3_3
        ALREADER3(4) = CBALTRE3_4
        ALREADER3(5) = CBALTRE3_5
        ALREADER3(6) = CBALTRE3_6
        ALREADER3(7) = CBALTRE3_7
        ALREADER3(8) = CBALTRE3_8
        ALREADER3(9) = CBALTRE3_9
        ALREADER4(0) = CBALTRE4_0
        ALREADER4(1) = CBALTRE4_1
        ALREADER4(2) = CBALTRE4_2
        ALREADER4(3) = CBALTRE4_3
        ALREADER4(4) = CBALTRE4_4
        ALREADER4(5) = CBALTRE4_5
        ALREADER4(6) = CBALTRE4_6
        ALREADER4(7) = CBALTRE4_7
        ALREADER4(8) = CBALTRE4_8
        ALREADER4(9) = CBALTRE4_9
        ALREADER5(0) = CBALTRE5_0
        ALREADER5(1) = CBALTRE5_1
        ALREADER5(2) = CBALTRE5_2
        ALREADER5(3) = CBALTRE5_3
        ALREADER5(4) = CBALTRE5_4
        ALREADER5(5) = CBALTRE5_5
        ALREADER5(6) = CBALTRE5_6
        ALREADER5(7) = CBALTRE5_7
        ALREADER5(8) = CBALTRE5_8
        ALREADER5(9) = CBALTRE5_9
        ALREADER6(0) = CBALTRE6_0
        ALREADER6(1) = CBALTRE6_1
        ALREADER6(2) = CBALTRE6_2
        ALREADER6(3) = CBALTRE6_3
        ALREADER6(4) = CBALTRE6_4
        ALREADER6(5) = CBALTRE6_5
        ALREADER6(6) = CBALTRE6_6
        ALREADER6(7) = CBALTRE6_7
        ALREADER6(8) = CBALTRE6_8
        ALREADER6(9) = CBALTRE6_9
        ALREADER7(0) = CBALTRE7_0
        ALREADER7(1) = CBALTRE7_1
        ALREADER7(2) = CBALTRE7_2
        ALREADER7(3) = CBALTRE7_3
        ALREADER7(4) = CBALTRE7_4
        ALREADER7(5) = CBALTRE7_5
        ALREADER7(6) = CBALTRE7_6
        ALREADER7(7) = CBALTRE7_7
        ALREADER7(8) = CBALTRE7_8
        ALREADER7(9) = CBALTRE7_9
        ALREADER8(0) = CBALTRE8_0
        ALREADER8(1) = CBALTRE8_1
        ALREADER8(2) = CBALTRE8_2
        ALREADER8(3) = CBALTRE8_3
        ALREADER8(4) = CBALTRE8_4
        ALREADER8(5) = CBALTRE8_5
        ALREADER8(6) = CBALTRE8_6
        ALREADER8(7) = CBALTRE8_7
        ALREADER8(8) = CBALTRE8_8
        ALREADER8(9) = CBALTRE8_9

        ' The summary labels start here, one per column per row. Each array takes controls of its
        ' own name plus the row digit.
        LBID(0) = LBID0
        LBID(1) = LBID1
        LBID(2) = LBID2
        LBID(3) = LBID3
        LBID(4) = LBID4
        LBID(5) = LBID5
        LBID(6) = LBID6
        LBID(7) = LBID7
        LBID(8) = LBID8
        LBID(9) = LBID9
        LBAPT(0) = LBAPT0
        LBAPT(1) = LBAPT1
        LBAPT(2) = LBAPT2
        LBAPT(3) = LBAPT3
        LBAPT(4) = LBAPT4
        LBAPT(5) = LBAPT5
        LBAPT(6) = LBAPT6
        LBAPT(7) = LBAPT7
        LBAPT(8) = LBAPT8
        LBAPT(9) = LBAPT9
        LBTELE(0) = LBTELE0
        LBTELE(1) = LBTELE1
        LBTELE(2) = LBTELE2
        LBTELE(3) = LBTELE3
        LBTELE(4) = LBTELE4
        LBTELE(5) = LBTELE5
        LBTELE(6) = LBTELE6
        LBTELE(7) = LBTELE7
        LBTELE(8) = LBTELE8
        LBTELE(9) = LBTELE9
        LBDIV1No(0) = LBDIV1No0
        LBDIV1No(1) = LBDIV1No1
        LBDIV1No(2) = LBDIV1No2
        LBDIV1No(3) = LBDIV1No3
        LBDIV1No(4) = LBDIV1No4
        LBDIV1No(5) = LBDIV1No5
        LBDIV1No(6) = LBDIV1No6
        LBDIV1No(7) = LBDIV1No7
        LBDIV1No(8) = LBDIV1No8
        LBDIV1No(9) = LBDIV1No9
        LBDIV2No(0) = LBDIV2No0
        LBDIV2No(1) = LBDIV2No1
        LBDIV2No(2) = LBDIV2No2
        LBDIV2No(3) = LBDIV2No3
        LBDIV2No(4) = LBDIV2No4
        LBDIV2No(5) = LBDIV2No5
        LBDIV2No(6) = LBDIV2No6
        LBDIV2No(7) = LBDIV2No7
        LBDIV2No(8) = LBDIV2No8
        LBDIV2No(9) = LBDIV2No9
        LBDIV3No(0) = LBDIV3No0
        LBDIV3No(1) = LBDIV3No1
        LBDIV3No(2) = LBDIV3No2
        LBDIV3No(3) = LBDIV3No3
        LBDIV3No(4) = LBDIV3No4
        LBDIV3No(5) = LBDIV3No5
        LBDIV3No(6) = LBDIV3No6
        LBDIV3No(7) = LBDIV3No7
        LBDIV3No(8) = LBDIV3No8
        LBDIV3No(9) = LBDIV3No9
        LBNAME(0) = LBNAME0
        LBNAME(1) = LBNAME1
        LBNAME(2) = LBNAME2
        LBNAME(3) = LBNAME3
        LBNAME(4) = LBNAME4
        LBNAME(5) = LBNAME5
        LBNAME(6) = LBNAME6
        LBNAME(7) = LBNAME7
        LBNAME(8) = LBNAME8
        LBNAME(9) = LBNAME9
        LBCODE(0) = LBCODE0
        LBCODE(1) = LBCODE1
        LBCODE(2) = LBCODE2
        LBCODE(3) = LBCODE3
        LBCODE(4) = LBCODE4
        LBCODE(5) = LBCODE5
        LBCODE(6) = LBCODE6
        LBCODE(7) = LBCODE7
        LBCODE(8) = LBCODE8
        LBCODE(9) = LBCODE9
        LBDTO(0) = LBDTO0
        LBDTO(1) = LBDTO1
        LBDTO(2) = LBDTO2
        LBDTO(3) = LBDTO3
        LBDTO(4) = LBDTO4
        LBDTO(5) = LBDTO5
        LBDTO(6) = LBDTO6
        LBDTO(7) = LBDTO7
        LBDTO(8) = LBDTO8
        LBDTO(9) = LBDTO9
        LBTIMEBAND(0) = LBTimeBand0
        LBTIMEBAND(1) = LBTimeBand1
        LBTIMEBAND(2) = LBTimeBand2
        LBTIMEBAND(3) = LBTimeBand3
        LBTIMEBAND(4) = LBTimeBand4
        LBTIMEBAND(5) = LBTimeBand5
        LBTIMEBAND(6) = LBTimeBand6
        LBTIMEBAND(7) = LBTimeBand7
        LBTIMEBAND(8) = LBTimeBand8
        LBTIMEBAND(9) = LBTimeBand9
        ' LBDC is the exception in this block, because its labels are named LaDT0 to LaDT9.
        LBDC(0) = LaDT0
        LBDC(1) = LaDT1
        LBDC(2) = LaDT2
        LBDC(3) = LaDT3
        LBDC(4) = LaDT4
        LBDC(5) = LaDT5
        LBDC(6) = LaDT6
        LBDC(7) = LaDT7
        LBDC(8) = LaDT8
        LBDC(9) = LaDT9

        ' The door name and door output name arrays have 16 slots, 0 to 15, unlike the 10-slot
        ' grids above.
        DoorName(0) = TBEntranceName0
        ' DoorName takes TBEntranceName0 to 15.
        DoorName(1) = TBEntranceName1
        DoorName(2) = TBEntranceName2
        DoorName(3) = TBEntranceName3
        DoorName(4) = TBEntranceName4
        DoorName(5) = TBEntranceName5
        DoorName(6) = TBEntranceName6
        DoorName(7) = TBEntranceName7
        DoorName(8) = TBEntranceName8
        DoorName(9) = TBEntranceName9
        DoorName(10) = TBEntranceName10
        DoorName(11) = TBEntranceName11
        DoorName(12) = TBEntranceName12
        DoorName(13) = TBEntranceName13
        DoorName(14) = TBEntranceName14
        DoorName(15) = TBEntranceName15
        ' DoorOP1 to DoorOP3 take TBEntranceOP1Name to TBEntranceOP3Name. The output number sits
        ' inside the name and the door number at the end.
        DoorOP1(0) = TBEntranceOP1Name0
        DoorOP1(1) = TBEntranceOP1Name1
        DoorOP1(2) = TBEntranceOP1Name2
        DoorOP1(3) = TBEntranceOP1Name3
        DoorOP1(4) = TBEntranceOP1Name4
        DoorOP1(5) = TBEntranceOP1Name5
        DoorOP1(6) = TBEntranceOP1Name6
        DoorOP1(7) = TBEntranceOP1Name7
        DoorOP1(8) = TBEntranceOP1Name8
        DoorOP1(9) = TBEntranceOP1Name9
        DoorOP1(10) = TBEntranceOP1Name10
        DoorOP1(11) = TBEntranceOP1Name11
        DoorOP1(12) = TBEntranceOP1Name12
        DoorOP1(13) = TBEntranceOP1Name13
        DoorOP1(14) = TBEntranceOP1Name14
        DoorOP1(15) = TBEntranceOP1Name15
        DoorOP2(0) = TBEntranceOP2Name0
        DoorOP2(1) = TBEntranceOP2Name1
        DoorOP2(2) = TBEntranceOP2Name2
        DoorOP2(3) = TBEntranceOP2Name3
        DoorOP2(4) = TBEntranceOP2Name4
        DoorOP2(5) = TBEntranceOP2Name5
        DoorOP2(6) = TBEntranceOP2Name6
        DoorOP2(7) = TBEntranceOP2Name7
        DoorOP2(8) = TBEntranceOP2Name8
        DoorOP2(9) = TBEntranceOP2Name9
        DoorOP2(10) = TBEntranceOP2Name10
        DoorOP2(11) = TBEntranceOP2Name11
        DoorOP2(12) = TBEntranceOP2Name12
        DoorOP2(13) = TBEntranceOP2Name13
        DoorOP2(14) = TBEntranceOP2Name14
        DoorOP2(15) = TBEntranceOP2Name15
        DoorOP3(0) = TBEntranceOP3Name0
        DoorOP3(1) = TBEntranceOP3Name1
        DoorOP3(2) = TBEntranceOP3Name2
        DoorOP3(3) = TBEntranceOP3Name3
        DoorOP3(4) = TBEntranceOP3Name4
        DoorOP3(5) = TBEntranceOP3Name5
        DoorOP3(6) = TBEntranceOP3Name6
        DoorOP3(7) = TBEntranceOP3Name7
        DoorOP3(8) = TBEntranceOP3Name8
        DoorOP3(9) = TBEntranceOP3Name9
        DoorOP3(10) = TBEntranceOP3Name10
        DoorOP3(11) = TBEntranceOP3Name11
        DoorOP3(12) = TBEntranceOP3Name12
        DoorOP3(13) = TBEntranceOP3Name13
        DoorOP3(14) = TBEntranceOP3Name14
        DoorOP3(15) = TBEntranceOP3Name15

        ' The _R arrays have 5 slots, 0 to 4. Each row carries nine divert number boxes and ten
        ' time band check boxes.
        IDTextBox_R(0) = IDTextBox_R0
        ' The five-row groups start here, and slot n takes the control ending in R n.
        IDTextBox_R(1) = IDTextBox_R1
        IDTextBox_R(2) = IDTextBox_R2
        IDTextBox_R(3) = IDTextBox_R3
        IDTextBox_R(4) = IDTextBox_R4
        TeleNoTextBox_R(0) = TeleNoTextBox_R0
        TeleNoTextBox_R(1) = TeleNoTextBox_R1
        TeleNoTextBox_R(2) = TeleNoTextBox_R2
        TeleNoTextBox_R(3) = TeleNoTextBox_R3
        TeleNoTextBox_R(4) = TeleNoTextBox_R4
        ' DivertNoTextBox_R takes the divertNoTextBox_R controls. The array for the second number
        ' is DivertNo2TextBox_R, but its controls are divert2NoTextBox_R.
        DivertNoTextBox_R(0) = divertNoTextBox_R0
        DivertNoTextBox_R(1) = divertNoTextBox_R1
        DivertNoTextBox_R(2) = divertNoTextBox_R2
        DivertNoTextBox_R(3) = divertNoTextBox_R3
        DivertNoTextBox_R(4) = divertNoTextBox_R4
        DivertNo2TextBox_R(0) = divert2NoTextBox_R0
        DivertNo2TextBox_R(1) = divert2NoTextBox_R1
        DivertNo2TextBox_R(2) = divert2NoTextBox_R2
        DivertNo2TextBox_R(3) = divert2NoTextBox_R3
        DivertNo2TextBox_R(4) = divert2NoTextBox_R4
        DivertNo3TextBox_R(0) = divert3NoTextBox_R0
        DivertNo3TextBox_R(1) = divert3NoTextBox_R1
        DivertNo3TextBox_R(2) = divert3NoTextBox_R2
        DivertNo3TextBox_R(3) = divert3NoTextBox_R3
        DivertNo3TextBox_R(4) = divert3NoTextBox_R4
        DivertNo4TextBox_R(0) = divert4NoTextBox_R0
        DivertNo4TextBox_R(1) = divert4NoTextBox_R1
        DivertNo4TextBox_R(2) = divert4NoTextBox_R2
        DivertNo4TextBox_R(3) = divert4NoTextBox_R3
        DivertNo4TextBox_R(4) = divert4NoTextBox_R4
        DivertNo5TextBox_R(0) = divert5NoTextBox_R0
        DivertNo5TextBox_R(1) = divert5NoTextBox_R1
        DivertNo5TextBox_R(2) = divert5NoTextBox_R2
        DivertNo5TextBox_R(3) = divert5NoTextBox_R3
        DivertNo5TextBox_R(4) = divert5NoTextBox_R4
        DivertNo6TextBox_R(0) = divert6NoTextBox_R0
        DivertNo6TextBox_R(1) = divert6NoTextBox_R1
        DivertNo6TextBox_R(2) = divert6NoTextBox_R2
        DivertNo6TextBox_R(3) = divert6NoTextBox_R3
        DivertNo6TextBox_R(4) = divert6NoTextBox_R4
        DivertNo7TextBox_R(0) = divert7NoTextBox_R0
        DivertNo7TextBox_R(1) = divert7NoTextBox_R1
        DivertNo7TextBox_R(2) = divert7NoTextBox_R2
        DivertNo7TextBox_R(3) = divert7NoTextBox_R3
        DivertNo7TextBox_R(4) = divert7NoTextBox_R4
        DivertNo8TextBox_R(0) = divert8NoTextBox_R0
        DivertNo8TextBox_R(1) = divert8NoTextBox_R1
        DivertNo8TextBox_R(2) = divert8NoTextBox_R2
        DivertNo8TextBox_R(3) = divert8NoTextBox_R3
        DivertNo8TextBox_R(4) = divert8NoTextBox_R4
        DivertNo9TextBox_R(0) = divert9NoTextBox_R0
        DivertNo9TextBox_R(1) = divert9NoTextBox_R1
        DivertNo9TextBox_R(2) = divert9NoTextBox_R2
        DivertNo9TextBox_R(3) = divert9NoTextBox_R3
        DivertNo9TextBox_R(4) = divert9NoTextBox_R4
        ' NameTextBox_R takes NameTextBox_R0 to R4, so the array and its controls differ only by
        ' the row digit.
        NameTextBox_R(0) = NameTextBox_R0
        NameTextBox_R(1) = NameTextBox_R1
        NameTextBox_R(2) = NameTextBox_R2
        NameTextBox_R(3) = NameTextBox_R3
        NameTextBox_R(4) = NameTextBox_R4
        ' TB0_R to TB9_R take CBTB0_R to CBTB9_R: band number first, then R and the row.
        TB0_R(0) = CBTB0_R0
        TB0_R(1) = CBTB0_R1
        TB0_R(2) = CBTB0_R2
        TB0_R(3) = CBTB0_R3
        TB0_R(4) = CBTB0_R4
        TB1_R(0) = CBTB1_R0
        TB1_R(1) = CBTB1_R1
        TB1_R(2) = CBTB1_R2
        TB1_R(3) = CBTB1_R3
        TB1_R(4) = CBTB1_R4
        TB2_R(0) = CBTB2_R0
        TB2_R(1) = CBTB2_R1
        TB2_R(2) = CBTB2_R2
        TB2_R(3) = CBTB2_R3
        TB2_R(4) = CBTB2_R4
        TB3_R(0) = CBTB3_R0
        TB3_R(1) = CBTB3_R1
        TB3_R(2) = CBTB3_R2
        TB3_R(3) = CBTB3_R3
        TB3_R(4) = CBTB3_R4
        TB4_R(0) = CBTB4_R0
        TB4_R(1) = CBTB4_R1
        TB4_R(2) = CBTB4_R2
        TB4_R(3) = CBTB4_R3
        TB4_R(4) = CBTB4_R4
        TB5_R(0) = CBTB5_R0
        TB5_R(1) = CBTB5_R1
        TB5_R(2) = CBTB5_R2
        TB5_R(3) = CBTB5_R3
        TB5_R(4) = CBTB5_R4
        TB6_R(0) = CBTB6_R0
        TB6_R(1) = CBTB6_R1
        TB6_R(2) = CBTB6_R2
        TB6_R(3) = CBTB6_R3
        TB6_R(4) = CBTB6_R4
        TB7_R(0) = CBTB7_R0
        TB7_R(1) = CBTB7_R1
        TB7_R(2) = CBTB7_R2
        TB7_R(3) = CBTB7_R3
        TB7_R(4) = CBTB7_R4
        TB8_R(0) = CBTB8_R0
        TB8_R(1) = CBTB8_R1
        TB8_R(2) = CBTB8_R2
        TB8_R(3) = CBTB8_R3
        TB8_R(4) = CBTB8_R4
        TB9_R(0) = CBTB9_R0
        TB9_R(1) = CBTB9_R1
        TB9_R(2) = CBTB9_R2
        TB9_R(3) = CBTB9_R3
        TB9_R(4) = CBTB9_R4
        ' DND_R takes NUD_DND0 to 4.
        DND_R(0) = NUD_DND0
        DND_R(1) = NUD_DND1
        DND_R(2) = NUD_DND2
        DND_R(3) = NUD_DND3
        DND_R(4) = NUD_DND4
        ' DivertTo_R takes NUDDivertTo0 to 4.
        DivertTo_R(0) = NUDDivertTo0
        DivertTo_R(1) = NUDDivertTo1
        DivertTo_R(2) = NUDDivertTo2
        DivertTo_R(3) = NUDDivertTo3
        DivertTo_R(4) = NUDDivertTo4
        LBID_R(0) = LBID_R0
        LBID_R(1) = LBID_R1
        LBID_R(2) = LBID_R2
        LBID_R(3) = LBID_R3
        LBID_R(4) = LBID_R4
        ' LBTELE_R takes the LBTele_R controls. The difference in case has no effect in VB.
        LBTELE_R(0) = LBTele_R0
        LBTELE_R(1) = LBTele_R1
        LBTELE_R(2) = LBTele_R2
        LBTELE_R(3) = LBTele_R3
        LBTELE_R(4) = LBTele_R4
        ' Slot numbers in these label arrays do not follow the control names. LBDIV1No_R takes
        ' LBDIV3No_R0 to R2 and then LBDIV9No_R3 and R4. LBDIV5No_R and LBDIV9No_R also mix two
        ' control sets between their rows. Renaming or reordering these labels changes which label
        ' each array slot refers to.
        LBDIV1No_R(0) = LBDIV3No_R0
        LBDIV1No_R(1) = LBDIV3No_R1
        LBDIV1No_R(2) = LBDIV3No_R2
        LBDIV1No_R(3) = LBDIV9No_R3
        LBDIV1No_R(4) = LBDIV9No_R4
        ' LBDIV2No_R takes the LBDIV1No_R controls for all five rows.
        LBDIV2No_R(0) = LBDIV1No_R0
        LBDIV2No_R(1) = LBDIV1No_R1
        LBDIV2No_R(2) = LBDIV1No_R2
        LBDIV2No_R(3) = LBDIV1No_R3
        LBDIV2No_R(4) = LBDIV1No_R4
        ' LBDIV3No_R takes the LBDIV4No_R controls for all five rows.
        LBDIV3No_R(0) = LBDIV4No_R0
        LBDIV3No_R(1) = LBDIV4No_R1
        LBDIV3No_R(2) = LBDIV4No_R2
        LBDIV3No_R(3) = LBDIV4No_R3
        LBDIV3No_R(4) = LBDIV4No_R4
        ' LBDIV4No_R takes the LBDIV7No_R controls for all five rows.
        LBDIV4No_R(0) = LBDIV7No_R0
        LBDIV4No_R(1) = LBDIV7No_R1
        LBDIV4No_R(2) = LBDIV7No_R2
        LBDIV4No_R(3) = LBDIV7No_R3
        LBDIV4No_R(4) = LBDIV7No_R4
        ' LBDIV5No_R takes LBDIV6No_R for rows 0, 3 and 4, and LBDIV9No_R for rows 1 and 2.
        LBDIV5No_R(0) = LBDIV6No_R0
        LBDIV5No_R(1) = LBDIV9No_R1
        LBDIV5No_R(2) = LBDIV9No_R2
        LBDIV5No_R(3) = LBDIV6No_R3
        LBDIV5No_R(4) = LBDIV6No_R4
        ' LBDIV6No_R takes the LBDIV2No_R controls.
        LBDIV6No_R(0) = LBDIV2No_R0
        LBDIV6No_R(1) = LBDIV2No_R1
        LBDIV6No_R(2) = LBDIV2No_R2
        LBDIV6No_R(3) = LBDIV2No_R3
        LBDIV6No_R(4) = LBDIV2No_R4
        ' LBDIV7No_R takes the LBDIV5No_R controls.
        LBDIV7No_R(0) = LBDIV5No_R0
        LBDIV7No_R(1) = LBDIV5No_R1
        LBDIV7No_R(2) = LBDIV5No_R2
        LBDIV7No_R(3) = LBDIV5No_R3
        LBDIV7No_R(4) = LBDIV5No_R4
        ' LBDIV8No_R is the only divert label array whose controls share its number.
        LBDIV8No_R(0) = LBDIV8No_R0
        LBDIV8No_R(1) = LBDIV8No_R1
        LBDIV8No_R(2) = LBDIV8No_R2
        LBDIV8No_R(3) = LBDIV8No_R3
        LBDIV8No_R(4) = LBDIV8No_R4
        ' LBDIV9No_R takes LBDIV9No_R0, then LBDIV6No_R for rows 1 and 2 and LBDIV3No_R for rows 3
        ' and 4. Across all nine arrays, each of the 45 divert label controls is used exactly
        ' once, and every slot keeps its own row number.
        LBDIV9No_R(0) = LBDIV9No_R0
        LBDIV9No_R(1) = LBDIV6No_R1
        LBDIV9No_R(2) = LBDIV6No_R2
        LBDIV9No_R(3) = LBDIV3No_R3
        LBDIV9No_R(4) = LBDIV3No_R4
        ' LBNAME_R takes the LBName_R controls.
        LBNAME_R(0) = LBName_R0
        LBNAME_R(1) = LBName_R1
        LBNAME_R(2) = LBName_R2
        LBNAME_R(3) = LBName_R3
        LBNAME_R(4) = LBName_R4
        ' LBTIMEBAND_R takes the LaTB_R labels.
        LBTIMEBAND_R(0) = LaTB_R0
        LBTIMEBAND_R(1) = LaTB_R1
        LBTIMEBAND_R(2) = LaTB_R2
        LBTIMEBAND_R(3) = LaTB_R3
        LBTIMEBAND_R(4) = LaTB_R4
        ' LBTB0_R to LBTB9_R take LaTB0_R to LaTB9_R.
        LBTB0_R(0) = LaTB0_R0
        LBTB0_R(1) = LaTB0_R1
        LBTB0_R(2) = LaTB0_R2
        LBTB0_R(3) = LaTB0_R3
        LBTB0_R(4) = LaTB0_R4
        LBTB1_R(0) = LaTB1_R0
        LBTB1_R(1) = LaTB1_R1
        LBTB1_R(2) = LaTB1_R2
        LBTB1_R(3) = LaTB1_R3
        LBTB1_R(4) = LaTB1_R4
        LBTB2_R(0) = LaTB2_R0
        LBTB2_R(1) = LaTB2_R1
        LBTB2_R(2) = LaTB2_R2
        LBTB2_R(3) = LaTB2_R3
        LBTB2_R(4) = LaTB2_R4
        LBTB3_R(0) = LaTB3_R0
        LBTB3_R(1) = LaTB3_R1
        LBTB3_R(2) = LaTB3_R2
        LBTB3_R(3) = LaTB3_R3
        LBTB3_R(4) = LaTB3_R4
        LBTB4_R(0) = LaTB4_R0
        LBTB4_R(1) = LaTB4_R1
        LBTB4_R(2) = LaTB4_R2
        LBTB4_R(3) = LaTB4_R3
        LBTB4_R(4) = LaTB4_R4
        LBTB5_R(0) = LaTB5_R0
        LBTB5_R(1) = LaTB5_R1
        LBTB5_R(2) = LaTB5_R2
        LBTB5_R(3) = LaTB5_R3
        LBTB5_R(4) = LaTB5_R4
        LBTB6_R(0) = LaTB6_R0
        LBTB6_R(1) = LaTB6_R1
        LBTB6_R(2) = LaTB6_R2
        LBTB6_R(3) = LaTB6_R3
        LBTB6_R(4) = LaTB6_R4
        LBTB7_R(0) = LaTB7_R0
        LBTB7_R(1) = LaTB7_R1
        LBTB7_R(2) = LaTB7_R2
        LBTB7_R(3) = LaTB7_R3
        LBTB7_R(4) = LaTB7_R4
        LBTB8_R(0) = LaTB8_R0
        LBTB8_R(1) = LaTB8_R1
        LBTB8_R(2) = LaTB8_R2
        LBTB8_R(3) = LaTB8_R3
        LBTB8_R(4) = LaTB8_R4
        LBTB9_R(0) = LaTB9_R0
        LBTB9_R(1) = LaTB9_R1
        LBTB9_R(2) = LaTB9_R2
        LBTB9_R(3) = LaTB9_R3
        LBTB9_R(4) = LaTB9_R4

        ' Both flags start False. Only a True return from OpenDatFile or CreateFile changes them.
        SettingsOpened = False
        SettingsCreated = False
        ' Settings live under the machine-wide CommonApplicationData folder. They are kept apart
        ' from the project data held by fVXDatFiles.
        fVXSettings.DataFileName = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\VIDEXGSM\ZENNONIASettings.dat"
        ' The path joins CommonApplicationData to a fixed subfolder and file name with
        ' backslashes. The create branch builds the same string again, so a change to one must be
        ' made to both. The Boolean that OpenDatFile returns is the only thing that decides which
        ' branch runs.
        SettingsOpened = fVXSettings.OpenDatFile()
        ' A False return from OpenDatFile leads to creating the folder and a default file. A True
        ' return goes on to the length probe and the language read.
        If Not SettingsOpened Then
            ' One Try covers the folder creation, the list building and the file write. A throw
            ' from any of them leads to the Catch, with SettingsCreated False.
            Try
                ' CreateDirectory does nothing when the folder already exists. So this path also
                ' runs when the folder is present but the file could not be opened.
                System.IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\VIDEXGSM")
                ' This repeats the earlier assignment, so the file written below is the one
                ' OpenDatFile tried to open.
                fVXSettings.DataFileName = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\VIDEXGSM\ZENNONIASettings.dat"
                ' A fresh settings file holds 21 entries. Index 0 is the language code, set to EN,
                ' and indexes 1 to 20 are blanks of 20 spaces each. If this layout changes, the
                ' reads of entry 0 and entry 21 further down must change with it.
                fVXSettings.clearListForDatFile()
                ' clearListForDatFile runs first so that EN lands at index 0. Each entry takes its
                ' index from the order of the AddToListFordatFile calls.
                fVXSettings.AddToListFordatFile("EN")
                For EntryNo As Integer = 1 To 20
                    fVXSettings.AddToListFordatFile(Space(20))
                Next
                ' CreateFile reports success as a Boolean, and it is the only thing that sets
                ' SettingsCreated on this path.
                SettingsCreated = fVXSettings.CreateFile()
            Catch ex As Exception
                ' The exception itself is dropped. Only the False flag carries the failure on to
                ' the Finally block.
                SettingsCreated = False
            Finally
                ' The culture, and with it RM, is applied first, so the NoCreate message and the
                ' defaults loaded below can read their texts when the file could not be made.
                adjustCulture()
                ' Finally runs whether the Try ended normally or in the Catch, so adjustCulture is
                ' called once on this branch in every case.
                If Not SettingsCreated Then
                    ' The message has one OK button, and its result is not read, so startup goes
                    ' on to the defaults load once it closes.
                    MsgBox(RM.GetString("NoCreate", culture), MsgBoxStyle.OkOnly)
                End If
            End Try
        Else
            ' The probe and the language read sit in separate Try blocks, so a failed probe does
            ' not skip the language read.
            Try
                ' Entry 21 is read only as a length probe, and its value is overwritten just below
                ' by entry 0. If the indexer throws, 20 blank entries of 20 spaces each are
                ' appended and the whole file is written again. Nothing is cleared first, so the
                ' new entries go after whatever list the object already holds. A failed rewrite
                ' only shows the NoCreate message, and startup carries on either way.
                Language = fVXSettings(21)
            Catch ex As Exception
                ' Space(20) returns a string of 20 spaces, so each appended entry has the same
                ' width as the blanks in a fresh file.
                For EntryNo As Integer = 1 To 20
                    fVXSettings.AddToListFordatFile(Space(20))
                Next
                ' The write result goes into SettingsCreated. From here on, that flag only decides
                ' which message or call runs next.
                SettingsCreated = fVXSettings.CreateFile()
                If Not SettingsCreated Then
                    MsgBox(RM.GetString("NoCreate", culture), MsgBoxStyle.OkOnly)
                Else
                    ' After a successful rewrite, adjustCulture runs here and again after the
                    ' language read, so on this path it runs twice.
                    adjustCulture()
                End If
            End Try
            Try
                ' Language now takes entry 0, the slot that a fresh file fills with EN.
                Language = fVXSettings(0)
                ' These three items are cleared first, and the branch below then ticks one item.
                EnglishToolStripMenuItem.Checked = False
                FrenchToolStripMenuItem.Checked = False
                NetherlandsToolStripMenuItem.Checked = False
                ' Option Compare Text makes these = tests case-insensitive, so fr or Fr also
                ' selects French. Trim drops leading and trailing spaces, so a code stored with
                ' padding still matches. Any other code, including an empty or blank entry, falls
                ' through to English.
                If Trim(Language) = "FR" Then
                    ' For example, an entry of "fr  " trims to "fr", which equals "FR" under
                    ' Option Compare Text, so French is ticked.
                    FrenchToolStripMenuItem.Checked = True
                ElseIf Trim(Language) = "NL" Then
                    NetherlandsToolStripMenuItem.Checked = True
                ElseIf Trim(Language) = "IT" Then
                    ' Italian is set through ItalianoToolStripMenuItem, whose name follows a
                    ' different pattern from the other three items.
                    ItalianoToolStripMenuItem.Checked = True
                Else
                    ' Any code not matched above lands here. For example, DE ticks English.
                    EnglishToolStripMenuItem.Checked = True
                End If
            Catch ex As Exception
                ' If entry 0 cannot be read, English is ticked as the fallback.
                EnglishToolStripMenuItem.Checked = True
            End Try
            ' This runs on every successful open, whether or not the language read above failed.
            adjustCulture()
        End If
        ' The save flag is cleared only after the defaults are loaded. So filling the form with
        ' defaults does not by itself leave an unsaved change. Moving this reset above
        ' PopulateListWithDefaults would undo that.
        PopulateListWithDefaults()
        ' This clears the flag on fVXDatFiles only. fVXSettings is a separate instance, and its
        ' writes above go through its own object.
        fVXDatFiles.FlagSaveRequired = False
        ' pendingRequests gets a new empty list as the constructor's last step, replacing any
        ' value it held before.
        pendingRequests = New List(Of String)
    End Sub
End Class
