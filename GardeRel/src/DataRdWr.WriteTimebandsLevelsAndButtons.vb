' Builds 20-byte "E" frames that copy one record from VXdatFiles, or a passed string, into a
' 16-byte block of device memory addressed through VXSerial. Every method uses the same frame:
' byte 0 is ASCII "E", bytes 1–2 are the two address bytes CalcMemLocation returns for a 16-byte
' block, bytes 3–18 carry the payload, and byte 19 is CalcChecksum over the array. The checksum is
' taken while byte 19 still holds its initial zero. Each method returns the frame to its caller
' rather than sending it. Option Compare Text makes every string test here case-insensitive,
' including the DeviceType checks.
Option Compare Text

Partial Public Class DataRdWr

    ''' <summary>
    ''' Bytes 3–10 are eight characters copied from record positions 0–7. Byte 11 is 0xFF, byte 12
    ''' is a flag bitmask, byte 13 is a mode byte, byte 14 is a type code and byte 18 is 0xAA. Bytes
    ''' 15–17 stay zero.
    ''' </summary>
    Public Function Write_FreeTimebands_Location(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal WriteLocation As Integer, ByVal ReadLocation As Integer) As Byte()
        Dim arrayToSend(19) As Byte
        Dim checksum As Byte
        Dim location As New List(Of Byte)
        Dim intResult As Integer = 0
        Dim x As Integer
        Dim readTimeChannel As String = ""
        Dim varLen As Integer = 16

        arrayToSend(0) = Asc("E")

        ' Only the first two bytes of the returned list are used, so CalcMemLocation must return
        ' at least two.
        location = fVXSerial.CalcMemLocation(WriteLocation, varLen)

        arrayToSend(1) = location(0)
        arrayToSend(2) = location(1)

        For x = 0 To 7
            readTimeChannel = fVXDatfiles.GetSubString(ReadLocation, x, 1)
            arrayToSend(x + 3) = AscW(readTimeChannel)
        Next

        arrayToSend(11) = &HFF

        readTimeChannel = fVXDatfiles.GetSubString(ReadLocation, 8, 7)

        'calculate bit no
        intResult = 0
        ' Record positions 8–14 are seven flag characters, and character n set to "1" adds
        ' 2^(n-1). For example, "1010001" gives 1+4+64=69.
        If (Mid(readTimeChannel, 1, 1) = "1") Then intResult += 1
        If (Mid(readTimeChannel, 2, 1) = "1") Then intResult += 2
        If (Mid(readTimeChannel, 3, 1) = "1") Then intResult += 4
        If (Mid(readTimeChannel, 4, 1) = "1") Then intResult += 8
        If (Mid(readTimeChannel, 5, 1) = "1") Then intResult += 16
        If (Mid(readTimeChannel, 6, 1) = "1") Then intResult += 32
        If (Mid(readTimeChannel, 7, 1) = "1") Then intResult += 64
        ' The eighth flag comes from position 21, not 15, and supplies bit 128, so all eight flags
        ' set give 255.
        If (fVXDatfiles.GetSubString(ReadLocation, 21, 1) = "1") Then intResult += 128

        arrayToSend(12) = intResult

        readTimeChannel = fVXDatfiles.GetSubString(ReadLocation, 15, 1)

        ' "0" maps to 1 for every device. "1" and "2" map to 2 and 3 on the four listed types, and
        ' to 11 and 12 on all others. Any other character leaves intResult holding the bitmask
        ' from byte 12, so byte 14 then repeats it.
        If fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            If readTimeChannel = "0" Then intResult = 1
            If readTimeChannel = "1" Then intResult = 2
            If readTimeChannel = "2" Then intResult = 3
        Else
            If readTimeChannel = "0" Then intResult = 1
            If readTimeChannel = "1" Then intResult = 11
            If readTimeChannel = "2" Then intResult = 12
        End If

        arrayToSend(14) = intResult


        ' The position 17 flag takes priority and gives "M". Otherwise the position 18 flag plus a
        ' numeric two-character field at 19 writes that number, so "15" gives byte 15. Every other
        ' case gives "L".
        If fVXDatfiles.GetSubString(ReadLocation, 17, 1) = "1" Then
            arrayToSend(13) = Asc("M")
        ElseIf fVXDatfiles.GetSubString(ReadLocation, 18, 1) = "1" Then
            If IsNumeric(fVXDatfiles.GetSubString(ReadLocation, 19, 2)) Then
                intResult = CInt(fVXDatfiles.GetSubString(ReadLocation, 19, 2))
                arrayToSend(13) = CByte(intResult)
            Else
                arrayToSend(13) = Asc("L")
            End If
        Else
            arrayToSend(13) = Asc("L")
        End If

        arrayToSend(18) = &HAA

        checksum = fVXSerial.CalcChecksum(arrayToSend)
        arrayToSend(19) = checksum
        Return arrayToSend

    End Function

    ''' <summary>
    ''' Same header, eight copied characters and 0xFF separator as the free-timeband frame, but
    ''' bytes 13–17 are ASCII spaces instead of mode and type fields.
    ''' </summary>
    Public Function Write_AccessTimebands_Location(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal WriteLocation As Integer, ByVal ReadLocation As Integer) As Byte()

        Dim arrayToSend(19) As Byte
        Dim checksum As Byte
        Dim location As New List(Of Byte)
        Dim intResult As Integer = 0
        Dim x As Integer
        Dim readTimeChannel As String = ""
        Dim varLen As Integer = 16

        arrayToSend(0) = Asc("E")

        location = fVXSerial.CalcMemLocation(WriteLocation, varLen)

        arrayToSend(1) = location(0)
        arrayToSend(2) = location(1)

        For x = 0 To 7
            readTimeChannel = fVXDatfiles.GetSubString(ReadLocation, x, 1)
            arrayToSend(x + 3) = AscW(readTimeChannel)
        Next

        arrayToSend(11) = &HFF

        readTimeChannel = fVXDatfiles.GetSubString(ReadLocation, 8, 7)

        'calculate bit no
        intResult = 0
        If (Mid(readTimeChannel, 1, 1) = "1") Then intResult += 1
        If (Mid(readTimeChannel, 2, 1) = "1") Then intResult += 2
        If (Mid(readTimeChannel, 3, 1) = "1") Then intResult += 4
        If (Mid(readTimeChannel, 4, 1) = "1") Then intResult += 8
        If (Mid(readTimeChannel, 5, 1) = "1") Then intResult += 16
        If (Mid(readTimeChannel, 6, 1) = "1") Then intResult += 32
        If (Mid(readTimeChannel, 7, 1) = "1") Then intResult += 64
        ' Here bit 128 comes from position 15, the character right after the seven flags, whereas
        ' the free-timeband frame reads position 21.
        If (fVXDatfiles.GetSubString(ReadLocation, 15, 1) = "1") Then intResult += 128

        arrayToSend(12) = intResult

        For x = 13 To 17
            arrayToSend(x) = &H20
        Next

        arrayToSend(18) = &HAA


        checksum = fVXSerial.CalcChecksum(arrayToSend)
        arrayToSend(19) = checksum
        Return arrayToSend
    End Function

    ''' <summary>
    ''' Ten groups of eight flag characters become payload bytes 3–12. Group x starts at record
    ''' offset x*8 and lands in byte x+3, and bytes 13–18 are filled with spaces.
    ''' </summary>
    Public Function Write_AccessLevels_Location(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal WriteLocation As Integer, ByVal ReadLocation As Integer) As Byte()

        Dim arrayToSend(19) As Byte
        Dim checksum As Byte
        Dim location As New List(Of Byte)
        Dim intResult As Integer = 0
        Dim x As Integer
        Dim readTimeChannel As String = ""
        Dim varLen As Integer = 16

        arrayToSend(0) = Asc("E")

        location = fVXSerial.CalcMemLocation(WriteLocation, varLen)

        arrayToSend(1) = location(0)
        arrayToSend(2) = location(1)

        For x = 0 To 9
            ' Reset for each group so bits do not carry over from the previous byte.
            intResult = 0
            readTimeChannel = fVXDatfiles.GetSubString(ReadLocation, x * 8, 8)

            'calculate bit no
            If fVXSerial.DeviceType = "VXF" Then
                If Mid(readTimeChannel, 1, 1) = "1" Then
                    intResult = &HFF
                End If
            Else
                ' On other devices character n adds 2^(n-1), least significant first. For example,
                ' "11000001" gives 1+2+128=131.
                If (Mid(readTimeChannel, 1, 1) = "1") Then intResult += 1
                If (Mid(readTimeChannel, 2, 1) = "1") Then intResult += 2
                If (Mid(readTimeChannel, 3, 1) = "1") Then intResult += 4
                If (Mid(readTimeChannel, 4, 1) = "1") Then intResult += 8
                If (Mid(readTimeChannel, 5, 1) = "1") Then intResult += 16
                If (Mid(readTimeChannel, 6, 1) = "1") Then intResult += 32
                If (Mid(readTimeChannel, 7, 1) = "1") Then intResult += 64
                If (Mid(readTimeChannel, 8, 1) = "1") Then intResult += 128
            End If

            arrayToSend(x + 3) = intResult

        Next

        For x = 13 To 18
            arrayToSend(x) = &H20
        Next


        checksum = fVXSerial.CalcChecksum(arrayToSend)
        arrayToSend(19) = checksum
        Return arrayToSend
    End Function

    ''' <summary>
    ''' Payload is up to 16 characters of TempString1 starting at 1-based position lineOffset,
    ''' padded with 0xFF. The record store is not read.
    ''' </summary>
    Public Function Write_APN_Location(ByRef fVXSerial As VXSerial, _
                                        ByRef fVXDatfiles As VXdatFiles, _
                                        ByVal lineOffset As Integer, _
                                        ByVal EEAddr As Integer, _
                                        ByVal TempString1 As String) As Byte()

        Dim varLen As Integer = 16
        Dim arrayToSend(19) As Byte
        Dim checksum As Byte
        Dim location As New List(Of Byte)
        Dim localString As String = ""
        Dim x, y As Integer

        arrayToSend(0) = Asc("E")

        location = fVXSerial.CalcMemLocation(EEAddr, varLen)

        arrayToSend(1) = location(0)
        arrayToSend(2) = location(1)

        ' Trim can only shorten the 16-character slice, so the copy below never passes byte 18.
        localString = Trim(Mid(TempString1, lineOffset, 16))
        ' A blank field fills all sixteen payload bytes with 0xFF.
        If (localString = "") Or (localString = " ") Then
            For x = 0 To 15
                arrayToSend(x + 3) = &HFF
            Next
        Else
            ' Characters are copied in order and the remainder padded with 0xFF, so "ABC" gives
            ' 0x41 0x42 0x43 followed by thirteen 0xFF bytes.
            For x = 0 To localString.Length - 1
                arrayToSend(x + 3) = AscW(Mid(localString, x + 1, 1))
            Next
            For y = localString.Length To 15
                arrayToSend(y + 3) = &HFF
            Next
        End If

        checksum = fVXSerial.CalcChecksum(arrayToSend)
        arrayToSend(19) = checksum
        Return arrayToSend
    End Function

    ''' <summary>
    ''' Reads four consecutive list lines starting at datFileLocation, four bytes each, filling
    ''' bytes 3–18 exactly. Each line contributes numbers from characters 1–2, 4–5 and 7–8, then a
    ''' zero byte.
    ''' </summary>
    Public Function Write_Holiday_Location(ByRef fVXSerial As VXSerial, _
                                        ByRef fVXDatfiles As VXdatFiles, _
                                        ByVal datFileLocation As Integer, _
                                        ByVal EEAddr As Integer) As Byte()

        Dim varLen As Integer = 16
        Dim arrayToSend(19) As Byte
        Dim checksum As Byte
        Dim location As New List(Of Byte)
        Dim localString As String
        Dim x As Integer

        arrayToSend(0) = Asc("E")

        location = fVXSerial.CalcMemLocation(EEAddr, varLen)

        arrayToSend(1) = location(0)
        arrayToSend(2) = location(1)

        For x = 0 To 3
            localString = fVXDatfiles.GetListLine(datFileLocation)

            ' A blank or non-numeric two-character field is written as 0. For example, a line "07
            ' 12 30" gives 7, 12, 30, 0.
            If Trim(Mid(localString, 1, 2)) = "" Or Not IsNumeric(Mid(localString, 1, 2)) Then
                arrayToSend(x * 4 + 3) = 0
            Else
                If IsNumeric(Trim(Mid(localString, 1, 2))) Then
                    arrayToSend(x * 4 + 3) = CInt(Trim(Mid(localString, 1, 2)))
                Else
                    arrayToSend(x * 4 + 3) = 0
                End If
            End If

            If Trim(Mid(localString, 4, 2)) = "" Or Not IsNumeric(Mid(localString, 4, 2)) Then
                arrayToSend(x * 4 + 4) = 0
            Else
                If IsNumeric(Trim(Mid(localString, 4, 2))) Then
                    arrayToSend(x * 4 + 4) = CInt(Trim(Mid(localString, 4, 2)))
                Else
                    arrayToSend(x * 4 + 4) = 0
                End If
            End If

            If Trim(Mid(localString, 7, 2)) = "" Or Not IsNumeric(Mid(localString, 7, 2)) Then
                arrayToSend(x * 4 + 5) = 0
            Else
                If IsNumeric(Trim(Mid(localString, 7, 2))) Then
                    arrayToSend(x * 4 + 5) = CInt(Trim(Mid(localString, 7, 2)))
                Else
                    arrayToSend(x * 4 + 5) = 0
                End If
            End If

            arrayToSend(x * 4 + 6) = 0
            ' The parameter is passed ByVal, so advancing it to the next line does not affect the
            ' caller.
            datFileLocation += 1
        Next

        checksum = fVXSerial.CalcChecksum(arrayToSend)
        arrayToSend(19) = checksum
        Return arrayToSend
    End Function

    ''' <summary>
    ''' Takes a 32-character telephone field from the record, trims it and passes it through
    ''' EncryptTeleNo, then copies the result from byte 3 and zero-fills up to byte 18. EEAddr above
    ''' 99 selects the field pair at 98/130, otherwise 4/36, and odds picks the second field of the
    ''' pair.
    ''' </summary>
    Public Function Write_FunctionalButtons_Location(ByRef fVXSerial As VXSerial, _
                                                     ByRef fVXDatfiles As VXdatFiles, _
                                                     ByVal datFileLocation As Integer, _
                                                     ByVal EEAddr As Integer, _
                                                     ByVal odds As Boolean) As Byte()

        Dim varLen As Integer = 16
        Dim arrayToSend(19) As Byte
        Dim checksum As Byte
        Dim location As New List(Of Byte)
        Dim TeleNo As New List(Of Byte)
        Dim x, y As Integer

        arrayToSend(0) = Asc("E")

        location = fVXSerial.CalcMemLocation(EEAddr, varLen)

        arrayToSend(1) = location(0)
        arrayToSend(2) = location(1)

        If EEAddr > 99 Then
            If Not odds Then
                'evens start at location 98
                TeleNo = fVXSerial.EncryptTeleNo(Trim(fVXDatfiles.GetSubString(datFileLocation, 98, 32)))
            Else
                '32 positions later
                TeleNo = fVXSerial.EncryptTeleNo(Trim(fVXDatfiles.GetSubString(datFileLocation, 130, 32)))
            End If
        Else
            If Not odds Then
                TeleNo = fVXSerial.EncryptTeleNo(Trim(fVXDatfiles.GetSubString(datFileLocation, 4, 32)))
            Else
                '32 positions later
                TeleNo = fVXSerial.EncryptTeleNo(Trim(fVXDatfiles.GetSubString(datFileLocation, 36, 32)))
            End If
        End If

        ' Payload length follows EncryptTeleNo's output. When it returns 16 bytes, the zero-fill
        ' loop below does not run.
        For x = 0 To TeleNo.Count - 1
            arrayToSend(x + 3) = TeleNo(x)
        Next

        For y = TeleNo.Count + 3 To 18
            arrayToSend(y) = 0
        Next

        checksum = fVXSerial.CalcChecksum(arrayToSend)
        arrayToSend(19) = checksum
        Return arrayToSend
    End Function

    Public Function Write_ResoluteButtons_Location(ByRef fVXSerial As VXSerial, _
                                                   ByRef fVXDatfiles As VXdatFiles, _
                                                   ByVal datFileLocation As Integer, _
                                                   ByVal EEAddr As Integer, _
                                                   ByVal ButtonNoOffset As Integer) As Byte()

        Dim varLen As Integer = 16
        Dim arrayToSend(19) As Byte
        Dim checksum As Byte
        Dim location As New List(Of Byte)
        Dim TeleNo As New List(Of Byte)
        Dim IniOffset As Integer
        Dim x, y As Integer

        arrayToSend(0) = Asc("E")

        ' Address is EEAddr*10 plus ButtonNoOffset. For example, EEAddr 3 with offset 12 writes to
        ' location 42.
        location = fVXSerial.CalcMemLocation((EEAddr * 10) + (ButtonNoOffset), varLen)

        arrayToSend(1) = location(0)
        arrayToSend(2) = location(1)
        ' Only the last digit of ButtonNoOffset picks the field start, so offset 12 reads the
        ' field at 98. Cases 0–3 match the four positions the functional-button frame uses.
        Select Case ButtonNoOffset Mod 10
            Case 0
                IniOffset = 4
            Case 1
                IniOffset = 36
            Case 2
                IniOffset = 98
            Case 3
                IniOffset = 130
            Case 4
                IniOffset = 163
            Case 5
                IniOffset = 195
            Case 6
                Inioffset = 227
            Case 7
                IniOffset = 259
            Case 8
                IniOffset = 291
            Case 9
                IniOffset = 323
        End Select

        ' Encryption, copy and zero-padding work as in the functional-button frame, here with one
        ' field chosen by the table above.
        TeleNo = fVXSerial.EncryptTeleNo(Trim(fVXDatfiles.GetSubString(datFileLocation, (IniOffset), 32)))

        For x = 0 To TeleNo.Count - 1
            arrayToSend(x + 3) = TeleNo(x)
        Next

        For y = TeleNo.Count + 3 To 18
            arrayToSend(y) = 0
        Next

        checksum = fVXSerial.CalcChecksum(arrayToSend)
        arrayToSend(19) = checksum
        Return arrayToSend
    End Function

    ''' <summary>
    ''' Writes two bitmask bytes for a button at location 2234+EEAddr, built from ten flag
    ''' characters at record position 355. Bytes 5–18 are zero.
    ''' </summary>
    Public Function Write_ResoluteButtonActiveTimebands_Location(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal datFileLocation As Integer, ByVal EEAddr As Integer) As Byte()

        Dim varLen As Integer = 16
        Dim arrayToSend(19) As Byte
        Dim checksum As Byte
        Dim location As New List(Of Byte)
        Dim readTimeChannel As String
        Dim intResult As Integer

        arrayToSend(0) = Asc("E")

        location = fVXSerial.CalcMemLocation(2234 + EEAddr, varLen)

        arrayToSend(1) = location(0)
        arrayToSend(2) = location(1)
        'must zero  bit 20 -29
        readTimeChannel = fVXDatfiles.GetSubString(datFileLocation, 355, 10)

        intResult = 0
        'calculate bit no
        If (Mid(readTimeChannel, 1, 1) = "1") Then intResult += 128 '21
        If (Mid(readTimeChannel, 2, 1) = "1") Then intResult += 64 '22
        If (Mid(readTimeChannel, 3, 1) = "1") Then intResult += 32 '23 
        If (Mid(readTimeChannel, 4, 1) = "1") Then intResult += 16 '24 
        If (Mid(readTimeChannel, 5, 1) = "1") Then intResult += 8 '25 
        If (Mid(readTimeChannel, 6, 1) = "1") Then intResult += 4 '26
        If (Mid(readTimeChannel, 7, 1) = "1") Then intResult += 2 '27
        If (Mid(readTimeChannel, 8, 1) = "1") Then intResult += 1 '28


        arrayToSend(3) = intResult


        intResult = 0

        ' Only the top two bits of byte 4 are ever set, by characters 9 and 10.
        If (Mid(readTimeChannel, 9, 1) = "1") Then intResult += 128 '29
        If (Mid(readTimeChannel, 10, 1) = "1") Then intResult += 64 '30


        arrayToSend(4) = intResult
        ' Clears bytes 5–18, which are already zero in a new array, before the checksum.
        For x As Integer = 5 To 18
            arrayToSend(x) = 0
        Next

        checksum = fVXSerial.CalcChecksum(arrayToSend)
        arrayToSend(19) = checksum
        Return arrayToSend
       
    End Function

    ''' <summary>
    ''' Packs one value pair for each of the eight records 50–57 into a single frame at fixed
    ''' location 1724. The status values go to bytes 3–10 and the divert values to bytes 11–18.
    ''' </summary>
    Public Function Write_Resolute_DND_DivertTo_All(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles) As Byte()

        Dim varLen As Integer = 16
        Dim arrayToSend(19) As Byte
        Dim checksum As Byte
        Dim location As New List(Of Byte)
        Dim readString As String
        Dim readValue As Integer

        arrayToSend(0) = Asc("E")

        location = fVXSerial.CalcMemLocation(1716 + 8, varLen)

        arrayToSend(1) = location(0)
        arrayToSend(2) = location(1)

        For I9 As Integer = 0 To 7
            Try
                ' Status comes from three characters at position 368 of record 50+I9.
                readString = Trim(fVXDatfiles.GetSubString(50 + I9, 368, 3))
                If IsNumeric(readString) Then 'rwStatusCode
                    readValue = readString
                    ' Numeric values below 10 are kept, and any other value becomes 9. A negative
                    ' number fails the Byte conversion inside the Try, so it also ends as 9.
                    If readValue < 10 Then
                        arrayToSend(3 + I9) = readValue
                    Else
                        arrayToSend(3 + I9) = 9
                    End If
                Else
                    arrayToSend(3 + I9) = 9
                End If
            Catch ex As Exception
                ' Any failure reading or converting the status field falls back to 9 rather than
                ' stopping the frame.
                arrayToSend(3 + I9) = 9
            End Try

            Try
                ' Divert value comes from three characters at position 365 of record 50+I9.
                readString = Trim(fVXDatfiles.GetSubString(50 + I9, 365, 3))
                If IsNumeric(readString) Then 'rwWhenToDivert
                    readValue = readString
                    ' Values 0–255 are stored as they are. Larger, non-numeric or failing values
                    ' become 0, and a negative value fails conversion into the Catch and also
                    ' becomes 0.
                    If readValue <= 255 Then
                        arrayToSend(11 + I9) = readValue
                    Else
                        arrayToSend(11 + I9) = &H0
                    End If
                Else
                    arrayToSend(11 + I9) = &H0
                End If
            Catch ex As Exception
                arrayToSend(11 + I9) = &H0
            End Try

        Next

        checksum = fVXSerial.CalcChecksum(arrayToSend)
        arrayToSend(19) = checksum
        Return arrayToSend

    End Function
End Class
