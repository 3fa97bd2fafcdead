Option Compare Text
Option Infer On

Imports System.Xml
Imports System.IO.Ports
Imports System.Text
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Runtime.InteropServices

Partial Public Class DataRdWr
    ''' <summary>
    ''' Updates Free Time Schedule with freetimeband data from the Handunit into the Unit.dat.
    ''' No deviation from action in non-programmer handsets.
    ''' </summary>
    ''' <param name="tempBytes"  >BytedArray of freetimeband values</param>
    Public Sub Update_received_FreeTimeband_Location(ByVal DatFileLocation As Integer, ByRef fVXSerial As VXSerial,
                                                     ByRef fVXDatfiles As VXdatFiles, ByVal tempBytes As List(Of Byte))
        Dim temp1 As String = ""
        Dim temp2 As Integer = 0
        Dim tempByteArray(0) As Byte
        Dim tempBitArray As BitArray
        For n = 1 To 8 Step 1   'get the name 
            temp2 = tempBytes(n)
            If temp2 <> 9999 Then
                If temp2 <> &HFF Then
                    temp1 += ChrW(temp2)
                Else
                    ' Setting n to 8 ends the loop at the next Next, so 0xFF terminates the name.
                    ' The name is not padded, so the fields after it start right after its last
                    ' character.
                    n = 8
                End If
            End If
        Next
        '***** Start OID_data Enabled YNYNYNY
        tempByteArray(0) = tempBytes(10)                      'get the apt locale and if it is OID_data enabled
        ' BitArray lists bit 0 first, so the seven flags are written least significant bit first.
        ' Bit 7 is kept for the disabled flag at the end.
        tempBitArray = New BitArray(tempByteArray)
        For n = 0 To 6 Step 1
            If tempBitArray(n) Then
                temp1 += "1"
            Else
                temp1 += "0"
            End If
        Next
        '***** ret_zone Y12 (12=12 dif options)
        temp2 = tempBytes(12)
        ' Codes 1, 2 and 3 give "0", "1" and "2"; codes 11 and 12 give "1" and "2". Any other code
        ' falls back to "1".
        Select Case temp2
            Case 1
                temp1 += "0"
            Case 2
                temp1 += "1"
            Case 3
                temp1 += "2"
            Case 11
                temp1 += "1"
            Case 12
                temp1 += "2"
            Case Else
                temp1 += "1"
        End Select
        '****** Multiplier MnnnnnY
        temp2 = tempBytes(11)
        ' Values 0 to 50 become a five-character field, e.g. 7 gives "00107" and 25 gives "00125".
        If temp2 < 51 Then
            Dim tempstring As String = Convert.ToString(temp2)         'temp2.ToString
            If tempstring.Length = 1 Then
                temp1 += ("0010" & tempstring)     'multiplier = temp2
            Else
                temp1 += ("001" & tempstring)     'multiplier = temp2
            End If

        Else
            ' Option Compare Text makes "m" match as well. Any other byte of 51 or more counts as
            ' hours.
            If ChrW(temp2) = "M" Then    'multiplier is "M"inutes
                temp1 += "01000"
            Else    'multiplier is "H"ours
                temp1 += "10000"
            End If
        End If
        If tempBitArray(7) Then 'disabled
            temp1 += "1"
        Else
            temp1 += "0"
        End If
        ' Pads the record to 98 characters. The name plus 14 flag characters is at most 22, so
        ' Space never gets a negative count.
        temp1 += Space(98 - temp1.Length)
        fVXDatfiles.UpdateListLine(temp1, DatFileLocation)
        temp1 = ""
    End Sub

    ''' <summary>
    ''' Updates the access timeband (only change is Access Locale aka DTMF Signal
    ''' </summary>
    ''' <param name="tempBytes"  >Value from handset = Access DTMF to use</param>
    Public Sub Update_received_AccessTimeband_Location(ByVal DatFileLocation As Integer, ByRef fVXSerial As VXSerial,
                                                       ByRef fVXDatfiles As VXdatFiles, ByVal tempBytes As List(Of Byte))
        Dim temp1 As String = ""
        Dim temp2 As Integer = 0
        Dim tempByteArray(0) As Byte
        Dim tempBitArray As BitArray
        For n = 1 To 8 Step 1   'get the name 
            temp2 = tempBytes(n)
            If temp2 <> 9999 Then
                If temp2 <> &HFF Then
                    temp1 += ChrW(temp2)
                Else
                    n = 8
                End If
            End If
        Next
        ' Same layout as the free timeband, but without the return zone and multiplier fields.
        tempByteArray(0) = tempBytes(10)    'get the access dtmf value
        tempBitArray = New BitArray(tempByteArray)
        For n = 0 To 6 Step 1
            If tempBitArray(n) Then
                temp1 += "1"
            Else
                temp1 += "0"
            End If
        Next
        If tempBitArray(7) Then 'disabled 
            temp1 += "1"
        Else
            temp1 += "0"
        End If
        temp1 += Space(98 - temp1.Length)
        fVXDatfiles.UpdateListLine(temp1, DatFileLocation)
        temp1 = ""
    End Sub

    ''' <summary>
    ''' Access levels update as follows:
    ''' Does not update anything in datfile above 1549, so min of 151 levels maximum of 1400 Levels
    ''' </summary>
    ''' <param name="tempBytes"  >Contains BitArray of Access by Button Levels from the Handset</param>
    Public Sub Update_received_AccessLevels_Location(ByVal DatFileLocation As Integer, ByRef fVXSerial As VXSerial,
                                                     ByRef fVXDatfiles As VXdatFiles, ByVal tempBytes As List(Of Byte))
        Dim temp1 As String = ""
        Dim temp2 As Integer = 0
        Dim tempByteArray(0) As Byte
        Dim tempBitArray As BitArray

        ' Ten bytes from index 1 each give eight characters, least significant bit first, filling
        ' columns 0 to 79. The rest of the line is kept.
        For n = 0 To 9 Step 1   'get the Access Level 10buttons
            tempByteArray(0) = tempBytes(n + 1)
            tempBitArray = New BitArray(tempByteArray)
            For m = 0 To 7 Step 1
                If tempBitArray(m) Then
                    temp1 += "1"
                Else
                    temp1 += "0"
                End If
            Next
        Next
        temp1 += fVXDatfiles.GetSubStringtoEnd(DatFileLocation, 80)
        fVXDatfiles.UpdateListLine(temp1, DatFileLocation)
        temp1 = ""
    End Sub

    ''' <summary>
    ''' APN does update as follows:
    ''' Gets ChrW value between <= 126, then it's added to temp1() and return follows alphabetically
    ''' 16 x Character Length
    ''' </summary>
    ''' <param name="tempBytes"  >Contains Array of APN name Chars in Decimal</param>
    ''' <param name="tempString1  ">Extends to next word if this is the 2nd update for alphabetical name. Workaround is to do the basics of the INsert routine for APN names</param>
    Public Function Update_received_APN_Location(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles,
                                                 ByVal tempBytes As List(Of Byte), ByVal tempString1 As String, ByVal MoreWords As Boolean) As String
        Dim temp1 As String = ""
        Dim temp2 As Integer = 0
        For n = 1 To 16 Step 1   'get the Access Level 10buttons
            temp2 = tempBytes(n)
            If temp2 <> 9999 Then
                ' The first byte above 126 ends the name. Any byte from 0 to 126, control codes
                ' included, is taken as a character.
                If temp2 <= 126 Then
                    temp1 += ChrW(temp2)
                Else
                    Exit For
                End If
            End If
        Next
        ' Each call appends one 16-character block. The caller must pass the returned string back
        ' in until MoreWords is False.
        tempString1 += temp1 & Space(16 - temp1.Length)
        temp1 = ""
        If Not MoreWords Then
            temp1 = Mid(fVXDatfiles(49), 1, 1) + Mid(tempString1, 33, 32) + Mid(tempString1, 65, 16) + Mid(tempString1, 81, 16) + Mid(tempString1, 1, 16) + Mid(tempString1, 17, 16)
            fVXDatfiles.UpdateListLine(temp1, 49)
        End If
        Return tempString1
    End Function

    ''' <summary>
    ''' Updates Holidays locations in Unit.xml
    ''' </summary>
    ''' <param name="fVXSerial"></param>
    ''' <param name="fVXDatfiles"></param>
    ''' <param name="DatFileLocation"></param>
    Public Sub Update_received_Holidays_Locations(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles,
                                                  ByVal DatFileLocation As Integer, ByVal tempBytes As List(Of Byte))
        Dim temp1(1) As Byte
        Dim temp2 As Integer = DatFileLocation
        Dim temp_date As String
        Dim temp_byte As Byte
        For m = 0 To 3 Step 1
            ' Each holiday takes four bytes starting at index 1, and the fourth byte is never
            ' read. A day over 31, month over 12 or year over 99 falls back to "01". Example:
            ' bytes 25, 12, 24 give "25/12/24".
            If tempBytes(m * 4 + 1) > 31 Then         'first set location in datfile to usefulldates
                temp_date = "01/"
            Else
                temp_byte = tempBytes(m * 4 + 1)         '1st byte of each holiday bytes array
                temp_date = temp_byte.ToString("00") + "/"
            End If
            If tempBytes(m * 4 + 2) > 12 Then         '2nd set location in datfile to usefulldates
                temp_date += "01/"
            Else
                temp_byte = tempBytes(m * 4 + 2)
                temp_date += temp_byte.ToString("00") + "/"    '2nd byte of each holiday bytes array
            End If
            If tempBytes(m * 4 + 3) > 99 Then         '3rd set location in datfile to usefulldates
                temp_date += "01"
            Else
                temp_byte = tempBytes(m * 4 + 3)       '3rd byte of each holiday bytes array
                temp_date += temp_byte.ToString("00")
            End If
            ' The four holidays go to four consecutive lines starting at DatFileLocation.
            fVXDatfiles.UpdateListLine(temp_date, temp2)
            temp2 += 1
        Next
    End Sub

    ''' <summary>
    ''' Updates the location for buttons from serial data for types:
    ''' VXI 4810 150 VXJ 2250 VXN 4810 300 VXO 2250 300
    ''' Callerstart must go in to see if they are ODD or EVEN in 4 bit addresses 
    ''' </summary>
    ''' <param name="EEAddr  ">Is the target button 0 to 63, odd or even have a differnt bit location. Is used to show go odd or even</param>
    Public Sub Update_received_4810_150_Buttons_Location(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles,
                                                         ByVal DatFileLocation As Integer, ByVal EEAddr As Integer, ByVal odd As Boolean)
        Dim temp1 As String = ""
        Dim tempInteger As Integer
        tempInteger = fVXSerial.GetTeleAsString.Count
        ' The cap only keeps Space from getting a negative count. A number longer than 32
        ' characters is still written whole and pushes later columns right.
        If tempInteger > 32 Then : tempInteger = 32 : End If
        ' Above address 99 the two slots are 98 to 129 and 130 to 161; otherwise they are 4 to 35
        ' and 36 to 67.
        If EEAddr > 99 Then
            If Not odd Then
                temp1 = fVXDatfiles.GetSubString(DatFileLocation, 0, 98) + fVXSerial.GetTeleAsString +
                    Space(32 - tempInteger) + fVXDatfiles.GetSubStringtoEnd(DatFileLocation, 130)
            Else
                temp1 = fVXDatfiles.GetSubString(DatFileLocation, 0, 130) + fVXSerial.GetTeleAsString + Space(32 - tempInteger) +
                    fVXDatfiles.GetSubStringtoEnd(DatFileLocation, 162)
            End If
        Else
            If Not odd Then
                temp1 = fVXDatfiles.GetSubString(DatFileLocation, 0, 4) + fVXSerial.GetTeleAsString + Space(32 - tempInteger) +
                    fVXDatfiles.GetSubStringtoEnd(DatFileLocation, 36)
            Else
                temp1 = fVXDatfiles.GetSubString(DatFileLocation, 0, 36) + fVXSerial.GetTeleAsString + Space(32 - tempInteger) +
                    fVXDatfiles.GetSubStringtoEnd(DatFileLocation, 68)
            End If
        End If
        fVXDatfiles.UpdateListLine(temp1, DatFileLocation)
    End Sub
    ''' <summary>
    ''' Updates the location for buttons from serial data for types:
    ''' BGI-1 Resolute 10 Buttons
    ''' </summary>
    ''' <param name="EEAddr  ">Is the target button 0 to 63, odd or even have a differnt bit location. Is used to show go odd or even</param>
    Public Sub Update_received_Resolute_Buttons_Location(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles,
                                                         ByVal DatFileLocation As Integer, ByVal EEAddr As Integer)
        Dim temp1 As String = ""
        Dim tempInteger As Integer
        tempInteger = fVXSerial.GetTeleAsString.Count
        If tempInteger > 32 Then : tempInteger = 32 : End If
        Dim Loc1, Loc2 As Integer
        ' Maps the last digit of the address to a 32-character slot. Columns 68 to 97 and column
        ' 162 lie between slots and are kept unchanged.
        Select Case (EEAddr Mod 10)
            Case 0 : Loc1 = 4 : Loc2 = 36
            Case 1 : Loc1 = 36 : Loc2 = 68
            Case 2 : Loc1 = 98 : Loc2 = 130
            Case 3 : Loc1 = 130 : Loc2 = 162
            Case 4 : Loc1 = 163 : Loc2 = 195
            Case 5 : Loc1 = 195 : Loc2 = 227
            Case 6 : Loc1 = 227 : Loc2 = 259
            Case 7 : Loc1 = 259 : Loc2 = 291
            Case 8 : Loc1 = 291 : Loc2 = 323
            Case 9 : Loc1 = 323 : Loc2 = 355
        End Select
        temp1 = fVXDatfiles.GetSubString(DatFileLocation, 0, Loc1) + fVXSerial.GetTeleAsString +
            Space(32 - tempInteger) + fVXDatfiles.GetSubStringtoEnd(DatFileLocation, Loc2)
        fVXDatfiles.UpdateListLine(temp1, DatFileLocation)
    End Sub
    ''' <summary>
    ''' Updates activetimebands for Buttons from 0 - 9
    ''' </summary>
    ''' <param name="ReceivedBytes  ">Is the 3 X 8 bit locations that equates to 10 x 3 bits</param>
    Public Sub Update_received_Resolute_ButtonActiveTimebands_Location(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal DatFileLocation As Integer)
        Dim temp1 As String = ""
        Dim tempBite As Integer
        Dim tempByteArray(0) As Byte
        Dim tempBitArray As BitArray
        Dim tempByteList As List(Of Byte) = fVXSerial.ReceivedBytes
        tempByteArray(0) = tempByteList(1)
        tempBitArray = New BitArray(tempByteArray)
        ' Unlike the other decoders, this reads bits most significant first. Byte 1 gives bits 7
        ' to 0 and byte 2 gives bits 7 and 6. The result is ten characters at columns 355 to 364,
        ' one per button.
        For tempBite = 7 To 0 Step -1       '0 to 7
            If tempBitArray(tempBite) Then
                temp1 += "1"
            Else
                temp1 += "0"
            End If
        Next
        tempByteArray(0) = tempByteList(2)
        tempBitArray = New BitArray(tempByteArray)
        For tempBite = 7 To 6 Step -1
            If tempBitArray(tempBite) Then
                temp1 += "1"
            Else
                temp1 += "0"
            End If
        Next
        ' Keeps everything outside columns 355 to 364.
        temp1 = fVXDatfiles.GetSubString(DatFileLocation, 0, 355) + temp1 + fVXDatfiles.GetSubStringtoEnd(DatFileLocation, 365)
        fVXDatfiles.UpdateListLine(temp1, DatFileLocation)
    End Sub
    ''' <summary>
    ''' Updates DND and DivertsTo for all 10 buttons.
    ''' </summary>
    Public Sub Update_received_Resolute_DND_DivertTo_All(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles)
        Dim templine As String = ""
        Dim tempint As Byte
        Dim tempString As String
        Dim temp2 As Integer
        Dim tempByteList As List(Of Byte) = fVXSerial.ReceivedBytes
        For n = 0 To 7 Step 1
            ' DND comes from byte n+1 and the divert target from byte n+9.
            tempint = tempByteList(n + 1)            'gets the dnd
            tempString = tempint.ToString        'turns into a string
            temp2 = tempString.Length          'gets length of string
            temp2 = 3 - temp2                  'substracts 3 from it
            tempString += Space(temp2)         'adds the correct number of spaces.
            tempint = tempByteList(n + 9)
            templine = tempint.ToString
            temp2 = templine.Length
            temp2 = 3 - temp2
            templine += Space(temp2)
            templine = fVXDatfiles.GetSubString(50 + n, 0, 365) & templine & tempString &
                fVXDatfiles.GetSubStringtoEnd(50 + n, 371)
            fVXDatfiles.UpdateListLine(templine, 50 + n)
        Next
    End Sub
    ''' <summary>
    ''' Does three basic functions for APT locates in general:
    ''' 1 - <= 2 Updates for Desc, Tele and BinaryValues (should have these 3 sections in three seperate modules for each type.
    ''' 2 - Callerstart updates, values for all VIX types are different, some require special formulas to convert to tele numbers
    ''' 3 - Theres handlehandselect (the most important, Serial1 value is for Button start and calls, Serial2 value is for programming start
    ''' </summary>
    ''' <param name="ReceivedBytes  ">Name of APTs must start from letters earlier then 0</param>
    Public Sub Update_received_Digital_Apartments(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles,
                                                  ByVal DatFileLocation As Integer, ByVal EEAddr As Integer, ByVal WordPart As Integer)
        Dim tempInteger As Integer
        Dim tempByteList As New List(Of Byte)
        Dim templine As String = ""
        ' Each WordPart rewrites different columns. A WordPart outside 0 to 5 leaves templine
        ' empty, and that empty string is still written to the line.
        If WordPart = 0 Then
            Dim tempByteList2 As List(Of Byte) = fVXSerial.ReceivedBytes
            tempByteList.Clear()
            ' Bytes 0 to 6 and 6 to 12 both include byte 6.
            For n = 0 To 6 Step 1
                tempByteList.Add(tempByteList2(n))
            Next
            templine = fVXDatfiles.GetSubString(DatFileLocation + EEAddr, 0, 68) & fVXSerial.BytesToString(tempByteList, 6) &
                Space(6 - fVXSerial.BytesToString(tempByteList, 6).Count)
            tempByteList.Clear()
            For n = 6 To 12 Step 1          '6 to 12
                tempByteList.Add(tempByteList2(n))
            Next
            templine += fVXDatfiles.GetSubString(DatFileLocation + EEAddr, 74, 16) & fVXSerial.BytesToString(tempByteList, 6) &
                Space(6 - fVXSerial.BytesToString(tempByteList, 6).Count)
            ' Byte 13 is compared with ASCII "1"; anything else gives "2".
            If tempByteList2(13) = 49 Then 'equals ascii 1
                templine += "1"
            Else
                templine += "2"
            End If

            ' Only a digit "0" to "9" is written as received; any other byte gives "0".
            If tempByteList2(14) >= 48 AndAlso tempByteList2(14) - 48 <= 9 Then
                templine += ChrW(tempByteList2(14))
            Else
                templine += "0"
            End If
            templine += fVXDatfiles.GetSubStringtoEnd(DatFileLocation + EEAddr, 98)
        ElseIf WordPart = 1 Then
            Dim tempByteList2 As List(Of Byte) = fVXSerial.ReceivedBytes
            templine = fVXDatfiles.GetSubString(DatFileLocation + EEAddr, 0, 74) & fVXSerial.BytesToString(tempByteList2, 16) &
                Space(16 - fVXSerial.BytesToString(tempByteList2, 16).Count) & fVXDatfiles.GetSubStringtoEnd(DatFileLocation + EEAddr, 90)
        ElseIf WordPart = 2 Then	'wordpart 2
            If fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or
                    fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then		'VXI VXJ VXN VXO
                Dim tempByteList2 As List(Of Byte) = fVXSerial.ReceivedBytes
                tempByteList.Clear()
                For n = 0 To 8 Step 1
                    tempByteList.Add(tempByteList2(n))
                Next
                ' Two nine-byte groups share byte 8 and fill the slots at 4 and 36. The length is
                ' not capped here: a decoded number over 32 characters makes Space throw.
                Dim temp1 As String = fVXSerial.DecryptTeleNo(tempByteList)
                tempInteger = temp1.Length
                templine = fVXDatfiles.GetSubString(DatFileLocation + EEAddr, 0, 4) & temp1 & Space(32 - tempInteger)
                tempByteList.Clear()
                For n = 8 To 16 Step 1
                    tempByteList.Add(tempByteList2(n))
                Next
                temp1 = fVXSerial.DecryptTeleNo(tempByteList)
                tempInteger = temp1.Length
                templine += temp1 & Space(32 - tempInteger) & fVXDatfiles.GetSubStringtoEnd(DatFileLocation + EEAddr, 68)
            Else
                tempInteger = fVXSerial.GetTeleAsString.Count
                templine = fVXDatfiles.GetSubString(DatFileLocation + EEAddr, 0, 4) & fVXSerial.GetTeleAsString & Space(32 - tempInteger) &
                    fVXDatfiles.GetSubStringtoEnd(DatFileLocation + EEAddr, 36)
            End If
        ElseIf WordPart = 3 Then	'wordpart 3
            If fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN" Then		'VXI | VXN
                Dim tempByteList2 As List(Of Byte) = fVXSerial.ReceivedBytes
                tempByteList.Clear()
                For n = 0 To 8 Step 1
                    tempByteList.Add(tempByteList2(n))
                Next
                Dim temp1 As String = fVXSerial.DecryptTeleNo(tempByteList)
                tempInteger = temp1.Length
                ' For VXI and VXN the slots are 98 and 130, and the line ends after the second
                ' one.
                templine = fVXDatfiles.GetSubString(DatFileLocation + EEAddr, 0, 98) & temp1 & Space(32 - tempInteger)
                tempByteList.Clear()
                For n = 8 To 16 Step 1
                    tempByteList.Add(tempByteList2(n))
                Next
                temp1 = fVXSerial.DecryptTeleNo(tempByteList)
                tempInteger = temp1.Length
                templine += temp1 & Space(32 - tempInteger)
            Else			'wordpart 3 the rest	'
                tempInteger = fVXSerial.GetTeleAsString.Count
                templine = fVXDatfiles.GetSubString(DatFileLocation + EEAddr, 0, 36) & fVXSerial.GetTeleAsString & Space(32 - tempInteger) &
                    fVXDatfiles.GetSubStringtoEnd(DatFileLocation + EEAddr, 68)
            End If
        ElseIf WordPart = 4 Then 'wordpart 4
            tempInteger = fVXSerial.GetTeleAsString.Count
            templine = fVXDatfiles.GetSubString(DatFileLocation + EEAddr, 0, 98) & fVXSerial.GetTeleAsString & Space(32 - tempInteger) &
                fVXDatfiles.GetSubStringtoEnd(DatFileLocation + EEAddr, 130)
        ElseIf WordPart = 5 Then 'wordpart 5
            tempInteger = fVXSerial.GetTeleAsString.Count
            templine = fVXDatfiles.GetSubString(DatFileLocation + EEAddr, 0, 130) & fVXSerial.GetTeleAsString & Space(32 - tempInteger)
        End If
        fVXDatfiles.UpdateListLine(templine, DatFileLocation + EEAddr)
    End Sub

    Public Sub Update_received_2270_Apartments(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles,
                                               ByVal DatFileLocation As Integer, ByVal EEAddr As Integer, ByVal WordPart As Integer)
        Dim templine As String = ""
        Dim tempInteger As Integer
        ' For VXK2270 VXK / VXM VXM2270  
        Dim tempByteList As New List(Of Byte), tempByteList2 As List(Of Byte)
        Dim temp4 As Integer
        ' WordPart 0 to 3 fill the slots at 4, 36, 98 and 130. WordPart 3 drops everything after
        ' column 161. A WordPart above 4 writes an empty line.
        If WordPart = 0 Then			'These are the same as for 4810 150	
            tempInteger = fVXSerial.GetTeleAsString.Count
            templine = fVXDatfiles.GetSubString(DatFileLocation + EEAddr, 0, 4) & fVXSerial.GetTeleAsString & Space(32 - tempInteger) &
                fVXDatfiles.GetSubStringtoEnd(DatFileLocation + EEAddr, 36)
        ElseIf WordPart = 1 Then
            tempInteger = fVXSerial.GetTeleAsString.Count
            templine = fVXDatfiles.GetSubString(DatFileLocation + EEAddr, 0, 36) & fVXSerial.GetTeleAsString & Space(32 - tempInteger) &
                fVXDatfiles.GetSubStringtoEnd(DatFileLocation + EEAddr, 68)
        ElseIf WordPart = 2 Then
            tempInteger = fVXSerial.GetTeleAsString.Count
            templine = fVXDatfiles.GetSubString(DatFileLocation + EEAddr, 0, 98) & fVXSerial.GetTeleAsString & Space(32 - tempInteger) &
                fVXDatfiles.GetSubStringtoEnd(DatFileLocation + EEAddr, 130)
        ElseIf WordPart = 3 Then				'wordpart 3 the rest of the units
            tempInteger = fVXSerial.GetTeleAsString.Count
            templine = fVXDatfiles.GetSubString(DatFileLocation + EEAddr, 0, 130) & fVXSerial.GetTeleAsString & Space(32 - tempInteger)
        ElseIf WordPart = 4 Then
            ' VXK / VXM VXI2270 VXK2270 VXM2270 and VXN2270 and VXO2270 
            If (fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM") Then	'VXK	VXM
                tempByteList2 = fVXSerial.ReceivedBytes
                tempByteList.Clear()
                ' Byte 2 is compared with the value 1, not with ASCII "1" as in the digital
                ' apartment update.
                If tempByteList2(2) = 1 Then
                    templine = "1"
                Else
                    templine = "0"
                End If
                ' Same digit test as for the digital apartments: any other byte gives "0".
                If tempByteList2(3) >= 48 AndAlso tempByteList2(3) - 48 <= 9 Then
                    templine += ChrW(tempByteList2(3))
                Else
                    templine += "0"
                End If
                ' Flag at column 96, digit at 97, columns 98 to 161 kept, one character at 162,
                ' and nothing after it.
                templine = fVXDatfiles.GetSubString(DatFileLocation + EEAddr, 0, 96) & templine &
                    fVXDatfiles.GetSubString(DatFileLocation + EEAddr, 98, 64)
                ' Values 0 to 31 are shifted by 48 into one character: 0 to 9 give digits, 10
                ' gives ":", and 31 gives "O". Larger values give "0".
                If tempByteList2(1) <= 31 Then
                    temp4 = tempByteList2(1)
                    temp4 += 48
                    templine += Chr(temp4)
                Else
                    templine += "0"
                End If
            Else			', not any type yet.
                ' Other device types return without writing the line.
                Exit Sub
            End If
        End If
        fVXDatfiles.UpdateListLine(templine, DatFileLocation + EEAddr)
    End Sub

    Public Sub Update_received_DTO_Locations(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal DatFileLocation As Integer)
        Dim tempInteger As Integer = fVXSerial.GetTeleAsString.Count
        Dim templine As String = fVXDatfiles.GetSubString(DatFileLocation, 0, 4) & fVXSerial.GetTeleAsString & Space(32 - tempInteger) &
            fVXDatfiles.GetSubStringtoEnd(DatFileLocation, 36)
        fVXDatfiles.UpdateListLine(templine, DatFileLocation)
    End Sub

    ''' <summary>
    ''' updates all the accesslevels in the DTO List
    ''' </summary>
    Public Sub Update_received_DTOAccessLevel_Locations(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal DatFileLocation As Integer)
        Dim tempInteger As Integer = DatFileLocation
        Dim tempByteArray(0) As Byte
        Dim tempByteList As List(Of Byte) = fVXSerial.ReceivedBytes
        Dim tempBitArray As BitArray
        Dim temp2, temp3 As Integer
        Dim templine As String
        For n = 0 To 15 Step 1
            ' Lines past 1549 are skipped and the counter stops, so a batch near the end writes
            ' fewer than 16 lines.
            If tempInteger <= 1549 Then
                templine = fVXDatfiles.GetListLine(tempInteger)
                ' A Mid assignment replaces characters but never lengthens the string, so the line
                ' must reach 56 characters before columns 53 to 56 are set.
                If templine.Length < 56 Then
                    templine += Space(56 - templine.Length)
                End If
                ' 0x55 and 0xCC skip the bit decoding and give "X" plus "100"; decoded normally,
                ' 0x55 would give "5100".
                If tempByteList(n + 1) = &H55 Or tempByteList(n + 1) = &HCC Then
                    Mid(templine, 53, 1) = "X"
                    Mid(templine, 54, 3) = "100"
                Else
                    tempByteArray(0) = tempByteList(n + 1)
                    tempBitArray = New BitArray(tempByteArray)
                    ' The low nibble gives the level digit, and values 10 to 15 give "X". Bits 5
                    ' to 7 become three flag characters. Example: 0xA7 gives level 7 and flags
                    ' "101", so columns 53 to 56 read "7101".
                    temp2 = 0
                    temp3 = 0
                    If tempBitArray(0) Then : temp2 += 1 : End If
                    If tempBitArray(1) Then : temp2 += 2 : End If
                    If tempBitArray(2) Then : temp2 += 4 : End If
                    If tempBitArray(3) Then : temp2 += 8 : End If
                    If tempBitArray(5) Then : temp3 += 2 : End If
                    If tempBitArray(6) Then : temp3 += 4 : End If
                    If tempBitArray(7) Then : temp3 += 8 : End If
                    If temp2 <= 9 Then
                        Mid(templine, 53, 1) = temp2.ToString
                    Else
                        Mid(templine, 53, 1) = "X"
                    End If
                    ' Bit 4 is read only here. The pattern 0101 in bits 4 to 7 forces "100", e.g.
                    ' 0x50 gives "0100" rather than "0010".
                    If tempBitArray(4) And Not tempBitArray(5) And tempBitArray(6) And Not tempBitArray(7) Then
                        Mid(templine, 54, 3) = "100"
                    Else
                        If temp3 = 0 Then
                            Mid(templine, 54, 3) = "100"
                        Else
                            If tempBitArray(5) Then
                                Mid(templine, 54, 1) = "1"
                            Else
                                Mid(templine, 54, 1) = "0"
                            End If
                            If tempBitArray(6) Then
                                Mid(templine, 55, 1) = "1"
                            Else
                                Mid(templine, 55, 1) = "0"
                            End If
                            If tempBitArray(7) Then
                                Mid(templine, 56, 1) = "1"
                            Else
                                Mid(templine, 56, 1) = "0"
                            End If
                        End If
                    End If
                End If
                fVXDatfiles.UpdateListLine(templine, tempInteger)
                tempInteger += 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Updates all the DTO2 DTOs
    ''' </summary>
    Public Sub Update_received_DTO2AccessLevel_Locations(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal DatFileLocation As Integer)
        Dim tempInteger As Integer = DatFileLocation
        Dim tempByteArray(0) As Byte
        Dim tempByteList As List(Of Byte) = fVXSerial.ReceivedBytes
        Dim tempBitArray As BitArray
        Dim temp2, temp3 As Integer
        Dim templine As String
        For n = 0 To 15 Step 1
            If tempInteger <= 2549 Then
                templine = fVXDatfiles.GetListLine(tempInteger)
                If templine.Length < 56 Then
                    templine += Space(56 - templine.Length)
                End If
                If tempByteList(n + 1) = &H55 Or tempByteList(n + 1) = &HCC Then
                    Mid(templine, 53, 1) = "X"
                    Mid(templine, 54, 3) = "100"
                Else
                    tempByteArray(0) = tempByteList(n + 1)
                    tempBitArray = New BitArray(tempByteArray)
                    temp2 = 0
                    temp3 = 0
                    If tempBitArray(0) Then : temp2 += 1 : End If
                    If tempBitArray(1) Then : temp2 += 2 : End If
                    If tempBitArray(2) Then : temp2 += 4 : End If
                    If tempBitArray(3) Then : temp2 += 8 : End If
                    If tempBitArray(5) Then : temp3 += 2 : End If
                    If tempBitArray(6) Then : temp3 += 4 : End If
                    If tempBitArray(7) Then : temp3 += 8 : End If
                    If temp2 <= 9 Then
                        Mid(templine, 53, 1) = temp2.ToString
                    Else
                        Mid(templine, 53, 1) = "X"
                    End If
                    If tempBitArray(4) And Not tempBitArray(5) And tempBitArray(6) And Not tempBitArray(7) Then
                        Mid(templine, 54, 3) = "100"
                    Else
                        If temp3 = 0 Then
                            Mid(templine, 54, 3) = "100"
                        Else
                            If tempBitArray(5) Then
                                Mid(templine, 54, 1) = "1"
                            Else
                                Mid(templine, 54, 1) = "0"
                            End If
                            If tempBitArray(6) Then
                                Mid(templine, 55, 1) = "1"
                            Else
                                Mid(templine, 55, 1) = "0"
                            End If
                            If tempBitArray(7) Then
                                Mid(templine, 56, 1) = "1"
                            Else
                                Mid(templine, 56, 1) = "0"
                            End If
                        End If
                    End If
                End If
                fVXDatfiles.UpdateListLine(templine, tempInteger)
                tempInteger += 1
            End If
        Next
    End Sub

    Public Sub Update_received_TempDTO_Locations(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal DatFileLocation As Integer)
        Dim tempInteger As Integer = fVXSerial.GetTeleAsString.Count
        Dim templine As String = fVXDatfiles.GetSubString(DatFileLocation, 0, 4) & fVXSerial.GetTeleAsString & Space(32 - tempInteger) &
            fVXDatfiles.GetSubStringtoEnd(DatFileLocation, 36)
        fVXDatfiles.UpdateListLine(templine, DatFileLocation)
    End Sub

End Class
