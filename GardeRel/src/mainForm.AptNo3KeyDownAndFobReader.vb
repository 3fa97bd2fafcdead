' Handles arrow-key movement through the ten-row name and telephone grid, finds a USB HID card
' reader, and reads a proximity card into one of the fob slots. Changing the tab enumerates the
' HID device once for the listed device types and enables the read buttons. A read button calls
' Get_the_card, which fills OutData, checksums it with CalcChecksum and writes it with SendReport.
' Replies are gathered through ReceiveReport or a DoEvents loop; both run GetReportResponse on a
' worker thread that stores the reply in InData. ProxBatch_CancelJobs lets any wait end early, and
' Option Compare Text makes every string comparison here case-insensitive.
Option Compare Text

Imports HIDLibrary
Imports System.Net.Sockets
Imports System.Threading.Thread
Imports System.Runtime.InteropServices
Imports Newtonsoft.Json

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Slot text boxes indexed by fob number; ProxCodeU, ProxCodeL and ProxFobRead have 11 slots (0
    ''' to 10), ProxCardNo has 10 (0 to 9).
    ''' </summary>
    Dim ProxCodeU(10) As TextBox
    Dim ProxCodeL(10) As TextBox
    Dim ProxCardNo(9) As TextBox
    Dim ProxFobRead(10) As Button

    ''' <summary>
    ''' Set only once PIC18Detected is False and enumeration finds a match; the first matching
    ''' device becomes HidPIC18.
    ''' </summary>
    Dim HidDeviceList() As HidDevice
    Dim HidPIC18 As HidDevice
    Dim PIC18Detected As Boolean

    ''' <summary>
    ''' InData is replaced wholesale by GetReportResponse on a worker thread; OutData is the 65-byte
    ''' outgoing report whose byte 0 is the report ID.
    ''' </summary>
    Dim InData() As Byte
    Dim OutData(64) As Byte
    ''' <summary>
    ''' Parsed fields of the last card reply, filled by Get_the_card from fixed InData offsets; CL1
    ''' to CL3 only ever get indexes 1 to 5 written here.
    ''' </summary>
    Dim cardType As Byte
    Dim UIDlen As Byte
    Dim SAK As Byte
    Dim NUID_Lo As Byte
    Dim NUID_Hi As Byte
    Dim NUID_Hr As Byte
    Dim NUID_Hs As Byte
    Dim UID(9) As Byte
    Dim CL1(5) As Byte
    Dim CL2(5) As Byte
    Dim CL3(5) As Byte

    ''' <summary>
    ''' Set False at the start of each button read; when True, both wait loops stop at once and the
    ''' read is abandoned.
    ''' </summary>
    Dim ProxBatch_CancelJobs As Boolean
    ''' <summary>
    ''' Values from the previous read, used to spot the same card being presented twice; the button
    ''' handler clears both before each read.
    ''' </summary>
    Dim LastProxReadUser As String
    Dim LastproxReadSite As String

    Private Sub openTeleNo3TextBox0_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles openTeleNo3TextBox0.KeyDown, openName3TextBox0.KeyDown, openName3TextBox9.KeyDown, openTeleNo3TextBox1.KeyDown, openTeleNo3TextBox9.KeyDown, openName3TextBox1.KeyDown, openName3TextBox8.KeyDown, openTeleNo3TextBox2.KeyDown, openTeleNo3TextBox8.KeyDown, openName3TextBox2.KeyDown, openName3TextBox7.KeyDown, openTeleNo3TextBox3.KeyDown, openTeleNo3TextBox7.KeyDown, openName3TextBox3.KeyDown, openName3TextBox6.KeyDown, openTeleNo3TextBox4.KeyDown, openTeleNo3TextBox6.KeyDown, openName3TextBox4.KeyDown, openName3TextBox5.KeyDown, openTeleNo3TextBox5.KeyDown
        ' Down moves focus one row lower, and on row 9 scrolls the list instead; Up mirrors this
        ' on row 0. Example: Maximum 20 and Value 11 gives 11+9=20, not below 20, so nothing
        ' scrolls.
        If e.KeyCode = Keys.Down Then
            Select Case CType(sender, TextBox).Name
                Case "openTeleNo3TextBox0"
                    openTeleNo3TextBox1.Focus()
                Case "openTeleNo3TextBox1"
                    openTeleNo3TextBox2.Focus()
                Case "openTeleNo3TextBox2"
                    openTeleNo3TextBox3.Focus()
                Case "openTeleNo3TextBox3"
                    openTeleNo3TextBox4.Focus()
                Case "openTeleNo3TextBox4"
                    openTeleNo3TextBox5.Focus()
                Case "openTeleNo3TextBox5"
                    openTeleNo3TextBox6.Focus()
                Case "openTeleNo3TextBox6"
                    openTeleNo3TextBox7.Focus()
                Case "openTeleNo3TextBox7"
                    openTeleNo3TextBox8.Focus()
                Case "openTeleNo3TextBox8"
                    openTeleNo3TextBox9.Focus()
                Case "openTeleNo3TextBox9"
                    If dialToOpen3VScrollBar.Value + 9 < dialToOpen3VScrollBar.Maximum Then dialToOpen3VScrollBar.Value += 1
                Case "openName3TextBox0"
                    openName3TextBox1.Focus()
                Case "openName3TextBox1"
                    openName3TextBox2.Focus()
                Case "openName3TextBox2"
                    openName3TextBox3.Focus()
                Case "openName3TextBox3"
                    openName3TextBox4.Focus()
                Case "openName3TextBox4"
                    openName3TextBox5.Focus()
                Case "openName3TextBox5"
                    openName3TextBox6.Focus()
                Case "openName3TextBox6"
                    openName3TextBox7.Focus()
                Case "openName3TextBox7"
                    openName3TextBox8.Focus()
                Case "openName3TextBox8"
                    openName3TextBox9.Focus()
                Case "openName3TextBox9"
                    If dialToOpen3VScrollBar.Value + 9 < dialToOpen3VScrollBar.Maximum Then dialToOpen3VScrollBar.Value += 1
            End Select
            ' Runs after every Down press, including on the last row when no scroll was possible,
            ' so the data list and view are refreshed either way.
            updatedatList()
            updateView()
        ElseIf e.KeyCode = Keys.Up Then
            Select Case CType(sender, TextBox).Name
                Case "openTeleNo3TextBox0"
                    ' Scrolling up stops at Minimum, so row 0 stays on the first record.
                    If dialToOpen3VScrollBar.Value <> dialToOpen3VScrollBar.Minimum Then dialToOpen3VScrollBar.Value -= 1
                Case "openTeleNo3TextBox1"
                    openTeleNo3TextBox0.Focus()
                Case "openTeleNo3TextBox2"
                    openTeleNo3TextBox1.Focus()
                Case "openTeleNo3TextBox3"
                    openTeleNo3TextBox2.Focus()
                Case "openTeleNo3TextBox4"
                    openTeleNo3TextBox3.Focus()
                Case "openTeleNo3TextBox5"
                    openTeleNo3TextBox4.Focus()
                Case "openTeleNo3TextBox6"
                    openTeleNo3TextBox5.Focus()
                Case "openTeleNo3TextBox7"
                    openTeleNo3TextBox6.Focus()
                Case "openTeleNo3TextBox8"
                    openTeleNo3TextBox7.Focus()
                Case "openTeleNo3TextBox9"
                    openTeleNo3TextBox8.Focus()
                Case "openName3TextBox0"
                    If dialToOpen3VScrollBar.Value <> dialToOpen3VScrollBar.Minimum Then dialToOpen3VScrollBar.Value -= 1
                Case "openName3TextBox1"
                    openName3TextBox0.Focus()
                Case "openName3TextBox2"
                    openName3TextBox1.Focus()
                Case "openName3TextBox3"
                    openName3TextBox2.Focus()
                Case "openName3TextBox4"
                    openName3TextBox3.Focus()
                Case "openName3TextBox5"
                    openName3TextBox4.Focus()
                Case "openName3TextBox6"
                    openName3TextBox5.Focus()
                Case "openName3TextBox7"
                    openName3TextBox6.Focus()
                Case "openName3TextBox8"
                    openName3TextBox7.Focus()
                Case "openName3TextBox9"
                    openName3TextBox8.Focus()
            End Select
            updatedatList()
            updateView()
        End If
    End Sub
    ''' <summary>
    ''' Pushes the current edits into the data list and view before the modal firmware dialog opens;
    ''' Using disposes the dialog once ShowDialog returns.
    ''' </summary>
    Private Sub UpdateFirewareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateFirewareToolStripMenuItem.Click
        updatedatList()
        updateView()
        Dim frmUpdateFW As FirmwareUpdate
        Dim menuitemText As String = "FW"
        frmUpdateFW = New FirmwareUpdate(fVXSettings, menuitemText)
        Using frmUpdateFW
            frmUpdateFW.ShowDialog()
        End Using
    End Sub
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage1.SelectedIndexChanged
        Dim CurrentMenu As String = ""

        ' Repaints before the wait cursor is set, so the newly selected page is drawn before the
        ' slow HID enumeration runs.
        Refresh()
        Cursor = Cursors.WaitCursor
        ' With Option Compare Text these device-type checks ignore case; other types skip HID
        ' detection entirely and leave the read buttons as they are.
        If fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VX6" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Or fVXSerial.DeviceType = "VXR" Then
            Try
                ' The PIC18Detected flag makes enumeration happen only until a device is found;
                ' later tab changes reuse HidPIC18.
                If PIC18Detected = False Then
                    HidDeviceList = HidDevices.Enumerate(NumericVID, NumericPID)
                    If HidDeviceList.Length > 0 Then
                        HidPIC18 = HidDeviceList(0)
                        PIC18Detected = True
                        For i = 0 To 10
                            ProxFobRead(i).Enabled = True
                        Next
                        GBBatchFobs.Enabled = True
                    End If
                End If
            Catch ex As Exception
                For i = 0 To 10
                    ProxFobRead(i).Enabled = True
                    GBBatchFobs.Enabled = True
                Next
            End Try
        End If
        ' Runs for every tab change whether or not a reader was found.
        CheckIndex()
        updatedatList()
        updateView()
        Cursor = Cursors.Default
    End Sub
#Region "Proximity Fob Read Buttons"
    ''' <summary>
    ''' The button name picks the slot index, and the name comparison is case-insensitive under
    ''' Option Compare Text.
    ''' </summary>
    Private Sub BuFobRead0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BUFobRead9.Click, BUFobRead8.Click, BUFobRead7.Click, BUFobRead10.Click, BUFobRead6.Click, BUFobRead5.Click, BUFobRead4.Click, BUFobRead3.Click, BUFobRead2.Click, BUFobRead1.Click, BUFobRead0.Click
        Dim FobToRead As Integer
        ProxBatch_CancelJobs = False
        LastProxReadUser = ""
        LastproxReadSite = ""

        Select Case CType(sender, Button).Name
            Case "BUFobRead0" : FobToRead = 0
            Case "BUFobRead1" : FobToRead = 1
            Case "BUFobRead2" : FobToRead = 2
            Case "BUFobRead3" : FobToRead = 3
            Case "BUFobRead4" : FobToRead = 4
            Case "BUFobRead5" : FobToRead = 5
            Case "BUFobRead6" : FobToRead = 6
            Case "BUFobRead7" : FobToRead = 7
            Case "BUFobRead8" : FobToRead = 8
            Case "BUFobRead9" : FobToRead = 9
            Case "BUFobRead10" : FobToRead = 10
        End Select
        ' Get_the_card runs on the UI thread but pumps messages through DoEvents, so all read
        ' buttons are disabled to stop a second read starting while one is in progress.
        For i = 0 To 10
            ProxFobRead(i).Enabled = False
        Next

        LaPresentCard.Visible = True
        Get_the_card(FobToRead)
        LaPresentCard.Visible = False

        For i = 0 To 10
            ProxFobRead(i).Enabled = True
        Next
    End Sub
#End Region
    ''' <summary>
    ''' Sums OutData from index 1 up to size-1 and keeps the low byte. Example: size 6 sums
    ''' OutData(1..5) = &amp;HF8+6+7+3+10 = 274, and 274 And &amp;HFF = 18. A size of 0 overflows
    ''' the Byte decrement and throws.
    ''' </summary>
    Public Function CalcChecksum(ByVal size As Byte) As Byte
        Dim i As Byte
        Dim Checksum As Integer = 0

        size -= 1
        For i = &H1 To size
            Checksum += OutData(i)

        Next
        Return Checksum And &HFF
    End Function
    ''' <summary>
    ''' Byte 0 is set to 0 as the HID report ID before the whole 65-byte buffer is written; any
    ''' write exception becomes a message box and a False result.
    ''' </summary>
    Public Function SendReport() As Boolean
        OutData(0) = 0

        Try
            HidPIC18.Write(OutData)

            Return True
        Catch ex As Exception
            MessageBox.Show("Error Sending request", "Error.")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Blocks inside HidPIC18.Read until a report arrives, so callers run it on a separate thread.
    ''' </summary>
    Public Sub GetReportResponse()
        Dim HIDReport As HidDeviceData
        HIDReport = HidPIC18.Read(0)

        InData = HIDReport.Data

    End Sub
    ''' <summary>
    ''' Polls every millisecond, up to about 20000 iterations, for the worker thread to stop.
    ''' Cancellation returns True, so callers must check ProxBatch_CancelJobs themselves; a thread
    ''' still running after the limit is aborted and gives False.
    ''' </summary>
    Public Function ReceiveReport() As Boolean
        Dim xx As New System.Threading.Thread(AddressOf GetReportResponse)
        Dim i As Integer = 0

        xx.Start()

        Do
            i += 1
            System.Threading.Thread.Sleep(1)
        Loop Until xx.ThreadState = System.Threading.ThreadState.Stopped Or i > 20000 Or ProxBatch_CancelJobs
        If ProxBatch_CancelJobs Then Return True

        If xx.ThreadState = System.Threading.ThreadState.Running Then
            xx.Abort()
            MessageBox.Show("No response from device", "Timeout!")
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Sends the read request, waits for an acknowledgement and then a second report carrying the
    ''' card data, then shows that card's number in slot FobToRead in the format chosen by
    ''' RBEditByCardNo.
    ''' </summary>
    Private Sub Get_the_card(FobToRead As Integer)
        Dim UIDconv() As Byte
        Dim UID32 As UInt32

        ' Byte 2 is the length passed to CalcChecksum, so the checksum in byte 6 covers bytes 1 to
        ' 5.
        OutData(1) = &HF8
        OutData(2) = 6
        OutData(3) = 7
        OutData(4) = 3
        OutData(5) = 10
        OutData(6) = CalcChecksum(OutData(2))

        Try
            If SendReport() = False Then Exit Sub
            ' OutData(5) is set to 10 just above, so the two-reply path is the one taken.
            If OutData(5) <> 0 Then
                If ReceiveReport() = False Then Exit Sub
                ' Only an acknowledgement with &HFF in byte 2 continues; any other reply ends the
                ' read silently.
                If InData(2) <> &HFF Then Exit Sub

                ' The second wait has no time limit and pumps UI messages, so the form stays
                ' responsive while the user presents a card and the cancel flag can be set.
                Dim xx As New System.Threading.Thread(AddressOf GetReportResponse)
                xx.Start()

                Do
                    System.Windows.Forms.Application.DoEvents()
                Loop Until xx.ThreadState = System.Threading.ThreadState.Stopped Or ProxBatch_CancelJobs
                If ProxBatch_CancelJobs Then
                    xx.Abort()
                    Exit Sub
                End If

                If xx.ThreadState = System.Threading.ThreadState.Running Then
                    xx.Abort()
                    MessageBox.Show("No response from device", "Timeout!")
                    Exit Sub
                End If
            Else
                If ReceiveReport() = False Then Exit Sub
            End If
            ' Other status values above &H80 are not listed here, so they fall through to parsing.
            If InData(2) > &H80 Then
                Select Case InData(2)
                    Case &HE8 'time out
                        Exit Sub
                    Case &HF3 'Request cancel by user
                        Exit Sub
                End Select
            End If

            ' Byte 4 is also stored as cardType; values 1 and 2 give different beep pitches, and
            ' any other value gives none.
            If InData(4) = 1 Then
                Console.Beep(2500, 100)
            ElseIf InData(4) = 2 Then
                Console.Beep(3500, 100)
            End If
            cardType = InData(4)
            UIDlen = InData(5)
            SAK = InData(6)
            NUID_Lo = InData(7)
            NUID_Hi = InData(8)
            NUID_Hr = InData(9)
            NUID_Hs = InData(10)
            UID(0) = InData(11)
            UID(1) = InData(12)
            UID(2) = InData(13)
            UID(3) = InData(14)
            UID(4) = InData(15)
            UID(5) = InData(16)
            UID(6) = InData(17)
            UID(7) = InData(18)
            UID(8) = InData(19)
            UID(9) = InData(20)
            CL1(1) = InData(21)
            CL1(2) = InData(22)
            CL1(3) = InData(23)
            CL1(4) = InData(24)
            CL1(5) = InData(25)
            CL2(1) = InData(26)
            CL2(2) = InData(27)
            CL2(3) = InData(28)
            CL2(4) = InData(29)
            CL2(5) = InData(30)
            CL3(1) = InData(31)
            CL3(2) = InData(32)
            CL3(3) = InData(33)
            CL3(4) = InData(34)
            CL3(5) = InData(35)
            ' ReDim yields four zero bytes, so in the split branches only bytes 0 and 1 are filled
            ' and each half converts to a 16-bit value.
            ReDim UIDconv(3)
            ' The listed SAK values take the number from the UID bytes; any other SAK uses the
            ' NUID bytes instead.
            If SAK = &H8 _
                        Or SAK = &H9 _
                        Or SAK = &H18 _
                        Or SAK = &H11 _
                        Or SAK = &H10 _
                        Or SAK = &H20 _
                        Or SAK = &H0 Then

                'UID
                If RBEditByCardNo.Checked Then
                    UIDconv(0) = UID(0)
                    UIDconv(1) = UID(1)
                    UIDconv(2) = UID(2)
                    UIDconv(3) = UID(3)
                    ' BitConverter follows machine byte order; on little-endian Windows UID bytes
                    ' 78 56 34 12 (hex) become &H12345678 = 305419896.
                    UID32 = BitConverter.ToUInt32(UIDconv, 0)
                    ProxCardNo(FobToRead).Text = UID32.ToString
                Else
                    UIDconv(0) = UID(0)
                    UIDconv(1) = UID(1)
                    ' Example: UID(0)=&H34 and UID(1)=&H12 with zeroed upper bytes give &H1234 =
                    ' 4660 in the lower-code box.
                    UID32 = BitConverter.ToUInt32(UIDconv, 0)
                    ProxCodeL(FobToRead).Text = UID32.ToString
                    UIDconv(0) = UID(2)
                    UIDconv(1) = UID(3)
                    UID32 = BitConverter.ToUInt32(UIDconv, 0)
                    ProxCodeU(FobToRead).Text = UID32.ToString
                End If

            Else
                'UID
                If RBEditByCardNo.Checked Then
                    UIDconv(0) = NUID_Lo
                    UIDconv(1) = NUID_Hi
                    UIDconv(2) = NUID_Hr
                    UIDconv(3) = NUID_Hs
                    UID32 = BitConverter.ToUInt32(UIDconv, 0)
                    ProxCardNo(FobToRead).Text = UID32.ToString
                Else
                    UIDconv(0) = NUID_Lo
                    UIDconv(1) = NUID_Hi
                    UID32 = BitConverter.ToUInt32(UIDconv, 0)
                    ProxCodeL(FobToRead).Text = UID32.ToString
                    UIDconv(0) = NUID_Hr
                    UIDconv(1) = NUID_Hs
                    UID32 = BitConverter.ToUInt32(UIDconv, 0)
                    ProxCodeU(FobToRead).Text = UID32.ToString
                End If
            End If

            ' A repeat of the previous read clears the two code boxes and skips the refresh; a new
            ' value is remembered and pushed to the data list and view.
            If RBEditByCardNo.Checked Then
                If LastProxReadUser = ProxCardNo(FobToRead).Text Then
                    ProxCodeL(FobToRead).Text = ""
                    ProxCodeU(FobToRead).Text = ""
                Else
                    LastProxReadUser = ProxCardNo(FobToRead).Text
                    updatedatList()
                    updateView()
                End If
            Else
                If LastProxReadUser = ProxCodeL(FobToRead).Text And LastproxReadSite = ProxCodeU(FobToRead).Text Then
                    ProxCodeL(FobToRead).Text = ""
                    ProxCodeU(FobToRead).Text = ""
                Else
                    LastProxReadUser = ProxCodeL(FobToRead).Text
                    LastproxReadSite = ProxCodeU(FobToRead).Text
                    updatedatList()
                    updateView()
                End If

            End If
        Catch ex As Exception
            ' Any exception during parsing or display, such as an index outside the slot arrays,
            ' ends in this single message.
            MessageBox.Show("Error reading card", "Error.")
        End Try
    End Sub

End Class
