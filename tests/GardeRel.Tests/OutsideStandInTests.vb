Imports System.Reflection
Imports GardeRel

' The jobs that rest on outside code: Excel export/import of calls, the USB card reader.
Public Class OutsideStandInTests
    Implements IDisposable

    ''' <summary>
    ''' Exercises the Excel call export and import, the CSV imports and the card reader through the
    ''' menu items and private handlers of a mainForm made for each test. Answering runs a job while
    ''' a timer fills in the file dialog and accepts every message box. RoundTrip builds on it to
    ''' export calls, blank them and import them back, and HoldingCard sets what the reader reports.
    ''' The constructor points both file dialogs at a temporary folder of this test's own, and
    ''' Dispose removes that folder and the form.
    ''' </summary>
    Private ReadOnly form As New mainForm
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "garderel-tests-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly messages As New List(Of String)

    Public Sub New()
        Directory.CreateDirectory(folder)
        form.SaveFileDialog1.InitialDirectory = folder
        form.OpenFileDialog1.InitialDirectory = folder
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Directory.Delete(folder, True)
    End Sub

    ' Runs a job while answering its dialogs as a user would: the file dialog gets fileName and
    ' each message box is answered Yes/OK (its text is kept in messages).
    Private Sub Answering(fileName As String, job As Action)
        ' The timer ticks every 50 ms on the UI thread, so it reaches the modal dialogs that the
        ' job opens while the job waits on them.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                ' Message boxes are found by the type name MessageBoxForm. Their text is read from
                ' the private field msgbox_text, and setting DialogResult closes each modal box as
                ' Yes.
                For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                    messages.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                    box.DialogResult = DialogResult.Yes
                Next
                For Each dialog As FileDialog In {form.SaveFileDialog1, form.OpenFileDialog1}
                    ' A dialog counts as shown only when the private form field of CommonDialog
                    ' holds a visible form. Then fileName is typed into its combo box and its
                    ' open/save button is pressed.
                    Dim shown = CType(GetType(CommonDialog).GetField("form", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog), Form)
                    If shown IsNot Nothing AndAlso shown.Visible Then
                        CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog), ComboBox).Text = fileName
                        CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog), Button).PerformClick()
                    End If
                Next
            End Sub
        timer.Start()
        Try
            job()
        Finally
            ' The timer is disposed even when the job throws, so it cannot answer a later job's
            ' dialogs.
            timer.Dispose()
        End Try
    End Sub

    Private Function Calls(first As Integer, count As Integer, Optional fields As Func(Of String, String) = Nothing) As List(Of String)
        ' Without fields each list line is taken whole; with it, each line is reduced to the parts
        ' the export carries.
        Return Enumerable.Range(first, count).Select(Function(n) If(fields Is Nothing, form.fVXDatFiles(n), fields(form.fVXDatFiles(n)))).ToList()
    End Function

    ' Exports the calls to a file, blanks them, imports the file and returns the calls before and after.
    Private Function RoundTrip(fileName As String, first As Integer, count As Integer, blank As Func(Of String, String), fields As Func(Of String, String)) As (Before As List(Of String), After As List(Of String))
        Answering(fileName, Sub() form.ExportCallsToExcelToolStripMenuItem.PerformClick())
        Dim before = Calls(first, count, fields)
        ' Each blanked line keeps its first 4 characters, the call number, followed by 158 spaces,
        ' which makes up the full 162 characters.
        For n = first To first + count - 1
            form.fVXDatFiles.UpdateListLine(blank(form.fVXDatFiles(n)), n)
        Next
        form.updateView()
        Answering(fileName, Sub() form.ImportCallsFromExcelToolStripMenuItem.PerformClick())
        Return (before, Calls(first, count, fields))
    End Function

    <Fact>
    Public Sub DigitalCallsExportedThroughExcelsClassIdImportBackIntoEmptiedList()
        form.fVXSerial.DeviceType = "VX5"
        ' These fields fill the 162 characters: 4 + 32 + 32 + 6 + 16 + 6 + 1 + 1 + 32 + 32.
        form.fVXDatFiles.UpdateListLine("1   " & "01234567890".PadRight(32) & "0044123456".PadRight(32) & "101".PadRight(6) & "Smith".PadRight(16) & "1234".PadRight(6) & "1" & "2" & "0033987654".PadRight(32) & "".PadRight(32), 51)
        form.fVXDatFiles.UpdateListLine("2   " & "+3161234".PadRight(32) & "".PadRight(32) & "12".PadRight(6) & "de Vries".PadRight(16) & "".PadRight(6) & "0" & "1" & "".PadRight(32) & "0611".PadRight(32), 52)
        form.updateView()
        Dim file = Path.Combine(folder, "calls.xls")

        ' A call record is 162 characters; the export carries all its fields.
        Dim result = RoundTrip(file, 50, 500, Function(line) Mid(line, 1, 4) & Space(158), Function(line) Left(line, 162).PadRight(162))

        Assert.Equal(501, IO.File.ReadAllLines(file).Length)
        ' The order of the columns differs from the record: the second divert moves ahead of the
        ' code, name and flags.
        Assert.Equal({"1", "01234567890", "0044123456", "0033987654", "", "101", "Smith", "1234", "1", "2"}, IO.File.ReadAllLines(file)(2).Split(ControlChars.Tab))
        Assert.Equal(result.Before, result.After)
        Assert.StartsWith("2   +3161234", result.After(2))
    End Sub

    <Fact>
    Public Sub CallsExportedThroughExcelApplicationImportBackIntoEmptiedList()
        form.fVXSerial.DeviceType = "VX7"
        ' A VX7 line is 4 + 32 + 32 + 6 + 16 + 8 + 32 + 32 = 162 characters, with the 6- and
        ' 8-character gaps left as spaces.
        form.fVXDatFiles.UpdateListLine("1   " & "0123456".PadRight(32) & "0765".PadRight(32) & Space(6) & "Jones".PadRight(16) & Space(8) & "0888".PadRight(32) & "0999".PadRight(32), 51)
        form.updateView()
        ' This file name has no extension.
        Dim file = Path.Combine(folder, "calls")

        ' The export carries the number, telephone, three diverts and name of a call.
        Dim result = RoundTrip(file, 50, 180, Function(line) Mid(line, 1, 4) & Space(158), Function(line) Mid(line, 1, 68) & Mid(line, 75, 16) & Mid(line, 99, 64))

        ' The projection in RoundTrip keeps characters 1–68, 75–90 and 99–162, which skips the two
        ' gaps the export drops.
        Assert.Equal({"1", "0123456", "0765", "0888", "0999", "Jones"}, IO.File.ReadAllLines(file)(2).Split(ControlChars.Tab))
        Assert.Equal(result.Before, result.After)
    End Sub

    <Fact>
    Public Sub CallsImportFromCsvFileFillsTheList()
        form.fVXSerial.DeviceType = "VX7"
        form.updateView()
        Dim file = Path.Combine(folder, "calls.csv")
        IO.File.WriteAllLines(file, {"ID,Tel,Div1,Div2,Div3,Name", "0,,,,,", "1,0123 456,0765,,,Jones"})

        Answering(file, Sub() form.ImportCallsFromExcelToolStripMenuItem.PerformClick())

        Assert.Equal("0123456", Mid(form.fVXDatFiles(51), 5, 32).Trim())
        Assert.Equal("0765", Mid(form.fVXDatFiles(51), 37, 32).Trim())
        Assert.Equal("Jones", Mid(form.fVXDatFiles(51), 75, 16).Trim())
    End Sub

    <Fact>
    Public Sub DialToOpenCsvWithAShortRowKeepsTheLaterRowsInPlace()
        form.fVXSerial.DeviceType = "VXN"
        form.updateView()
        Dim file = Path.Combine(folder, "dto.csv")
        IO.File.WriteAllLines(file, {"Loc,Tel,Name,Access", "1,0123456,Smith,1", "2,0765", "3,0111,Brown,0"})

        Answering(file, Sub() form.ImportDTOFromExcelToolStripMenuItem1.PerformClick())

        Assert.Equal("0765", Mid(form.fVXDatFiles(1051), 5, 32).Trim())
        Assert.Equal("0111", Mid(form.fVXDatFiles(1052), 5, 32).Trim())
        Assert.Equal("Brown", Mid(form.fVXDatFiles(1052), 37, 16).Trim())
    End Sub

    ' The reader presents the card whose number is in ~/.prox-card.
    Private Sub HoldingCard(card As String, job As Action)
        Dim cardFile = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".prox-card")
        ' Whatever card file exists before the test is kept and put back afterwards, or deleted if
        ' there was none.
        Dim held = If(IO.File.Exists(cardFile), IO.File.ReadAllText(cardFile), Nothing)
        Try
            ' A Nothing card removes the file, which is how the test has no reader plugged in.
            If card Is Nothing Then IO.File.Delete(cardFile) Else IO.File.WriteAllText(cardFile, card)
            job()
        Finally
            If held Is Nothing Then IO.File.Delete(cardFile) Else IO.File.WriteAllText(cardFile, held)
        End Try
    End Sub

    Private Sub ShowProxTab()
        form.TabPage1.SelectedTab = form.ProxTabPage
        ' The tab's SelectedIndexChanged handler is called directly, so the Prox controls are set
        ' up on a form that is never shown.
        Click("TabControl1_SelectedIndexChanged", form.TabPage1)
    End Sub

    ' Runs a handler as its control's event does (a hidden button can't be clicked).
    Private Sub Click(handler As String, sender As Object)
        GetType(mainForm).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {sender, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub CardReadFillsTheProxRow()
        form.fVXSerial.DeviceType = "VX5"
        form.RBEditByCardNo.Checked = False
        HoldingCard("305419896",
            Sub()
                ShowProxTab()
                Assert.True(form.BUFobRead0.Enabled)
                Click("BuFobRead0_Click", form.BUFobRead0)
            End Sub)

        ' Card 305419896 is &H12345678. Its low 16 bits, &H5678, are 22136, and its high 16 bits,
        ' &H1234, are 4660.
        Assert.Equal("22136", form.TBProxCodeL0.Text)
        Assert.Equal("4660", form.TBProxCodeU0.Text)
        ' The stored row starts with the Prox ID padded to 4, the upper code padded to 8 and the
        ' lower code padded to 8.
        Dim row = form.TBProxID0.Text.Trim().PadRight(4) & "4660".PadRight(8) & "22136".PadRight(8)
        Assert.Contains(Enumerable.Range(0, form.fVXDatFiles.GetListCount).Select(Function(n) form.fVXDatFiles(n)), Function(line) line.StartsWith(row))
    End Sub

    <Fact>
    Public Sub WithNoReaderPluggedInTheReadButtonsStayOff()
        form.fVXSerial.DeviceType = "VX5"
        HoldingCard(Nothing, AddressOf ShowProxTab)

        Assert.False(form.BUFobRead0.Enabled)
        Assert.False(form.GBBatchFobs.Enabled)
    End Sub
End Class
