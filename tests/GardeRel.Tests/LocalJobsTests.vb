Imports System.Reflection
Imports GardeRel

' The local jobs (no panel): File menu, grid editing rules, holidays, find and sort, language, About.
Public Class LocalJobsTests
    Implements IDisposable
    ''' <summary>
    ''' The program's own settings file; the language test rewrites its first line and puts English
    ''' back, and another test puts a folder in its place for a while.
    ''' </summary>
    Private Shared ReadOnly SettingsFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "VIDEXGSM", "ZENNONIASettings.dat")
    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own folder, removed with
    ''' everything in it by Dispose.
    ''' </summary>
    Private ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "GardeRelLocal" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(Dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Dir, True)
    End Sub

    ' A new mainForm set to a panel model, as the PanelTypeDialog leaves it when no panel answers.
    Private Shared Function NewForm(model As String) As mainForm
        ' The model is set first, then ChangeView and updateView lay out and fill the form for it;
        ' the flag is cleared last so only the test's own edits set it.
        Dim f As New mainForm
        f.fVXSerial.DeviceType = model
        f.ChangeView()
        f.updateView()
        f.fVXDatFiles.FlagSaveRequired = False
        Return f
    End Function

    ' Runs one of the form's private handlers as the control's event would.
    Private Shared Sub Fire(f As mainForm, handler As String, sender As Object, Optional e As EventArgs = Nothing)
        ' The handler must be a non-public instance method taking sender and e; e defaults to
        ' EventArgs.Empty.
        GetType(mainForm).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {sender, If(e, EventArgs.Empty)})
    End Sub

    Private Shared Function Field(f As mainForm, name As String) As Object
        ' Reads a non-public instance field of mainForm by name.
        Return GetType(mainForm).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    ' Runs act and presses button in the message box it shows; returns the box's text.
    Private Shared Function Answer(button As String, act As Action) As String
        Dim seen As String = Nothing
        ' The timer ticks while the message box's modal loop pumps messages, which is when the box
        ' can be found and answered.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each b As Form In Application.OpenForms
                                   If b.GetType().Name = "MessageBoxForm" Then
                                       t.Stop()
                                       ' msgbox_text is the box's private text field, read before
                                       ' the button is pressed.
                                       seen = CStr(b.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(b))
                                       For Each c As Control In b.Controls
                                           ' Buttons carry mnemonics with "&", so "&OK" matches
                                           ' "OK".
                                           If c.Text.Replace("&", "") = button Then CType(c, Button).PerformClick()
                                       Next
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        act()
        ' Stopped once act returns so a later box is not answered; seen stays Nothing if no box
        ' came up.
        t.Stop()
        Return seen
    End Function

    <Fact>
    Public Sub RecordTypedInGridSurvivesSaveAndOpenIntoNewForm()
        Dim dat = Path.Combine(Dir, "site.dat")
        Dim f = NewForm("VXC")
        f.teleNoTextBox0.Text = "0123 456 789"
        f.aptNoTextBox0.Text = "a1b"
        f.nameTextBox0.Text = "Smith"
        Fire(f, "teleNoTextBox_Leave", f.teleNoTextBox0)
        Fire(f, "aptNoTextBox0_LostFocus", f.aptNoTextBox0)
        ' The two handlers mark the data as changed.
        Assert.True(f.fVXDatFiles.FlagSaveRequired)
        f.fVXDatFiles.DataFileName = dat
        Fire(f, "SaveMenuItem_Click", f.SaveMenuItem)
        Assert.False(f.fVXDatFiles.FlagSaveRequired)
        Assert.Contains("Smith", File.ReadAllLines(dat)(50))

        Dim g = NewForm("VXC")
        g.mnuOR1.Text = dat
        ' The recent-file menu item opens the path held in its text.
        Fire(g, "mnuOR1_Click", g.mnuOR1)
        Assert.Equal(dat, g.fVXDatFiles.DataFileName)
        ' The spaces are gone after the round trip, and the apartment comes back in upper case.
        Assert.Equal("0123456789", g.teleNoTextBox0.Text)
        Assert.Equal("A1B", g.aptNoTextBox0.Text)
        Assert.Equal("Smith", g.nameTextBox0.Text)
        ' Setting 10 holds the open file's path, padded, hence the Trim.
        Assert.Equal(dat, Trim(g.fVXSettings(10)))
    End Sub

    <Fact>
    Public Sub SaveLeavesThe755RecordAsItWasWhateverDisableSilentHashIs()
        Dim f = NewForm("VXE")
        f.CBDSHARP.Checked = True
        f.updatedatList()
        Assert.Equal("1", Trim(f.fVXDatFiles(38)))
        Assert.Equal("0", Trim(f.fVXDatFiles(39)))
    End Sub

    <Fact>
    Public Sub NewFileThatCannotBeMadeKeepsTheOpenSite()
        Dim dat = Path.Combine(Dir, "site.dat")
        Dim f = NewForm("VXC")
        f.nameTextBox0.Text = "Smith"
        f.updatedatList()
        f.fVXDatFiles.DataFileName = dat
        f.datSaveFileDialog.InitialDirectory = Dir
        ' No file can be made in /proc, not even by root.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' The dialog's form, name box and save button are private to the
                               ' library's dialog classes and reached by field name; the timer
                               ' waits until the form is visible.
                               Dim shown = CType(GetType(CommonDialog).GetField("form", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f.datSaveFileDialog), Form)
                               If shown Is Nothing OrElse Not shown.Visible Then Exit Sub
                               t.Stop()
                               CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f.datSaveFileDialog), ComboBox).Text = "/proc/new.dat"
                               CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f.datSaveFileDialog), Button).PerformClick()
                           End Sub
        t.Start()
        ' Blocks in the dialog until the timer presses save.
        Fire(f, "NewMenuItem_Click", f.NewMenuItem)
        t.Dispose()
        ' The failure shows in the status, and the open file name, list and grid stay as they
        ' were.
        Assert.Equal(f.RM.GetString("UnableToCreate", f.culture), f.fVXSerial.InfoStatus)
        Assert.Equal(dat, f.fVXDatFiles.DataFileName)
        Assert.Contains("Smith", f.fVXDatFiles(50))
        Assert.Equal("Smith", f.nameTextBox0.Text)
    End Sub

    <Fact>
    Public Sub OpeningOldLayoutsPadsThemTo5600Or8000Lines()
        Dim f = NewForm("VXC")
        ' A full current list, cut down below to write older, shorter layouts.
        Dim full = Enumerable.Range(0, f.fVXDatFiles.GetListCount).Select(Function(i) f.fVXDatFiles(i)).ToArray()
        ' Each pair is an old length and the length it must grow to: 3000 lines to 5600, 5600 to
        ' 8000.
        For Each sizes In {({3000, 5600}), ({5600, 8000})}
            Dim dat = Path.Combine(Dir, "old" & sizes(0) & ".dat")
            File.WriteAllLines(dat, full.Take(sizes(0)))
            f.mnuOR1.Text = dat
            Fire(f, "mnuOR1_Click", f.mnuOR1)
            Assert.Equal(sizes(1), f.fVXDatFiles.GetListCount)
            ' The padded file is written back to disk on open, yet not marked unsaved.
            Assert.Equal(sizes(1), File.ReadAllLines(dat).Length)
            Assert.False(f.fVXDatFiles.FlagSaveRequired)
        Next
    End Sub

    <Fact>
    Public Sub ClosingWithUnsavedEditAsksAndCancelKeepsTheForm()
        Dim f = NewForm("VXC")
        f.nameTextBox0.Text = "Zed"
        ' Cancel starts False, so only the handler can set it.
        Dim e As New FormClosingEventArgs(CloseReason.UserClosing, False)
        Dim msg = Answer("Cancel", Sub() Fire(f, "mainForm_FormClosing", f, e))
        Assert.Equal(f.RM.GetString("FileNotSaved", f.culture), msg)
        Assert.True(e.Cancel)
        Assert.True(f.fVXDatFiles.FlagSaveRequired)
        Assert.Contains("Zed", f.fVXDatFiles(50))
    End Sub

    <Fact>
    Public Sub ScrollBarsKeepRowsBeyondTheFirstScreen()
        Dim f = NewForm("VXH")
        ' Each case holds a scroll bar, its handler and the text box of the first visible row.
        Dim cases = {(f.dialToOpenVScrollBar, "dialToOpenVScrollBar_Scroll", f.openTeleNoTextBox0),
                     (f.dialToOpen2VScrollBar, "dialToOpen2VScrollBar_Scroll", f.openTeleNo2TextBox0),
                     (f.dialToOpen3VScrollBar, "dialToOpen3VScrollBar_Scroll", f.openTeleNo3TextBox0)}
        For Each c In cases
            ' A value goes on row 0, the grid scrolls to row 10, which is empty, a value is typed
            ' there and the grid scrolls back: each screen's rows are stored before the next
            ' screen is shown.
            c.Item3.Text = "0100"
            c.Item1.Value = 10
            Fire(f, c.Item2, c.Item1, New ScrollEventArgs(ScrollEventType.EndScroll, 10))
            Assert.Equal("", c.Item3.Text)
            c.Item3.Text = "0110"
            c.Item1.Value = 0
            Fire(f, c.Item2, c.Item1, New ScrollEventArgs(ScrollEventType.EndScroll, 0))
            Assert.Equal("0100", c.Item3.Text)
            c.Item1.Value = 10
            Fire(f, c.Item2, c.Item1, New ScrollEventArgs(ScrollEventType.EndScroll, 10))
            Assert.Equal("0110", c.Item3.Text)
        Next

        Dim g = NewForm("VXC")
        g.nameTextBox0.Text = "Row0"
        g.callSetupVScrollBar.Value = 10
        Fire(g, "callSetupVScrollBar_Scroll", g.callSetupVScrollBar, New ScrollEventArgs(ScrollEventType.EndScroll, 10))
        g.nameTextBox0.Text = "Row10"
        g.callSetupVScrollBar.Value = 0
        Fire(g, "callSetupVScrollBar_Scroll", g.callSetupVScrollBar, New ScrollEventArgs(ScrollEventType.EndScroll, 0))
        Assert.Equal("Row0", g.nameTextBox0.Text)
        Assert.Contains("Row10", g.fVXDatFiles(60))
    End Sub

    <Fact>
    Public Sub RelayAndOutputRulesKeepOneTicked()
        Dim f = NewForm("VXR")
        ' Codes and temporary codes: a click on any relay in any state of the row leaves that
        ' change, except that a row left with none gets relay 1 back.
        Dim updating = GetType(mainForm).GetField("UpdatingView", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each rows In {({f.CBRLY1CDE0, f.CBRLY2CDE0, f.CBRLY3CDE0}), ({f.CBRLY1TMPCDE0, f.CBRLY2TMPCDE0, f.CBRLY3TMPCDE0})}
            Dim handler = If(rows(0) Is f.CBRLY1CDE0, "CBRLY1CDE0_Click", "CBRLY1TMPCDE0_Click")
            ' States 1 to 7 are every non-empty set of the three relays as bits, bit b for relay
            ' b+1, so each row runs 21 cases.
            For state = 1 To 7
                For k = 0 To 2
                    updating.SetValue(f, True)
                    For b = 0 To 2
                        rows(b).Checked = (state And (1 << b)) <> 0
                    Next
                    updating.SetValue(f, False)
                    ' The box is toggled as a click would toggle it, then the handler runs.
                    rows(k).Checked = Not rows(k).Checked
                    Fire(f, handler, rows(k))
                    ' State 5 (relays 1 and 3) with k = 1 gives 7, all three; state 1 with k = 0
                    ' gives 0, which becomes 1, relay 1 back.
                    Dim expected = state Xor (1 << k)
                    If expected = 0 Then expected = 1
                    For b = 0 To 2
                        Assert.Equal((expected And (1 << b)) <> 0, rows(b).Checked)
                    Next
                Next
            Next
        Next
        ' Dial-to-open outputs.
        f.CBDTOOP1_3.Checked = False
        f.CBDTOOP2_3.Checked = False
        f.CBDTOOP3_3.Checked = False
        ' The handler named for row 0 works on the sender's row: sent CBDTOOP2_3 with all three of
        ' row 3 clear, it ticks output 1 of row 3.
        Fire(f, "CBDTOOP1_0_Click", f.CBDTOOP2_3)
        Assert.True(f.CBDTOOP1_3.Checked)
    End Sub

    <Fact>
    Public Sub ColumnIconsSetAndClearAWholeOutputColumn()
        Dim f = NewForm("VXR")
        ' Across rows 0 to 9, the icon for column 2 ticks every box and the one for column 1
        ' clears every box.
        Fire(f, "PictureBox6_Click", f.PictureBox6)
        Fire(f, "PictureBox4_Click", f.PictureBox4)
        For i = 0 To 9
            Assert.True(CType(f.Controls.Find("CBDTOOP2_" & i, True)(0), CheckBox).Checked)
            Assert.False(CType(f.Controls.Find("CBDTOOP1_" & i, True)(0), CheckBox).Checked)
        Next
        ' Clearing the only ticked column: the saved rows bring output 1 back.
        Fire(f, "PictureBox5_Click", f.PictureBox5)
        Assert.True(f.CBDTOOP1_0.Checked)
    End Sub

    <Fact>
    Public Sub AccessLevelKeepsItsReadersWhenAnotherLevelIsPicked()
        Dim f = NewForm("VXR")
        ' Shown without Load (which searches for a panel), as the level buttons act only on a
        ' visible form.
        GetType(Form).GetEvent("Load").RemoveEventHandler(f, [Delegate].CreateDelegate(GetType(EventHandler), f, GetType(mainForm).GetMethod("mainForm_Load", BindingFlags.NonPublic Or BindingFlags.Instance)))
        f.Show()
        Try
            ' Level 0 gets all readers ticked before level 1 is picked.
            Fire(f, "BuAccAll_Click", f.BuAccAll)
            f.RBACCLEV1.PerformClick()
            Assert.True(f.RBACCLEV1.Checked)
            Assert.False(f.RBACCLEV0.Checked)
            Fire(f, "BuUnchkAll_Click", f.BuUnchkAll)
            f.RBACCLEV1.PerformClick()
            Assert.True(f.RBACCLEV1.Checked)
            f.RBACCLEV0.PerformClick()
            Assert.True(f.CBALTRE1_0.Checked)
            Assert.StartsWith(New String("1"c, 80), f.fVXDatFiles(5200))
            Assert.StartsWith(New String("0"c, 80), f.fVXDatFiles(5201))
        Finally
            ' Cleared so nothing asks about saving as the form goes.
            f.fVXDatFiles.FlagSaveRequired = False
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub FreeAccessModesExcludeEachOtherAndFallBack()
        Dim f = NewForm("VXR")
        f.CBFA_Mom0.Checked = True
        ' Momentary clears Latch and Button clears Momentary; with Button unticked, Latch comes
        ' back so one mode stays ticked.
        Fire(f, "CBFA_Mom0_Click", f.CBFA_Mom0)
        Assert.False(f.CBFA_Latch0.Checked)
        f.CBFA_But0.Checked = True
        Fire(f, "CBFA_But0_Click", f.CBFA_But0)
        Assert.False(f.CBFA_Mom0.Checked)
        Assert.True(f.CBFA_But0.Checked)
        f.CBFA_But0.Checked = False
        Fire(f, "CBFA_But0_Click", f.CBFA_But0)
        Assert.True(f.CBFA_Latch0.Checked)
    End Sub

    <Fact>
    Public Sub HolidaysAddRemoveAndOldOnesGo()
        Dim f = NewForm("VXH")
        Dim future = Date.Today.AddDays(10)
        Fire(f, "MCHolidays_DateSelected", f.MCHolidays, New DateRangeEventArgs(future, future))
        ' A past date is still listed when picked; the list shows dates as dd/MM/yy.
        Fire(f, "MCHolidays_DateSelected", f.MCHolidays, New DateRangeEventArgs(#1/2/2020#, #1/2/2020#))
        Assert.Contains(future.ToString("dd/MM/yy"), f.LBHolidays.Items.Cast(Of Object).Select(Function(o) o.ToString()))
        Assert.Contains("02/01/20", f.LBHolidays.Items.Cast(Of Object).Select(Function(o) o.ToString()))
        ' Removes the dates before today.
        Fire(f, "BuRemoveOldHolidays_Click", f.BuRemoveOldHolidays)
        Assert.DoesNotContain("02/01/20", f.LBHolidays.Items.Cast(Of Object).Select(Function(o) o.ToString()))
        ' Picking a listed date again takes it off.
        Fire(f, "MCHolidays_DateSelected", f.MCHolidays, New DateRangeEventArgs(future, future))
        Assert.DoesNotContain(CType(Field(f, "HolidayDates"), Date()), Function(d) d = future)
        ' Today's holiday is not old yet.
        Fire(f, "MCHolidays_DateSelected", f.MCHolidays, New DateRangeEventArgs(Date.Today, Date.Today))
        Fire(f, "BuRemoveOldHolidays_Click", f.BuRemoveOldHolidays)
        Assert.Contains(Date.Today.ToString("dd/MM/yy"), f.LBHolidays.Items.Cast(Of Object).Select(Function(o) o.ToString()))
    End Sub

    <Fact>
    Public Sub RegistrationTextGivesProxCode()
        Dim f = NewForm("VXH")
        f.TeReg0.Text = "AB12CDE"
        ' Keys.E stands for the last key typed; the three fields are all worked out from the
        ' registration text.
        Fire(f, "TeReg0_KeyUp", f.TeReg0, New KeyEventArgs(Keys.E))
        Assert.Equal("60758", f.TBProxCodeU0.Text)
        Assert.Equal("52754", f.TBProxCodeL0.Text)
        Assert.Equal("3981889042", f.LaCardNo0.Text)
    End Sub

    <Fact>
    Public Sub FindAndSortByNameAndApartment()
        Dim f = NewForm("VXC")
        For Each r In {(f.nameTextBox0, f.aptNoTextBox0, "Smith", "1"), (f.nameTextBox1, f.aptNoTextBox1, "Adams", "2"), (f.nameTextBox2, f.aptNoTextBox2, "Brown", "3")}
            r.Item1.Text = r.Item3
            r.Item2.Text = r.Item4
        Next
        ' Sort by name; sorting by apartment then brings the 1, 2, 3 order back.
        Fire(f, "ByNameMenuItem_Click", f.ByNameMenuItem)
        Assert.Equal({"Adams", "Brown", "Smith"}, {f.nameTextBox0.Text, f.nameTextBox1.Text, f.nameTextBox2.Text})
        Fire(f, "ByApartmentNoMenuItem_Click", f.ByApartmentNoMenuItem)
        Assert.Equal({"Smith", "Adams", "Brown"}, {f.nameTextBox0.Text, f.nameTextBox1.Text, f.nameTextBox2.Text})
        ' The grid is scrolled away first, and Find brings the matching row up to the top row.
        f.callSetupVScrollBar.Value = 40
        f.TBAPTFind.Text = "Brown"
        Fire(f, "BuAPTFind_Click", f.BuAPTFind)
        Assert.Equal("Brown", f.nameTextBox0.Text)
    End Sub

    <Fact>
    Public Sub LanguageSwitchWritesLine0AndNextStartUsesIt()
        Dim f = NewForm("VXC")
        Try
            For Each lang In {("FR", "FrenchToolStripMenuItem_Click", "fr-FR"), ("NL", "NetherlandsToolStripMenuItem_Click", "nl-NL"), ("IT", "ItalianoToolStripMenuItem_Click", "it-IT")}
                Fire(f, lang.Item2, f)
                Assert.Equal(lang.Item1, File.ReadAllLines(SettingsFile)(0))
                Assert.Equal(lang.Item3, f.culture.Name)
                ' Menu texts are reloaded from the resources in the new culture.
                Assert.Equal(f.RM.GetString("mnuFile", f.culture), f.FileMenuItem.Text)
                If lang.Item1 = "FR" Then Assert.Equal("&Fichier", f.FileMenuItem.Text)
            Next
            Dim g As New mainForm
            Assert.True(g.ItalianoToolStripMenuItem.Checked)
            Assert.Equal("it-IT", g.culture.Name)
        Finally
            ' In Finally so later forms start in English.
            Fire(f, "EnglishToolStripMenuItem_Click", f)
        End Try
        Assert.Equal("EN", File.ReadAllLines(SettingsFile)(0))
    End Sub

    <Fact>
    Public Sub SettingsFileThatCannotBeMadeIsReportedAndTheFormStillStarts()
        If File.Exists(SettingsFile) Then File.Delete(SettingsFile)
        ' A folder in the file's place: the settings can be neither read nor made.
        Directory.CreateDirectory(SettingsFile)
        Try
            Dim f As mainForm = Nothing
            ' The constructor itself shows the box, so it runs inside Answer, and f is set from
            ' within the lambda.
            Dim msg = Answer("OK", Sub() f = New mainForm)
            Assert.Equal(f.RM.GetString("NoCreate", f.culture), msg)
            ' The data list is still built.
            Assert.True(f.fVXDatFiles.GetListCount > 0)
        Finally
            Directory.Delete(SettingsFile)
        End Try
    End Sub

    <Fact>
    Public Sub KeysReadUnderAnotherCaseStillGiveTheirText()
        Dim f = NewForm("VXC")
        ' Lookups that differ only in letter case must give the same non-null text.
        Assert.Equal(f.RM.GetString("UnableOpenPort", f.culture), f.RM.GetString("Unableopenport", f.culture))
        Assert.Equal(f.RM.GetString("TESTCOMPLETE", f.culture), f.RM.GetString("Testcomplete", f.culture))
        Assert.NotNull(f.RM.GetString("Testcomplete", f.culture))
    End Sub

    <Fact>
    Public Sub AboutShowsVersionAndTestModeEntryIsEnabled()
        Dim f = NewForm("VXC")
        Dim msg = Answer("OK", Sub() Fire(f, "AboutToolStripMenuItem_Click", f.AboutToolStripMenuItem))
        ' The version is taken from the program's assembly.
        Assert.Contains(GetType(mainForm).Assembly.GetName().Version.ToString(), msg)
        Assert.True(f.TestModeToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub DatesReadDayFirstAsForUkUsers()
        Dim f = NewForm("VXH")
        f.fVXDatFiles.UpdateListLine("07301800" & f.fVXDatFiles(14).Substring(8), 14)
        f.fVXDatFiles.UpdateListLine("25/12/26", 5400)
        f.updateView()
        Assert.Equal(New Date(2011, 3, 24, 7, 30, 0), f.TBTimeON0.Value)
        Assert.Equal(#12/25/2026#, CType(Field(f, "HolidayDates"), Date())(0))
    End Sub

    <Fact>
    Public Sub TimeBandsAndHolidaysLoadOnAMonthFirstMachine()
        ' The thread's culture at start, put back after each update.
        Dim dayFirst = Threading.Thread.CurrentThread.CurrentCulture
        For Each model In {"VXC", "VXH"}
            Dim f = NewForm(model)
            f.fVXDatFiles.UpdateListLine("07301800" & f.fVXDatFiles(14).Substring(8), 14)
            f.fVXDatFiles.UpdateListLine("25/12/26", 5400)
            f.fVXDatFiles.UpdateListLine("251226" & f.fVXDatFiles(36).Substring(6), 36)
            ' A month-first culture only around updateView, so the fields must be read in their
            ' own day-first layout.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
            Try
                f.updateView()
            Finally
                Threading.Thread.CurrentThread.CurrentCulture = dayFirst
            End Try
            Assert.Equal(New Date(2011, 3, 24, 7, 30, 0), f.TBTimeON0.Value)
            Assert.Equal(#12/25/2026#, f.ServiceDateTimePicker.Value)
            If model = "VXH" Then Assert.Equal(#12/25/2026#, CType(Field(f, "HolidayDates"), Date())(0))
        Next
    End Sub

    <Fact>
    Public Sub MasterCodeWithAPastedLetterWaitsForFourDigits()
        Dim m As New MasterCode
        ' A letter in box 2 leaves the code incomplete, so no result is set.
        m.TBMastercode1.Text = "1" : m.TBMastercode2.Text = "a" : m.TBMastercode3.Text = "3"
        m.TBMastercode4.Text = "4"
        Assert.Null(m.returnResult)
        ' Box 4 is emptied and refilled so it changes again after the correction; the four digits
        ' then give 1234.
        m.TBMastercode2.Text = "2" : m.TBMastercode4.Text = "" : m.TBMastercode4.Text = "4"
        Assert.Equal("1234", m.returnResult)
    End Sub

    <Fact>
    Public Sub KeypadNumberTooLongForTheDialFrameIsNotDialled()
        Dim f = NewForm("VXE")
        f.mobileDisplayTextBox.Text = New String("1"c, 19)
        ' The shared digit handler is sent the D label with 19 digits already shown.
        Fire(f, "mobileDigLabel1_Click", f.mobileDigLabelD)
        ' Nothing is added, so nothing is dialled.
        Assert.Equal(New String("1"c, 19), f.mobileDisplayTextBox.Text)
    End Sub

    <Fact>
    Public Sub ClearATsOnAModelWithoutThemLeavesTheSerialPortReceivingAsBefore()
        Dim f = NewForm("VX5")
        ' Marked online without opening a port.
        f.fVXSerial.OnlineStatus = True
        Fire(f, "ClearATToolStripMenuItem_Click", f.ClearATToolStripMenuItem)
        ' The threshold is still 1 byte after the handler.
        Assert.Equal(1, f.VXSerialPort.ReceivedBytesThreshold)
    End Sub

    <Fact>
    Public Sub LetterInPhoneNumberIsReportedAtSaveAndDropped()
        Dim f = NewForm("VXC")
        f.teleNoTextBox3.Text = "01x2"
        f.nameTextBox3.Text = "Zed"
        Dim msg = Answer("OK", Sub() f.updatedatList())
        ' "????" is replaced by the number and "xxxx" by the row counted from 1, so row index 3
        ' shows as 4.
        Assert.Equal(f.RM.GetString("TeleNoError", f.culture).Replace("????", "01x2").Replace("xxxx", "4"), msg)
        Assert.DoesNotContain("01x2", f.fVXDatFiles(53))
        Assert.Contains("Zed", f.fVXDatFiles(53))
    End Sub

    <Fact>
    Public Sub LetterInDialToOpenNumberIsReportedWithItsRow()
        Dim f = NewForm("VXN")
        f.openTeleNoTextBox2.Text = "01x2"
        ' Rows are counted from 1 in the message, so openTeleNoTextBox2 is row 3.
        Assert.Contains("01x2 in row 3", Answer("OK", Sub() f.updatedatList()))
    End Sub

    <Fact>
    Public Sub SortByApartmentWithLetterInNumberGivesSortErrorAndKeepsOrder()
        Dim f = NewForm("VXC")
        f.nameTextBox0.Text = "Smith"
        f.aptNoTextBox0.Text = "A1"
        f.nameTextBox1.Text = "Adams"
        f.aptNoTextBox1.Text = "2"
        ' A1 cannot be sorted as a number, so the sort reports SortError and Smith stays first.
        Dim msg = Answer("OK", Sub() Fire(f, "ByApartmentNoMenuItem_Click", f.ByApartmentNoMenuItem))
        Assert.Equal(f.RM.GetString("SortError", f.culture), msg)
        Assert.Equal("Smith", f.nameTextBox0.Text)
    End Sub
End Class
