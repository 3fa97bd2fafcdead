Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Globalization
Imports System.Reflection
Imports System.Threading
Imports GardeRel

' Print preview pages (Mono renders them only with a printer installed: CUPS with cups-pdf) and
' the Events tab: open, search, reset.
Public Class PrintAndEventsTests
    Implements IDisposable

    ' VXPrint and these tests use the program's default mainForm; each test leaves none behind.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Setting the default instance to Nothing disposes it, and the next access to
        ' My.Forms.mainForm builds a fresh form, so each test starts with an empty grid and no
        ' event file name left by an earlier test.
        Global.GardeRel.My.MyProject.Forms.mainForm = Nothing
    End Sub

    ' Events as the download writes them (StoreEventsInXML): code, data, dd/mm/yy date, time.
    Private Shared ReadOnly SampleEvents As String()() = {
        New String() {"3", "1", "01/03/24", "08:00:00"}, New String() {"9", "", "01/03/24", "08:01:00"},
        New String() {"13", "", "05/03/24", "12:00:00"}, New String() {"3", "2", "12/03/24", "09:30:00"},
        New String() {"9", "", "12/03/24", "09:31:00"}, New String() {"3", "3", "13/03/24", "18:45:00"},
        New String() {"3", "1", "28/03/24", "07:15:00"}}

    ''' <summary>
    ''' Each run gets its own file because the GUID in "N" format is 32 hex digits with no hyphens.
    ''' Each inner array of SampleEvents fills placeholders {0} to {3} as code, data, date and time,
    ''' inside one EVENT_DATA root.
    ''' </summary>
    Private Shared Function EventsFile() As String
        Dim Name = Path.Combine(Path.GetTempPath(), "garderel-events-" & Guid.NewGuid().ToString("N") & ".xml")
        Dim Xml = "<EVENT_DATA>" & String.Concat(SampleEvents.Select(Function(ev) String.Format(
            "<EVENT><EVENT_CODE>{0}</EVENT_CODE><DATA>{1}</DATA><DATE>{2}</DATE><TIME>{3}</TIME></EVENT>", ev))) & "</EVENT_DATA>"
        File.WriteAllText(Name, Xml)
        Return Name
    End Function

    ''' <summary>
    ''' OnClick is protected, so reflection raises the Click event on any control, including ones
    ''' with no public PerformClick.
    ''' </summary>
    Private Shared Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ' A dialog shown by the program blocks the test thread; its modal loop runs this timer,
    ' which hands the dialog to act.
    Private Shared Sub WhenShown(Of T As Form)(act As Action(Of T), Optional pick As Func(Of T, Boolean) = Nothing)
        ' The timer is armed before the program's blocking call and polls OpenForms every 50 ms
        ' from inside that call's modal loop.
        Dim Tick As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler Tick.Tick, Sub()
                                  ' With no pick, the first open form of type T is taken. For T =
                                  ' Form that could be mainForm itself, which is why OpenedEvents
                                  ' passes a pick.
                                  Dim Dialog = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) pick Is Nothing OrElse pick(f))
                                  If Dialog Is Nothing Then Return
                                  ' The timer stops before act runs, so later ticks never act
                                  ' twice on the same dialog while act's own clicks are being
                                  ' handled.
                                  Tick.Stop()
                                  act(Dialog)
                              End Sub
        Tick.Start()
    End Sub

    ''' <summary>
    ''' The grid's new-row placeholder is skipped, and each row comes back as its cell texts in
    ''' column order: the event text at 0 and the date at 2.
    ''' </summary>
    Private Shared Function Rows(form As mainForm) As List(Of String())
        Return form.DataGridView1.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).
            Select(Function(r) r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)).ToArray()).ToList()
    End Function

    ' The event file as OPEN leaves it: its name kept, every event in the grid.
    Private Shared Function OpenedEvents() As mainForm
        ' The file is opened under en-GB, the culture the search test goes back to after each
        ' search.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-GB")
        Dim form = Global.GardeRel.My.MyProject.Forms.mainForm
        Dim Name = EventsFile()
        ' The dialog starts in the file's folder: the one Mono remembers may be gone.
        form.xmlOpenDialog.InitialDirectory = Path.GetDirectoryName(Name)
        ' The pick takes only a form holding an Open button, which passes over mainForm and other
        ' open forms.
        WhenShown(Of Form)(Sub(d)
                               ' Mono's file dialog is a form of its own: type the name, press Open.
                               Dim All = Descendants(d).ToList()
                               ' The first editable (DropDown) combo box is taken as the file name
                               ' box, and the full path is typed into it.
                               All.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Name
                               Click(All.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Open"))
                           End Sub, Function(d) Descendants(d).OfType(Of Button)().Any(Function(b) b.Text.Replace("&", "") = "Open"))
        ' This click blocks until the timer above answers the file dialog.
        Click(form.BuLoadEventXML)
        Return form
    End Function

    ''' <summary>
    ''' Depth-first with each parent before its children, so nested controls deep in a dialog are
    ''' found too.
    ''' </summary>
    Private Shared Iterator Function Descendants(c As Control) As IEnumerable(Of Control)
        For Each Child As Control In c.Controls
            Yield Child
            For Each Inner In Descendants(Child)
                Yield Inner
            Next
        Next
    End Function

    ''' <summary>
    ''' The preview controller draws pages into images in memory instead of sending them to a
    ''' printer. Print raises the document's page events, and GetPreviewPageInfo returns one entry
    ''' per page drawn.
    ''' </summary>
    Private Shared Function Preview(p As VXPrint) As PreviewPageInfo()
        Dim Controller As New PreviewPrintController()
        p.aPrintDocument.PrintController = Controller
        p.aPrintDocument.Print()
        Return Controller.GetPreviewPageInfo()
    End Function

    ''' <summary>
    ''' Every second pixel on both axes is sampled, a quarter of the image. A page counts as drawn
    ''' once any pixel is below half brightness, so an all-white page gives False.
    ''' </summary>
    Private Shared Function HasInk(page As PreviewPageInfo) As Boolean
        ' The page image is copied into a Bitmap because GetPixel exists only on Bitmap.
        Using Img As New Bitmap(page.Image)
            For y = 0 To Img.Height - 1 Step 2
                For x = 0 To Img.Width - 1 Step 2
                    If Img.GetPixel(x, y).GetBrightness() < 0.5 Then Return True
                Next
            Next
        End Using
        Return False
    End Function

    ''' <summary>
    ''' Builds 50 setting lines of 98 characters, then 500 record lines of 162 characters, each
    ''' starting with its index in 4 characters. Only the first `records` of them get content. For
    ''' example, i = 7 adds "07700900007" padded to 64, "F7" padded to 6 and "Name 7" padded to 16.
    ''' </summary>
    Private Shared Function DataList(records As Integer) As VXdatFiles
        Dim Data As New VXdatFiles
        For i = 0 To 49
            Data.AddToListFordatFile(i.ToString.PadRight(98))
        Next
        For i = 0 To 499
            Dim Rec = i.ToString.PadRight(4)
            If i < records Then Rec &= ("0770090" & i.ToString("0000")).PadRight(64) & ("F" & i).PadRight(6) & ("Name " & i).PadRight(16)
            Data.AddToListFordatFile(Rec.PadRight(162))
        Next
        Return Data
    End Function

    <Fact>
    Public Sub PrintPreviewOfSettingsAndRecordsCountsAndDrawsItsPages()
        Dim Settings As New VXdatFiles
        ' Two filled records fit on one page, so there is no later page for paging to reach.
        Dim Small As New VXPrint(Settings, DataList(2), "VXC")
        Dim Pages = Preview(Small)
        Assert.Single(Pages)
        Assert.True(HasInk(Pages(0)))
        Assert.Equal("1 of 1", Small.LaPageNo.Text)
        Assert.False(Small.BuPageUp.Enabled)

        ' 50 settings and 500 records fill several pages, each drawn; paging walks them.
        Dim Large As New VXPrint(Settings, DataList(500), "VXC")
        Pages = Preview(Large)
        Assert.True(Pages.Length > 2)
        Assert.All(Pages, Sub(pg) Assert.True(HasInk(pg)))
        Assert.Equal("1 of " & Pages.Length, Large.LaPageNo.Text)
        Large.BuPageUp.PerformClick()
        Assert.Equal("2 of " & Pages.Length, Large.LaPageNo.Text)
        ' StartPage counts from zero, so the label "2 of n" matches StartPage 1.
        Assert.Equal(1, Large.PrintPreviewControl1.StartPage)
    End Sub

    <Fact>
    Public Sub PrintPreviewOfEventListHasAPageForEachPageOfRows()
        ' Passing a list of rows instead of a data file as the second argument prints those rows.
        ' Three rows fit on one page, while 300 need more than two pages.
        Dim EventRows = Enumerable.Range(0, 300).Select(Function(i) New String() {"Calling Event", "Name " & i, "01/03/24", "08:00:00"}).ToList()
        Dim Few As New VXPrint(New VXdatFiles, EventRows.Take(3).ToList(), "VXC")
        Dim FewPages = Preview(Few)
        Dim Many As New VXPrint(New VXdatFiles, EventRows, "VXC")
        Dim ManyPages = Preview(Many)
        Assert.Single(FewPages)
        Assert.True(ManyPages.Length > 2)
        Assert.All(ManyPages, Sub(pg) Assert.True(HasInk(pg)))
        Assert.Equal("1 of " & ManyPages.Length, Many.LaPageNo.Text)
    End Sub

    <Fact>
    Public Sub OpenedEventsFilteredBySearchShowOnlyThatTypeInTheDateRange()
        Dim form = OpenedEvents()
        ' All seven sample events are shown after the open.
        Assert.Equal(SampleEvents.Length, Rows(form).Count)

        ' The same search on a machine that reads dates day-first and on one that reads them
        ' month-first: the log's dates are day-first either way.
        For Each Culture In {"en-GB", "en-US"}
            Thread.CurrentThread.CurrentCulture = New CultureInfo(Culture)
            ' Searching 10 to 20 March for code 3 only leaves two of the four code-3 events (01/03
            ' and 28/03 fall outside the range), and it drops the code-9 event on 12/03 by type.
            WhenShown(Of EventSearch)(Sub(s)
                                          s.DateTimePickerFrom.Value = New Date(2024, 3, 10)
                                          s.DateTimePickerTo.Value = New Date(2024, 3, 20, 23, 59, 59)
                                          s.CBEvent99.Checked = False
                                          s.CBEvent3.Checked = True
                                          Click(s.BuEventFind)
                                      End Sub)
            Click(form.BuEventSearch)
            ' Culture goes back to en-GB at once, so the next pass and the reset start from the
            ' same culture.
            Thread.CurrentThread.CurrentCulture = New CultureInfo("en-GB")

            Dim Shown = Rows(form)
            Assert.Equal({"12/03/24", "13/03/24"}, Shown.Select(Function(r) r(2)))
            ' Column 0 shows the form's resource text CallingEvent in the form's culture, not the
            ' raw code 3.
            Assert.All(Shown, Sub(r) Assert.Equal(form.RM.GetString("CallingEvent", form.culture), r(0)))
        Next

        ' RESET shows every event again.
        Click(form.BuClearSearch)
        ' After the reset, all seven events are back.
        Assert.Equal(SampleEvents.Length, Rows(form).Count)
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub SearchCancelledOrWithNoTypeTickedKeepsTheView(cancel As Boolean)
        Dim form = OpenedEvents()
        Dim Before = Rows(form)

        ' Only the From date and CBEvent99 change. Then either Cancel or Find is pressed, chosen
        ' by the theory's cancel value.
        WhenShown(Of EventSearch)(Sub(s)
                                      s.DateTimePickerFrom.Value = New Date(2024, 3, 12)
                                      s.CBEvent99.Checked = False
                                      Click(If(cancel, s.BuCancel, s.BuEventFind))
                                  End Sub)
        Click(form.BuEventSearch)

        ' xUnit compares the two lists item by item and each row array cell by cell, so the order
        ' and every value must be the same as before.
        Assert.Equal(Before, Rows(form))
    End Sub
End Class
