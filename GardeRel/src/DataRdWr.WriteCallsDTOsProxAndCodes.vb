Option Compare Text

Imports System
Imports System.IO.Ports
Imports System.Threading
Imports System.Text


Partial Public Class DataRdWr

#Region " Write Digital Calls - Location "

    ''' <summary>
    ''' Builds one 20-byte write command for word wordPart of a call entry. Byte 0 is the write
    ''' code, bytes 1–2 the address of EEAddr + wordPart, bytes 3–18 data and byte 19 the checksum.
    ''' wordPart 0 to 5 selects which fields go in.
    ''' </summary>
    Public Function Write_DigitalCalls_Location(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal datFileLocation As Integer, ByVal EEAddr As Integer, ByVal wordPart As Integer) As Byte()
        '8 settings per line, 20 chars per setting
        'Generate the header command, convert to desired format
        'Generate the datfile to desired format
        'Convert to Byte Data and send
        Dim wordSize As Integer = 16
        Dim byteCmd(0 To 19) As Byte
        Dim checksum As Byte
        Dim ctr As Integer
        Dim temp, temp2 As New List(Of Byte)

        byteCmd(0) = &H45 'write
        temp = fVXSerial.CalcMemLocation(EEAddr + wordPart, wordSize)
        byteCmd(1) = temp(0)
        byteCmd(2) = temp(1)

        If wordPart = 0 Then
            ' Word 0 holds six bytes from 68, six from 90, an ASCII '1' or '0' flag from 96, then
            ' the character at 97. That makes 14 bytes, and the last two slots are zeroed below.
            temp = fVXSerial.StringToBytes(Trim(fVXDatfiles.GetSubString(datFileLocation, 68, 6)), 6)
            temp2 = fVXSerial.StringToBytes(Trim(fVXDatfiles.GetSubString(datFileLocation, 90, 6)), 6)
            For ctr = 0 To 5
                temp.Add(temp2(ctr))
            Next
            If fVXDatfiles.GetSubString(datFileLocation, 96, 1) = "1" Then
                temp.Add(&H31)
            Else
                temp.Add(&H30) '0
            End If
            ' Under Option Compare Text this is a text comparison, so any character that sorts
            ' after "9" is sent as '0'.
            If fVXDatfiles.GetSubString(datFileLocation, 97, 1) > "9" Then
                temp.Add(&H30) '0
            Else
                temp.Add(Asc(fVXDatfiles.GetSubString(datFileLocation, 97, 1)))
            End If
        ElseIf wordPart = 1 Then
            temp = fVXSerial.StringToBytes(Trim(fVXDatfiles.GetSubString(datFileLocation, 74, 16)), 16)
            ' When fewer than 16 bytes come back, one &HC0 follows them and the rest is
            ' zero-filled below.
            If temp.Count < 16 Then
                temp.Add(&HC0)
            End If
        ElseIf wordPart = 2 Then 'EN 14
            ' VXI, VXJ, VXN and VXO pack the first 16 characters of the numbers at 4 and 36 into
            ' this word. Every other device takes the whole 32-character number at 4.
            If fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                ' temp still holds the two address bytes from CalcMemLocation, and clearing it
                ' keeps them out of the payload.
                temp.Clear()
                ' Each number is cut to its first 16 characters, then padded or cut to exactly 8
                ' bytes, so the first lands in bytes 3–10 and the second in bytes 11–18. Example:
                ' a 5-byte result gets zeros for ctr 6 to 8, three in all.
                temp2 = fVXSerial.EncryptTeleNo(Trim(fVXDatfiles.GetSubString(datFileLocation, 4, 16)))
                If temp2.Count < 8 Then
                    For ctr = temp2.Count + 1 To &H8
                        temp2.Add(0)
                    Next
                End If
                For ctr = 0 To 7
                    temp.Add(temp2(ctr))
                Next
                temp2 = fVXSerial.EncryptTeleNo(Trim(fVXDatfiles.GetSubString(datFileLocation, 36, 16)))
                If temp2.Count < 8 Then
                    For ctr = temp2.Count + 1 To &H8
                        temp2.Add(0)
                    Next
                End If
                For ctr = 0 To 7
                    temp.Add(temp2(ctr))
                Next

            Else
                'the VXG doesn't support toll saving
                temp = fVXSerial.EncryptTeleNo(Trim((fVXDatfiles.GetSubString(datFileLocation, 4, 32))))

            End If

        ElseIf wordPart = 3 Then 'EN 16
            ' Only VXI and VXN take the split layout here. VXJ and VXO, though split in word 2,
            ' fall to the else branch and get the whole 32-character number at 36.
            If fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN" Then
                temp.Clear()
                temp2 = fVXSerial.EncryptTeleNo(Trim(fVXDatfiles.GetSubString(datFileLocation, 98, 16)))
                If temp2.Count < 8 Then
                    For ctr = temp2.Count + 1 To &H8
                        temp2.Add(0)
                    Next
                End If
                For ctr = 0 To 7
                    temp.Add(temp2(ctr))
                Next
                temp2 = fVXSerial.EncryptTeleNo(Trim((fVXDatfiles.GetSubString(datFileLocation, 130, 16))))
                If temp2.Count < 8 Then
                    For ctr = temp2.Count + 1 To &H8
                        temp2.Add(0)
                    Next
                End If
                For ctr = 0 To 7
                    temp.Add(temp2(ctr))
                Next

            Else
                'the VXG/VXI doesn't support toll saving
                temp = fVXSerial.EncryptTeleNo(Trim((fVXDatfiles.GetSubString(datFileLocation, 36, 32))))

            End If


        ElseIf wordPart = 4 Then 'EN 32
            'the VXG/VXI doesn't support toll saving
            temp = fVXSerial.EncryptTeleNo(Trim((fVXDatfiles.GetSubString(datFileLocation, 98, 32))))
        ElseIf wordPart = 5 Then 'EN 34
            'the VXG/VXI doesn't support toll saving
            temp = fVXSerial.EncryptTeleNo(Trim((fVXDatfiles.GetSubString(datFileLocation, 130, 32))))

        End If

        ' Every branch above must leave at most 16 bytes in temp, since only bytes 3–18 hold data.
        For ctr = 0 To temp.Count - 1
            byteCmd(ctr + 3) = temp(ctr)
        Next
        For ctr = temp.Count + 3 To 18 'fill the rest of the WORD with nulls 
            byteCmd(ctr) = 0
        Next

        ' CalcChecksum sees byte 19 still at zero, since the checksum is stored there only
        ' afterwards.
        checksum = fVXSerial.CalcChecksum(byteCmd)
        byteCmd(19) = checksum

        Return byteCmd

    End Function

#End Region

#Region " Write 2270 Calls - Location "

    ''' <summary>
    ''' Same 20-byte frame as Write_DigitalCalls_Location. Words 0–3 each carry one whole
    ''' 32-character number (at 4, 36, 98 and 130), and word 4 carries extra settings.
    ''' </summary>
    Public Function Write_2270Calls_Location(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal datFileLocation As Integer, ByVal EEAddr As Integer, ByVal wordPart As Integer) As Byte()
        '8 settings per line, 40 chars per setting
        'Generate the header command, convert to desired format
        'Generate the datfile to desired format
        'Convert to Byte Data and send
        Dim wordSize As Integer = 16
        Dim byteCmd(0 To 19) As Byte
        Dim checksum As Byte
        Dim ctr As Integer
        Dim temp As New List(Of Byte)

        byteCmd(0) = &H45 'write
        temp = fVXSerial.CalcMemLocation(EEAddr + wordPart, wordSize)
        byteCmd(1) = temp(0)
        byteCmd(2) = temp(1)

        If wordPart = 0 Then
            temp = fVXSerial.EncryptTeleNo(Trim((fVXDatfiles.GetSubString(datFileLocation, 4, 32))))
        ElseIf wordPart = 1 Then
            temp = fVXSerial.EncryptTeleNo(Trim((fVXDatfiles.GetSubString(datFileLocation, 36, 32))))
        ElseIf wordPart = 2 Then 'en 2
            temp = fVXSerial.EncryptTeleNo(Trim((fVXDatfiles.GetSubString(datFileLocation, 98, 32))))
        ElseIf wordPart = 3 Then 'EN 4
            temp = fVXSerial.EncryptTeleNo(Trim((fVXDatfiles.GetSubString(datFileLocation, 130, 32))))
        ElseIf wordPart = 4 Then 'EN 6 - last word
            Dim localVar As Integer
            Dim temp4 As String
            ' Word 4 data is built only for VXK and VXM. temp is cleared first because it still
            ' holds the two address bytes.
            temp.Clear()
            If fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                'Special case for an *RFKEY set (index 0 of word 4)
                temp4 = (fVXDatfiles.GetSubString(datFileLocation, 162, 1))
                If Trim(temp4) = "" Then
                    localVar = 0
                Else
                    localVar = Asc(temp4)
                    localVar = localVar - &H30
                End If
                ' The value is the character minus '0': "5" (&H35) gives 5 and "A" (&H41) gives
                ' &H11. Results of &H20 or more are sent as 0. A character below '0' gives a
                ' negative number, which is also sent as 0.
                If localVar >= 0 And localVar < &H20 Then
                    temp.Add(CByte(localVar))
                Else
                    temp.Add(0)
                End If
                'Special y case (index 1 of word 4)
                If fVXDatfiles.GetSubString(datFileLocation, 96, 1) = "1" Then
                    ' Unlike word 0 of Write_DigitalCalls_Location, this flag is sent as a raw
                    ' &H01/&H00, not as ASCII '1'/'0'.
                    temp.Add(&H1)
                Else
                    temp.Add(&H0)
                End If
                'Special m case (index 2 of word 4)
                If fVXDatfiles.GetSubString(datFileLocation, 97, 1) > "9" Then
                    temp.Add(&H30) '0
                Else
                    temp.Add(Asc(fVXDatfiles.GetSubString(datFileLocation, 97, 1)))
                End If
            End If
        End If

        For ctr = 0 To temp.Count - 1
            byteCmd(ctr + 3) = temp(ctr)
        Next
        For ctr = temp.Count + 3 To 18 'fill the rest of the WORD with nulls 
            byteCmd(ctr) = 0
        Next

        checksum = fVXSerial.CalcChecksum(byteCmd)
        byteCmd(19) = checksum

        Return byteCmd

    End Function

#End Region

#Region " Write DTO - Location "

    ''' <summary>
    ''' One word at EEAddr holding the encrypted 32-character number at 4. The encrypted result must
    ''' fit in 16 bytes.
    ''' </summary>
    Public Function Write_DTO_Location(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal datFileLocation As Integer, ByVal EEAddr As Integer) As Byte()

        'Fixed number of settings
        'Generate the header command, convert to desired format
        'Generate the datfile to desired format
        'Convert to Byte Data and send
        Dim wordSize As Integer = 16
        Dim byteCmd(0 To 19) As Byte
        Dim checksum As Byte
        Dim ctr As Integer
        Dim Location, temp As New List(Of Byte)

        byteCmd(0) = &H45 'write
        Location = fVXSerial.CalcMemLocation(EEAddr, wordSize)
        byteCmd(1) = Location(0)
        byteCmd(2) = Location(1)

        'Convert from external for of telephone number to internal form
        temp = fVXSerial.EncryptTeleNo(Trim((fVXDatfiles.GetSubString(datFileLocation, 4, 32))))

        For ctr = 0 To temp.Count - 1
            byteCmd(ctr + 3) = temp(ctr)
        Next
        For ctr = temp.Count + 3 To 18 'fill the rest of the WORD with nulls 
            byteCmd(ctr) = 0
        Next

        checksum = fVXSerial.CalcChecksum(byteCmd)
        byteCmd(19) = checksum

        Return byteCmd

    End Function

#End Region

#Region " Write DTO2 and DTO3 - Location "

    ''' <summary>
    ''' Same frame and layout as Write_DTO_Location.
    ''' </summary>
    Public Function Write_DTO2_3_Location(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal datFileLocation As Integer, ByVal EEAddr As Integer) As Byte()

        'Fixed number of settings
        'Generate the header command, convert to desired format
        'Generate the datfile to desired format
        'Convert to Byte Data and send
        Dim wordSize As Integer = 16
        Dim byteCmd(0 To 19) As Byte
        Dim checksum As Byte
        Dim ctr As Integer
        Dim Location, temp As New List(Of Byte)

        byteCmd(0) = &H45 'write
        Location = fVXSerial.CalcMemLocation(EEAddr, wordSize)
        byteCmd(1) = Location(0)
        byteCmd(2) = Location(1)

        'Convert from external for of telephone number to internal form
        temp = fVXSerial.EncryptTeleNo(Trim((fVXDatfiles.GetSubString(datFileLocation, 4, 32))))

        For ctr = 0 To temp.Count - 1
            byteCmd(ctr + 3) = temp(ctr)
        Next
        For ctr = temp.Count + 3 To 18 'fill the rest of the WORD with nulls 
            byteCmd(ctr) = 0
        Next

        checksum = fVXSerial.CalcChecksum(byteCmd)
        byteCmd(19) = checksum

        Return byteCmd

    End Function

#End Region

#Region " Write DTO Access levels - Location "

    ''' <summary>
    ''' Packs one byte per line for 16 consecutive lines into bytes 3–18. The high bits &amp;H20,
    ''' &amp;H40 and &amp;H80 come from flags at &amp;H36–&amp;H38 when output selection is shown.
    ''' The low part is the access-level digit at &amp;H35, or &amp;HC when it is not a digit.
    ''' Example: "3" at &amp;H35 with "1" at &amp;H36 and &amp;H38 gives &amp;H20 + &amp;H80 + 3 =
    ''' &amp;HA3.
    ''' </summary>
    Public Function Write_DTOAccessLevels_Location(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal datFileLocation As Integer, ByVal EEAddr As Integer) As Byte()
        '1 settings per line, 16 char per setting
        'Generate the header command, convert to desired format
        'Generate the datfile to desired format
        'Convert to Byte Data and send
        Dim wordSize As Integer = 16
        Dim byteCmd(0 To 19) As Byte
        Dim tempBits As Integer
        Dim checksum As Byte
        Dim temp As String
        Dim valData As New List(Of Byte)

        byteCmd(0) = &H45 'write
        valData = fVXSerial.CalcMemLocation(EEAddr, wordSize)
        byteCmd(1) = valData(0)
        byteCmd(2) = valData(1)

        Dim cnt As Integer
        For cnt = 0 To 15 'EE Locations 3 (index 0) to 18 (index 15).
            ' Column positions below are counted on the trimmed line.
            temp = Trim(fVXDatfiles(datFileLocation)) 'get each (nth) line
            If (mainForm.ShowOutputSelection) Then   'VX-1A & VX-1B style output selections (optional, not used by VX-2000, VX-3000)
                ' A line shorter than &H38 characters cannot hold the last flag and gets &H20
                ' alone.
                If (temp.Length < &H38) Then
                    tempBits = &H20   'error if no text, use default
                Else
                    tempBits = &H0
                    If (Mid(temp, &H36, 1) = "1") Then   'digital output
                        tempBits = tempBits + &H20
                    End If
                    If (Mid(temp, &H37, 1) = "1") Then   'prox output
                        tempBits = tempBits + &H40
                    End If
                    If (Mid(temp, &H38, 1) = "1") Then   'relay 2 output
                        tempBits = tempBits + &H80
                    End If
                End If
            Else   'VX-1, VX-2000, VX-3000 do not have Prox, Relay2 options
                tempBits = &H0
            End If

            'six access levels that are 2 chars each, 12 characters to check
            temp = Mid(temp, &H35, 1)
            If (temp > "9") Then
                tempBits = tempBits + &HC   'use default (6 access levels = 2 chars)
            ElseIf (IsNumeric(temp)) Then
                tempBits = tempBits + CInt(temp) 'six access levels that are 2 chars each, 12 characters to check
            Else
                tempBits = tempBits + &HC   'use default (6 access levels = 2 chars)
            End If

            ' The largest possible sum is &HE0 + &HC = &HEC, so the value always fits one byte.
            byteCmd(cnt + 3) = tempBits

            ' datFileLocation is ByVal, so stepping it here leaves the caller's value unchanged.
            datFileLocation = datFileLocation + 1
        Next

        checksum = fVXSerial.CalcChecksum(byteCmd)
        byteCmd(19) = checksum

        Return byteCmd

    End Function

#End Region

#Region " Write Temp DTO - Location "

    ''' <summary>
    ''' Same frame and layout as Write_DTO_Location.
    ''' </summary>
    Public Function Write_TempDTO_Location(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal datFileLocation As Integer, ByVal EEAddr As Integer) As Byte()

        'Fixed number of settings
        'Generate the header command, convert to desired format
        'Generate the datfile to desired format
        'Convert to Byte Data and send
        Dim wordSize As Integer = 16
        Dim byteCmd(0 To 19) As Byte
        Dim checksum As Byte
        Dim ctr As Integer
        Dim Location, temp As New List(Of Byte)

        byteCmd(0) = &H45 'write
        Location = fVXSerial.CalcMemLocation(EEAddr, wordSize)
        byteCmd(1) = Location(0)
        byteCmd(2) = Location(1)

        'Convert from external for of telephone number to internal form
        temp = fVXSerial.EncryptTeleNo(Trim((fVXDatfiles.GetSubString(datFileLocation, 4, 32))))

        For ctr = 0 To temp.Count - 1
            byteCmd(ctr + 3) = temp(ctr)
        Next
        For ctr = temp.Count + 3 To 18 'fill the rest of the WORD with nulls 
            byteCmd(ctr) = 0
        Next

        checksum = fVXSerial.CalcChecksum(byteCmd)
        byteCmd(19) = checksum

        Return byteCmd

    End Function

#End Region

#Region " Write Temp DTO Time Min - Location "

    ''' <summary>
    ''' One byte per line for 16 lines: &amp;HC0 when characters 5–12 are blank, &amp;HFF otherwise.
    ''' </summary>
    Public Function Write_TempDTOTimeMin_Location(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal datFileLocation As Integer, ByVal EEAddr As Integer) As Byte()
        'Generate the header command, convert to desired format
        'Generate the datfile to desired format
        'Convert to Byte Data and send
        Dim wordSize As Integer = 16
        Dim byteCmd(0 To 19) As Byte
        Dim ctr As Integer
        Dim checksum As Byte
        Dim temp As String
        Dim valData As New List(Of Byte)

        byteCmd(0) = &H45 'write
        valData = fVXSerial.CalcMemLocation(EEAddr, wordSize)
        byteCmd(1) = valData(0)
        byteCmd(2) = valData(1)

        For ctr = 0 To 15
            temp = fVXDatfiles(datFileLocation)
            If (Trim(Mid(temp, 5, 8)) = "") Then
                byteCmd(3 + ctr) = &HC0
            Else
                byteCmd(3 + ctr) = &HFF
            End If

            datFileLocation = datFileLocation + 1
        Next

        checksum = fVXSerial.CalcChecksum(byteCmd)
        byteCmd(19) = checksum

        Return byteCmd
    End Function

#End Region

#Region " Write Temp DTO Time Hr - Location "

    ''' <summary>
    ''' Written two words past EEAddr. One byte per line for 16 lines comes from the number in
    ''' characters 37–39, or 1 when that text is not numeric.
    ''' </summary>
    Public Function Write_TempDTOTimeHr_Location(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal datFileLocation As Integer, ByVal EEAddr As Integer) As Byte()

        'Generate the header command, convert to desired format
        'Generate the datfile to desired format
        'Convert to Byte Data and send
        Dim wordSize As Integer = 16
        Dim byteCmd(0 To 19) As Byte
        Dim ctr As Integer
        Dim checksum As Byte
        Dim temp As String
        Dim valData As New List(Of Byte)

        byteCmd(0) = &H45 'write
        valData = fVXSerial.CalcMemLocation(EEAddr + 2, wordSize)
        byteCmd(1) = valData(0)
        byteCmd(2) = valData(1)

        For ctr = 0 To 15
            temp = fVXDatfiles(datFileLocation)
            If (IsNumeric(Trim(Mid(temp, 37, 3)))) Then
                ' The number must lie in 0–255 to fit the byte.
                byteCmd(3 + ctr) = CInt(Trim(Mid(temp, 37, 3))) ' Read Temp Timer Hr Limit
            Else
                byteCmd(3 + ctr) = &H1
            End If

            datFileLocation = datFileLocation + 1
        Next

        checksum = fVXSerial.CalcChecksum(byteCmd)
        byteCmd(19) = checksum

        Return byteCmd
    End Function

#End Region

#Region " Write Prox - Location "

    ''' <summary>
    ''' Four lines, four bytes each. The number at characters 5–12 goes in bytes +3/+4 and the one
    ''' at 13–20 in +5/+6, high byte first, keeping only the low 16 bits. Example: 12345 =
    ''' &amp;H3039 gives &amp;H30 then &amp;H39, and 70000 = &amp;H11170 gives &amp;H11 then
    ''' &amp;H70.
    ''' </summary>
    Public Function Write_Prox_Location(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal datFileLocation As Integer, ByVal EEAddr As Integer) As Byte()

        Dim wordSize As Integer = 16
        Dim byteCmd(0 To 19) As Byte
        Dim byteArray() As Byte
        Dim checksum As Byte
        Dim intData As Integer
        Dim ctr As Integer
        Dim temp As String
        Dim valData As New List(Of Byte)

        byteCmd(0) = &H45 'write
        valData = fVXSerial.CalcMemLocation(EEAddr, wordSize)
        byteCmd(1) = valData(0)
        byteCmd(2) = valData(1)

        'loop through 4 lines of datfile (4 datalines)
        For ctr = 0 To 3
            temp = fVXDatfiles(datFileLocation)    'get (ctr) line from datfile


            'Convert HEX PROX 
            If (Trim(Mid(temp, 5, 8)) = "" Or Not IsNumeric(Mid(temp, 5, 8))) Then
                byteCmd((ctr * &H4) + 3) = &H0 'no Prox number? then fill with 0
                byteCmd((ctr * &H4) + 4) = &H0
            Else
                If IsNumeric(Trim(Mid(temp, 5, 8))) Then
                    intData = CInt(Trim(Mid(temp, 5, 8)))
                Else
                    intData = 0
                End If
                ' BitConverter returns the low byte first on little-endian Windows, so
                ' byteArray(1) is the high byte and goes first.
                byteArray = BitConverter.GetBytes(intData)
                byteCmd((ctr * &H4) + 4) = byteArray(0)
                byteCmd((ctr * &H4) + 3) = byteArray(1)
            End If

            'Convert DEC FAC 
            If (Trim(Mid(temp, &HD, 8)) = "" Or Not IsNumeric(Mid(temp, &HD, 8))) Then
                byteCmd((ctr * &H4) + 5) = &H0 'no FAC? then fill with 0
                byteCmd((ctr * &H4) + 6) = &H0
            Else
                If IsNumeric(Trim(Mid(temp, &HD, 8))) Then
                    intData = CInt(Trim(Mid(temp, &HD, 8)))
                Else
                    intData = 0
                End If
                byteArray = BitConverter.GetBytes(intData)
                byteCmd((ctr * &H4) + 6) = byteArray(0)
                byteCmd((ctr * &H4) + 5) = byteArray(1)
            End If

            datFileLocation = datFileLocation + 1

        Next ctr

        checksum = fVXSerial.CalcChecksum(byteCmd)
        byteCmd(19) = checksum

        Return byteCmd
    End Function

#End Region

#Region " Write Prox Access Levels - Location "

    ''' <summary>
    ''' Same as Write_DTOAccessLevels_Location but one column to the right: flags at
    ''' &amp;H37–&amp;H39, a minimum length of &amp;H39, and the level digit at &amp;H25.
    ''' </summary>
    Public Function Write_ProxAccessLevels_Location(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal datFileLocation As Integer, ByVal EEAddr As Integer) As Byte()
        '1 settings per line, 16 char per setting, 16 lines total
        'Generate the header command, convert to desired format
        'Generate the datfile to desired format
        'Convert to Byte Data and send
        Dim wordSize As Integer = 16
        Dim byteCmd(0 To 19) As Byte
        Dim tempBits As Integer
        Dim checksum As Byte
        Dim temp As String
        Dim valData As New List(Of Byte)

        byteCmd(0) = &H45 'write
        valData = fVXSerial.CalcMemLocation(EEAddr, wordSize)
        byteCmd(1) = valData(0)
        byteCmd(2) = valData(1)

        Dim cnt As Integer
        For cnt = 0 To 15 'EE Locations 3 (index 0) to 18 (index 15).
            temp = Trim(fVXDatfiles(datFileLocation)) 'get each (nth) line
            If (mainForm.ShowOutputSelection) Then   'VX-1A & VX-1B style output selections (optional, not used by VX-2000, VX-3000)
                If (temp.Length < &H39) Then
                    tempBits = &H20   'error if no text, use default
                Else
                    tempBits = &H0
                    If (Mid(temp, &H37, 1) = "1") Then
                        tempBits = tempBits + &H20
                    End If
                    If (Mid(temp, &H38, 1) = "1") Then
                        tempBits = tempBits + &H40
                    End If
                    If (Mid(temp, &H39, 1) = "1") Then
                        tempBits = tempBits + &H80
                    End If
                End If
            Else   'VX-1, VX-2000, VX-3000 do not have Prox, Relay2 options
                tempBits = &H0
            End If

            temp = Mid(temp, &H25, 1)
            If (temp > "9") Then
                tempBits = tempBits + &HC   'use default (6 access levels = 2 chars)
            ElseIf (IsNumeric(temp)) Then
                tempBits = tempBits + CInt(temp) 'six access levels that are 2 chars each, 12 characters to check
            Else
                tempBits = tempBits + &HC   'use default (6 access levels = 2 chars)
            End If

            byteCmd(cnt + 3) = tempBits

            datFileLocation = datFileLocation + 1
        Next

        checksum = fVXSerial.CalcChecksum(byteCmd)
        byteCmd(19) = checksum

        Return byteCmd
    End Function

#End Region

#Region " Write Codes - Location "

    ''' <summary>
    ''' Two lines (layers), eight bytes each. Layer L fills bytes L*8+3 to L*8+10 with four code
    ''' bytes, an output-flag byte, a class byte and two zero bytes.
    ''' </summary>
    Public Function Write_Codes_Location(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal datFileLocation As Integer, ByVal EEAddr As Integer) As Byte()

        Dim wordSize As Integer = 16
        Dim byteCmd(0 To 19) As Byte
        Dim tempBits As Integer
        Dim checksum As Byte
        Dim temp As String
        Dim valData As New List(Of Byte)

        byteCmd(0) = &H45 'write
        valData = fVXSerial.CalcMemLocation(EEAddr, wordSize)
        byteCmd(1) = valData(0)
        byteCmd(2) = valData(1)

        For Layer = 0 To 1   'Loop through the two sets of code data (Wiegand and Hex on VXG)
            temp = fVXDatfiles(datFileLocation) 'get (0 or 1) line

            If Trim(Mid(temp, &H5, 8)) = "" Then 'if empty value then 
                For i = 3 To 6
                    byteCmd(Layer * 8 + i) = &HC0 'write empty code
                Next
            Else
                valData = fVXSerial.EncryptTeleNo(Trim(fVXDatfiles.GetSubString(datFileLocation, 4, 8)))

                ' Only four code slots exist. Encrypted bytes past the fourth fall into the flag
                ' and class slots, which are written after this loop and replace them.
                For i = 3 To 6
                    byteCmd(Layer * 8 + i) = &HCC 'write hash coded
                Next

                For t = 0 To valData.Count - 1
                    ' Code bytes at &HC0 or above become &HCC, so &HC0 in these four slots only
                    ' ever marks an empty code.
                    If valData(t) >= &HC0 Then valData(t) = &HCC
                    byteCmd(Layer * 8 + 3 + t) = valData(t)
                Next


            End If

            tempBits = 0
            If (Mid(temp, &H1E, 1) = "1") Then   'code output
                tempBits = tempBits + &H1
            End If
            If (Mid(temp, &H1F, 1) = "1") Then   'prox output
                tempBits = tempBits + &H2
            End If
            If (Mid(temp, &H20, 1) = "1") Then   'relay 2 output
                tempBits = tempBits + &H4
            End If
            ' Bits are &H1 from &H1E, &H2 from &H1F and &H4 from &H20.
            byteCmd((Layer * &H8) + &H7) = tempBits

            'Code Class Equiv
            'Use code as stored in the DatFile
            Try
                ' A digit is sent as its value. A space or a character sorting after "9" gives
                ' &H55, and any other text CInt cannot convert is caught and also gives &H55.
                If (Mid(temp, &H1D, 1) > "9") Or Mid(temp, &H1D, 1) = " " Then
                    byteCmd((Layer * &H8) + &H8) = &H55   'both lines set to "U"
                Else
                    byteCmd((Layer * &H8) + &H8) = CInt(Mid(temp, &H1D, 1))
                End If
            Catch ex As Exception
                byteCmd((Layer * &H8) + &H8) = &H55   'both lines set to "U"
            End Try

            byteCmd((Layer * &H8) + &H9) = &H0
            byteCmd((Layer * &H8) + &HA) = &H0

            datFileLocation = datFileLocation + 1
        Next Layer

        checksum = fVXSerial.CalcChecksum(byteCmd)
        byteCmd(19) = checksum

        Return byteCmd

    End Function

#End Region

End Class
