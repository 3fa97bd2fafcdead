Imports System.Diagnostics
Imports System.Reflection
Imports System.Threading
Imports GardeRel

' The program's serial port on one end of a socat pty pair, the panel stand-in (a VXE) on the
' other, in a folder of its own.
Public Class PanelLineFixture
    Implements IDisposable
    ''' <summary>
    ''' Connects the program to a panel simulation over a pseudo-terminal pair, then checks call
    ''' uploads and downloads, resending after a refused write, and the checksum, number packing and
    ''' memory addressing helpers. PanelLineFixture starts socat, waits for both ends and serves a
    ''' VXE PanelCore on the panel end. xUnit shares one fixture across PanelSerialTests, and each
    ''' test's constructor identifies the panel only when the default form is offline or on another
    ''' port. Every exchange with the panel sits between SetSerialPort("LocalReceive") and
    ''' SetSerialPort("ResetReceive"). The packing and addressing tests use a separate VXSerial and
    ''' do not need the line.
    ''' </summary>
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "garderel-line-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Port As String = Path.Combine(Folder, "program")
    Public ReadOnly Core As Panel.PanelCore
    Private ReadOnly Socat As Process

    Public Sub New()
        Directory.CreateDirectory(Folder)
        Dim panelEnd = Path.Combine(Folder, "panel")
        ' socat links two raw, no-echo ptys to the paths Port and panelEnd, so the program's
        ' serial port and the panel each open one end.
        Socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & Port & " pty,raw,echo=0,link=" & panelEnd) With {.UseShellExecute = False})
        ' socat creates the links itself, so this waits up to 100 × 50 ms, 5 seconds, for both to
        ' appear.
        For i = 1 To 100
            If File.Exists(Port) AndAlso File.Exists(panelEnd) Then Exit For
            Thread.Sleep(50)
        Next
        Core = New Panel.PanelCore("VXE", False, Path.Combine(Folder, "memory.bin"))
        Call New Panel.PanelLine(Core, panelEnd).Start()
    End Sub

    ' The form identified on this line goes too, so a later test gets a fresh default form.
    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            ' Errors are swallowed, so a failed close or kill does not fail the test run.
            Global.GardeRel.My.MyProject.Forms.mainForm.VXSerialPort.Close()
            Global.GardeRel.My.MyProject.Forms.mainForm = Nothing
            Socat.Kill()
            Directory.Delete(Folder, True)
        Catch
        End Try
    End Sub
End Class

Public Class PanelSerialTests
    Implements IClassFixture(Of PanelLineFixture)
    Private ReadOnly Line As PanelLineFixture
    ''' <summary>
    ''' This is the My.Forms default instance, which is made on first use and shared with the
    ''' program's own code that refers to it.
    ''' </summary>
    Private ReadOnly Form As mainForm = Global.GardeRel.My.MyProject.Forms.mainForm
    Private ReadOnly Serial As New VXSerial

    ' Identifies the panel the way Auto Detect does for a picked port.
    Public Sub New(line As PanelLineFixture)
        Me.Line = line
        ' Auto Detect runs only when needed, so the panel is identified once per fixture and not
        ' before every test.
        If Not Form.fVXSerial.OnlineStatus OrElse Form.VXSerialPort.PortName <> line.Port Then
            Form.SetSerialPort("LocalReceive")
            Form.fVXSerial.checkSelectedPort(line.Port, False)
            Form.SetSerialPort("ResetReceive")
        End If
    End Sub

    Private Function Run(name As String, ParamArray args As Object()) As Object()
        ' Invoke writes ByRef arguments back into args, so returning the array lets callers read
        ' what the method set.
        Form.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Form, args)
        Return args
    End Function

    Private Function CallLine(line As Integer, tele As String, divert As String) As String
        Dim dat = Form.fVXDatFiles
        ' The first 4 characters and everything from position 68 on are kept, and the 32-character
        ' number and divert in between are replaced.
        Return dat.GetSubString(line, 0, 4) & tele.PadRight(32) & divert.PadRight(32) & dat.GetSubStringToEnd(line, 68)
    End Function

    <Fact>
    Public Sub UploadedCallsComeBackIntoAFreshList()
        Assert.True(Form.fVXSerial.OnlineStatus)
        Assert.Equal("VXE", Form.fVXSerial.DeviceType)
        Dim dat = Form.fVXDatFiles
        dat.UpdateListLine(CallLine(50, "01234567890", "+447700900123"), 50)
        dat.UpdateListLine(CallLine(51, "0207946000", ""), 51)
        Form.SetSerialPort("LocalReceive")
        Run("UploadCallSettings", 0, 1)
        ' The panel keeps the numbers packed two digits a byte: button 1 at record 0.
        Assert.Equal(New Byte() {&H1, &H23, &H45, &H67, &H89, &HC}, Line.Core.Memory.Take(6).ToArray())

        dat.UpdateListLine(CallLine(50, "", ""), 50)
        dat.UpdateListLine(CallLine(51, "", ""), 51)
        Run("DownloadCallSettings")
        Form.SetSerialPort("ResetReceive")
        Assert.Equal("01234567890", dat.GetSubString(50, 4, 32).Trim())
        Assert.Equal("+447700900123", dat.GetSubString(50, 36, 32).Trim())
        Assert.Equal("0207946000", dat.GetSubString(51, 4, 32).Trim())
    End Sub

    <Fact>
    Public Sub ApartmentsOfANewPanelDownloadEmpty()
        ' The apartment download of the digital models; this panel's bulk read sends the 1000 x 4
        ' records its last branch takes. Row 10 (records 40-43) is one no test writes.
        Dim shown As New List(Of String)
        Dim closer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each box In Application.OpenForms.Cast(Of System.Windows.Forms.Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                        shown.Add(box.Text) : box.Close()
                                    Next
                                End Sub
        closer.Start()
        Form.SetSerialPort("LocalReceive")
        Run("DownloadCallSettingsDigitalALL")
        Form.SetSerialPort("ResetReceive")
        closer.Dispose()
        Assert.Equal("", Form.fVXDatFiles.GetSubString(60, 68, 28).Trim())
        Assert.Empty(shown)
    End Sub

    <Fact>
    Public Sub WriteRefusedForLineNoiseIsSentAgain()
        ' A stray byte ahead of the frame spoils its checksum; the panel answers "F" and the
        ' program sends the frame again after its pause.
        Dim frame = Form.fDataRdWr.Write_FunctionalButtons_Location(Form.fVXSerial, Form.fVXDatFiles, 52, 4, False)
        ' Bytes 3 and 4 are overwritten with test data, so the checksum at 19 is recomputed over
        ' the changed frame.
        frame(3) = &H99 : frame(4) = &HC0
        frame(19) = Serial.CalcChecksum(frame)
        Form.SetSerialPort("LocalReceive")
        ' The stray byte goes out before SendTries, so the panel reads it as part of the first
        ' frame.
        Form.VXSerialPort.Write(New Byte() {&H55}, 0, 1)
        Dim watch = Stopwatch.StartNew()
        Dim args = Run("SendTries", False, False, frame)
        Form.SetSerialPort("ResetReceive")
        Assert.True(CBool(args(0)) And CBool(args(1)))
        ' The 3-second minimum shows the resend came after the pause and not at once.
        Assert.True(watch.ElapsedMilliseconds >= 3000)
        ' The data lands at record 4 of 16 bytes, offset 64 in the panel memory.
        Assert.Equal(New Byte() {&H99, &HC0}, Line.Core.Memory.Skip(4 * 16).Take(2).ToArray())
    End Sub

    <Fact>
    Public Sub ChecksumIsTheLowByteOfTheSumOfBytes0To18()
        Dim frame(19) As Byte
        frame(0) = AscW("V"c) : frame(1) = AscW(" "c)
        For i = 2 To 18 : frame(i) = 20 : Next
        ' The sum is 86 ('V') + 32 (' ') + 17 × 20 = 458, which is &H1CA, and the low byte is
        ' &HCA.
        Assert.Equal(CByte(&HCA), Serial.CalcChecksum(frame))
        frame(19) = 77
        ' Byte 19, where the checksum goes, is left out of the sum.
        Assert.Equal(CByte(&HCA), Serial.CalcChecksum(frame))
        Dim small(19) As Byte
        small(0) = 9
        Assert.Equal(CByte(9), Serial.CalcChecksum(small))
    End Sub

    <Theory>
    <InlineData("123", New Byte() {&H12, &H3C})>
    <InlineData("1234", New Byte() {&H12, &H34, &HC0})>
    <InlineData("+44", New Byte() {&HB4, &H4C})>
    <InlineData("0203", New Byte() {&H2, &H3, &HC0})>
    <InlineData("", New Byte() {&HC0})>
    Public Sub PhoneNumbersPackTwoDigitsToAByteAndUnpack(number As String, packed As Byte())
        ' Per the data, an odd count of digits ends in a C nibble, an even count gets a whole C0
        ' byte, and '+' packs as nibble B.
        Assert.Equal(packed, Serial.EncryptTeleNo(number).ToArray())
        ' DecryptTeleNo is given the packed bytes after one leading byte, here the character "e".
        Dim received As New List(Of Byte) From {AscW("e"c)}
        received.AddRange(packed)
        Assert.Equal(number, Serial.DecryptTeleNo(received))
    End Sub

    <Fact>
    Public Sub PhoneNumberWithOtherCharactersPacksToTheEmptyMark()
        Assert.Equal(New Byte() {&HC0, &HC0}, Serial.EncryptTeleNo("12-3").ToArray())
    End Sub

    <Theory>
    <InlineData(3, 32, 0, &H60)>
    <InlineData(300, 16, &H12, &HC0)>
    <InlineData(1504, 16, &H5E, &H0)>
    <InlineData(0, 16, 0, 0)>
    Public Sub MemoryLocationIsRecordTimesSizeHighByteFirst(location As Integer, size As Integer, high As Integer, low As Integer)
        ' For example, 300 × 16 = 4800 = &H12C0, 1504 × 16 = 24064 = &H5E00, and 3 × 32 = 96 =
        ' &H60.
        Assert.Equal(New Byte() {CByte(high), CByte(low)}, Serial.CalcMemLocation(location, size).ToArray())
        ' CalcWordLocation is checked as the inverse only for 16-byte records.
        If size = 16 Then Assert.Equal(location, Serial.CalcWordLocation(CByte(high), CByte(low)))
    End Sub
End Class
