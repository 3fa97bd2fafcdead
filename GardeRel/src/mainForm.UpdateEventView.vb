' Fills an event-log grid from a temporary XML file, with one row per logged event. Each event's
' code becomes readable text, its DATA number becomes a name or location, and the row gets a
' background colour by kind of event. UpdateEventView streams the file with an XmlReader and
' gathers EVENT_CODE, DATA and DATE; when an event's TIME element is read, it applies the
' requested date range and code list and then decodes the event in a Select on the code. Names
' come from fixed character fields of fVXDatFiles entries, at entry offsets chosen from
' fVXSerial.DeviceType, with 'Location', 'Button' or similar text when a field is blank. State
' carries across events: flags left by codes 2, 25 and 31 tell a later code 27 where its name is,
' and a code 27 without such a flag is held back until the next event, merging into it when that
' event is code 3. Each shown row is also appended to EventList as a four-string array of name,
' detail, date and time.
Option Compare Text
Imports System.IO
Imports System.Net.Sockets
Imports System.Resources
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Threading.Thread
Imports System.Xml
Imports HidLibrary
Imports Microsoft.Win32
Imports Newtonsoft
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Partial Public Class mainForm
    Inherits Form


#Region "Event View Update"


    ''' <summary>
    ''' Rebuilds DataGridView1 and EventList from the file named by TempXMLFileName, keeping only
    ''' events between EventDateFrom and EventDateTo whose code is in EventCode. EventCode(0) picks
    ''' the mode: 888 shows every event with no date or code test, 99 shows every code inside the
    ''' date range, and any other value makes the list a set of codes to match. The list must hold
    ''' at least one item, because EventCode(0) is read for every event. An empty list throws on the
    ''' first TIME element; the Finally then closes the reader and the exception leaves the method.
    ''' </summary>
    Private Sub UpdateEventView(ByVal EventDateFrom As Date, ByVal EventDateTo As Date, ByVal EventCode As List(Of Integer))
        ' The range bounds are turned into text here and parsed back for every event, the dates
        ' day-first like the log's own DATE text whatever the machine's date order, so 05/03/24
        ' is 5 March also in a month-first culture.
        Dim dayFirst As New Globalization.CultureInfo("en-GB")
        Dim sDateFrom As String = EventDateFrom.ToString("dd/MM/yy", dayFirst)
        ' HH gives a 24-hour clock, so 2:05 pm becomes 14:05:00. The time strings carry no date
        ' and are parsed back with CDate on every comparison, so only clock values are compared;
        ' the day is tested separately against the date strings.
        Dim sTimeFrom As String = Format(EventDateFrom, "HH:mm:ss")
        Dim sDateTo As String = EventDateTo.ToString("dd/MM/yy", dayFirst)
        Dim sTimeTo As String = Format(EventDateTo, "HH:mm:ss")

        Dim LoggingEnabled As Boolean
        ' sevName, sevData, sevDate and sevTime collect the four parts of the current event as the
        ' reader meets them. They are cleared once that event's TIME has been handled, whether or
        ' not it was shown, so each event starts empty and an element missing from one event does
        ' not borrow the previous event's value.
        Dim sevName As String = ""
        Dim sevData As String = ""
        ' Holds the raw DATA text of the current event. 'Location 12' and similar fallbacks can
        ' still show the number after sevData has been replaced by looked-up text, and several
        ' cases branch on this raw value, for example the code 0 subtypes and the SMS commands of
        ' codes 20 and 21.
        Dim outsidetbDate As String
        ' Scratch field for a name read from an fVXDatFiles entry. It is emptied on every node the
        ' reader visits, so each event's decoding starts with an empty name unless its own case
        ' sets one.
        Dim outsidetbName As String = ""
        Dim sevDate As String = ""
        Dim sevTime As String = ""
        Dim TempFileName As String = TempXMLFileName
        ' Each shown row gets a fresh four-string array literal, so the arrays held in EventList
        ' are separate objects and changing one does not change another.
        Dim EventArray As String() = New String(3) {}

        ' Set by codes 2 and 31, and by a held-back code 27, to the raw DATA of that event. When
        ' the next shown event releases a held-back code 27, its row is built from these stored
        ' values rather than from the releasing event's DATA.
        Dim outsidetbValue As String = ""
        Dim outsidetbValue1 As String = ""
        ' Keeps the current event's code while sevName briefly holds the text of a released
        ' code-27 row, so the current event can still be decoded afterwards.
        Dim alphaEventData As String = ""

        ' True from a held-back code 27 until the next shown event. While it is True, no row is
        ' added for the code 27 itself; the check before adding a row tests it.
        Dim EntranceEvent As Boolean = False
        Dim EventFound As Boolean = False
        ' rowColourClass is never reset between events, so a branch that does not set it leaves the
        ' row coloured like the one before it.
        Dim rowColourClass As Integer = 0
        ' Scratch integer for an entry number, used where sevData is replaced by a name before the
        ' number is needed again. It is not reset between events.
        Dim TempItem As Integer
        Dim TeleNo As Integer
        ' Offsets added to an event's number to pick an fVXDatFiles entry. FobOffset is used by
        ' codes 1, 2 and 27. CodeDataOffset is used by codes 11, 23 and 24 and by a released
        ' code-27 row. CodeNoOffset is used by the call-type codes. ConstUsersOffset is used by
        ' codes 25, 27, 30 and 31. All are fixed for the whole call by the device-type test below.
        Dim FobOffset As Integer
        Dim ConstUsersOffset As Integer
        ' Remembers whether the last in-range event that passed the code test was code 1, 2, 30 or
        ' 31. While it is True, the next in-range event passes the code test whatever its code,
        ' and that event then sets or clears the flag again by its own code.
        Dim alarmsonly As Boolean
        Dim SearchFoundEntry As Boolean = False
        ' These three flags tell a later code 27 which table holds its name. ConstEntryEvent, set
        ' by code 2, selects the FobOffset entries; outsidetbcall, set by code 31, and
        ' outsidetbdto, set by code 25, select the ConstUsersOffset entries. Many codes clear all
        ' three, but codes that leave them alone, such as 7, 8, 10 and 12, let them carry over to
        ' a code 27 further on.
        Dim ConstEntryEvent As Boolean = False
        Dim outsidetbdto As Boolean = False
        Dim outsidetbcall As Boolean = False
        Dim CodeNoOffset As Integer
        Dim CodeDataOffset As Integer


        ' True for the eight device types listed. It fixes the offsets below, and the same
        ' eight-type test recurs in many cases to choose the button-number decoding of the DATA
        ' value.
        Dim premiumModel As Boolean = (fVXSerial.DeviceType = "VX4") Or (fVXSerial.DeviceType = "VX6") Or (fVXSerial.DeviceType = "VXA") Or (fVXSerial.DeviceType = "VXB") Or (fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXF") Or (fVXSerial.DeviceType = "VXL") Or (fVXSerial.DeviceType = "VXR")

        ' With premiumModel, CodeNoOffset is one lower, so the same DATA lands one entry lower:
        ' DATA 3 reads entry 52 instead of 53. On other types ConstUsersOffset keeps its Integer
        ' default of 0, so where codes 25, 30 and 31 use it on such types, they read fVXDatFiles
        ' at the bare DATA number.
        If premiumModel = True Then
            ConstUsersOffset = 4000
            FobOffset = 1550
            CodeDataOffset = 550
            CodeNoOffset = 49
        Else
            FobOffset = 1550
            CodeDataOffset = 0
            CodeNoOffset = 50
        End If


        Dim loggingXMLReader As XmlReader
        Dim readerNodeType As XmlNodeType

        ' The grid and EventList are cleared only when the file exists. A missing file leaves both
        ' with their previous contents and shows a message instead.
        If File.Exists(TempFileName) Then
            ' EventList is kept in step with the grid: every shown row is added to both, in the
            ' same order, so index n of EventList describes row n of the grid.
            EventList.Clear()
            ' The Finally at the end closes this reader whether the loop finishes or an exception
            ' ends it early.
            loggingXMLReader = New XmlTextReader(TempFileName)
            Try

            ' The grid is emptied and set to whole-row, single selection before any row is added;
            ' after the loop, one line is selected.
            DataGridView1.Rows.Clear()
            DataGridView1.MultiSelect = False
            DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

            ' Each Read moves to the next node. The four recognised elements are consumed with
            ' ReadInnerXml, which returns their content as text and moves the reader past the
            ' element's end tag.
            While loggingXMLReader.Read()
                readerNodeType = loggingXMLReader.NodeType
                ' Emptied on every node, not only per event, so a name read while decoding one
                ' event cannot stand in for a name in the next one.
                outsidetbName = ""

                ' Each If below tests the reader's current name after any earlier ReadInnerXml in
                ' the same pass has moved it on. Elements written back to back in the order
                ' EVENT_CODE, DATA, DATE, TIME are therefore all read in one pass. TIME must come
                ' last in an event, because reading it triggers the filter and the row.
                If (readerNodeType = XmlNodeType.Element) Then
                    If loggingXMLReader.Name = "EVENT_CODE" Then
                        sevName = loggingXMLReader.ReadInnerXml.ToString()
                    End If
                    If loggingXMLReader.Name = "DATA" Then
                        sevData = loggingXMLReader.ReadInnerXml.ToString()
                    End If
                    ' This runs on every element node, so by the time TIME is reached,
                    ' outsidetbDate holds the event's raw DATA, for example '12'. It keeps that
                    ' value even after a case has replaced sevData with a looked-up name.
                    outsidetbDate = sevData
                    If loggingXMLReader.Name = "DATE" Then
                        sevDate = loggingXMLReader.ReadInnerXml.ToString()
                    End If
                    If loggingXMLReader.Name = "TIME" Then
                        ' TIME closes the event. The filter and the row below use whatever
                        ' EVENT_CODE, DATA and DATE were read before it, or empty text for any
                        ' that were absent.
                        sevTime = loggingXMLReader.ReadInnerXml.ToString()
                        EventFound = False
                        ' 888 bypasses both the date range and the code list, so every event in
                        ' the file is decoded and shown.
                        If EventCode(0) = 888 Then
                            EventFound = True
                        Else
                            LoggingEnabled = False
                            ' Any exception in the date parsing or the code test, such as a DATE
                            ' that is not day-first text or a code that is not a number, is
                            ' swallowed here. EventFound stays False, so that event is not shown
                            ' and the loop goes on with the next one.
                            Try
                                ' Worked case for the range 01/03/24 08:00:00 to 05/03/24
                                ' 17:00:00. An event on 01/03/24 at 07:59:59 fails the start-time
                                ' test. One on 03/03/24 at any time falls after the start day and
                                ' before the end day, so it passes. One on 05/03/24 at 17:00:01
                                ' fails the end-time test. When both bounds fall on the same day,
                                ' this first branch applies and only the start time is compared.
                                If Date.Parse(sevDate, dayFirst) = Date.Parse(sDateFrom, dayFirst) Then
                                    If CDate(sevTime) >= CDate(sTimeFrom) Then
                                        LoggingEnabled = True
                                    Else
                                        LoggingEnabled = False
                                    End If
                                ElseIf (Date.Parse(sevDate, dayFirst) > Date.Parse(sDateFrom, dayFirst)) Then
                                    If (Date.Parse(sevDate, dayFirst) = Date.Parse(sDateTo, dayFirst)) Then
                                        If (CDate(sevTime) <= CDate(sTimeTo)) Then
                                            LoggingEnabled = True
                                        Else
                                            LoggingEnabled = False
                                        End If
                                    ElseIf (Date.Parse(sevDate, dayFirst) <= Date.Parse(sDateTo, dayFirst)) Then
                                        LoggingEnabled = True
                                    End If
                                End If

                                If LoggingEnabled = True Then
                                    ' The code text is converted to an integer for Contains, so
                                    ' '05' matches 5; a code that is not a number throws, and the
                                    ' Catch drops the event. Code 99 in the first slot accepts
                                    ' every code. alarmsonly, left by an earlier event, lets this
                                    ' event in whatever its code.
                                    If EventCode.Contains(sevName) Or (EventCode(0) = 99) Or alarmsonly Then
                                        EventFound = True
                                        ' The code of the event just accepted decides alarmsonly
                                        ' for the next one: codes 1, 2, 30 and 31 set it, and any
                                        ' other accepted code clears it.
                                        If (sevName = "1") Or (sevName = "2") Or (sevName = "30") Or (sevName = "31") Then
                                            alarmsonly = True
                                        Else
                                            alarmsonly = False
                                        End If
                                    End If
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                        ' A held-back code 27 is released here, before the current event is
                        ' decoded. If the current code is not 3, the held-back event becomes its
                        ' own row first; if it is 3, the two merge into one row.
                        If EventFound = True Then
                            ' The released row takes the current event's date and time, since the
                            ' code-27 event's own DATE and TIME were cleared at the end of its
                            ' pass. Its detail is characters 37 to 52 of the fVXDatFiles entry at
                            ' the stored DATA plus CodeDataOffset. For example, stored DATA 7 on a
                            ' premium type reads entry 557, falling back to 'Location 7' when that
                            ' text is blank.
                            If (EntranceEvent = True) And (Not Trim(sevName) = "3") Then
                                alphaEventData = sevName
                                sevName = RM.GetString("OutsideTBDTO", culture)
                                rowColourClass = 10
                                outsidetbValue = Trim(Mid(fVXDatFiles(CInt(outsidetbValue) + CodeDataOffset), 37, 16))
                                If Trim(outsidetbValue) = "" Then
                                    outsidetbValue = RM.GetString("Location", culture) & " " & outsidetbValue1
                                End If
                                ' Clearing EntranceEvent here sends the current event on to the
                                ' normal decoding below and lets its own row be added at the end.
                                EntranceEvent = False
                                DataGridView1.Rows.Add(sevName, outsidetbValue, sevDate, sevTime)
                                EventArray = {sevName, outsidetbValue, sevDate, sevTime}

                                EventList.Add(EventArray)

                                ' This table is only ever reached with rowColourClass 10, set just
                                ' above, so only its Salmon entry is used.
                                Select Case rowColourClass
                                    Case 0
                                        ' The row just added is addressed as Rows.Count - 2, which
                                        ' is that row when the grid ends in its blank new-row
                                        ' line.
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Red
                                    Case 1
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.MediumSpringGreen
                                    Case 2
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Orange
                                    Case 3
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Orange
                                    Case 4
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Yellow
                                    Case 5
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Turquoise
                                    Case 6
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.SteelBlue
                                    Case 7
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Green
                                    Case 8
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.LightSeaGreen
                                    Case 9
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.LightBlue
                                    Case 10
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Salmon
                                    Case 11
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Azure
                                    Case 12
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.MistyRose
                                    Case 13
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Bisque
                                    Case 14
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.SeaGreen
                                    Case Else
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.White
                                End Select
                                ' sevName gets back the current event's code so the Select below
                                ' decodes it as usual.
                                sevName = alphaEventData
                            End If
                            ' A code 3 right after a held-back code 27 replaces the usual calling
                            ' text. The single merged row shows the OutsideTBCall text in colour
                            ' class 10, with its detail looked up from the stored DATA rather than
                            ' from the code 3's own DATA.
                            If (EntranceEvent = True) And Trim(sevName) = "3" Then


                                sevName = RM.GetString("OutsideTBCall", culture)
                                rowColourClass = 10
                                sevData = outsidetbValue
                                ' outsidetbDate is pointed at the stored DATA, so both the lookup
                                ' and the Location fallback use the code 27's number.
                                outsidetbDate = outsidetbValue1
                                ' Characters 75 to 90 of the entry give a name, and characters 69
                                ' to 74 a number. The name wins, then the bare number, and only
                                ' when both are blank does the detail fall back to 'Location' with
                                ' the stored DATA. With premiumModel and stored DATA 4, the entry
                                ' read is 53.
                                outsidetbName = Trim(Mid(fVXDatFiles(CInt(outsidetbDate) + CodeNoOffset), 75, 16))
                                sevData = Trim(Mid(fVXDatFiles(CInt(outsidetbDate) + CodeNoOffset), 69, 6))
                                If (outsidetbName = "") And (sevData = "") Then
                                    If Trim(sevData) = "" Then
                                        sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                    Else
                                        sevData = RM.GetString("AptNo", culture) & " " & outsidetbDate
                                    End If
                                ElseIf outsidetbName <> "" Then
                                    sevData = outsidetbName
                                End If
                                ' Clearing EntranceEvent lets the common code after the Select add
                                ' this merged row.
                                EntranceEvent = False
                            Else

                                ' Each case turns the code and its DATA into the row text
                                ' (sevName), the detail column (sevData) and a colour class
                                ' (rowColourClass). For a code with no case here, or a branch that
                                ' sets none of these, the row shows the raw code and DATA text
                                ' with the colour class of the previous row. Option Compare Text
                                ' governs these string comparisons.
                                Select Case Trim(sevName)
                                    ' Code 0 carries a status subtype in its raw DATA. Each value
                                    ' below picks either a fixed English text or a text from
                                    ' RM.GetString, plus a colour class, and the detail column is
                                    ' left empty. A value not listed shows 'General event' with
                                    ' class 100, which the colour table paints White.
                                    Case "0"
                                        If outsidetbDate = "157" Then
                                            sevName = "2818 Input 8 triggered"
                                            rowColourClass = 14

                                        ElseIf outsidetbDate = "156" Then
                                            sevName = "2818 Input 7 triggered"

                                            rowColourClass = 14

                                        ElseIf outsidetbDate = "155" Then
                                            sevName = "2818 Input 6 triggered"

                                            rowColourClass = 14

                                        ElseIf outsidetbDate = "154" Then
                                            sevName = "2818 Input 5 triggered"

                                            rowColourClass = 14

                                        ElseIf outsidetbDate = "153" Then
                                            sevName = "2818 Input 4 triggered"

                                            rowColourClass = 14

                                        ElseIf outsidetbDate = "152" Then
                                            sevName = "2818 Input 3 triggered"

                                            rowColourClass = 14

                                        ElseIf outsidetbDate = "151" Then
                                            sevName = "2818 Input 2 triggered"

                                            rowColourClass = 14

                                        ElseIf outsidetbDate = "150" Then
                                            sevName = "2818 Input 1 triggered"

                                            rowColourClass = 14

                                        ElseIf outsidetbDate = "112" Then
                                            sevName = "Motor failure"

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "111" Then
                                            sevName = "Rotary encoder 2 fault"

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "110" Then
                                            sevName = "Cycles alarm"

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "109" Then
                                            sevName = "Limit switch fault"

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "108" Then
                                            sevName = "Stop fault"

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "107" Then
                                            sevName = "Potentiomter fault"

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "106" Then
                                            sevName = "Safety edge fault"

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "105" Then
                                            sevName = "Report collision"

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "104" Then
                                            sevName = "Photocell in opening fault"

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "103" Then
                                            sevName = "Photocell in closing fault"

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "102" Then
                                            sevName = "Inverter 2 fault"

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "101" Then
                                            sevName = "Intverter 1 fault"

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "100" Then
                                            sevName = "CMIS fault"

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "61" Then
                                            sevName = "SIM, network or hardware error detected"

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "60" Then
                                            sevName = "Error returned from modem"

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "31" Then
                                            sevName = "GSM (2G)"

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "32" Then
                                            sevName = "GPRS"

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "33" Then
                                            sevName = "EDGE"

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "34" Then
                                            sevName = "WCDMA (3G)"

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "35" Then
                                            sevName = "HSDPA (3G)"

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "36" Then
                                            sevName = "HSUPA (3G)"

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "37" Then
                                            sevName = "HSPA (3G)"

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "38" Then
                                            sevName = "LTE (4G)"

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "39" Then
                                            sevName = "TDS-CDMA"

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "40" Then
                                            sevName = "TDS-HSDPA"

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "41" Then
                                            sevName = "TDS-HSUPA"

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "42" Then
                                            sevName = "TDS-HSPA"

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "43" Then
                                            sevName = "CDMA"

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "44" Then
                                            sevName = "EVDO"

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "45" Then
                                            sevName = "HYBRID 1"

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "46" Then
                                            sevName = "1XLTE"

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "53" Then
                                            sevName = "EHRPD"

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "54" Then
                                            sevName = "HYBRID"

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "22" Then
                                            sevName = RM.GetString("CON4G", culture)

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "21" Then
                                            sevName = RM.GetString("CON3G", culture)

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "20" Then
                                            sevName = RM.GetString("CON2G", culture)

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "19" Then
                                            sevName = RM.GetString("Registered", culture)

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "18" Then
                                            sevName = RM.GetString("NoService", culture)

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "17" Then
                                            sevName = RM.GetString("ServerDis", culture)

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "16" Then
                                            sevName = RM.GetString("ServerCon", culture)

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "15" Then
                                            sevName = RM.GetString("ServerConReq", culture)

                                            rowColourClass = 13

                                        ElseIf outsidetbDate = "14" Then
                                            sevName = RM.GetString("SMSFail", culture)

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "13" Then
                                            sevName = RM.GetString("SMSSent", culture)

                                            rowColourClass = 12

                                        ElseIf outsidetbDate = "12" Then
                                            sevName = RM.GetString("SMSRec", culture)

                                            rowColourClass = 12

                                        ElseIf outsidetbDate = "11" Then
                                            sevName = RM.GetString("BusFail", culture)

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "10" Then
                                            sevName = RM.GetString("HttpError", culture)

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "9" Then
                                            sevName = RM.GetString("LongTimerReset", culture)

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "8" Then
                                            sevName = RM.GetString("SettingsError", culture)

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "7" Then
                                            sevName = RM.GetString("ManualReset", culture)

                                            rowColourClass = 10

                                        ElseIf outsidetbDate = "6" Then
                                            sevName = RM.GetString("NightlyReset", culture)

                                            rowColourClass = 10

                                        ElseIf outsidetbDate = "5" Then
                                            sevName = RM.GetString("NoCarrier", culture)

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "4" Then
                                            sevName = RM.GetString("NotregisteredReset", culture)

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "3" Then
                                            sevName = RM.GetString("ResetEvent", culture)

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "2" Then
                                            sevName = RM.GetString("TimeoutReset", culture)

                                            rowColourClass = 0

                                        ElseIf outsidetbDate = "1" Then
                                            sevName = RM.GetString("PowerOn", culture)

                                            rowColourClass = 0

                                        Else
                                            sevName = "General event"
                                            rowColourClass = 100
                                        End If
                                        ' sevData is cleared and all three code-27 flags are
                                        ' reset, so no detail shows, and a following code 27 is
                                        ' held back rather than matched to an earlier code 2, 25
                                        ' or 31.
                                        sevData = ""
                                        ConstEntryEvent = False
                                        outsidetbcall = False
                                        outsidetbdto = False

                                    ' Fob granted. Numeric DATA picks entry DATA + FobOffset,
                                    ' whose characters 21 to 36 give the name; DATA 12 reads entry
                                    ' 1562, and a blank name shows 'Location 12'. If character 54
                                    ' of that same entry is '1', the detail is prefixed with
                                    ' '(ANPR) '.
                                    Case "1"
                                        sevName = RM.GetString("FobGranted", culture)
                                        rowColourClass = 1

                                        ' TempItem keeps the number, because sevData is replaced
                                        ' by the name before the character-54 test needs the entry
                                        ' number again.
                                        If IsNumeric(sevData) = True Then
                                            TempItem = CInt(sevData)
                                        End If
                                        If IsNumeric(sevData) = True Then
                                            sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + FobOffset), 21, 16))
                                        End If
                                        If Trim(sevData) = "" Then
                                            sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                        End If
                                        If Trim(Mid(fVXDatFiles(TempItem + FobOffset), 54, 1)) = "1" Then
                                            sevData = "(ANPR) " & sevData
                                        End If
                                        ConstEntryEvent = False
                                        outsidetbcall = False
                                        outsidetbdto = False

                                    ' Fob denied. The raw DATA is stored for a held-back code 27,
                                    ' and ConstEntryEvent is set so a later code 27 takes its name
                                    ' from the FobOffset entries. DATA of 2000 or more gives an
                                    ' empty detail; DATA that is not a number is shown as it is.
                                    Case "2"
                                        sevName = RM.GetString("FobDenied", culture)
                                        rowColourClass = 0
                                        outsidetbValue = sevData
                                        outsidetbValue1 = outsidetbDate
                                        If IsNumeric(sevData) Then
                                            If CInt(sevData) < 2000 Then
                                                sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + FobOffset), 21, 16))
                                                If Trim(sevData) = "" Then
                                                    sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                                End If
                                                ' The ANPR test finds the entry through
                                                ' outsidetbDate, which still holds the raw DATA
                                                ' after sevData was replaced by the name.
                                                If IsNumeric(outsidetbDate) Then
                                                    If Trim(Mid(fVXDatFiles(CInt(outsidetbDate) + FobOffset), 54, 1)) = "1" Then
                                                        sevData = "(ANPR) " & sevData
                                                    End If
                                                End If
                                            Else
                                                sevData = ""
                                            End If
                                        End If
                                        ConstEntryEvent = True
                                        outsidetbcall = False
                                        outsidetbdto = False

                                    ' Calling event. On the eight listed types, DATA above 50 is a
                                    ' button number plus 50: DATA 53 reads entry 3 + CodeNoOffset
                                    ' = 52 and, when that entry's characters 75 to 90 are blank,
                                    ' shows 'Button 3'. DATA 1 to 50 is used as it is. DATA 0 or
                                    ' below leaves the text '0', which the check after the Select
                                    ' blanks. The same button decoding recurs in codes 4 to 8, 10,
                                    ' 12, 16 and 17, and for fewer types in 22.
                                    Case "3"
                                        sevName = RM.GetString("CallingEvent", culture)
                                        rowColourClass = 2
                                        ConstEntryEvent = False
                                        outsidetbcall = False
                                        outsidetbdto = False
                                        If (fVXSerial.DeviceType = "VX4") Or (fVXSerial.DeviceType = "VX6") Or (fVXSerial.DeviceType = "VXA") Or (fVXSerial.DeviceType = "VXB") Or (fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXF") Or (fVXSerial.DeviceType = "VXL") Or (fVXSerial.DeviceType = "VXR") Then
                                            ' CInt needs DATA to be a number here. No Catch
                                            ' surrounds the Select, so non-numeric DATA throws;
                                            ' the Finally closes the reader, and the exception
                                            ' leaves the method with the rows added so far still
                                            ' in the grid.
                                            If CInt(sevData) > 0 Then
                                                If CInt(sevData) > 50 Then
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData - 50) + CodeNoOffset), 75, 16))
                                                Else
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                                End If

                                                If outsidetbName = "" Then

                                                    If CInt(sevData) > 0 Then
                                                        If CInt(sevData) > 50 Then
                                                            sevData = RM.GetString("Button", culture) & " " & (CInt(sevData - 50)).ToString
                                                        Else
                                                            sevData = RM.GetString("Button", culture) & " " & sevData
                                                        End If
                                                    End If

                                                Else
                                                    sevData = outsidetbName
                                                End If
                                            End If
                                        Else
                                            ' Other types read entry DATA + CodeNoOffset, so DATA
                                            ' 3 reads entry 53. A non-blank name at characters 75
                                            ' to 90 is shown; otherwise a number at characters 69
                                            ' to 74 is shown after the AptNo text. If both are
                                            ' blank, the detail is 'Location' plus the raw DATA.
                                            ' Non-numeric DATA skips the lookup and is itself
                                            ' shown after the AptNo text.
                                            If IsNumeric(sevData) = True Then
                                                outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                                sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 69, 6))
                                            End If
                                            If outsidetbName = "" Then
                                                If Trim(sevData) = "" Then
                                                    sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                                Else
                                                    sevData = RM.GetString("AptNo", culture) & " " & sevData
                                                End If
                                            Else
                                                sevData = outsidetbName
                                            End If
                                        End If
                                        SearchFoundEntry = False

                                    ' Busy event, decoded like code 3 and shown in colour class 0
                                    ' (Red). On other types DATA is converted without an IsNumeric
                                    ' test, so it must be a number.
                                    Case "4"
                                        sevName = RM.GetString("BusyEvent", culture)
                                        rowColourClass = 0
                                        ConstEntryEvent = False
                                        outsidetbcall = False
                                        outsidetbdto = False
                                        If (fVXSerial.DeviceType = "VX4") Or (fVXSerial.DeviceType = "VX6") Or (fVXSerial.DeviceType = "VXA") Or (fVXSerial.DeviceType = "VXB") Or (fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXF") Or (fVXSerial.DeviceType = "VXL") Or (fVXSerial.DeviceType = "VXR") Then

                                            If CInt(sevData) > 0 Then
                                                If CInt(sevData) > 50 Then
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData - 50) + CodeNoOffset), 75, 16))
                                                Else
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                                End If

                                                If outsidetbName = "" Then

                                                    If CInt(sevData) > 0 Then
                                                        If CInt(sevData) > 50 Then
                                                            sevData = RM.GetString("Button", culture) & " " & (CInt(sevData - 50)).ToString
                                                        Else
                                                            sevData = RM.GetString("Button", culture) & " " & sevData
                                                        End If
                                                    End If

                                                Else
                                                    sevData = outsidetbName
                                                End If
                                            End If
                                        Else
                                            outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                            sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 69, 6))

                                            If outsidetbName = "" Then
                                                If Trim(sevData) = "" Then
                                                    sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                                Else
                                                    sevData = RM.GetString("AptNo", culture) & " " & sevData
                                                End If
                                            Else
                                                sevData = outsidetbName
                                            End If
                                        End If
                                    ' No-answer event, decoded like code 4 and shown in colour
                                    ' class 3, which the main colour table paints AliceBlue.
                                    Case "5"
                                        ConstEntryEvent = False
                                        outsidetbcall = False
                                        outsidetbdto = False
                                        sevName = RM.GetString("NoAnswerEvent", culture)
                                        rowColourClass = 3
                                        If (fVXSerial.DeviceType = "VX4") Or (fVXSerial.DeviceType = "VX6") Or (fVXSerial.DeviceType = "VXA") Or (fVXSerial.DeviceType = "VXB") Or (fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXF") Or (fVXSerial.DeviceType = "VXL") Or (fVXSerial.DeviceType = "VXR") Then
                                            If CInt(sevData) > 0 Then
                                                If CInt(sevData) > 50 Then
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData - 50) + CodeNoOffset), 75, 16))
                                                Else
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                                End If

                                                If outsidetbName = "" Then

                                                    If CInt(sevData) > 0 Then
                                                        If CInt(sevData) > 50 Then
                                                            sevData = RM.GetString("Button", culture) & " " & (CInt(sevData - 50)).ToString
                                                        Else
                                                            sevData = RM.GetString("Button", culture) & " " & sevData
                                                        End If
                                                    End If

                                                Else
                                                    sevData = outsidetbName
                                                End If
                                            End If
                                        Else
                                            outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                            sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 69, 6))

                                            If outsidetbName = "" Then
                                                If Trim(sevData) = "" Then
                                                    sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                                Else
                                                    sevData = RM.GetString("AptNo", culture) & " " & sevData
                                                End If
                                            Else
                                                sevData = outsidetbName
                                            End If
                                        End If
                                    ' Engaged event, decoded like code 4, also in colour class 3.
                                    Case "6"
                                        ConstEntryEvent = False
                                        outsidetbcall = False
                                        outsidetbdto = False
                                        sevName = RM.GetString("EngagedEvent", culture)
                                        rowColourClass = 3
                                        If (fVXSerial.DeviceType = "VX4") Or (fVXSerial.DeviceType = "VX6") Or (fVXSerial.DeviceType = "VXA") Or (fVXSerial.DeviceType = "VXB") Or (fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXF") Or (fVXSerial.DeviceType = "VXL") Or (fVXSerial.DeviceType = "VXR") Then
                                            If CInt(sevData) > 0 Then
                                                If CInt(sevData) > 50 Then
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData - 50) + CodeNoOffset), 75, 16))
                                                Else
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                                End If

                                                If outsidetbName = "" Then

                                                    If CInt(sevData) > 0 Then
                                                        If CInt(sevData) > 50 Then
                                                            sevData = RM.GetString("Button", culture) & " " & (CInt(sevData - 50)).ToString
                                                        Else
                                                            sevData = RM.GetString("Button", culture) & " " & sevData
                                                        End If
                                                    End If

                                                Else
                                                    sevData = outsidetbName
                                                End If
                                            End If
                                        Else
                                            outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                            sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 69, 6))

                                            If outsidetbName = "" Then
                                                If Trim(sevData) = "" Then
                                                    sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                                Else
                                                    sevData = RM.GetString("AptNo", culture) & " " & sevData
                                                End If
                                            Else
                                                sevData = outsidetbName
                                            End If
                                        End If
                                    ' Speak event, decoded like code 3 in colour class 4 (Yellow).
                                    ' It leaves the three code-27 flags as they were, so a code 2,
                                    ' 25 or 31 before it still steers a following code 27.
                                    Case "7"
                                        sevName = RM.GetString("SpeakEvent", culture)
                                        rowColourClass = 4
                                        If (fVXSerial.DeviceType = "VX4") Or (fVXSerial.DeviceType = "VX6") Or (fVXSerial.DeviceType = "VXA") Or (fVXSerial.DeviceType = "VXB") Or (fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXF") Or (fVXSerial.DeviceType = "VXL") Or (fVXSerial.DeviceType = "VXR") Then
                                            If CInt(sevData) > 0 Then
                                                If CInt(sevData) > 50 Then
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData - 50) + CodeNoOffset), 75, 16))
                                                Else
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                                End If

                                                If outsidetbName = "" Then

                                                    If CInt(sevData) > 0 Then
                                                        If CInt(sevData) > 50 Then
                                                            sevData = RM.GetString("Button", culture) & " " & (CInt(sevData - 50)).ToString
                                                        Else
                                                            sevData = RM.GetString("Button", culture) & " " & sevData
                                                        End If
                                                    End If

                                                Else
                                                    sevData = outsidetbName
                                                End If
                                            End If
                                        Else
                                            If IsNumeric(sevData) = True Then
                                                outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                                sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 69, 6))
                                            End If
                                            If outsidetbName = "" Then
                                                If Trim(sevData) = "" Then
                                                    sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                                Else
                                                    sevData = RM.GetString("AptNo", culture) & " " & sevData
                                                End If
                                            Else
                                                sevData = outsidetbName
                                            End If
                                        End If

                                    ' Door-open event. On VXD, VXH, VXK and VXM the text is fixed.
                                    ' On other types, a name in characters 21 to 40 of entry 3800
                                    ' is put before the DoorOpenEvent1 text. The detail is then
                                    ' decoded like code 3, and the code-27 flags are left
                                    ' unchanged.
                                    Case "8"
                                        If (fVXSerial.DeviceType = "VXD") Or (fVXSerial.DeviceType = "VXH") Or (fVXSerial.DeviceType = "VXK") Or (fVXSerial.DeviceType = "VXM") Then
                                            sevName = RM.GetString("DoorOpenEvent", culture)
                                        Else
                                            ' Entry 3800 holds names in fixed 20-character fields.
                                            ' Characters 21 to 40 go with the relay-1 texts, 41 to
                                            ' 60 with the relay-2, Aux1 and A1 texts, and 61 to 80
                                            ' with the relay-3, Aux2 and A2 texts. Characters 1 to
                                            ' 20 of entries from 3800 on serve as door names for
                                            ' codes 14 and 28.
                                            outsidetbName = Trim(Mid(fVXDatFiles(3800), 21, 20))
                                            If outsidetbName = "" Then
                                                sevName = RM.GetString("DoorOpenEvent", culture)
                                            Else
                                                sevName = outsidetbName & RM.GetString("DoorOpenEvent1", culture)
                                            End If
                                        End If
                                        rowColourClass = 1
                                        If (fVXSerial.DeviceType = "VX4") Or (fVXSerial.DeviceType = "VX6") Or (fVXSerial.DeviceType = "VXA") Or (fVXSerial.DeviceType = "VXB") Or (fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXF") Or (fVXSerial.DeviceType = "VXL") Or (fVXSerial.DeviceType = "VXR") Then
                                            If CInt(sevData) > 0 Then
                                                If CInt(sevData) > 50 Then
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData - 50) + CodeNoOffset), 75, 16))
                                                Else
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                                End If

                                                If outsidetbName = "" Then

                                                    If CInt(sevData) > 0 Then
                                                        If CInt(sevData) > 50 Then
                                                            sevData = RM.GetString("Button", culture) & " " & (CInt(sevData - 50)).ToString
                                                        Else
                                                            sevData = RM.GetString("Button", culture) & " " & sevData
                                                        End If
                                                    End If

                                                Else
                                                    sevData = outsidetbName
                                                End If
                                            End If
                                        Else
                                            If IsNumeric(sevData) Then
                                                outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                                sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 69, 6))
                                            End If
                                            If outsidetbName = "" Then
                                                If Trim(sevData) = "" Then
                                                    sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                                Else
                                                    sevData = RM.GetString("AptNo", culture) & " " & sevData
                                                End If
                                            Else
                                                sevData = outsidetbName
                                            End If
                                        End If

                                    ' End event: no detail, all three code-27 flags cleared,
                                    ' colour class 5 (Turquoise).
                                    Case "9"
                                        sevName = RM.GetString("EndEvent", culture)
                                        rowColourClass = 5
                                        sevData = ""
                                        ConstEntryEvent = False
                                        outsidetbcall = False
                                        outsidetbdto = False
                                    ' Diverting event, decoded like code 3 in colour class 2
                                    ' (Orange); the code-27 flags are left unchanged.
                                    Case "10"
                                        sevName = RM.GetString("DivertingEvent", culture)
                                        rowColourClass = 2
                                        If (fVXSerial.DeviceType = "VX4") Or (fVXSerial.DeviceType = "VX6") Or (fVXSerial.DeviceType = "VXA") Or (fVXSerial.DeviceType = "VXB") Or (fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXF") Or (fVXSerial.DeviceType = "VXL") Or (fVXSerial.DeviceType = "VXR") Then

                                            If CInt(sevData) > 0 Then
                                                If CInt(sevData) > 50 Then
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData - 50) + CodeNoOffset), 75, 16))
                                                Else
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                                End If

                                                If outsidetbName = "" Then

                                                    If CInt(sevData) > 0 Then
                                                        If CInt(sevData) > 50 Then
                                                            sevData = RM.GetString("Button", culture) & " " & (CInt(sevData - 50)).ToString
                                                        Else
                                                            sevData = RM.GetString("Button", culture) & " " & sevData
                                                        End If
                                                    End If

                                                Else
                                                    sevData = outsidetbName
                                                End If
                                            End If
                                        Else
                                            outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                            sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 69, 6))

                                            If outsidetbName = "" Then
                                                If Trim(sevData) = "" Then
                                                    sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                                Else
                                                    sevData = RM.GetString("AptNo", culture) & " " & sevData
                                                End If
                                            Else
                                                sevData = outsidetbName
                                            End If
                                        End If

                                    ' DTO event for relay 1. A name in characters 21 to 40 of
                                    ' entry 3800 follows the DTOEvent1 text. Without a name, VX7,
                                    ' VXD, VXH, VXK and VXM append the Relay text and ' 1' to the
                                    ' plain DTOEvent text, while other types show the plain text
                                    ' alone.
                                    Case "11"
                                        If (fVXSerial.DeviceType = "VX7") Or (fVXSerial.DeviceType = "VXD") Or (fVXSerial.DeviceType = "VXH") Or (fVXSerial.DeviceType = "VXK") Or (fVXSerial.DeviceType = "VXM") Then
                                            outsidetbName = Trim(Mid(fVXDatFiles(3800), 21, 20))
                                            If outsidetbName = "" Then
                                                sevName = RM.GetString("DTOEvent", culture) & " " & RM.GetString("Relay", culture) & " 1"
                                            Else
                                                sevName = RM.GetString("DTOEvent1", culture) & outsidetbName
                                            End If
                                        Else
                                            outsidetbName = Trim(Mid(fVXDatFiles(3800), 21, 20))
                                            If outsidetbName = "" Then
                                                sevName = RM.GetString("DTOEvent", culture)
                                            Else
                                                sevName = RM.GetString("DTOEvent1", culture) & outsidetbName
                                            End If
                                        End If
                                        rowColourClass = 1
                                        ConstEntryEvent = False
                                        outsidetbcall = False
                                        outsidetbdto = False
                                        ' sevData is converted to a number for this comparison.
                                        ' Every listed type takes this branch for any DATA; other
                                        ' types take it only for DATA below 1000, and their DATA
                                        ' from 1000 up goes to the Else further down.
                                        If sevData < 1000 Or (fVXSerial.DeviceType = "VX4") Or (fVXSerial.DeviceType = "VX5") Or (fVXSerial.DeviceType = "VX6") Or (fVXSerial.DeviceType = "VX7") Or (fVXSerial.DeviceType = "VX1") Or (fVXSerial.DeviceType = "VX2") Or (fVXSerial.DeviceType = "VX3") Or (fVXSerial.DeviceType = "VX4") Or (fVXSerial.DeviceType = "VXA") Or (fVXSerial.DeviceType = "VXB") Or (fVXSerial.DeviceType = "VXC") Or (fVXSerial.DeviceType = "VXD") Then
                                            ' The types in this list read characters 37 to 52 of
                                            ' entry DATA + CodeDataOffset. DATA 9 reads entry 559
                                            ' on a premium type and entry 9 on VX7, showing
                                            ' 'Location 9' when the text is blank.
                                            If (fVXSerial.DeviceType = "VX4") Or (fVXSerial.DeviceType = "VX6") Or (fVXSerial.DeviceType = "VX7") Or (fVXSerial.DeviceType = "VXA") Or (fVXSerial.DeviceType = "VXB") Or (fVXSerial.DeviceType = "VXD") Or (fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXF") Or (fVXSerial.DeviceType = "VXH") Or (fVXSerial.DeviceType = "VXL") Or (fVXSerial.DeviceType = "VXK") Or (fVXSerial.DeviceType = "VXM") Or (fVXSerial.DeviceType = "VXR") Then
                                                sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeDataOffset), 37, 16))
                                                If Trim(sevData) = "" Then
                                                    sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                                End If

                                            ElseIf (fVXSerial.DeviceType = "VXI") Or (fVXSerial.DeviceType = "VXJ") Or (fVXSerial.DeviceType = "VXN") Or (fVXSerial.DeviceType = "VXO") Then
                                                ' VXI, VXJ, VXN and VXO read entry DATA +
                                                ' CodeNoOffset, so DATA 6 reads entry 56. The name
                                                ' at characters 75 to 90 wins, then the bare number
                                                ' at 69 to 74, then 'Location 6'.
                                                TempItem = CInt(sevData)
                                                outsidetbName = Trim(Mid(fVXDatFiles(TempItem + CodeNoOffset), 75, 16))
                                                sevData = Trim(Mid(fVXDatFiles(TempItem + CodeNoOffset), 69, 6))
                                                If (outsidetbName = "") And (sevData = "") Then
                                                    sevData = RM.GetString("Location", culture) & " " & TempItem.ToString
                                                ElseIf outsidetbName <> "" Then
                                                    sevData = outsidetbName
                                                End If
                                            Else
                                                ' DATA packs a location and one of four phone
                                                ' numbers: location = DATA / 4, phone = DATA Mod 4 +
                                                ' 1. The quotient is truncated. So 5 gives location
                                                ' 1 phone 2, 6 gives location 1 phone 3, and 7 gives
                                                ' location 1 phone 4.
                                                TempItem = CInt(sevData) \ 4
                                                TeleNo = CInt((sevData Mod 4) + 1)
                                                ' The lookup uses the location, not DATA. DATA 7
                                                ' gives location 1 and reads entry 51 on these
                                                ' types, which all have CodeNoOffset 50. When both
                                                ' fields are blank, it falls back to 'Location 1',
                                                ' the phone-number text and 4.
                                                outsidetbName = Trim(Mid(fVXDatFiles(TempItem + CodeNoOffset), 75, 16))
                                                sevData = Trim(Mid(fVXDatFiles(TempItem + CodeNoOffset), 69, 6))
                                                If (outsidetbName = "") And (sevData = "") Then
                                                    sevData = (RM.GetString("Location", culture) & " " & TempItem.ToString & " " & RM.GetString("zTeleNo", culture) & " " & TeleNo.ToString)
                                                ElseIf outsidetbName <> "" Then
                                                    sevData = outsidetbName
                                                End If

                                            End If
                                        Else
                                            ' Types outside the first list with DATA of 1000 or
                                            ' more. From 1100 up, DATA minus 1100 is a location
                                            ' whose name comes from characters 37 to 52 of entry
                                            ' 1050 + location. DATA 1105 gives location 5 and
                                            ' reads entry 1055; the name follows the DTOEvent1
                                            ' text, with 'Location 5' as the detail.
                                            If CInt(sevData) > 1099 Then
                                                outsidetbDate = (CInt(sevData) - 1100).ToString
                                                outsidetbName = Trim(Mid(fVXDatFiles(1050 + CInt(outsidetbDate)), 37, 16))
                                                If outsidetbName = "" Then
                                                    sevName = RM.GetString("DTOEvent", culture)
                                                Else
                                                    sevName = RM.GetString("DTOEvent1", culture) & outsidetbName
                                                End If
                                                sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                            Else
                                                ' DATA from 1000 to 1099 shows the TempDTOEvent text
                                                ' with location DATA minus 1000, so 1023 shows
                                                ' 'Location 23'.
                                                sevData = (CInt(sevData) - 1000).ToString
                                                sevData = RM.GetString("Location", culture) & " " & sevData
                                                sevName = RM.GetString("TempDTOEvent", culture)
                                            End If
                                        End If
                                    ' Dial-in event, colour class 6 (SteelBlue). The eight listed
                                    ' types use the button decoding of code 3. VXG reads entry
                                    ' DATA + CodeNoOffset and falls back to 'Location' with the
                                    ' raw DATA. VXI, VXJ, VXN and VXO do the same lookup inside a
                                    ' Try. Any other type splits DATA into location and phone
                                    ' number, as code 11 does.
                                    Case "12"
                                        sevName = RM.GetString("DialInEvent", culture)
                                        rowColourClass = 6
                                        If (fVXSerial.DeviceType = "VX4") Or (fVXSerial.DeviceType = "VX6") Or (fVXSerial.DeviceType = "VXA") Or (fVXSerial.DeviceType = "VXB") Or (fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXF") Or (fVXSerial.DeviceType = "VXL") Or (fVXSerial.DeviceType = "VXR") Then
                                            If CInt(sevData) > 0 Then
                                                If CInt(sevData) > 50 Then
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData - 50) + CodeNoOffset), 75, 16))
                                                Else
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                                End If

                                                If outsidetbName = "" Then

                                                    If CInt(sevData) > 0 Then
                                                        If CInt(sevData) > 50 Then
                                                            sevData = RM.GetString("Button", culture) & " " & (CInt(sevData - 50)).ToString
                                                        Else
                                                            sevData = RM.GetString("Button", culture) & " " & sevData
                                                        End If
                                                    End If

                                                Else
                                                    sevData = outsidetbName
                                                End If
                                            End If
                                        ElseIf (fVXSerial.DeviceType = "VXG") Then
                                            TempItem = CInt(sevData / 4)
                                            TeleNo = CInt((sevData Mod 4) + 1)
                                            ' VXG reads entry DATA + CodeNoOffset, so DATA 6 reads
                                            ' entry 56. The name wins, then the AptNo text with
                                            ' the number, then 'Location 6'.
                                            outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                            sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 69, 6))

                                            If (outsidetbName = "") And (sevData = "") Then
                                                sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                            ElseIf outsidetbName <> "" Then
                                                sevData = outsidetbName
                                            Else
                                                sevData = RM.GetString("AptNo", culture) & " " & sevData
                                            End If
                                        ElseIf (fVXSerial.DeviceType = "VXI") Or (fVXSerial.DeviceType = "VXJ") Or (fVXSerial.DeviceType = "VXN") Or (fVXSerial.DeviceType = "VXO") Then
                                            ' If DATA is not a number, the empty Catch leaves the
                                            ' name empty and DATA unchanged, so a non-empty raw
                                            ' DATA is shown after the AptNo text.
                                            Try
                                                TempItem = CInt(sevData)
                                                outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                                sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 69, 6))
                                            Catch ex As Exception
                                            End Try

                                            If (outsidetbName = "") And (sevData = "") Then
                                                sevData = RM.GetString("Location", culture) & " " & TempItem.ToString
                                            ElseIf outsidetbName <> "" Then
                                                sevData = outsidetbName
                                            Else
                                                sevData = RM.GetString("AptNo", culture) & " " & sevData
                                            End If
                                        Else
                                            TempItem = CInt(sevData) \ 4
                                            TeleNo = CInt((sevData Mod 4) + 1)

                                            ' DATA 9 gives location 2 and phone 2, reading entry
                                            ' 52 on these types, which all have CodeNoOffset 50.
                                            ' With both fields blank, the detail names location 2
                                            ' and phone 2.
                                            outsidetbName = Trim(Mid(fVXDatFiles(TempItem + CodeNoOffset), 75, 16))
                                            sevData = Trim(Mid(fVXDatFiles(TempItem + CodeNoOffset), 69, 6))

                                            If (outsidetbName = "") And (sevData = "") Then
                                                sevData = (RM.GetString("Location", culture) & " " & TempItem.ToString & " " & RM.GetString("zTeleNo", culture) & " " & TeleNo.ToString)
                                            ElseIf outsidetbName <> "" Then
                                                sevData = outsidetbName
                                            End If
                                        End If
                                    ' Dial-in code: fixed text, no detail, colour class 6; the
                                    ' code-27 flags are left as they were.
                                    Case "13"
                                        sevName = RM.GetString("DialInCode", culture)
                                        rowColourClass = 6
                                        sevData = ""
                                    ' Entrance event. DATA is a door number whose name is
                                    ' characters 1 to 20 of entry DATA - 1 + 3800, so door 1 reads
                                    ' entry 3800 and door 2 entry 3801. Without a name, the detail
                                    ' is the Door text followed directly by the number.
                                    Case "14"
                                        sevName = RM.GetString("EntranceEvent", culture)
                                        rowColourClass = 2
                                        ' When DATA is not a number, the empty Catch leaves
                                        ' the door name empty, so the raw DATA text is shown.
                                        Try
                                            TempItem = CInt(sevData)
                                            outsidetbName = Trim(Mid(fVXDatFiles(CInt(TempItem) - 1 + 3800), 1, 20))
                                        Catch ex As Exception
                                        End Try
                                        If outsidetbName = "" Then
                                            sevData = RM.GetString("Door", culture) & sevData
                                        Else
                                            sevData = outsidetbName
                                        End If
                                        SearchFoundEntry = False
                                    ' Call cancelled: fixed text, no detail, colour class 5
                                    ' (Turquoise).
                                    Case "15"
                                        sevName = RM.GetString("CallCancelled", culture)
                                        rowColourClass = 5
                                        sevData = ""
                                    ' Relay latched during a call. The relay name from characters
                                    ' 21 to 40 of entry 3800 comes first when it is set, and the
                                    ' detail is decoded like code 3, in colour class 1.
                                    Case "16"
                                        outsidetbName = Trim(Mid(fVXDatFiles(3800), 21, 20))
                                        If outsidetbName = "" Then
                                            sevName = RM.GetString("RelayLatchedCall", culture)
                                        Else
                                            sevName = outsidetbName & RM.GetString("RelayLatchedCall1", culture)
                                        End If
                                        rowColourClass = 1
                                        If (fVXSerial.DeviceType = "VX4") Or (fVXSerial.DeviceType = "VX6") Or (fVXSerial.DeviceType = "VXA") Or (fVXSerial.DeviceType = "VXB") Or (fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXF") Or (fVXSerial.DeviceType = "VXL") Or (fVXSerial.DeviceType = "VXR") Then
                                            If CInt(sevData) > 0 Then
                                                If CInt(sevData) > 50 Then
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData - 50) + CodeNoOffset), 75, 16))
                                                Else
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                                End If

                                                If outsidetbName = "" Then

                                                    If CInt(sevData) > 0 Then
                                                        If CInt(sevData) > 50 Then
                                                            sevData = RM.GetString("Button", culture) & " " & (CInt(sevData - 50)).ToString
                                                        Else
                                                            sevData = RM.GetString("Button", culture) & " " & sevData
                                                        End If
                                                    End If

                                                Else
                                                    sevData = outsidetbName
                                                End If
                                            End If
                                        Else
                                            outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                            sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 69, 6))

                                            If outsidetbName = "" Then
                                                If Trim(sevData) = "" Then
                                                    sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                                Else
                                                    sevData = RM.GetString("AptNo", culture) & " " & sevData
                                                End If
                                            Else
                                                sevData = outsidetbName
                                            End If
                                        End If
                                    ' Characters 41 to 60 of entry 3800 name the output for this
                                    ' code. On VXH, VXK and VXM the texts are the relay-2 call
                                    ' texts, and on other types the Aux1 call texts. The detail is
                                    ' decoded like code 3 and shown in Green.
                                    Case "17"
                                        outsidetbName = Trim(Mid(fVXDatFiles(3800), 41, 20))
                                        If (fVXSerial.DeviceType = "VXH") Or (fVXSerial.DeviceType = "VXK") Or (fVXSerial.DeviceType = "VXM") Then
                                            If outsidetbName = "" Then
                                                sevName = RM.GetString("Rly2Call", culture)
                                            Else
                                                sevName = outsidetbName & RM.GetString("RlyCall1", culture)
                                            End If
                                        ElseIf outsidetbName = "" Then
                                            sevName = RM.GetString("Aux1Call", culture)
                                        Else
                                            sevName = outsidetbName & RM.GetString("Aux1Call1", culture)
                                        End If
                                        rowColourClass = 7
                                        If (fVXSerial.DeviceType = "VX4") Or (fVXSerial.DeviceType = "VX6") Or (fVXSerial.DeviceType = "VXA") Or (fVXSerial.DeviceType = "VXB") Or (fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXF") Or (fVXSerial.DeviceType = "VXL") Or (fVXSerial.DeviceType = "VXR") Then
                                            If CInt(sevData) > 0 Then
                                                If CInt(sevData) > 50 Then
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData - 50) + CodeNoOffset), 75, 16))
                                                Else
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                                End If

                                                If outsidetbName = "" Then

                                                    If CInt(sevData) > 0 Then
                                                        If CInt(sevData) > 50 Then
                                                            sevData = RM.GetString("Button", culture) & " " & (CInt(sevData - 50)).ToString
                                                        Else
                                                            sevData = RM.GetString("Button", culture) & " " & sevData
                                                        End If
                                                    End If

                                                Else
                                                    sevData = outsidetbName
                                                End If
                                            End If
                                        Else
                                            If (fVXSerial.DeviceType = "VXH") Or (fVXSerial.DeviceType = "VXK") Or (fVXSerial.DeviceType = "VXM") Then
                                                If IsNumeric(sevData) Then
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                                    sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 69, 6))
                                                End If
                                                If outsidetbName = "" Then
                                                    If Trim(sevData) = "" Then
                                                        sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                                    Else
                                                        sevData = RM.GetString("AptNo", culture) & " " & sevData
                                                    End If
                                                Else
                                                    sevData = outsidetbName
                                                End If
                                            Else
                                                If IsNumeric(sevData) Then
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                                    sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 69, 6))
                                                End If
                                                If outsidetbName = "" Then
                                                    If Trim(sevData) = "" Then
                                                        sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                                    Else
                                                        sevData = RM.GetString("AptNo", culture) & " " & sevData
                                                    End If
                                                Else
                                                    sevData = outsidetbName
                                                End If
                                            End If

                                        End If

                                    ' PTE event. The relay name from characters 21 to 40 of entry
                                    ' 3800 is joined after ' - ' when set, and there is no detail.
                                    Case "18"
                                        outsidetbName = Trim(Mid(fVXDatFiles(3800), 21, 20))
                                        If outsidetbName = "" Then
                                            sevName = RM.GetString("PTE", culture)
                                        Else
                                            sevName = RM.GetString("PTE", culture) & " - " & outsidetbName
                                        End If
                                        rowColourClass = 1
                                        sevData = ""
                                    ' Code 19 depends on the type. On VXH, VXK and VXM it is relay
                                    ' 1 during a call, with a caller lookup and class 7. On VXR it
                                    ' is an Aux input, naming input 1 or 2 when DATA is exactly
                                    ' '1' or '2'. Elsewhere it is a plain Aux input; the last two
                                    ' show no detail in LightBlue.
                                    Case "19"
                                        If (fVXSerial.DeviceType = "VXH") Or (fVXSerial.DeviceType = "VXK") Or (fVXSerial.DeviceType = "VXM") Then
                                            outsidetbName = Trim(Mid(fVXDatFiles(3800), 21, 20))
                                            If outsidetbName = "" Then
                                                sevName = RM.GetString("Rly1Call", culture)
                                            Else
                                                sevName = outsidetbName & RM.GetString("RlyCall1", culture)
                                            End If
                                            ' Cleared so that the relay name just read is not
                                            ' mistaken for a caller name when DATA is not numeric
                                            ' and no lookup runs.
                                            outsidetbName = ""
                                            If IsNumeric(sevData) Then
                                                outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                                sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 69, 6))
                                            End If
                                            If outsidetbName = "" Then
                                                If Trim(sevData) = "" Then
                                                    sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                                Else
                                                    sevData = RM.GetString("AptNo", culture) & " " & sevData
                                                End If
                                            Else
                                                sevData = outsidetbName
                                            End If
                                            rowColourClass = 7
                                        ElseIf fVXSerial.DeviceType = "VXR" Then
                                            If sevData = "1" Or sevData = "2" Then
                                                sevName = RM.GetString("AuxIn", culture) & "(" & sevData & ")"
                                            Else
                                                sevName = RM.GetString("AuxIn", culture)
                                            End If

                                            rowColourClass = 9
                                            sevData = ""
                                        Else
                                            sevName = RM.GetString("AuxIn", culture)
                                            rowColourClass = 9
                                            sevData = ""
                                        End If


                                    ' Relay commands by SMS, always in colour class 1. Raw DATA 5
                                    ' (unlatch) and 4 (latch) use the name at characters 21 to 40
                                    ' of entry 3800. DATA 3 and 2 use the fields at 61 and 41,
                                    ' with 'No.3 ' or 'No.2 ' as fallback. DATA 1 uses characters
                                    ' 21 to 40, adding 'No.1 ' on VXD, VXH, VXK and VXM. Any other
                                    ' value falls to the last branch.
                                    Case "20"
                                        If outsidetbDate = "5" Then
                                            outsidetbName = Trim(Mid(fVXDatFiles(3800), 21, 20))
                                            If outsidetbName = "" Then
                                                sevName = RM.GetString("RelayUnlatchSMS", culture)
                                            Else
                                                sevName = outsidetbName & RM.GetString("RelayUnlatchSMS1", culture)
                                            End If
                                            sevData = ""
                                        ElseIf outsidetbDate = "4" Then
                                            outsidetbName = Trim(Mid(fVXDatFiles(3800), 21, 20))
                                            If outsidetbName = "" Then
                                                sevName = RM.GetString("RelayLatchSMS", culture)
                                            Else
                                                sevName = outsidetbName & RM.GetString("RelayLatchSMS1", culture)
                                            End If
                                            sevData = ""
                                        ElseIf outsidetbDate = "3" Then
                                            outsidetbName = Trim(Mid(fVXDatFiles(3800), 61, 20))
                                            If outsidetbName = "" Then
                                                sevName = "No.3 " & RM.GetString("RelaySMS", culture)
                                            Else
                                                sevName = outsidetbName & RM.GetString("RelaySMS1", culture)
                                            End If
                                            sevData = ""
                                        ElseIf outsidetbDate = "2" Then
                                            outsidetbName = Trim(Mid(fVXDatFiles(3800), 41, 20))
                                            If outsidetbName = "" Then
                                                sevName = "No.2 " & RM.GetString("RelaySMS", culture)
                                            Else
                                                sevName = outsidetbName & RM.GetString("RelaySMS1", culture)
                                            End If
                                            sevData = ""
                                        ElseIf outsidetbDate = "1" Then
                                            outsidetbName = Trim(Mid(fVXDatFiles(3800), 21, 20))
                                            If outsidetbName = "" Then

                                                If (fVXSerial.DeviceType = "VXD") Or (fVXSerial.DeviceType = "VXH") Or (fVXSerial.DeviceType = "VXK") Or (fVXSerial.DeviceType = "VXM") Then
                                                    sevName = ("No.1 " & RM.GetString("RelaySMS", culture))
                                                Else
                                                    sevName = RM.GetString("RelaySMS", culture)
                                                End If
                                            Else
                                                sevName = outsidetbName & RM.GetString("RelaySMS1", culture)
                                            End If
                                            sevData = ""
                                        Else
                                            ' DATA above 49 names a device numbered DATA minus 50,
                                            ' so 53 shows 'Device 3'. Numeric DATA up to 49 leaves
                                            ' no detail, and non-numeric DATA is left as it is.
                                            If IsNumeric(outsidetbDate) Then
                                                If CInt(sevData) > 49 Then
                                                    outsidetbDate = (CInt(outsidetbDate) - 50).ToString
                                                    sevData = RM.GetString("Device", culture) & " " & outsidetbDate
                                                Else
                                                    sevData = ""
                                                End If
                                            End If
                                            outsidetbName = Trim(Mid(fVXDatFiles(3800), 21, 20))
                                            If outsidetbName = "" Then
                                                sevName = RM.GetString("RelaySMS", culture)
                                            Else
                                                sevName = outsidetbName & RM.GetString("RelaySMS1", culture)
                                            End If
                                        End If

                                        rowColourClass = 1
                                    ' Aux commands by SMS. Raw DATA 6 and 5 unlatch and latch
                                    ' Aux2, using the field at 61 and class 8. DATA 4 and 3 do the
                                    ' same for Aux1, using the field at 41 and class 7. DATA 2 is
                                    ' a plain Aux2 command. Other values fall to the last branch.
                                    Case "21"
                                        If outsidetbDate = "6" Then
                                            outsidetbName = Trim(Mid(fVXDatFiles(3800), 61, 20))
                                            If outsidetbName = "" Then
                                                sevName = RM.GetString("Aux2UnlatchSMS2", culture)
                                            Else
                                                sevName = outsidetbName & RM.GetString("Aux2UnlatchSMS21", culture)
                                            End If
                                            rowColourClass = 8
                                            sevData = ""
                                        ElseIf outsidetbDate = "5" Then
                                            outsidetbName = Trim(Mid(fVXDatFiles(3800), 61, 20))
                                            If outsidetbName = "" Then
                                                sevName = RM.GetString("Aux2LatchSMS2", culture)
                                            Else
                                                sevName = outsidetbName & RM.GetString("Aux2LatchSMS21", culture)
                                            End If
                                            rowColourClass = 8
                                            sevData = ""
                                        ElseIf outsidetbDate = "4" Then
                                            outsidetbName = Trim(Mid(fVXDatFiles(3800), 41, 20))
                                            If outsidetbName = "" Then
                                                sevName = RM.GetString("Aux1UnlatchSMS", culture)
                                            Else
                                                sevName = outsidetbName & RM.GetString("Aux1UnlatchSMS1", culture)
                                            End If
                                            rowColourClass = 7
                                            sevData = ""
                                        ElseIf outsidetbDate = "3" Then
                                            outsidetbName = Trim(Mid(fVXDatFiles(3800), 41, 20))
                                            If outsidetbName = "" Then
                                                sevName = RM.GetString("Aux1LatchSMS", culture)
                                            Else
                                                sevName = outsidetbName & RM.GetString("Aux1LatchSMS1", culture)
                                            End If
                                            rowColourClass = 7
                                            sevData = ""
                                        ElseIf outsidetbDate = "2" Then
                                            outsidetbName = Trim(Mid(fVXDatFiles(3800), 61, 20))
                                            If outsidetbName = "" Then
                                                sevName = RM.GetString("Aux2SMS", culture)
                                            Else
                                                sevName = outsidetbName & RM.GetString("Aux2SMS1", culture)
                                            End If
                                            rowColourClass = 8
                                            sevData = ""
                                        Else
                                            ' In the last branch, numeric DATA above 149 is an
                                            ' Aux2 device numbered DATA minus 150, so 152 gives
                                            ' 'Device 2'. Above 49, it is an Aux1 device numbered
                                            ' DATA minus 50, so 57 gives 'Device 7'. Anything
                                            ' lower, such as 1, is a plain Aux1 command with no
                                            ' detail. The whole branch ends in class 7, the Aux2
                                            ' texts included.
                                            If IsNumeric(outsidetbDate) Then
                                                If CInt(sevData) > 149 Then
                                                    outsidetbDate = (CInt(outsidetbDate) - 150).ToString
                                                    sevData = RM.GetString("Device", culture) & " " & outsidetbDate
                                                    outsidetbName = Trim(Mid(fVXDatFiles(3800), 61, 20))
                                                    If outsidetbName = "" Then
                                                        sevName = RM.GetString("Aux2SMS", culture)
                                                    Else
                                                        sevName = outsidetbName & RM.GetString("Aux2SMS1", culture)
                                                    End If
                                                ElseIf CInt(sevData) > 49 Then
                                                    outsidetbDate = (CInt(outsidetbDate) - 50).ToString
                                                    sevData = RM.GetString("Device", culture) & " " & outsidetbDate
                                                    outsidetbName = Trim(Mid(fVXDatFiles(3800), 41, 20))
                                                    If outsidetbName = "" Then
                                                        sevName = RM.GetString("Aux1SMS", culture)
                                                    Else
                                                        sevName = outsidetbName & RM.GetString("Aux1SMS1", culture)
                                                    End If
                                                Else
                                                    outsidetbName = Trim(Mid(fVXDatFiles(3800), 41, 20))
                                                    If outsidetbName = "" Then
                                                        sevName = RM.GetString("Aux1SMS", culture)
                                                    Else
                                                        sevName = outsidetbName & RM.GetString("Aux1SMS1", culture)
                                                    End If
                                                    sevData = ""
                                                End If
                                            End If
                                            rowColourClass = 7
                                        End If
                                    ' On VXA, VXE, VXL and VXR, code 22 is an Aux2 call with the
                                    ' button decoding of code 3 and class 7. On VXH it is a
                                    ' relay-3 call with a caller lookup. On VXK and VXM it is an
                                    ' output-2 call with a caller lookup.
                                    Case "22"
                                        If (fVXSerial.DeviceType = "VXA") Or (fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXL") Or (fVXSerial.DeviceType = "VXR") Then
                                            outsidetbName = Trim(Mid(fVXDatFiles(3800), 61, 20))
                                            If outsidetbName = "" Then
                                                sevName = RM.GetString("Aux2Call", culture)
                                            Else
                                                sevName = outsidetbName & RM.GetString("Aux2Call1", culture)
                                            End If
                                            rowColourClass = 7
                                            If CInt(sevData) > 0 Then
                                                If CInt(sevData) > 50 Then
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData - 50) + CodeNoOffset), 75, 16))
                                                Else
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                                End If

                                                If outsidetbName = "" Then

                                                    If CInt(sevData) > 0 Then
                                                        If CInt(sevData) > 50 Then
                                                            sevData = RM.GetString("Button", culture) & " " & (CInt(sevData - 50)).ToString
                                                        Else
                                                            sevData = RM.GetString("Button", culture) & " " & sevData
                                                        End If
                                                    End If

                                                Else
                                                    sevData = outsidetbName
                                                End If
                                            End If
                                        ElseIf (fVXSerial.DeviceType = "VXH") Then
                                            outsidetbName = Trim(Mid(fVXDatFiles(3800), 61, 20))
                                            If outsidetbName = "" Then
                                                sevName = RM.GetString("Rly3Call", culture)
                                            Else
                                                sevName = outsidetbName & RM.GetString("RlyCall1", culture)
                                            End If
                                            ' Cleared for the same reason as in code 19: the
                                            ' relay-3 name must not stand in for a caller name.
                                            outsidetbName = ""
                                            If IsNumeric(sevData) Then
                                                outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                                sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 69, 6))
                                            End If
                                            If outsidetbName = "" Then
                                                If Trim(sevData) = "" Then
                                                    sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                                Else
                                                    sevData = RM.GetString("AptNo", culture) & " " & sevData
                                                End If
                                            Else
                                                sevData = outsidetbName
                                            End If
                                        Else
                                            If (fVXSerial.DeviceType = "VXK") Or (fVXSerial.DeviceType = "VXM") Then
                                                If outsidetbName = "" Then
                                                    sevName = "Output 2 triggered during a call"
                                                Else
                                                    sevName = outsidetbName & RM.GetString("RlyCall1", culture)
                                                End If
                                                If IsNumeric(sevData) Then
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                                    sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 69, 6))
                                                End If
                                                If outsidetbName = "" Then
                                                    If Trim(sevData) = "" Then
                                                        sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                                    Else
                                                        sevData = RM.GetString("AptNo", culture) & " " & sevData
                                                    End If
                                                Else
                                                    sevData = outsidetbName
                                                End If
                                            Else
                                                ' Outside the listed types, only an event with empty
                                                ' DATA gets a text here. Otherwise the raw code
                                                ' stays as the row text, and rowColourClass keeps the
                                                ' previous row's class. The same holds for the last
                                                ' branches of cases 25, 26 and 28.
                                                If outsidetbDate = "" Then
                                                    sevName = RM.GetString("Aux2SMS", culture)
                                                    rowColourClass = 8
                                                    sevData = ""
                                                End If
                                            End If
                                        End If
                                    ' Relay-2 DTO. The name at characters 41 to 60 of entry 3800
                                    ' follows the DTOEvent1 text, or the Relay text and ' 2' when
                                    ' there is no name. Non-empty DATA is looked up at characters
                                    ' 37 to 52 of entry DATA + CodeDataOffset. Empty DATA instead
                                    ' shows the RelayLatchSMS text with no detail.
                                    Case "23"
                                        outsidetbName = Trim(Mid(fVXDatFiles(3800), 41, 20))
                                        If outsidetbName = "" Then
                                            sevName = RM.GetString("DTOEvent1", culture) & RM.GetString("Relay", culture) & " 2"
                                        Else
                                            sevName = RM.GetString("DTOEvent1", culture) & outsidetbName
                                        End If
                                        rowColourClass = 1
                                        ConstEntryEvent = False
                                        outsidetbcall = False
                                        outsidetbdto = False
                                        ' The empty test keeps CInt away from empty DATA. A blank
                                        ' lookup result then falls back to 'Location' with the raw
                                        ' number.
                                        If sevData <> "" Then
                                            sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeDataOffset), 37, 16))
                                        End If
                                        If Trim(sevData) = "" Then
                                            sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                        End If
                                        If outsidetbDate = "" Then
                                            sevName = RM.GetString("RelayLatchSMS", culture)
                                            rowColourClass = 1
                                            sevData = ""
                                        End If
                                    ' Relay-3 DTO, laid out like code 23 but with the field at 61
                                    ' and ' 3'. Empty DATA shows the RelayUnlatchSMS text instead.
                                    Case "24"
                                        outsidetbName = Trim(Mid(fVXDatFiles(3800), 61, 20))
                                        If outsidetbName = "" Then
                                            sevName = RM.GetString("DTOEvent1", culture) & RM.GetString("Relay", culture) & " 3"
                                        Else
                                            sevName = RM.GetString("DTOEvent1", culture) & outsidetbName
                                        End If
                                        rowColourClass = 1
                                        ConstEntryEvent = False
                                        outsidetbcall = False
                                        outsidetbdto = False
                                        If sevData <> "" Then
                                            sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeDataOffset), 37, 16))
                                        End If
                                        If Trim(sevData) = "" Then
                                            sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                        End If
                                        If outsidetbDate = "" Then
                                            sevName = RM.GetString("RelayUnlatchSMS", culture)
                                            rowColourClass = 1
                                            sevData = ""
                                        End If
                                    ' On the listed types, an SMS user event. The name is
                                    ' characters 13 to 28 of entry DATA + ConstUsersOffset, so
                                    ' DATA 5 reads entry 4005 on VXE and entry 5 on VXG, with
                                    ' 'Location 5' when blank. outsidetbdto is set so a following
                                    ' code 27 reads the same table.
                                    Case "25"
                                        If (fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXF") Or (fVXSerial.DeviceType = "VXG") Or (fVXSerial.DeviceType = "VXH") Or (fVXSerial.DeviceType = "VXI") Or (fVXSerial.DeviceType = "VXJ") Or (fVXSerial.DeviceType = "VXL") Or (fVXSerial.DeviceType = "VXK") Or (fVXSerial.DeviceType = "VXM") Or (fVXSerial.DeviceType = "VXN") Or (fVXSerial.DeviceType = "VXO") Or (fVXSerial.DeviceType = "VXR") Then
                                            sevName = RM.GetString("SMSUSER", culture)
                                            rowColourClass = 1
                                            sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + ConstUsersOffset), 13, 16))
                                            If Trim(sevData) = "" Then
                                                sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                            End If
                                            ConstEntryEvent = False
                                            outsidetbcall = False
                                            outsidetbdto = True
                                        Else
                                            If outsidetbDate = "" Then
                                                sevName = RM.GetString("Aux1LatchSMS", culture)
                                                rowColourClass = 7
                                                sevData = ""
                                            End If
                                        End If

                                    ' Free-access events. DATA packs a band and a number, and the
                                    ' number is shown after 'TB='. From 1024 up is the A2 output
                                    ' (field at 61), 768 to 1023 is A1 (field at 41), 512 to 767
                                    ' the relay (field at 21), 256 to 511 a start, and below 256
                                    ' an end. DATA 800 gives the A1 text with 'TB=32'; DATA 300
                                    ' gives the start text with 'TB=44'.
                                    Case "26"
                                        If (fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXF") Or (fVXSerial.DeviceType = "VXG") Or (fVXSerial.DeviceType = "VXH") Or (fVXSerial.DeviceType = "VXI") Or (fVXSerial.DeviceType = "VXJ") Or (fVXSerial.DeviceType = "VXL") Or (fVXSerial.DeviceType = "VXK") Or (fVXSerial.DeviceType = "VXM") Or (fVXSerial.DeviceType = "VXN") Or (fVXSerial.DeviceType = "VXO") Or (fVXSerial.DeviceType = "VXR") Then
                                            TempItem = CInt(sevData)
                                            If TempItem >= 1024 Then
                                                outsidetbName = Trim(Mid(fVXDatFiles(3800), 61, 20))
                                                If outsidetbName = "" Then
                                                    sevName = RM.GetString("FreeAccessButton", culture) & " " & "A2"
                                                Else
                                                    sevName = RM.GetString("FreeAccessButton", culture) & " " & outsidetbName
                                                End If
                                                sevData = "TB=" & (TempItem - 1024).ToString
                                            ElseIf TempItem >= 768 Then
                                                outsidetbName = Trim(Mid(fVXDatFiles(3800), 41, 20))
                                                If outsidetbName = "" Then
                                                    sevName = RM.GetString("FreeAccessButton", culture) & " " & "A1"
                                                Else
                                                    sevName = RM.GetString("FreeAccessButton", culture) & " " & outsidetbName
                                                End If
                                                sevData = "TB=" & (TempItem - 768).ToString

                                            ElseIf TempItem >= 512 Then
                                                outsidetbName = Trim(Mid(fVXDatFiles(3800), 21, 20))
                                                If outsidetbName = "" Then
                                                    sevName = RM.GetString("FreeAccessButton", culture) & " " & RM.GetString("Relay", culture)
                                                Else
                                                    sevName = RM.GetString("FreeAccessButton", culture) & " " & outsidetbName
                                                End If
                                                sevData = "TB=" & (TempItem - 512).ToString
                                            ElseIf TempItem >= 256 Then
                                                sevName = RM.GetString("FreeAccessStart", culture)
                                                sevData = "TB=" & (TempItem - 256).ToString
                                            Else
                                                sevName = RM.GetString("FreeAccessEnd", culture)
                                                sevData = "TB=" & TempItem.ToString
                                            End If
                                            rowColourClass = 11
                                        Else

                                            If outsidetbDate = "" Then
                                                sevName = RM.GetString("Aux1UnlatchSMS", culture)
                                                rowColourClass = 7
                                                sevData = ""
                                            End If

                                        End If

                                    ' Code 27 on the listed types. While the flag set by code 2 is
                                    ' on, the name comes from characters 21 to 36 of entry DATA +
                                    ' FobOffset. While the flag from code 31 or 25 is on, it comes
                                    ' from characters 13 to 28 of entry DATA + ConstUsersOffset.
                                    ' With no flag on, the event is held back: DATA is stored and
                                    ' no row is added until the next shown event releases it. All
                                    ' three flags are cleared either way.
                                    Case "27"
                                        If (fVXSerial.DeviceType = "VXA") Or (fVXSerial.DeviceType = "VXB") Or (fVXSerial.DeviceType = "VXC") Or (fVXSerial.DeviceType = "VXD") Or (fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXF") Or (fVXSerial.DeviceType = "VXG") Or (fVXSerial.DeviceType = "VXI") Or (fVXSerial.DeviceType = "VXJ") Or (fVXSerial.DeviceType = "VXH") Or (fVXSerial.DeviceType = "VXL") Or (fVXSerial.DeviceType = "VXR") Or (fVXSerial.DeviceType = "VXN") Or (fVXSerial.DeviceType = "VXO") Or (fVXSerial.DeviceType = "VXK") Or (fVXSerial.DeviceType = "VXM") Then
                                            sevName = RM.GetString("OutsideTB", culture)
                                            rowColourClass = 10
                                            If ConstEntryEvent = True Then
                                                sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + FobOffset), 21, 16))
                                                If Trim(sevData) = "" Then
                                                    sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                                End If
                                            ElseIf (outsidetbcall = True) Or (outsidetbdto = True) Then
                                                sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + ConstUsersOffset), 13, 16))
                                                If Trim(sevData) = "" Then
                                                    sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                                End If
                                            Else
                                                ' Both stored values are the raw DATA here, since
                                                ' sevData has not been replaced on this path.
                                                EntranceEvent = True
                                                outsidetbValue = sevData
                                                outsidetbValue1 = outsidetbDate
                                            End If
                                            ConstEntryEvent = False
                                            outsidetbcall = False
                                            outsidetbdto = False
                                        Else
                                            sevName = RM.GetString("Aux2LatchSMS", culture)
                                            rowColourClass = 8
                                            sevData = ""
                                        End If
                                    ' On VXD, VXH, VXK and VXM, a door-opened alarm in red. The
                                    ' door name is characters 1 to 20 of entry DATA + 3800, so
                                    ' DATA 1 reads entry 3801. Without a name, the detail is the
                                    ' DoorID text followed by the number.
                                    Case "28"
                                        If (fVXSerial.DeviceType = "VXD") Or (fVXSerial.DeviceType = "VXH") Or (fVXSerial.DeviceType = "VXK") Or (fVXSerial.DeviceType = "VXM") Then
                                            sevName = RM.GetString("DoorOpened", culture)
                                            rowColourClass = 0
                                            outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + 3800), 1, 20))
                                            If outsidetbName = "" Then
                                                sevData = RM.GetString("DoorID", culture) & sevData
                                            Else
                                                sevData = outsidetbName
                                            End If
                                            SearchFoundEntry = False
                                        Else
                                            If outsidetbDate = "" Then
                                                sevName = RM.GetString("Aux2UnlatchSMS", culture)
                                                rowColourClass = 8
                                                sevData = ""
                                            End If
                                        End If

                                    ' Alarm from an apartment: the raw DATA is shown after the
                                    ' PhoneID text, in red.
                                    Case "29"
                                        sevName = RM.GetString("AlarmFromApt", culture)
                                        rowColourClass = 0
                                        sevData = RM.GetString("PhoneID", culture) & sevData
                                        SearchFoundEntry = False
                                    ' Code granted. On the listed types, DATA of 400 or more is a
                                    ' temporary code at location DATA minus 400, so 412 shows
                                    ' 'Location 12'. Lower DATA reads characters 13 to 28 of entry
                                    ' DATA + ConstUsersOffset. Other types treat '1001' as the
                                    ' trade code and look anything else up at DATA + CodeNoOffset,
                                    ' name first and then AptNo.
                                    Case "30"
                                        ConstEntryEvent = False
                                        outsidetbcall = False
                                        outsidetbdto = False
                                        If (fVXSerial.DeviceType = "VXA") Or (fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXH") Or (fVXSerial.DeviceType = "VXK") Or (fVXSerial.DeviceType = "VXM") Or (fVXSerial.DeviceType = "VXL") Or (fVXSerial.DeviceType = "VXR") Then
                                            If CInt(sevData) > 399 Then
                                                sevName = RM.GetString("TempCodeGranted", culture)
                                                rowColourClass = 1
                                                sevData = (CInt(sevData) - 400).ToString
                                                outsidetbDate = sevData
                                                sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                            Else
                                                sevName = RM.GetString("CodeGranted", culture)
                                                rowColourClass = 1
                                                sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + ConstUsersOffset), 13, 16))
                                                If Trim(sevData) = "" Then
                                                    sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                                End If
                                            End If
                                        Else
                                            sevName = RM.GetString("CodeGranted", culture)
                                            rowColourClass = 1
                                            If sevData = "1001" Then
                                                sevData = RM.GetString("TradeCode", culture)
                                            Else
                                                If IsNumeric(sevData) Then
                                                    outsidetbName = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 75, 16))
                                                    sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + CodeNoOffset), 69, 6))
                                                End If
                                                If outsidetbName = "" Then
                                                    If Trim(sevData) = "" Then
                                                        sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                                    Else
                                                        sevData = RM.GetString("AptNo", culture) & " " & sevData
                                                    End If
                                                Else
                                                    sevData = outsidetbName
                                                End If
                                            End If
                                        End If
                                    ' Code denied. The raw DATA is stored, and outsidetbcall is
                                    ' set so a following code 27 reads its name from the
                                    ' ConstUsersOffset entries. DATA below 2000 reads characters
                                    ' 13 to 28 of entry DATA + ConstUsersOffset, with 'Location'
                                    ' and the raw number when blank. DATA of 2000 or more, or DATA
                                    ' that is not a number, leaves no detail.
                                    Case "31"
                                        sevName = RM.GetString("CodeDenied", culture)
                                        rowColourClass = 0
                                        ConstEntryEvent = False
                                        outsidetbcall = True
                                        outsidetbdto = False
                                        outsidetbValue = sevData
                                        outsidetbValue1 = outsidetbDate
                                        If IsNumeric(sevData) Then
                                            If CInt(sevData) < 2000 Then
                                                sevData = Trim(Mid(fVXDatFiles(CInt(sevData) + ConstUsersOffset), 13, 16))
                                                If Trim(sevData) = "" Then
                                                    sevData = RM.GetString("Location", culture) & " " & outsidetbDate
                                                End If
                                            Else
                                                sevData = ""
                                            End If
                                        Else
                                            sevData = ""
                                        End If
                                End Select


                            End If
                            ' A detail of exactly '0' is blanked. The button decoding, for
                            ' example, leaves DATA 0 untouched, and this turns it into an empty
                            ' detail column.
                            If sevData = "0" Then
                                sevData = ""
                            End If
                            ' EntranceEvent is still True only when this event was a code 27 held
                            ' back above. It gets its row when the next shown event arrives; if no
                            ' later event is shown, it gets none.
                            If EntranceEvent = False Then
                                DataGridView1.Rows.Add(sevName, sevData, sevDate, sevTime)
                                EventArray = {sevName, sevData, sevDate, sevTime}
                                EventList.Add(EventArray)


                                ' Class 3 is AliceBlue here. Class 100, from an unknown code 0
                                ' subtype, and any other unlisted class fall to White.
                                Select Case rowColourClass
                                    Case 0
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Red
                                    Case 1
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.MediumSpringGreen
                                    Case 2
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Orange
                                    Case 3
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.AliceBlue
                                    Case 4
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Yellow
                                    Case 5
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Turquoise
                                    Case 6
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.SteelBlue
                                    Case 7
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Green
                                    Case 8
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.LightSeaGreen
                                    Case 9
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.LightBlue
                                    Case 10
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Salmon
                                    Case 11
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Azure
                                    Case 12
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.MistyRose
                                    Case 13
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Bisque
                                    Case 14
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.SeaGreen
                                    Case Else
                                        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.White
                                End Select
                            End If
                        End If
                        ' Clearing the four parts after every TIME, shown or not, keeps an event's
                        ' values from appearing in the next one when that event lacks an element.
                        sevName = ""
                        sevData = ""
                        sevDate = ""
                        sevTime = ""
                    End If
                End If
            End While

            ' Selects the grid's last line once reading ends; the loop itself never selects a row.
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).Selected = True

            Finally
                ' Closing here also releases the file when a conversion or index error inside the
                ' loop ends the read early.
                loggingXMLReader.Close()
            End Try
        Else
            MessageBox.Show("The filename you selected was not found.")
        End If

    End Sub


#End Region


End Class
