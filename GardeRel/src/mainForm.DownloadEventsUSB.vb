' Downloads the controller's event log over the serial link and saves it as an XML file chosen by
' the user. DownloadEvents_USB first sends a 20-byte "L" request for address zero and reads a
' header giving the start index, end index and a wrap flag. It then requests each memory location
' in order and hands each reply to fDataRdWr.Store_Rec_Events, collecting the returned rows in
' EventsArray. StoreEventsInXML writes those rows to the file, the event view is refreshed, and
' the user may then send an "l" command that clears the log on the controller.
Option Compare Text

Imports System.Text
Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports System.Globalization
Imports HidLibrary
Imports Microsoft.VisualBasic.FileIO
Imports System.Xml
Imports System.Resources


Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

#Region "Variables and Objects"
    ''' <summary>
    ''' Path picked in the save dialog; it must be set before StoreEventsInXML runs, which writes to
    ''' it.
    ''' </summary>
    Private TempXMLFileName As String
    ''' <summary>
    ''' Set from bit 0 of header byte 3 and passed on to Store_Rec_Events with each reply.
    ''' </summary>
    Private LastEventInMSBytes As Boolean
    ''' <summary>
    ''' Last memory index read in the current pass; it is reset between the two passes of a wrapped
    ''' download.
    ''' </summary>
    Private EventsIndexTo As Integer
    ''' <summary>
    ''' One row of strings per event; StoreEventsInXML reads items 0 to 3 of each row as code, data,
    ''' date and time.
    ''' </summary>
    Private EventsArray As List(Of List(Of String))

    ''' <summary>
    ''' Resource lookup used with culture for every message and status text shown here.
    ''' </summary>
    Public RM As System.Resources.ResourceManager
    Public culture As CultureInfo
#End Region

#Region "USB Events"
    ' Data transfer from controller to program

    Private Sub DownloadEvents_USB()
        ' Every request is 20 bytes: a command letter, two address bytes, 16 payload bytes, and a
        ' checksum in the last byte.
        Dim USB_OutputReportBuffer() As Byte
        Dim ReceiveString As String = ""
        Dim ByteRead As String = ""
        Dim SendOK As Boolean = False
        ' High part of the address passed to CalcMemLocation on every request, including the clear
        ' command.
        Dim MemBufMSB As Integer = 16
        Dim MemBufLSB As Integer
        ReDim USB_OutputReportBuffer(19)
        Dim ReceiveByteArr As New List(Of Byte)
        Dim UnableToSend As Boolean = False
        Dim SerialArray(1) As Byte
        Dim BitArr As BitArray
        Dim EventBytes As Integer = 0
        Dim TempEventCode As New List(Of String)
        EventsArray = New List(Of List(Of String))
        Dim TempEventList2 As New List(Of List(Of String))
        Dim GetNextEvent As Boolean = False
        Dim ToDateTime As DateTime = DateTime.Now
        Dim FromDateTime As DateTime = DateTime.Now
        Dim TempEventList As New List(Of Integer)
        TempEventList.Add(888)
        Dim ProgresSteps As Double
        Dim FromEventIdxCtr As Integer
        Dim ExceptionMessage As Exception

        'Get Temp XML File
        Dim result As Boolean = xmlSaveFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK
        If result = True Then
            TempXMLFileName = xmlSaveFileDialog.FileName
        Else
            Exit Sub
        End If

        ' Returning early after the dialog is cancelled leaves the status and progress bar
        ' untouched.
        fVXSerial.InfoStatus = RM.GetString("DownloadEvents", culture)
        updateView()
        ToolStripProgressBar1.Value = 0

        Try
            ' Stale bytes are dropped so that BytesToRead counts only the reply to this request;
            ' an exception here is taken to mean the port is not open, so the form is marked
            ' offline.
            VXSerialPort.DiscardInBuffer()
        Catch ex As Exception
            ExceptionMessage = ex
            fVXSerial.OnlineStatus = False
            updateView()
            MessageBox.Show(RM.GetString("GoOnline", culture))
            Exit Sub
        End Try

        'Create String for toggle
        USB_OutputReportBuffer(0) = 76 'ASCII code of "L"
        USB_OutputReportBuffer(1) = 0
        USB_OutputReportBuffer(2) = 0

        For b As Integer = 3 To 18
            USB_OutputReportBuffer(b) = 254
        Next
        Dim GetChecksum As Byte = fVXSerial.CalcChecksum(USB_OutputReportBuffer)
        USB_OutputReportBuffer(19) = GetChecksum

        ReceiveByteArr.Clear()

        SendOK = fVXSerial.SendString(USB_OutputReportBuffer)

        If SendOK = True Then
            ' The wait ends when SerialTimeout reaches zero or 20 bytes are buffered; serialTimer
            ' runs only for the wait, and DoEvents keeps the form responsive meanwhile.
            fVXSerial.SerialTimeout = 3  '3 Sec

            serialTimer.Enabled = True

            Do Until (fVXSerial.SerialTimeout <= 0) Or (VXSerialPort.BytesToRead >= 20)
                My.Application.DoEvents() 'If you check more than a 1000 times don't do DoEvents() because data might get lost
            Loop

            serialTimer.Enabled = False

            ' A short reply that arrives before the timeout is still accepted; only an empty
            ' buffer counts as a failure.
            If (VXSerialPort.BytesToRead > 0) Then

                SendOK = False

                Do While VXSerialPort.BytesToRead > 0
                    ReceiveByteArr.Add(VXSerialPort.ReadByte)
                Loop
            Else
                MsgBox(RM.GetString("UnableToDownload", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Exit Sub
            End If
        Else
            MsgBox(RM.GetString("UnableToDownload", culture))
            ToolStripProgressBar1.Value = 0
            fVXSerial.InfoStatus = ""
            ToolStripStatusLabel1.Text = ""
            updateView()
            Exit Sub
        End If

        'Check to see how many event bytes are needed for calculating the events
        SerialArray(1) = ReceiveByteArr.Item(1)
        SerialArray(0) = ReceiveByteArr.Item(2)
        ' In the BitArray, bits 0-7 come from SerialArray(0) and bits 8-15 from SerialArray(1), so
        ' the additions below yield byte1*256 + byte2.
        BitArr = New BitArray(SerialArray)

        EventBytes = CInt(SerialArray(0))

        If BitArr.Item(8) = True Then
            EventBytes += 256
        End If
        If BitArr.Item(9) = True Then
            EventBytes += 512
        End If
        If BitArr.Item(10) = True Then
            EventBytes += 1024
        End If
        If BitArr.Item(11) = True Then
            EventBytes += 2048
        End If
        If BitArr.Item(12) = True Then
            EventBytes += 4096
        End If
        If BitArr.Item(13) = True Then
            EventBytes += 8192
        End If
        If BitArr.Item(14) = True Then
            EventBytes += 16384
        End If
        If BitArr.Item(15) = True Then
            EventBytes += 32768
        End If

        ' CInt rounds half to even: bytes 1 and 40 give 296, 296/16 = 18.5, so the index is 18.
        EventsIndexTo = CInt(EventBytes / 16)  'Every two index-locations represent 16 events 

        ' Bytes 4 and 5 give the start position in the same way.
        SerialArray(1) = ReceiveByteArr.Item(4)
        SerialArray(0) = ReceiveByteArr.Item(5)
        BitArr = New BitArray(SerialArray)

        EventBytes = CInt(SerialArray(0))

        If BitArr.Item(8) = True Then
            EventBytes += 256
        End If
        If BitArr.Item(9) = True Then
            EventBytes += 512
        End If
        If BitArr.Item(10) = True Then
            EventBytes += 1024
        End If
        If BitArr.Item(11) = True Then
            EventBytes += 2048
        End If
        If BitArr.Item(12) = True Then
            EventBytes += 4096
        End If
        If BitArr.Item(13) = True Then
            EventBytes += 8192
        End If
        If BitArr.Item(14) = True Then
            EventBytes += 16384
        End If
        If BitArr.Item(15) = True Then
            EventBytes += 32768
        End If

        FromEventIdxCtr = CInt(EventBytes / 16)  'Every two index-locations represent 16 events 

        SerialArray(1) = 0
        ' Only bit 0 of byte 3 is used, as the wrap flag.
        SerialArray(0) = ReceiveByteArr.Item(3)
        BitArr = New BitArray(SerialArray)

        LastEventInMSBytes = False

        If BitArr.Item(0) = True Then
            LastEventInMSBytes = True
        End If

        ' Three cases: equal indices without the flag (both 1 means an empty log), a start past
        ' the end (wrapped), or a plain range read in one pass.
        If (FromEventIdxCtr = EventsIndexTo) And (LastEventInMSBytes = False) Then  'This means that there is only data in lower 128 events
            If (FromEventIdxCtr = 1) And (EventsIndexTo = 1) Then
                MessageBox.Show(RM.GetString("NoEvents", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Exit Sub
            Else
                ' These device types have 4000 locations; all other types have 2000. MemBufLSB = 2
                ' sets up two passes.
                If (fVXSerial.DeviceType = "VX5") Or (fVXSerial.DeviceType = "VX7") Or (fVXSerial.DeviceType = "VXC") Or (fVXSerial.DeviceType = "VXD") Or (fVXSerial.DeviceType = "VXG") Or (fVXSerial.DeviceType = "VXI") Or (fVXSerial.DeviceType = "VXJ") Or (fVXSerial.DeviceType = "VXH") Or (fVXSerial.DeviceType = "VXK") Or (fVXSerial.DeviceType = "VXM") Or (fVXSerial.DeviceType = "VXN") Or (fVXSerial.DeviceType = "VXO") Or (fVXSerial.DeviceType = "VXR") Then
                    EventsIndexTo = 4000
                    ToolStripProgressBar1.Maximum = 4001    '2 events in one 32 byte location
                Else
                    EventsIndexTo = 2000
                    ToolStripProgressBar1.Maximum = 2001    '2 events in one 32 byte location
                End If
                MemBufLSB = 2
            End If
        ElseIf (FromEventIdxCtr > EventsIndexTo) Then 'This means that there is only data in higher 128 events
            If (fVXSerial.DeviceType = "VX5") Or (fVXSerial.DeviceType = "VX7") Or (fVXSerial.DeviceType = "VXC") Or (fVXSerial.DeviceType = "VXD") Or (fVXSerial.DeviceType = "VXG") Or (fVXSerial.DeviceType = "VXI") Or (fVXSerial.DeviceType = "VXJ") Or (fVXSerial.DeviceType = "VXH") Or (fVXSerial.DeviceType = "VXK") Or (fVXSerial.DeviceType = "VXM") Or (fVXSerial.DeviceType = "VXN") Or (fVXSerial.DeviceType = "VXO") Or (fVXSerial.DeviceType = "VXR") Then
                EventsIndexTo = 4000
                ToolStripProgressBar1.Maximum = 4001    '2 events in one 32 byte location
            Else
                EventsIndexTo = 2000
                ToolStripProgressBar1.Maximum = 2001    '2 events in one 32 byte location
            End If
            MemBufLSB = 2
        Else
            ' Plain range: one pass from start to end, with the end location itself skipped unless
            ' the flag is set. For example, start 10, end 18 and flag clear reads 10 to 17.
            ToolStripProgressBar1.Maximum = EventsIndexTo - FromEventIdxCtr + 1
            If LastEventInMSBytes = False Then
                EventsIndexTo = EventsIndexTo - 1
            End If
            MemBufLSB = 1
        End If

        ' The status label shows two per location read.
        ProgresSteps = 0

        'Ring Stroke Events
        For p As Integer = 1 To MemBufLSB
            For i As Integer = FromEventIdxCtr To EventsIndexTo
                ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
                ProgresSteps += 2
                ToolStripStatusLabel1.Text = " " + ProgresSteps.ToString()
                StatusStrip1.Refresh()
                'Create String for toggle
                USB_OutputReportBuffer(0) = 76 'ASCII code of "L"

                ' ReceiveByteArr briefly holds the two address bytes, then is cleared so it can
                ' collect the reply.
                ReceiveByteArr = fVXSerial.CalcMemLocation(i, MemBufMSB)
                USB_OutputReportBuffer(1) = ReceiveByteArr.Item(0)
                USB_OutputReportBuffer(2) = ReceiveByteArr.Item(1)

                For b As Integer = 3 To 18
                    USB_OutputReportBuffer(b) = 254
                Next
                GetChecksum = fVXSerial.CalcChecksum(USB_OutputReportBuffer)
                USB_OutputReportBuffer(19) = GetChecksum

                ReceiveByteArr.Clear()

                SendOK = fVXSerial.SendString(USB_OutputReportBuffer)

                If SendOK = True Then
                    fVXSerial.SerialTimeout = 3  '3 Sec

                    serialTimer.Enabled = True

                    Do Until (fVXSerial.SerialTimeout <= 0) Or (VXSerialPort.BytesToRead >= 20)
                        My.Application.DoEvents() 'If you check more than a 1000 times don't do DoEvents() because data might get lost
                    Loop

                    serialTimer.Enabled = False

                    If (VXSerialPort.BytesToRead > 0) Then

                        SendOK = False

                        Do While VXSerialPort.BytesToRead > 0
                            ReceiveByteArr.Add(VXSerialPort.ReadByte)
                        Loop

                        ' Each reply becomes zero or more event rows, which are appended in
                        ' download order.
                        TempEventList2 = fDataRdWr.Store_Rec_Events(fVXSerial, fVXDatFiles, ReceiveByteArr, i, LastEventInMSBytes, EventsIndexTo)

                        For q As Integer = 1 To TempEventList2.Count
                            EventsArray.Add(TempEventList2.Item(q - 1))
                        Next

                        If (i < EventsIndexTo) Or (LastEventInMSBytes = False) Then
                            ToolStripStatusLabel1.Text = " " + ProgresSteps.ToString()
                            StatusStrip1.Refresh()
                        End If
                    Else
                        ' A failure in the middle of the download exits without saving, and any
                        ' rows already collected are discarded.
                        MsgBox(RM.GetString("UnableToDownload", culture))
                        ToolStripProgressBar1.Value = 0
                        fVXSerial.InfoStatus = ""
                        ToolStripStatusLabel1.Text = ""
                        updateView()
                        Exit Sub
                    End If
                Else
                    MsgBox(RM.GetString("UnableToDownload", culture))
                    ToolStripProgressBar1.Value = 0
                    fVXSerial.InfoStatus = ""
                    ToolStripStatusLabel1.Text = ""
                    updateView()
                    Exit Sub
                End If
            Next
            EventsIndexTo = FromEventIdxCtr - 1
            FromEventIdxCtr = 1
        Next

        ' A write error is reported as NoSave, and the event view and clear prompt are skipped.
        Try
            StoreEventsInXML(EventsArray)
        Catch ex As Exception
            ExceptionMessage = ex
            MsgBox(RM.GetString("NoSave", culture), MsgBoxStyle.Information, "Fenmenex")
            ToolStripProgressBar1.Value = 0
            fVXSerial.InfoStatus = ""
            ToolStripStatusLabel1.Text = ""
            updateView()
            Exit Sub
        End Try
        ' Both dates are the current time; TempEventList holds only the value added at its
        ' declaration.
        UpdateEventView(ToDateTime, FromDateTime, TempEventList)

        Select Case CInt(MessageBox.Show(RM.GetString("ClearEEEvents", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question))
            Case DialogResult.Yes
                ' Clear command "l" to location 0. After the loop below runs, bytes 3 to 8 are
                ' 0,16,0,0,16,0 and bytes 9 to 18 are zero.
                VXSerialPort.DiscardInBuffer()

                USB_OutputReportBuffer(0) = 108 'ASCII code of "l"

                ReceiveByteArr = fVXSerial.CalcMemLocation(0, MemBufMSB)
                USB_OutputReportBuffer(1) = ReceiveByteArr.Item(0)
                USB_OutputReportBuffer(2) = ReceiveByteArr.Item(1)

                USB_OutputReportBuffer(3) = 0
                USB_OutputReportBuffer(4) = 16
                USB_OutputReportBuffer(5) = 0
                USB_OutputReportBuffer(6) = 0
                USB_OutputReportBuffer(7) = 16
                USB_OutputReportBuffer(8) = 0
                USB_OutputReportBuffer(9) = 0
                USB_OutputReportBuffer(10) = 16
                USB_OutputReportBuffer(11) = 0
                USB_OutputReportBuffer(12) = 0

                For b As Integer = 9 To 18
                    USB_OutputReportBuffer(b) = 0
                Next

                GetChecksum = fVXSerial.CalcChecksum(USB_OutputReportBuffer)
                USB_OutputReportBuffer(19) = GetChecksum

                SendOK = False
                GetNextEvent = False

                ' SendOK and GetNextEvent are both reset before the call; the log is reported as
                ' cleared only if both are True afterwards.
                SendTries(SendOK, GetNextEvent, USB_OutputReportBuffer)

                If (SendOK = False) Or (GetNextEvent = False) Then
                    MsgBox(RM.GetString("EventLogNotCleared", culture))
                End If
            Case DialogResult.No
        End Select

        ' The progress bar, info status and label are reset on every normal exit path.
        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()
    End Sub
#End Region

    ''' <summary>
    ''' Writes the events to TempXMLFileName in reverse of download order, one EVENT element per
    ''' row. Any exception is passed on to the caller after the writer is closed.
    ''' </summary>
    Private Sub StoreEventsInXML(ByVal eventList As List(Of List(Of String)))
        ' Indented output makes one element per line.
        Dim StoreSettings As New XmlWriterSettings
        StoreSettings.Indent = True

        Dim xmlToWrite As XmlWriter = Nothing

        Dim ExceptionMessage As Exception

        Try
            xmlToWrite = XmlWriter.Create(TempXMLFileName, StoreSettings)

            With xmlToWrite
                .WriteStartDocument()

                .WriteComment("FENMENEX GSM EVENT DATABASE")

                ' The timestamp uses a two-digit year, day first.
                .WriteComment("DOWNLOADED " + DateTime.Now.ToString("dd/MM/yy HH:mm:ss"))

                .WriteStartElement("EVENT_DATA")

                ' Every row must hold at least four items, or the lookup throws and the partly
                ' written file is left behind.
                For i As Integer = eventList.Count - 1 To 0 Step -1
                    .WriteStartElement("EVENT")

                    .WriteStartElement("EVENT_CODE")
                    .WriteString(eventList.Item(i).Item(0))
                    .WriteEndElement()

                    .WriteStartElement("DATA")
                    .WriteString(eventList.Item(i).Item(1))
                    .WriteEndElement()

                    .WriteStartElement("DATE")
                    .WriteString(eventList.Item(i).Item(2))
                    .WriteEndElement()

                    .WriteStartElement("TIME")
                    .WriteString(eventList.Item(i).Item(3))
                    .WriteEndElement()

                    .WriteEndElement()
                Next

                .WriteEndDocument()

                .Close()
            End With
        Catch ex As Exception
            ExceptionMessage = ex
            ' Throw without an argument rethrows the same exception with its stack intact, so the
            ' caller's NoSave handling runs.
            Throw
        Finally
            ' The writer is closed on both success and failure, which flushes and releases the
            ' file.
            If xmlToWrite IsNot Nothing Then
                xmlToWrite.Close()
            End If
        End Try
    End Sub

End Class
