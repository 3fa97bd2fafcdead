' Turns settings records just read from a device into fixed-width text entries in the dat-file
' list, picking the target entry and the format from the read location code. Each case pulls up to
' sixteen records from fVXSerial.GetSerialRec and skips any that come back as 9999. It converts
' the rest into decimal text, character codes, bit strings or DecryptTeleNo output, and hands the
' result to fVXdatfiles.UpdateListLine with an entry index. Several settings span two read
' locations: the first call stores its characters in the class field TempMessage and the second
' call prepends them, so the pair must arrive in that order. Entry 36 packs many fields at fixed
' character ranges and is rebuilt one field at a time from its current text, and entry 49 is
' edited in place. Because Option Compare Text is in effect, the DeviceType comparisons ignore
' letter case.
Option Compare Text

Imports System.IO
Imports System.Math
Imports System.Threading
Imports System.Net.Sockets
Imports System.Text
Imports System.Runtime.CompilerServices
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Web
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class DataRdWr

    ''' <summary>
    ''' Dispatches on ReadLocation, whose Case lists group several codes onto the same setting, so
    ''' 1505, 1701, 3501 and 3993 are all handled as the first half of the unit text. A code that
    ''' matches no Case does nothing. Most strings are padded on the right with Space to 98
    ''' characters before UpdateListLine writes them.
    ''' </summary>
    Public Sub Updated_received_Settings_Location(ByVal ReadLocation As Integer, ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles)
        Dim Sernum As Integer, X As Integer, StrList As New List(Of String)
        Dim SerString As String = ""
        ' Tele is a one-byte array so the BitArray built from it has exactly eight bits, with bit
        ' 0 being the least significant bit of that byte.
        Dim Tele(0) As Byte, List As New List(Of Byte)
        Dim arr As BitArray
        'Save Setting to the appropriate location in lstVxdatFile.ListItems.Item(??).text
        Select Case ReadLocation
            ' Records 1 to 8 go to entries 0 to 7, one record per entry.
            Case 1504, 1700, 3992, 3500 'device
                For X = 1 To 8
                    ' A record value of 9999 means the record is absent, so the matching entry
                    ' keeps its previous text.
                    Sernum = fVXSerial.GetSerialRec(X)
                    If Sernum <> 9999 Then
                        ' For location 1504 only, record 1 is multiplied by 20 and a two-digit
                        ' result gets a leading zero: 3 gives 60, written as "060", while 5 gives
                        ' "100". A result of 0 stays as "0".
                        If X = 1 And ReadLocation = 1504 Then
                            SerString = CStr(Sernum * 20)
                            If SerString.Length = 2 Then SerString = "0" & SerString

                        Else
                            SerString = CStr(Sernum)
                        End If
                        ' Pads to the 98-character entry width used throughout this method.
                        SerString = SerString & Space(98 - SerString.Length)
                        'aside from range 04 to 11, this is the old, original way data write is occuring
                        fVXdatfiles.UpdateListLine(SerString, X - 1)
                    End If
                Next
                'These are specific additions that are not instinctively written to datFile
                If fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                    Sernum = fVXSerial.GetSerialRec(9)
                    If Sernum <> 9999 Then
                        SerString = CStr(Sernum) 'vxd95 default enable
                        SerString = SerString & Space(98 - SerString.Length)
                        fVXdatfiles.UpdateListLine(SerString, 40)
                    End If
                    Sernum = fVXSerial.GetSerialRec(10)
                    If Sernum <> 9999 Then
                        SerString = CStr(Sernum) 'vxd65 handsfree
                        SerString = SerString & Space(98 - SerString.Length)
                        fVXdatfiles.UpdateListLine(SerString, 41)
                    End If
                    Sernum = fVXSerial.GetSerialRec(12)
                    If Sernum <> 9999 Then
                        SerString = CStr(Sernum) 'VX7_16, VXD_15,VXH_18,VXK_24, VXM_22
                        SerString = SerString & Space(98 - SerString.Length)
                        fVXdatfiles.UpdateListLine(SerString, 25)
                    End If
                    ' X + 13 maps records 13, 14 and 15 onto entries 26, 27 and 28.
                    For X = 13 To 15
                        Sernum = fVXSerial.GetSerialRec(X) 'scrambler crypto steps vxk/vx7_xx, vxh_20, vxd_xx
                        If Sernum <> 9999 Then
                            SerString = CStr(Sernum)
                            SerString = SerString & Space(98 - SerString.Length)
                            fVXdatfiles.UpdateListLine(SerString, X + 13)
                        End If
                    Next
                    Sernum = fVXSerial.GetSerialRec(16)
                    If Sernum <> 9999 Then
                        SerString = CStr(Sernum) 'Mic3_V8 gain setting 3251iii, etc
                        SerString = SerString & Space(98 - SerString.Length)
                        fVXdatfiles.UpdateListLine(SerString, 5305)
                    End If
                Else
                    ' In all other device groups, X + 3 sends records 9 and 10 to entries 12 and
                    ' 13.
                    For X = 9 To 10
                        Sernum = fVXSerial.GetSerialRec(X) 'scrambler crypto steps VX1, 2,3,4,5,6
                        If Sernum <> 9999 Then
                            SerString = CStr(Sernum)
                            SerString = SerString & Space(98 - SerString.Length)
                            fVXdatfiles.UpdateListLine(SerString, X + 3)
                        End If
                    Next
                    If fVXSerial.DeviceType = "VXR" Then
                        ' For VXR, records 11 to 15 go to entries 24 to 28, and record 16 goes to
                        ' entry 5308.
                        For X = 11 To 15
                            Sernum = fVXSerial.GetSerialRec(X) 'scrambler crypto steps vxr_06-10
                            If Sernum <> 9999 Then
                                SerString = CStr(Sernum)
                                SerString = SerString & Space(98 - SerString.Length)
                                fVXdatfiles.UpdateListLine(SerString, X + 13)
                            End If
                        Next
                        Sernum = fVXSerial.GetSerialRec(16)
                        If Sernum <> 9999 Then
                            ' Record 16 is capped at 7, so a received 9 is stored as "7".
                            If Sernum <= 7 Then SerString = CStr(Sernum) Else SerString = "7"
                            SerString = SerString & Space(98 - SerString.Length)
                            fVXdatfiles.UpdateListLine(SerString, 5308)
                        End If
                    Else
                        ' The remaining device types take records 11 to 16 into entries 24 to 29.
                        For X = 11 To 16
                            Sernum = fVXSerial.GetSerialRec(X) 'scrambler crypto steps vx1, 2,3,4,5,6
                            If Sernum <> 9999 Then
                                SerString = CStr(Sernum)
                                SerString = SerString & Space(98 - SerString.Length)
                                fVXdatfiles.UpdateListLine(SerString, X + 13)
                            End If
                        Next
                    End If
                End If
                SerString = ""

            ' The unit text arrives in two reads of 16 character codes each. A 255 marks an unused
            ' position and is dropped, and 9999 is skipped as a missing record, so short text
            ' simply ends up shorter.
            Case 1505, 1506, 1701, 1702, 3501, 3502, 3993, 3994 'unit
                For X = 1 To 16
                    Sernum = fVXSerial.GetSerialRec(X)
                    If Sernum <> 9999 Then
                        If Sernum <> 255 Then 'only add to TeleNo string if entries
                            SerString = SerString & ChrW(Sernum) 'don't add if 255
                        End If
                    End If
                Next
                ' Second-half locations join the first half saved in TempMessage and write up to
                ' 32 characters to entry 9. First-half locations only store their text in
                ' TempMessage. A second half read on its own is joined to whatever TempMessage
                ' held before.
                If ReadLocation = 1506 Or ReadLocation = 1702 Or ReadLocation = 3502 Or ReadLocation = 3994 Then
                    SerString = TempMessage & SerString
                    SerString = SerString & Space(98 - SerString.Length)
                    fVXdatfiles.UpdateListLine(SerString, 9)
                    SerString = ""
                Else
                    TempMessage = SerString
                End If

            ' Uses the same two-read scheme as the unit text and writes to entry 42: 2243 and 3996
            ' store the first half, and 2244 and 3997 complete it.
            Case 2243, 2244, 3996, 3997 'MMS
                For X = 1 To 16
                    Sernum = fVXSerial.GetSerialRec(X)
                    If Sernum <> 9999 Then
                        If Sernum <> 255 Then 'only add to TeleNo string if entries
                            SerString = SerString & ChrW(Sernum) 'don't add if 255
                        End If
                    End If
                Next
                If ReadLocation = 3997 Or ReadLocation = 2244 Then
                    SerString = TempMessage & SerString
                    SerString = SerString & Space(98 - SerString.Length)
                    fVXdatfiles.UpdateListLine(SerString, 42)
                    SerString = ""
                Else
                    TempMessage = SerString
                End If

            ' Caller ID uses the scheme again: 3998 stores into TempMessage and 3999 writes the
            ' joined text to entry 43.
            Case 3998, 3999 'callerID
                For X = 1 To 16
                    Sernum = fVXSerial.GetSerialRec(X)
                    If Sernum <> 9999 Then
                        If Sernum <> 255 Then 'only add to TeleNo string if entries
                            SerString = SerString & ChrW(Sernum) 'don't add if 255
                        End If
                    End If
                Next
                If ReadLocation = 3999 Then
                    SerString = TempMessage & SerString
                    SerString = SerString & Space(98 - SerString.Length)
                    fVXdatfiles.UpdateListLine(SerString, 43)
                    SerString = ""
                Else
                    TempMessage = SerString
                End If

            ' Records 4 down to 1 are written as decimal numbers back to back, so records 1 to 4
            ' holding 5, 4, 3 and 2 produce "2345". A value of 10 or more adds several digits, and
            ' a missing record adds nothing.
            Case 1507, 1703, 3995 'timer
                For X = 4 To 1 Step -1
                    Sernum = fVXSerial.GetSerialRec(X) 'vx1,2,3,4,5,6 timer
                    If Sernum <> 9999 Then SerString = SerString & CStr(Sernum)
                Next
                SerString = SerString & Space(98 - SerString.Length)
                fVXdatfiles.UpdateListLine(SerString, 8)
                SerString = ""
            ' The VXR timer joins three reversed groups into entry 8: records 4 to 1, then 8 to 5,
            ' then 12 to 9, each in the same decimal form as the plain timer.
            Case 3503 ' vxr timer
                For X = 4 To 1 Step -1
                    Sernum = fVXSerial.GetSerialRec(X) 'vxr timer minute
                    If Sernum <> 9999 Then SerString = SerString & CStr(Sernum)
                Next
                For X = 8 To 5 Step -1
                    Sernum = fVXSerial.GetSerialRec(X) 'vxr timer eighths
                    If Sernum <> 9999 Then SerString = SerString & CStr(Sernum)
                Next
                For X = 12 To 9 Step -1
                    Sernum = fVXSerial.GetSerialRec(X) 'vxr timer hour
                    If Sernum <> 9999 Then SerString = SerString & CStr(Sernum)
                Next
                SerString = SerString & Space(98 - SerString.Length)
                fVXdatfiles.UpdateListLine(SerString, 8)
                SerString = ""
            ' The greeting stops at the first 255: setting X to 16 makes Next step past the end of
            ' the loop, so later records are ignored. A 9999 record is skipped, but reading
            ' continues.
            Case 1508, 1704, 3504, 4025 'powerup greeting
                For X = 1 To 16
                    Sernum = fVXSerial.GetSerialRec(X)
                    If Sernum <> 9999 Then
                        If Sernum <> 255 Then 'only add to TeleNo string if entries
                            SerString = SerString & ChrW(Sernum) 'don't add if 255
                        Else
                            X = 16
                        End If
                    End If
                Next
                SerString = SerString & Space(98 - SerString.Length)
                fVXdatfiles.UpdateListLine(SerString, 10)
                SerString = ""

            ' The clip list bytes are collected behind a leading &H65 byte and handed to
            ' DecryptTeleNo, whose returned text goes to entry 11. CByte raises OverflowException
            ' for any record value outside 0 to 255 other than the skipped 9999.
            Case 1509, 2245, 3516, 4015 'clip list
                StrList.Clear()
                List.Clear()
                SerString = ""
                List.Add(&H65)
                For X = 1 To 16
                    Sernum = fVXSerial.GetSerialRec(X)
                    If Sernum <> 9999 Then
                        List.Add(CByte(Sernum))
                    End If
                Next
                SerString = fVXSerial.DecryptTeleNo(List)
                SerString = SerString & Space(98 - SerString.Length)
                fVXdatfiles.UpdateListLine(SerString, 11)
                SerString = ""

            ' Up to eight character codes form the start text. A 255 replaces everything gathered
            ' so far with "00002359" and ends the loop, so the prefix is either the received
            ' characters or that fixed text.
            Case 1510  'Vox Start code string
                For X = 1 To 8
                    Sernum = fVXSerial.GetSerialRec(X)
                    If Sernum <> 9999 Then
                        If Sernum <> 255 Then 'only add to TeleNo string if entries
                            SerString = SerString & ChrW(Sernum) 'don't add if 255
                        Else
                            SerString = "00002359"
                            X = 8
                        End If
                    End If
                Next
                ' Record 10 is split into eight flag characters, least significant bit first. When
                ' record 16 equals &HAA, each flag copies its bit; otherwise bits 0 to 6 all read
                ' "1" and bit 7 reads "0". For example, &H05 with &HAA gives "10100000", and &H05
                ' without it gives "11111110".
                Tele(0) = CByte(fVXSerial.GetSerialRec(10))
                arr = New BitArray(Tele)
                For X = 0 To 6
                    If arr.Get(X) = True Then
                        SerString = SerString & "1"
                    Else
                        If fVXSerial.GetSerialRec(16) = &HAA Then
                            SerString = SerString & "0"
                        Else
                            SerString = SerString & "1"
                        End If
                    End If
                Next
                ' Both conditions are tested here, so bit 7 becomes "1" only when it is set and
                ' record 16 is &HAA.
                If arr.Get(7) And fVXSerial.GetSerialRec(16) = &HAA Then SerString = SerString & "1" Else SerString = SerString & "0"

                SerString = SerString & Space(98 - SerString.Length)
                ' The start code and its flags fill entry 14, the same entry that the first
                ' location of the 4005, 1705 and 3505 ranges writes further down.
                fVXdatfiles.UpdateListLine(SerString, 14)
                SerString = ""
            ' Record 1 always goes to entry 34, and the remaining records are placed according to
            ' device type.
            Case 1511, 1715, 3515, 4024 'Activate Digital Vox
                Sernum = fVXSerial.GetSerialRec(1)
                If Sernum <> 9999 Then
                    SerString = CStr(Sernum)
                    SerString = SerString & Space(98 - SerString.Length)
                    fVXdatfiles.UpdateListLine(SerString, 34)
                End If
                If fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                    'for those that vary Digital_VoxPrecent_cbo & lbl, save dt_vox
                    Sernum = fVXSerial.GetSerialRec(3)
                    If Sernum <> 9999 Then
                        SerString = CStr(Sernum + 48)
                        SerString = SerString & Space(98 - SerString.Length)
                        fVXdatfiles.UpdateListLine(SerString, 33)
                    End If
                    ' Only VXK and VXM also keep record 4, in entry 5307.
                    If fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                        Sernum = fVXSerial.GetSerialRec(4)
                        If Sernum <> 9999 Then
                            SerString = CStr(Sernum)
                            SerString = SerString & Space(98 - SerString.Length)
                            fVXdatfiles.UpdateListLine(SerString, 5307)
                        End If
                    End If
                    ' In this group, record 5 goes to entry 46 and records 7 and 8 go to entries
                    ' 44 and 45.
                    Sernum = fVXSerial.GetSerialRec(5)
                    If Sernum <> 9999 Then
                        SerString = CStr(Sernum) 'active sensitivity
                        SerString = SerString & Space(98 - SerString.Length)
                        fVXdatfiles.UpdateListLine(SerString, 46)
                    End If
                    Sernum = fVXSerial.GetSerialRec(7)
                    If Sernum <> 9999 Then
                        SerString = CStr(Sernum) 'vox_bk1 sensitivity
                        SerString = SerString & Space(98 - SerString.Length)
                        fVXdatfiles.UpdateListLine(SerString, 44)
                    End If
                    Sernum = fVXSerial.GetSerialRec(8)
                    If Sernum <> 9999 Then
                        SerString = CStr(Sernum) 'vox_bk2 sensitivity
                        SerString = SerString & Space(98 - SerString.Length)
                        fVXdatfiles.UpdateListLine(SerString, 45)
                    End If

                Else 'has digital vox, non-adtvd unit
                    ' Outside the first group, record 2 goes to entry 32 and record 3 (plus 48, as
                    ' above) to entry 33. Record 4 is then placed by type: the first list sends it
                    ' to entry 5305, and the second list sends it to entry 35 with record 7 going
                    ' to 5305. A type in neither list writes neither.
                    Sernum = fVXSerial.GetSerialRec(2)
                    If Sernum <> 9999 Then
                        SerString = CStr(Sernum)
                        SerString = SerString & Space(98 - SerString.Length)
                        fVXdatfiles.UpdateListLine(SerString, 32)
                    End If

                    Sernum = fVXSerial.GetSerialRec(3)
                    If Sernum <> 9999 Then
                        SerString = CStr(Sernum + 48)
                        SerString = SerString & Space(98 - SerString.Length)
                        fVXdatfiles.UpdateListLine(SerString, 33)
                    End If

                    If fVXSerial.DeviceType = "VX1" Or fVXSerial.DeviceType = "VX3" Or fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VXA" _
                    Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VX6" Or fVXSerial.DeviceType = "VXB" _
                    Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXR" Then
                        Sernum = fVXSerial.GetSerialRec(4)
                        If Sernum <> 9999 Then
                            SerString = CStr(Sernum)
                            SerString = SerString & Space(98 - SerString.Length)
                            fVXdatfiles.UpdateListLine(SerString, 5305)
                        End If
                    End If
                    If fVXSerial.DeviceType = "VX2" Or fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" _
                    Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                        Sernum = fVXSerial.GetSerialRec(4)
                        If Sernum <> 9999 Then
                            SerString = CStr(Sernum)
                            SerString = SerString & Space(98 - SerString.Length)
                            fVXdatfiles.UpdateListLine(SerString, 35)
                        End If
                        Sernum = fVXSerial.GetSerialRec(7)
                        If Sernum <> 9999 Then
                            SerString = CStr(Sernum)
                            SerString = SerString & Space(98 - SerString.Length)
                            fVXdatfiles.UpdateListLine(SerString, 5305)
                        End If
                    End If
                    ''test adaptive VOX, adv = 3 values, no adt but also not PA/LSA
                    'estimated default population
                    Try
                        ' Record 5 picks a letter for entry 37: 0 gives "D", 2 gives "B", and
                        ' anything else gives "G", including a missing 9999 or a thrown exception.
                        ' These letters are written without padding.
                        Sernum = fVXSerial.GetSerialRec(5)
                        If Sernum = 0 Then
                            fVXdatfiles.UpdateListLine("D", 37)
                        ElseIf Sernum = 2 Then
                            fVXdatfiles.UpdateListLine("B", 37)
                        Else
                            fVXdatfiles.UpdateListLine("G", 37)
                        End If
                    Catch ex As Exception
                        fVXdatfiles.UpdateListLine("G", 37)
                    End Try
                    ' Record 8 is kept in entry 5306 for these device types.
                    Sernum = fVXSerial.GetSerialRec(8)
                    If Sernum <> 9999 Then
                        SerString = CStr(Sernum)
                        SerString = SerString & Space(98 - SerString.Length)
                        fVXdatfiles.UpdateListLine(SerString, 5306)
                    End If
                End If

                ' Record 6 goes to entry 38 for every device type. If reading or writing throws,
                ' "0" is written instead.
                Try
                    'plus cross-genearl
                    Sernum = fVXSerial.GetSerialRec(6) 'active time
                    If Sernum <> 9999 Then
                        SerString = CStr(Sernum)
                        SerString = SerString & Space(98 - SerString.Length)
                        fVXdatfiles.UpdateListLine(SerString, 38)
                    End If
                Catch ex As Exception
                    fVXdatfiles.UpdateListLine("0", 38)
                End Try

                ' Only VXR puts record 7 into entry 40, and "1" is written there if that step
                ' throws.
                If fVXSerial.DeviceType = "VXR" Then
                    Try
                        Sernum = fVXSerial.GetSerialRec(7)
                        If Sernum <> 9999 Then
                            SerString = CStr(Sernum)
                            SerString = SerString & Space(98 - SerString.Length)
                            fVXdatfiles.UpdateListLine(SerString, 40)
                        End If
                    Catch ex As Exception
                        fVXdatfiles.UpdateListLine("1", 40)
                    End Try
                End If

                ' Record 9 goes to entry 47, with "0" written if an exception occurs. Record 10
                ' then goes to entry 48 without such a fallback.
                Try
                    'plus cross-genearl
                    Sernum = fVXSerial.GetSerialRec(9)
                    If Sernum <> 9999 Then
                        SerString = CStr(Sernum)
                        SerString = SerString & Space(98 - SerString.Length)
                        fVXdatfiles.UpdateListLine(SerString, 47)
                    End If
                Catch ex As Exception
                    fVXdatfiles.UpdateListLine("0", 47)
                End Try

                Sernum = fVXSerial.GetSerialRec(10) 'active time
                If Sernum <> 9999 Then
                    SerString = CStr(Sernum)
                    SerString = SerString & Space(98 - SerString.Length)
                    fVXdatfiles.UpdateListLine(SerString, 48)
                End If
                ' Record 11 sets only the first character of the existing entry 49, read through
                ' the default indexer: 1 makes it "1" and any other value makes it "0". The rest
                ' of that entry is left as it was.
                Sernum = fVXSerial.GetSerialRec(11)
                SerString = fVXdatfiles(49) 'first parameter '00010'
                If Sernum = 1 Then Mid(SerString, 1, 1) = "1" Else Mid(SerString, 1, 1) = "0"
                fVXdatfiles.UpdateListLine(SerString, 49)
                ' Record 12 becomes flag characters for entry 5300: the value minus 80 is written
                ' in binary, lowest bit first, using four bits for VXR and three for other types.
                ' For example, 83 gives 3, shown as "1100" on VXR and "110" elsewhere. Values
                ' outside 81 to 95 (81 to 87 for other types) give all zeros.
                Sernum = fVXSerial.GetSerialRec(12)
                If fVXSerial.DeviceType = "VXR" Then
                    Select Case Sernum
                        Case 81
                            SerString = "1000"
                        Case 82
                            SerString = "0100"
                        Case 83
                            SerString = "1100"
                        Case 84
                            SerString = "0010"
                        Case 85
                            SerString = "1010"
                        Case 86
                            SerString = "0110"
                        Case 87
                            SerString = "1110"
                        Case 88
                            SerString = "0001"
                        Case 89
                            SerString = "1001"
                        Case 90
                            SerString = "0101"
                        Case 91
                            SerString = "1101"
                        Case 92
                            SerString = "0011"
                        Case 93
                            SerString = "1011"
                        Case 94
                            SerString = "0111"
                        Case 95
                            SerString = "1111"
                        Case Else
                            SerString = "0000"
                    End Select
                Else
                    Select Case Sernum
                        Case 81
                            SerString = "100"
                        Case 82
                            SerString = "010"
                        Case 83
                            SerString = "110"
                        Case 84
                            SerString = "001"
                        Case 85
                            SerString = "101"
                        Case 86
                            SerString = "011"
                        Case 87
                            SerString = "111"
                        Case Else
                            SerString = "000"
                    End Select
                End If
                SerString = SerString & Space(98 - SerString.Length)
                fVXdatfiles.UpdateListLine(SerString, 5300)
                ' Record 13 becomes "1" only when it equals 1, and "0" for any other value.
                Sernum = fVXSerial.GetSerialRec(13) 'opomodeen
                If Sernum = 1 Then SerString = "1" & Space(98 - SerString.Length) Else SerString = "0" & Space(98 - SerString.Length)
                fVXdatfiles.UpdateListLine(SerString, 5301)
                ' Record 14 is read as sign and magnitude: the top bit &H80 marks a negative
                ' value, so &H86 (134) is written as "-6" and &H06 as "6". The result is not
                ' padded.
                Sernum = fVXSerial.GetSerialRec(14) 'dbset
                If Sernum >= &H80 Then
                    Sernum -= &H80
                    SerString = "-" & Sernum.ToString
                Else
                    SerString = Sernum.ToString
                End If
                fVXdatfiles.UpdateListLine(SerString, 5302)
                ' Record 15 is handled like record 13 and goes to entry 5303.
                Sernum = fVXSerial.GetSerialRec(15) 'filter
                If Sernum = 1 Then SerString = "1" & Space(98 - SerString.Length) Else SerString = "0" & Space(98 - SerString.Length)
                fVXdatfiles.UpdateListLine(SerString, 5303)
                ' Record 16 keeps 0 and 2 as they are and turns every other value into "1".
                Sernum = fVXSerial.GetSerialRec(16) 'penable
                If Sernum = 0 Then
                    SerString = "0" & Space(98 - SerString.Length)
                ElseIf Sernum = 2 Then
                    SerString = "2" & Space(98 - SerString.Length)
                Else
                    SerString = "1" & Space(98 - SerString.Length)
                End If
                fVXdatfiles.UpdateListLine(SerString, 5304)
                SerString = ""

            ' Each of these ranges covers ten consecutive locations that share the start code
            ' format used for 1510.
            Case 4005 To 4014, 1705 To 1714, 3505 To 3514
                For X = 1 To 8
                    Sernum = fVXSerial.GetSerialRec(X)
                    If Sernum <> 9999 Then
                        If Sernum <> 255 Then 'only add to TeleNo string if entries
                            SerString = SerString & ChrW(Sernum) 'don't add if 255
                        Else
                            SerString = "00002359"
                            X = 8
                        End If
                    End If
                Next
                Tele(0) = CByte(fVXSerial.GetSerialRec(10))
                arr = New BitArray(Tele)
                For X = 0 To 6
                    If arr.Get(X) = True Then
                        SerString = SerString & "1"
                    Else
                        If fVXSerial.GetSerialRec(16) = &HAA Then
                            SerString = SerString & "0"
                        Else
                            SerString = SerString & "1"
                        End If
                    End If
                Next
                If arr.Get(7) And fVXSerial.GetSerialRec(16) = &HAA Then SerString = SerString & "1" Else SerString = SerString & "0"
                ' The target entry is the location's offset within its range plus 14: 4005, 3505
                ' and 1705 all give 14, and 4014, 3514 and 1714 all give 23. Locations of 4000 and
                ' up subtract 3991, those of 3500 and up subtract 3491, and the rest subtract
                ' 1691.
                If ReadLocation >= 4000 Then Sernum = ReadLocation - 3991 Else If ReadLocation >= 3500 Then Sernum = ReadLocation - 3491 Else Sernum = ReadLocation - 1691
                SerString = SerString & Space(98 - SerString.Length)
                fVXdatfiles.UpdateListLine(SerString, Sernum)
                SerString = ""

            ' Entry 36 packs several fixed-width fields one after another. Each case below
            ' rebuilds it from its current text with Mid, replacing only its own character range.
            Case 1512, 1716, 3517, 4016 'rf addr config
                For X = 1 To 6
                    Sernum = fVXSerial.GetSerialRec(X)
                    If Sernum <> 9999 Then
                        ' Only ASCII digits "0" to "9" are kept, and other values become a space,
                        ' which the upload sends back as &HFF, so the field stays six chars. A
                        ' missing record (9999) becomes "0".
                        If Sernum >= &H30 And Sernum <= &H39 Then SerString = SerString & ChrW(Sernum) Else SerString = SerString & " " 'only add to TeleNo string if entries & ascii numerals
                    Else : SerString = SerString & "0"
                    End If
                Next
                ' The six address characters come first, and everything from character 7 of the
                ' existing entry is kept unchanged.
                SerString = SerString & Mid(fVXdatfiles(36), 7, 128) 'remains from existing, this is for the bytes have changed (first time file is read)
                fVXdatfiles.UpdateListLine(SerString, 36)
                SerString = ""

            ' Decoded like the clip list, with a leading &H65 byte and then DecryptTeleNo.
            Case 1513, 1717, 3518, 4017 'serial pass
                StrList.Clear()
                List.Clear()
                SerString = ""
                List.Add(&H65)
                For X = 1 To 16
                    Sernum = fVXSerial.GetSerialRec(X)
                    If Sernum <> 9999 Then
                        List.Add(CByte(Sernum))
                    End If
                Next
                SerString = fVXSerial.DecryptTeleNo(List)
                ' The decoded text is padded to 32 characters and placed after the six address
                ' characters of entry 36, followed by the old text from character 38 onward.
                SerString = SerString & Space(32 - SerString.Length)
                SerString = Mid(fVXdatfiles(36), 1, 6) & SerString & Mid(fVXdatfiles(36), 38, 96) 'padded to 16 characters, plus 4 inserted bytes
                fVXdatfiles.UpdateListLine(SerString, 36)
                SerString = ""

            ' Up to 16 character codes are read, stopping at the first 255.
            Case 1514, 1718, 3519, 4018 'fixed frequency offset
                For X = 1 To 16
                    Sernum = fVXSerial.GetSerialRec(X)
                    If Sernum <> 9999 Then
                        If Sernum <> 255 Then
                            SerString = SerString & ChrW(Sernum)
                        Else
                            X = 16
                        End If
                    End If
                Next
                ' At most 16 codes are collected, so padding always yields exactly 16 characters.
                ' The first 38 characters of entry 36 are kept, then this field, then the old text
                ' from character 54.
                SerString = SerString & Space(16 - SerString.Length)
                SerString = Mid(fVXdatfiles(36), 1, 38) & SerString & Mid(fVXdatfiles(36), 54, 80) 'this is for a 16-byte parameter
                fVXdatfiles.UpdateListLine(SerString, 36)
                SerString = ""

            ' Uses the same 16-character pattern, placed after the first 54 characters of entry 36
            ' and followed by the old text from character 70.
            Case 1515, 1719, 3520, 4019 'long duration timer
                For X = 1 To 16
                    Sernum = fVXSerial.GetSerialRec(X)
                    If Sernum <> 9999 Then
                        If Sernum <> 255 Then 'only add to TeleNo string if entries
                            SerString = SerString & ChrW(Sernum) 'don't add if 255
                        Else
                            X = 16
                        End If
                    End If
                Next
                SerString = SerString & Space(16 - SerString.Length)
                SerString = Mid(fVXdatfiles(36), 1, 54) & SerString & Mid(fVXdatfiles(36), 70, 64) 'this is for a 16-byte parameter
                fVXdatfiles.UpdateListLine(SerString, 36)
                SerString = ""

            ' Uses the same 16-character pattern, placed after the first 70 characters of entry 36
            ' and followed by the old text from character 86.
            Case 1516, 1720, 3521, 4020 'dtmf tel no
                For X = 1 To 16
                    Sernum = fVXSerial.GetSerialRec(X)
                    If Sernum <> 9999 Then
                        If Sernum <> 255 Then 'only add to TeleNo string if entries
                            SerString = SerString & ChrW(Sernum) 'don't add if 255
                        Else
                            X = 16
                        End If
                    End If
                Next
                SerString = SerString & Space(16 - SerString.Length)
                SerString = Mid(fVXdatfiles(36), 1, 70) & SerString & Mid(fVXdatfiles(36), 86, 48) 'this is for a 16-byte parameter
                fVXdatfiles.UpdateListLine(SerString, 36)
                SerString = ""

            ' Uses the same 16-character pattern, placed after the first 86 characters of entry 36
            ' and followed by the old text from character 102.
            Case 1517, 1721, 3522, 4021 'Cross Connect TeleNo
                For X = 1 To 16
                    Sernum = fVXSerial.GetSerialRec(X)
                    If Sernum <> 9999 Then
                        If Sernum <> 255 Then 'only add to TeleNo string if entries
                            SerString = SerString & ChrW(Sernum) 'don't add if 255
                        Else
                            X = 16
                        End If
                    End If
                Next
                SerString = SerString & Space(16 - SerString.Length)
                SerString = Mid(fVXdatfiles(36), 1, 86) & SerString & Mid(fVXdatfiles(36), 102, 32) 'this is for a 16-byte parameter
                fVXdatfiles.UpdateListLine(SerString, 36)
                SerString = ""

            ' Uses the same 16-character pattern, placed after the first 102 characters of entry
            ' 36 and followed by the old text from character 118.
            Case 1518, 1722, 3523, 4022 'DTMF code string
                For X = 1 To 16
                    Sernum = fVXSerial.GetSerialRec(X)
                    If Sernum <> 9999 Then
                        If Sernum <> 255 Then 'only add to TeleNo string if entries
                            SerString = SerString & ChrW(Sernum) 'don't add if 255
                        Else : X = 16
                        End If
                    End If
                Next
                SerString = SerString & Space(16 - SerString.Length)
                SerString = Mid(fVXdatfiles(36), 1, 102) & SerString & Mid(fVXdatfiles(36), 118, 16) 'this is for a 16-byte parameter
                fVXdatfiles.UpdateListLine(SerString, 36)
                SerString = ""

            ' This is the last field of entry 36: the first 118 characters are kept and this
            ' 16-character field ends the entry, so anything that followed is dropped.
            Case 1519, 1723, 3524, 4023 'DTMF code string
                For X = 1 To 16
                    Sernum = fVXSerial.GetSerialRec(X)
                    If Sernum <> 9999 Then
                        If Sernum <> 255 Then 'only add to TeleNo string if entries
                            SerString = SerString & ChrW(Sernum) 'don't add if 255
                        Else : X = 16
                        End If
                    End If
                Next
                SerString = SerString & Space(16 - SerString.Length)
                SerString = Mid(fVXdatfiles(36), 1, 118) & SerString 'this is for a 16-byte parameter
                fVXdatfiles.UpdateListLine(SerString, 36)
                SerString = ""

        End Select
    End Sub

End Class
