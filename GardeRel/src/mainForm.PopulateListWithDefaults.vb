' Fills the settings list held by fVXDatFiles with a default fixed-width text record for every
' slot, then calls updateView. Some values, and whole block layouts, are chosen by the device type
' in fVXSerial.DeviceType. Records are appended strictly one after another, so a record's index is
' the number of records appended before it. Every device-type path appends 9000 records, and loop
' bounds such as 3662 To 3799 match the indexes those records end up at. Option Compare Text makes
' every DeviceType equality test below ignore case, so "vxe" matches "VXE". Widths differ by
' block, from 90 up to 462 characters, though most records are 98.
Option Compare Text

Imports System.Windows.Forms
Imports System.IO.Ports
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Text
Imports Microsoft.VisualBasic.Financial
Imports System.Security.Cryptography
Imports System.Drawing
Imports System.Net.Sockets
Imports HIDLibrary
Imports System.Runtime.InteropServices
Imports System.ComponentModel.Design
Imports Newtonsoft.Json

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

#Region "Populate List Of Settings"

#Region "    Populate List With Defaults"

    ''' <summary>
    ''' Every later index depends on how many records came before it, so adding, removing or
    ''' resizing any append or loop shifts all following records; the checkpoints at 3662, 4000,
    ''' 5000 and 6000 noted below help confirm the counts still line up.
    ''' </summary>
    Private Sub PopulateListWithDefaults()

        ' Called before any append so the counted indexes below start from the beginning of the
        ' list.
        fVXDatFiles.clearListForDatFile()

        'Packet Control Protocol
        fVXDatFiles.AddToListFordatFile("40" & Space(96))

        'Phone Scheme
        fVXDatFiles.AddToListFordatFile("5" & Space(97))

        'direction
        fVXDatFiles.AddToListFordatFile("5" & Space(97))

        'Stand By Mode
        If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXG" Or _
        fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Or _
        fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Or fVXSerial.DeviceType = "VXR" Then
            ' The twelve types listed default to "5", and any other type gets "10"; both forms
            ' come to 98 characters (1+97 and 2+96).
            fVXDatFiles.AddToListFordatFile("5" & Space(97))
        Else
            fVXDatFiles.AddToListFordatFile("10" & Space(96))
        End If

        'Send Immediately
        fVXDatFiles.AddToListFordatFile("5" & Space(97))

        'PC added (?)
        fVXDatFiles.AddToListFordatFile("0" & Space(96))

        'Talking time for relay
        fVXDatFiles.AddToListFordatFile("15" & Space(96))

        'Conference Input
        If fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            ' Uses the same five-type group as the ON/Off pair further down: VX7, VXD, VXH, VXK
            ' and VXM default to "0", and every other type to "1".
            fVXDatFiles.AddToListFordatFile("0" & Space(97))
        Else
            fVXDatFiles.AddToListFordatFile("1" & Space(97))
        End If

        'Trigger Condition By Time Forced
        fVXDatFiles.AddToListFordatFile("111122220000" & Space(86))


        'Alarm Control Factor
        fVXDatFiles.AddToListFordatFile(rm.GetString("AuxTriggered", culture) & "(2)" & Space(95 - rm.GetString("AuxTriggered", culture).Length))
        'Communication Control
        fVXDatFiles.AddToListFordatFile(Space(98))

        'Alarm Control Flag (?)
        fVXDatFiles.AddToListFordatFile(Space(98))

        'Alarm Trigger Inverse State
        fVXDatFiles.AddToListFordatFile("85" & Space(97))

        'Normal/Vandal mode
        If fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXR" Then
            ' Only VXL and VXR default to "2"; all other types get "3".
            fVXDatFiles.AddToListFordatFile("2" & Space(97))
        Else
            fVXDatFiles.AddToListFordatFile("3" & Space(97))
        End If

        'Sub Phone Low Temp Memory Position
        fVXDatFiles.AddToListFordatFile("0000235911111110" & Space(80))
        ' Together with the record above these make ten identical records, each 16 digits plus 80
        ' spaces, so 96 characters rather than 98.
        fVXDatFiles.AddToListFordatFile("0000235911111110" & Space(80))
        fVXDatFiles.AddToListFordatFile("0000235911111110" & Space(80))
        fVXDatFiles.AddToListFordatFile("0000235911111110" & Space(80))
        fVXDatFiles.AddToListFordatFile("0000235911111110" & Space(80))
        fVXDatFiles.AddToListFordatFile("0000235911111110" & Space(80))
        fVXDatFiles.AddToListFordatFile("0000235911111110" & Space(80))
        fVXDatFiles.AddToListFordatFile("0000235911111110" & Space(80))
        fVXDatFiles.AddToListFordatFile("0000235911111110" & Space(80))
        fVXDatFiles.AddToListFordatFile("0000235911111110" & Space(80))

        ' Unlabelled single settings; each pads a one-character value to 98.
        fVXDatFiles.AddToListFordatFile("1" & Space(97))

        fVXDatFiles.AddToListFordatFile("5" & Space(97))


        'Comparison of trigger mode
        fVXDatFiles.AddToListFordatFile("88" & Space(96))


        'Arming number
        fVXDatFiles.AddToListFordatFile("88" & Space(96))


        'Speech password (third generation)
        fVXDatFiles.AddToListFordatFile("3" & Space(97))

        fVXDatFiles.AddToListFordatFile("0" & Space(97))

        ' The pad assumes the localized text fits in 90 characters: an 11-character string gets 79
        ' spaces, making this record 90 wide. If a translation ran past 90, Space would receive a
        ' negative count and raise an ArgumentException, stopping the fill partway.
        fVXDatFiles.AddToListFordatFile(rm.GetString("EnterNumber", culture) & Space(90 - rm.GetString("EnterNumber", culture).Length))

        fVXDatFiles.AddToListFordatFile(Space(98))

        fVXDatFiles.AddToListFordatFile("0" & Space(97))

        fVXDatFiles.AddToListFordatFile("50" & Space(96))


        fVXDatFiles.AddToListFordatFile("0" & Space(97))

        fVXDatFiles.AddToListFordatFile("0" & Space(97))

        'Time
        fVXDatFiles.AddToListFordatFile(Space(46 + 88))


        'Disast
        fVXDatFiles.AddToListFordatFile("G" & Space(97))

        fVXDatFiles.AddToListFordatFile("0" & Space(97))

        fVXDatFiles.AddToListFordatFile("0" & Space(97))

        'ON

        'Off

        If fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            ' One record for ON and one for Off, both "0" for VX7, VXD, VXH, VXK or VXM and "1"
            ' otherwise; exactly two are added either way, so later indexes don't depend on this
            ' choice.
            fVXDatFiles.AddToListFordatFile("0" & Space(97))
            fVXDatFiles.AddToListFordatFile("0" & Space(97))
        Else
            fVXDatFiles.AddToListFordatFile("1" & Space(97))
            fVXDatFiles.AddToListFordatFile("1" & Space(97))
        End If

        'Arming Alarm Control Specification
        fVXDatFiles.AddToListFordatFile(rm.GetString("AuxTriggered", culture) & "(1)" & Space(95 - rm.GetString("AuxTriggered", culture).Length))
        'Unarmed Alarm Control Specification
        fVXDatFiles.AddToListFordatFile(rm.GetString("AuxTriggered", culture) & "(3)" & Space(95 - rm.GetString("AuxTriggered", culture).Length))

        'Number of timed alarms
        fVXDatFiles.AddToListFordatFile("1" & Space(95))

        'Temperature alarm trigger factor
        fVXDatFiles.AddToListFordatFile("180" & Space(95))

        'Delay Time In Function
        fVXDatFiles.AddToListFordatFile("0" & Space(97))

        fVXDatFiles.AddToListFordatFile("0" & Space(97))

        'RC-201 is paired to host
        'Alarm signal when arming/disarming
        fVXDatFiles.AddToListFordatFile("1" & Space(97))

        ' The loop runs once and appends one blank record, the 50th header record, so the device
        ' blocks below start at index 50.
        For i = 1 To 1
            fVXDatFiles.AddToListFordatFile(Space(98))
        Next

        ' Both branches append 3500 records. Here that is 500 records of 162 characters (index
        ' text plus spaces, e.g. "7" & Space(161) or "100" & Space(159)), then 1000 from whichever
        ' inner branch runs, then 2000 of 98 characters.
        If fVXSerial.DeviceType = "VX2" Or fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or _
        fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then ' Mobile flux working fine

            'CID1
            'User Name
            For i = 0 To 9
                fVXDatFiles.AddToListFordatFile(i & Space(161))
            Next
            'Starting Voice Package
            For i = 10 To 99
                fVXDatFiles.AddToListFordatFile(i & Space(160))
            Next
            'System Operation Parameters
            For i = 100 To 499
                fVXDatFiles.AddToListFordatFile(i & Space(159))
            Next
            'Ending Voice Package
            If fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN" Then 'CID5
                ' For VXI and VXN the 1000 middle records are 250 more 162-character records
                ' numbered 500-749, then 250 blank 98-character records, then 500 records numbered
                ' 0-499 at 98 characters.
                For i = 500 To 749
                    fVXDatFiles.AddToListFordatFile(i & Space(159))
                Next
                For i = 750 To 999
                    fVXDatFiles.AddToListFordatFile(Space(98))
                Next
                'CID2

                For i = 0 To 9
                    fVXDatFiles.AddToListFordatFile(i & Space(97))
                Next


                For i = 10 To 99
                    fVXDatFiles.AddToListFordatFile(i & Space(96))
                Next

                For i = 100 To 499
                    fVXDatFiles.AddToListFordatFile(i & Space(95))
                Next
            Else   'CID4
                ' VXJ and VXO take 500 records numbered 500-999 at 162 characters plus 500
                ' numbered 0-499 at 98; every other type in the outer group gets 1000 records
                ' numbered 0-999 at 98. All three ways add 1000.
                If fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXO" Then
                    'CID4
                    For i = 500 To 999
                        fVXDatFiles.AddToListFordatFile(i & Space(159))
                    Next

                    For i = 0 To 9
                        fVXDatFiles.AddToListFordatFile(i & Space(97))
                    Next

                    For i = 10 To 99
                        fVXDatFiles.AddToListFordatFile(i & Space(96))
                    Next

                    For i = 100 To 499
                        fVXDatFiles.AddToListFordatFile(i & Space(95))
                    Next
                Else 'Cid3
                    For i = 0 To 9
                        fVXDatFiles.AddToListFordatFile(i & Space(97))
                    Next

                    For i = 10 To 99
                        fVXDatFiles.AddToListFordatFile(i & Space(96))
                    Next

                    For i = 100 To 999
                        fVXDatFiles.AddToListFordatFile(i & Space(95))
                    Next
                End If
            End If

            ' This tail is shared by the whole branch: 2000 records numbered 0-1999, with padding
            ' that shrinks as the number grows (1+97, 2+96, 3+95, 4+94) to hold each at 98.
            For i = 0 To 9
                fVXDatFiles.AddToListFordatFile(i & Space(97))
            Next

            For i = 10 To 99
                fVXDatFiles.AddToListFordatFile(i & Space(96))
            Next

            For i = 100 To 999
                fVXDatFiles.AddToListFordatFile(i & Space(95))
            Next

            For i = 1000 To 1999
                fVXDatFiles.AddToListFordatFile(i & Space(94))
            Next

        Else
            ' Starting at 1 and ending at 500 still gives 500 records (9+90+401). Each is 462
            ' characters wide, e.g. "1" & Space(461) or "500" & Space(459), so this branch also
            ' totals 3500.
            For i = 1 To 9
                fVXDatFiles.AddToListFordatFile(i & Space(461))
            Next
            For i = 10 To 99
                fVXDatFiles.AddToListFordatFile(i & Space(460))
            Next
            For i = 100 To 500
                fVXDatFiles.AddToListFordatFile(i & Space(459))
            Next
            ' Then 1000 records numbered 0-999, followed by 2000 more chosen by type.
            For i = 0 To 9
                fVXDatFiles.AddToListFordatFile(i & Space(97))
            Next
            For i = 10 To 99
                fVXDatFiles.AddToListFordatFile(i & Space(96))
            Next
            For i = 100 To 999
                fVXDatFiles.AddToListFordatFile(i & Space(95))
            Next

            ' Both sub-branches add 2000 records of 98 characters: VX7, VXD, VXH, VXK and VXM get
            ' 0-999 twice, and the rest get 0-1999 once.
            If fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                For i = 0 To 9
                    fVXDatFiles.AddToListFordatFile(i & Space(97))
                Next
                For i = 10 To 99
                    fVXDatFiles.AddToListFordatFile(i & Space(96))
                Next
                For i = 100 To 999
                    fVXDatFiles.AddToListFordatFile(i & Space(95))
                Next
                'Second User data not available
                For i = 0 To 9
                    fVXDatFiles.AddToListFordatFile(i & Space(97))
                Next
                For i = 10 To 99
                    fVXDatFiles.AddToListFordatFile(i & Space(96))
                Next
                For i = 100 To 999
                    fVXDatFiles.AddToListFordatFile(i & Space(95))
                Next

            Else
                For i = 0 To 9
                    fVXDatFiles.AddToListFordatFile(i & Space(97))
                Next
                For i = 10 To 99
                    fVXDatFiles.AddToListFordatFile(i & Space(96))
                Next
                For i = 100 To 999
                    fVXDatFiles.AddToListFordatFile(i & Space(95))
                Next
                For i = 1000 To 1999
                    fVXDatFiles.AddToListFordatFile(i & Space(94))
                Next
            End If
        End If

        ' Built up to 128 "0" characters, then appended unchanged as each of the next 112 records.
        Dim zeroRecord As String = ""
        For i = 0 To 127
            zeroRecord &= "0"
        Next


        ' 48 records here and 64 below; with the 50 header records and 3500 device records they
        ' bring the count to 3662, where the next loop's bound starts.
        For i = 0 To 47 'gsm relay 32 +32 =64 properies
            fVXDatFiles.AddToListFordatFile(zeroRecord)
        Next

        For i = 0 To 63 'Locker Owner
            fVXDatFiles.AddToListFordatFile(zeroRecord)
        Next

        ' From here the loop bounds equal the indexes being filled: 138 + 16 + 184 blank records
        ' reach index 4000.
        For i = 3662 To 3799
            fVXDatFiles.AddToListFordatFile(Space(98))
        Next

        For i = 3800 To 3815
            fVXDatFiles.AddToListFordatFile(Space(98))
        Next

        For i = 3816 To 3999 'Shop manager
            fVXDatFiles.AddToListFordatFile(Space(98))
        Next
        For i = 4000 To 4009 'RFID Cards
            ' Card records are 99 characters: the card number padded to 4 characters, 25 more
            ' spaces, then "1" at offset 29 and 69 spaces. For i = 4005 that gives "5", 3 spaces,
            ' 25 spaces, "1", 69 spaces.
            fVXDatFiles.AddToListFordatFile((i - 4000) & Space(3) & Space(25) & "1" & Space(69))
        Next

        ' Two-digit numbers 10-99 take 2 pad spaces and three-digit numbers 100-399 take 1, so "1"
        ' stays at offset 29 for all 400 cards.
        For i = 4010 To 4099 'RFID Cards
            fVXDatFiles.AddToListFordatFile((i - 4000) & Space(2) & Space(25) & "1" & Space(69))
        Next

        For i = 4100 To 4399 'RFID Cards
            fVXDatFiles.AddToListFordatFile((i - 4000) & Space(1) & Space(25) & "1" & Space(69))
        Next

        ' 400 blank records fill indexes 4400 to 4799.
        For i = 4400 To 4799 'RFID Card OPCE122
            fVXDatFiles.AddToListFordatFile(Space(98))
        Next

        ' Same layout with a 32-space gap, which puts "1" at offset 36. Only 32 such cards (0-31)
        ' are written before blanks resume at 4832.
        For i = 4800 To 4809 'RFID OPCE122 Cards
            fVXDatFiles.AddToListFordatFile((i - 4800) & Space(3) & Space(32) & "1" & Space(62))
        Next

        For i = 4810 To 4831 'RFID OPCE122 Cards
            fVXDatFiles.AddToListFordatFile((i - 4800) & Space(2) & Space(32) & "1" & Space(62))
        Next

        For i = 4832 To 4899 'Mobile Flux Obsolete
            fVXDatFiles.AddToListFordatFile(Space(98))
        Next

        ' Same pattern again with an 11-space gap and "1" at offset 15, for numbers 0-31; blanks
        ' follow through 4999.
        For i = 4900 To 4909
            fVXDatFiles.AddToListFordatFile((i - 4900) & Space(3) & Space(11) & "1" & Space(83)) 'Mobile Flux cmd sms Obsolete
        Next

        For i = 4910 To 4931
            fVXDatFiles.AddToListFordatFile((i - 4900) & Space(2) & Space(11) & "1" & Space(83)) 'Mobile Flux cmd sms Obsolete
        Next

        For i = 4932 To 4999
            fVXDatFiles.AddToListFordatFile(Space(98))
        Next

        ' Indexes 5000-5009: ten identical records of 18 digits plus 78 spaces, 96 characters
        ' each.
        fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
        fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
        fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
        fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
        fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
        fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
        fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
        fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
        fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))
        fVXDatFiles.AddToListFordatFile("000000000000000110" & Space(78))

        ' 90 blanks bring the count to 5100.
        For i = 5010 To 5099
            fVXDatFiles.AddToListFordatFile(Space(98))
        Next

        ' Indexes 5100-5109: ten 15-digit records plus 81 spaces, again 96 characters.
        fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
        fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
        fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
        fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
        fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
        fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
        fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
        fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
        fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))
        fVXDatFiles.AddToListFordatFile("000023591111111" & Space(81))

        For i = 5110 To 5199
            fVXDatFiles.AddToListFordatFile(Space(98))
        Next

        ' Indexes 5200-5209 hold 80 flag characters plus 18 spaces; the first nine are all "1".
        fVXDatFiles.AddToListFordatFile(New String("1"c, 80) & Space(18)) ' Land Phone
        fVXDatFiles.AddToListFordatFile(New String("1"c, 80) & Space(18))
        fVXDatFiles.AddToListFordatFile(New String("1"c, 80) & Space(18))
        fVXDatFiles.AddToListFordatFile(New String("1"c, 80) & Space(18))
        fVXDatFiles.AddToListFordatFile(New String("1"c, 80) & Space(18))
        fVXDatFiles.AddToListFordatFile(New String("1"c, 80) & Space(18))
        fVXDatFiles.AddToListFordatFile(New String("1"c, 80) & Space(18))
        fVXDatFiles.AddToListFordatFile(New String("1"c, 80) & Space(18))
        fVXDatFiles.AddToListFordatFile(New String("1"c, 80) & Space(18))

        ' The tenth flag record is all "0" only for VXN and VXO, and the total stays at ten either
        ' way.
        If fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
            fVXDatFiles.AddToListFordatFile(New String("0"c, 80) & Space(18))
        Else
            fVXDatFiles.AddToListFordatFile(New String("1"c, 80) & Space(18))
        End If

        ' 90 blanks, two more, then 698 reach index 6000, where the Alarm Chip numbering starts.
        For i = 5210 To 5299
            fVXDatFiles.AddToListFordatFile(Space(98))
        Next

        fVXDatFiles.AddToListFordatFile(Space(98))
        fVXDatFiles.AddToListFordatFile(Space(98))

        For i = 5302 To 5999
            fVXDatFiles.AddToListFordatFile(Space(98))
        Next

        'Alarm Chip
        For i = 0 To 9
            ' 2000 numbered 98-character records fill 6000-7999, and the blank loop after them
            ' completes 8000-8999.
            fVXDatFiles.AddToListFordatFile(i & Space(97))
        Next

        For i = 10 To 99
            fVXDatFiles.AddToListFordatFile(i & Space(96))
        Next

        For i = 100 To 999
            fVXDatFiles.AddToListFordatFile(i & Space(95))
        Next

        For i = 1000 To 1999
            fVXDatFiles.AddToListFordatFile(i & Space(94))
        Next


        For i = 8000 To 8999
            fVXDatFiles.AddToListFordatFile(Space(98))
        Next


        ' Runs only once all 9000 records are in place, so whatever updateView reads sees the
        ' finished list.
        updateView()

    End Sub
#End Region
#End Region
End Class
