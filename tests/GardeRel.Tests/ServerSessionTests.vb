Imports System.Reflection
Imports GardeRel

' The program's remote server session (mainForm.55-66.vb): the request frames it queues, the
' replies it decodes, and jobs run over a session with the panel stand-in (stubs/panel).
Public Class ServerSessionTests

    Private Shared Function Invoke(form As mainForm, name As String, ParamArray args As Object()) As Object
        Return GetType(mainForm).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, args)
    End Function

    Private Shared Function Field(form As mainForm, name As String) As Object
        Return GetType(mainForm).GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(form)
    End Function

    ' decodeServerData takes the reply as the Base64 text the panel sends.
    Private Shared Function Decode(form As mainForm, ParamArray reply As Byte()) As Integer
        Return CInt(Invoke(form, "decodeServerData", Convert.ToBase64String(reply)))
    End Function

    Private Shared Function Bytes(s As String) As Byte()
        Return System.Text.Encoding.ASCII.GetBytes(s)
    End Function

    <Fact>
    Public Sub RequestsAreFramedAsHeaderByteAddressCountAndData()
        Dim form As New mainForm
        Dim none(-1) As Byte
        ' Word 1504 lies at byte address 1504 * 16 = &H5E00.
        Assert.Equal(New Byte() {Asc("R"), &H5E, 0, 8}, Convert.FromBase64String(form.ConvertToBase64("R"c, "1504", 8, 0, none, False)))
        Assert.Equal(New Byte() {Asc("W"), &HC, &H80, 1, 7, 8}, Convert.FromBase64String(form.ConvertToBase64("W"c, "0200", 1, 2, New Byte() {7, 8}, False)))
        ' A part-word write carries its byte count, then the byte position within the word.
        Assert.Equal(New Byte() {Asc("b"), &H19, &H70, 1, 5, 9}, Convert.FromBase64String(form.ConvertToBase64("b"c, "0407", 5, 1, New Byte() {9}, True)))
        ' With no words the frame is the header alone, as the idle Q the session sends.
        Assert.Equal("UQ==", form.ConvertToBase64("Q"c, "", 0, 0, none, False))
    End Sub

    <Fact>
    Public Sub ReplyCodesFollowTheQueue()
        Dim form As New mainForm
        form.pendingRequests.AddRange({"r1", "r2"})
        ' An acknowledgement drops the head and asks for the next request, then for Q.
        Assert.Equal(2, Decode(form, Asc("A")))
        Assert.Equal(1, form.pendingRequests.Count)
        Assert.Equal(3, Decode(form, Asc("A")))
        Assert.Empty(form.pendingRequests)
        ' A poll leaves the queue as it is.
        form.pendingRequests.Add("r3")
        Assert.Equal(2, Decode(form, Asc("P")))
        Assert.Equal(2, Decode(form, Asc("N")))
        Assert.Single(form.pendingRequests)
        ' Text that is not Base64, and an empty reply, answer nothing.
        Assert.Equal(0, CInt(Invoke(form, "decodeServerData", "$not base64$")))
        Assert.Equal(0, Decode(form))
        Assert.Single(form.pendingRequests)
        ' During a voice update the empty queue is answered with q instead of Q.
        form.server_ISDUpdate = True
        Assert.Equal(4, Decode(form, Asc("A")))
        ' Cancel clears the queue and stops the session.
        form.pendingRequests.Add("r4")
        Assert.Equal(1, Decode(form, Asc("C")))
        Assert.Empty(form.pendingRequests)
    End Sub

    <Fact>
    Public Sub RepliesSetTypeFirmwareSignalBalanceAndConnection()
        Dim form As New mainForm
        form.frmTest = New Testfrm
        ' The type reply is "V" followed by the rest of the type name, and asks for q.
        Assert.Equal(4, Decode(form, Bytes("VXE")))
        Assert.Equal("VXE", Field(form, "recDeviceType"))
        Assert.Equal(0, Decode(form, Bytes("VX")))
        ' The firmware reply drops its last three bytes and anything outside 34..126.
        Assert.Equal(3, Decode(form, Bytes("vV 1.23abc")))
        Assert.Equal("V1.23", form.FirmwareVer)
        ' Signal: two digits of level, one of BER.
        Assert.Equal(3, Decode(form, Bytes("S153")))
        Assert.Equal(15, Field(form, "SigStrength"))
        Assert.Equal(3, Field(form, "SigBER"))
        ' Balance keeps digits and dots up to the first double quote; it answers nothing.
        Assert.Equal(0, Decode(form, Bytes("BSaldo: 12.50""rest")))
        Assert.Equal("12.50", Field(form, "BalanceLevel"))
        Assert.Equal(3, Decode(form, Bytes("s1")))
        Assert.Equal("1", Field(form, "ConnectionType"))
    End Sub

    <Fact>
    Public Sub ReadReplyStoresItsWordsInTheList()
        Dim form As New mainForm
        form.fVXSerial.DeviceType = "VXE"
        ' Dial-to-open 0 is list line 550, panel word 200, in the form an upload sends it.
        Dim line As String = form.fVXDatFiles.GetListLine(550)
        form.fVXDatFiles.UpdateListLine(line.Substring(0, 4) & "0123456789".PadRight(32) & line.Substring(36), 550)
        Dim word As Byte() = form.fDataRdWr.Write_DTO_Location(form.fVXSerial, form.fVXDatFiles, 550, 200)
        form.fVXDatFiles.UpdateListLine(line.Substring(0, 4) & Space(32) & line.Substring(36), 550)

        Dim reply As New List(Of Byte) From {Asc("R"), &HC, &H80, 1}
        reply.AddRange(word.Skip(3).Take(16))
        form.pendingRequests.Add("read")
        Assert.Equal(3, Decode(form, reply.ToArray()))
        Assert.Equal("0123456789", form.fVXDatFiles.GetSubString(550, 4, 32).Trim())
        Assert.Empty(form.pendingRequests)
    End Sub

    <Fact>
    Public Sub EventHeaderQueuesTheReadsAndBlocksAddEvents()
        Dim form As New mainForm
        form.fVXSerial.DeviceType = "VXE"
        ' Header word (address 0): last event at byte 3 * 16, reading from byte 1 * 16.
        Dim header As New List(Of Byte) From {Asc("L"), 0, 0, 1, 0, 3 * 16, 0, 0, 1 * 16}
        header.AddRange(New Byte(10) {})
        form.pendingRequests.Add("header")
        Assert.Equal(2, Decode(form, header.ToArray()))
        ' Events 1 to 3 are read one word each.
        Assert.Equal(3, form.pendingRequests.Count)
        Assert.Equal(New Byte() {Asc("L"), 0, &H10, 1}, Convert.FromBase64String(form.pendingRequests(0)))

        ' A word holds two events: record/id bytes, then day, month, year, hour, minute, second.
        Dim block As New List(Of Byte) From {Asc("L"), 0, &H10, 1}
        block.AddRange({&H8, &H5, 14, 12, 26, 10, 30, 15, &H8, &H6, 15, 12, 26, 11, 0, 0})
        Assert.Equal(2, Decode(form, block.ToArray()))
        Dim events = CType(Field(form, "EventsArray"), List(Of List(Of String)))
        Assert.Equal(2, events.Count)
        Assert.Equal("26/12/14", events(0)(2))
        Assert.Equal("10:30:15", events(0)(3))
        Assert.Equal(2, form.pendingRequests.Count)
    End Sub
End Class
