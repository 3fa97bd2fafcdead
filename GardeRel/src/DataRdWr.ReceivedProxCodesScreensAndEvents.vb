' Decodes received serial packets into fixed-column text lines of a dat-file list, into monochrome
' pixel arrays, and into event records. Payload bytes are read from index 1 of the byte list;
' index 0 is never read. Each Update_received_*_Locations routine writes one field group into
' consecutive list lines starting at DatFileLocation, keeping the rest of each line.
' Update_received_HomeScreen fills a 128-pixel block of a shared pixel array per packet, and
' Update_received_HomeScreenSave then reorders that array into mainForm.Logo1Pixels and writes it
' out, so every block must be filled before saving. Option Compare Text governs the character
' comparisons used for hex-digit tests.
Option Compare Text
Imports System.IO.Ports
Partial Public Class DataRdWr
    '******************************************************************************************************************
    '******************************************* USER DEFINED FUNCTIONS ***********************************************
    '******************************************************************************************************************

    Sub Update_received_TempDTOHours_Locations(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal DatFileLocation As Integer, ByVal tempBytes As List(Of Byte))
        ' ------------ Store Prox and Temp DTO Hours information ------------'
        Dim DatIndx As Integer = DatFileLocation
        ' Payload bytes 1 to 16 map one-to-one onto 16 consecutive lines, so this index runs in
        ' step with DatIndx.
        Dim CounterIndx As Integer = 1
        For Count As Integer = 1 To 16
            Dim counter As Integer = tempBytes(CounterIndx)
            Dim LineToWrite As String = counter.ToString
            ' Right-aligns the byte value in three characters, for example 7 becomes "  7" and 200
            ' stays "200".
            If LineToWrite.Length < 3 Then
                LineToWrite = Space(3 - LineToWrite.Length) & LineToWrite
            End If
            Dim line As String = fVXDatfiles.GetListLine(DatIndx)
            ' The Mid statement overwrites 1-based columns 37 to 39 in place and never changes the
            ' line's length.
            Mid(line, 37, 3) = LineToWrite
            fVXDatfiles.UpdateListLine(line, DatIndx)
            DatIndx += 1
            CounterIndx += 1
        Next
    End Sub

    ''' <summary>
    ''' Decodes four 4-byte records, one per line, each holding two 16-bit counters that are written
    ''' as two 8-character fields.
    ''' </summary>
    Sub Update_received_Prox_Locations(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal DatFileLocation As Integer, ByVal tempBytes As List(Of Byte))
        ' ------------ Store Prox information ------------'
        Dim DatIndx As Integer = DatFileLocation
        Dim ProxCounterByte(1) As Byte
        For Index As Integer = 0 To 3
            ' A record of four 0xFF bytes is treated as empty and shown blank. The zeros are
            ' written into the caller's list, because List is a reference type even when passed
            ' ByVal.
            If tempBytes(Index * 4 + 1) = &HFF And tempBytes(Index * 4 + 2) = &HFF And tempBytes(Index * 4 + 3) = &HFF And tempBytes(Index * 4 + 4) = &HFF Then
                tempBytes(Index * 4 + 1) = 0
                tempBytes(Index * 4 + 2) = 0
                tempBytes(Index * 4 + 3) = 0
                tempBytes(Index * 4 + 4) = 0
            End If
            ' The first byte is the high byte. Putting it in element 1 makes BitArray bits 8 to 15
            ' the high byte, so the sum below equals high*256+low. For example, 0x01 0x2C gives
            ' 44+256 = 300.
            ProxCounterByte(1) = (tempBytes(Index * 4 + 1))
            ProxCounterByte(0) = (tempBytes(Index * 4 + 2))
            Dim ProxCounterBits As BitArray = New BitArray(ProxCounterByte)
            Dim ProxCounter As Integer
            'bit16toint decoding
            ProxCounter = ProxCounterByte(0)
            If (ProxCounterBits(8) = True) Then
                ProxCounter = ProxCounter + 256
            End If
            If (ProxCounterBits(9) = True) Then
                ProxCounter = ProxCounter + 512
            End If
            If (ProxCounterBits(10) = True) Then
                ProxCounter = ProxCounter + 1024
            End If
            If (ProxCounterBits(11) = True) Then
                ProxCounter = ProxCounter + 2048
            End If
            If (ProxCounterBits(12) = True) Then
                ProxCounter = ProxCounter + 4096
            End If
            If (ProxCounterBits(13) = True) Then
                ProxCounter = ProxCounter + 8192
            End If
            If (ProxCounterBits(14) = True) Then
                ProxCounter = ProxCounter + 16384
            End If
            If (ProxCounterBits(15) = True) Then
                ProxCounter = ProxCounter + 32768
            End If
            Dim ProxCounterStr As String
            ' A counter of zero is left blank instead of printing "0", so an empty record becomes
            ' 16 spaces.
            If (ProxCounter = 0) Then
                ProxCounterStr = ""
            Else
                ProxCounterStr = ProxCounter.ToString
            End If
            If ProxCounterStr.Length < 8 Then
                ProxCounterStr = Space(8 - ProxCounterStr.Length) & ProxCounterStr
            End If
            Dim Point As String = ProxCounterStr

            '****************************'
            ProxCounterByte(1) = (tempBytes(Index * 4 + 3))
            ProxCounterByte(0) = (tempBytes(Index * 4 + 4))
            ProxCounterBits = New BitArray(ProxCounterByte)
            'bit16toint decoding
            ProxCounter = ProxCounterByte(0)
            If (ProxCounterBits(8) = True) Then
                ProxCounter = ProxCounter + 256
            End If
            If (ProxCounterBits(9) = True) Then
                ProxCounter = ProxCounter + 512
            End If
            If (ProxCounterBits(10) = True) Then
                ProxCounter = ProxCounter + 1024
            End If
            If (ProxCounterBits(11) = True) Then
                ProxCounter = ProxCounter + 2048
            End If
            If (ProxCounterBits(12) = True) Then
                ProxCounter = ProxCounter + 4096
            End If
            If (ProxCounterBits(13) = True) Then
                ProxCounter = ProxCounter + 8192
            End If
            If (ProxCounterBits(14) = True) Then
                ProxCounter = ProxCounter + 16384
            End If
            If (ProxCounterBits(15) = True) Then
                ProxCounter = ProxCounter + 32768
            End If

            If (ProxCounter = 0) Then
                ProxCounterStr = ""
            Else
                ProxCounterStr = ProxCounter.ToString
            End If
            If ProxCounterStr.Length < 8 Then
                ProxCounterStr = Space(8 - ProxCounterStr.Length) & ProxCounterStr
            End If
            Point &= ProxCounterStr

            Dim line As String
            ' Rebuilds the line by keeping the piece read at offset 0, length 4, inserting the
            ' 16-character Point, then appending the pieces read at offset 20, length 16, and from
            ' offset 36 to the end.
            line = fVXDatfiles.GetSubString(DatIndx, 0, 4) & Point & fVXDatfiles.GetSubString(DatIndx, 20, 16) & fVXDatfiles.GetSubStringToEnd(DatIndx, 36)
            fVXDatfiles.UpdateListLine(line, DatIndx)
            DatIndx += 1
        Next
    End Sub

    ''' <summary>
    ''' Writes a one-character access level and a three-character mode flag for up to 16 lines. The
    ''' bytes come from fVXSerial.ReceivedBytes rather than from a byte-list parameter.
    ''' </summary>
    Sub Update_received_ProxAccessLevel_Locations(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal DatFileLocation As Integer)
        ' ------------ Store Prox access level information ------------'
        Dim DatIndx As Integer = DatFileLocation
        Dim Proceed As Boolean
        Dim ProxArBytes(0) As Byte
        Dim tempBytes As List(Of Byte) = fVXSerial.ReceivedBytes

        For Index As Integer = 0 To 15
            Proceed = False
            If ((DatIndx >= 6000 And DatIndx <= 7999)) Then
                Proceed = True
            ElseIf ((DatIndx <= 3549)) Then
                Proceed = True
            End If
            If Proceed Then
                Dim sLine As String = fVXDatfiles.GetListLine(DatIndx)
                ' Padding to 57 characters makes sure columns 37 and 55 to 57 exist before Mid
                ' writes into them.
                If sLine.Length < 57 Then
                    sLine &= Space(57 - sLine.Length)
                End If

                ' Bytes 0x55 and 0xCC are taken as an unset entry: level "X" and mode "100".
                If tempBytes(Index + 1) = &H55 Or tempBytes(Index + 1) = &HCC Then
                    Mid(sLine, 37, 1) = "X"
                    Mid(sLine, 55, 3) = "100"
                Else
                    ProxArBytes(0) = (tempBytes(Index + 1))
                    Dim ProxArBits As BitArray = New BitArray(ProxArBytes)
                    Dim ProxAr As Integer = 0
                    Dim ProxMode As Integer = 0
                    ' The low nibble is the access level. Values 0 to 9 are written as a digit,
                    ' and 10 to 15 become "X".
                    If ProxArBits(0) = True Then ProxAr += 1
                    If ProxArBits(1) = True Then ProxAr += 2
                    If ProxArBits(2) = True Then ProxAr += 4
                    If ProxArBits(3) = True Then ProxAr += 8
                    If ProxArBits(5) = True Then ProxMode += 2
                    If ProxArBits(6) = True Then ProxMode += 4
                    If ProxArBits(7) = True Then ProxMode += 8
                    If ProxAr <= 9 Then
                        Mid(sLine, 37, 1) = ProxAr.ToString
                    Else
                        Mid(sLine, 37, 1) = "X"
                    End If
                    ' An upper nibble of 0101 (bit 4 and bit 6 set) also maps to "100". For
                    ' example, 0x53 gives level "3" and mode "100".
                    If (ProxArBits(4) = True And ProxArBits(5) = False And ProxArBits(6) = True And ProxArBits(7) = False) Then
                        Mid(sLine, 55, 3) = "100"
                    Else
                        ' With bits 5, 6 and 7 all clear the mode is "100". Otherwise these three
                        ' bits are copied as 0/1 characters into columns 55 to 57, so 0xA2 gives
                        ' level "2" and mode "101".
                        If ProxMode = 0 Then
                            Mid(sLine, 55, 3) = "100"
                        Else
                            If ProxArBits(5) Then Mid(sLine, 55, 1) = "1" Else Mid(sLine, 55, 1) = "0"
                            If ProxArBits(6) Then Mid(sLine, 56, 1) = "1" Else Mid(sLine, 56, 1) = "0"
                            If ProxArBits(7) Then Mid(sLine, 57, 1) = "1" Else Mid(sLine, 57, 1) = "0"
                        End If
                    End If
                End If
                fVXDatfiles.UpdateListLine(sLine, DatIndx)
                DatIndx += 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Decodes two 8-byte code records into two lines. Bytes 1 to 4 form the code, byte 6 is a
    ''' single digit, and the low three bits of byte 5 are flags.
    ''' </summary>
    Sub Update_received_Codes_Locations(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal DatFileLocation As Integer, ByVal tempBytes As List(Of Byte))
        Dim DatIndx As Integer
        DatIndx = DatFileLocation
        Dim LastFourBytes As Boolean
        Dim StrTmpCode As String
        Dim CodeByte(1) As Byte
        Dim CodeBits As BitArray

        For index As Integer = 0 To 1
            StrTmpCode = (Hex(tempBytes(index * 8 + 1)))
            If (StrTmpCode.Length = 1) Then StrTmpCode = "0" & StrTmpCode
            Dim Code As String = StrTmpCode
            StrTmpCode = (Hex(tempBytes(index * 8 + 2)))
            If (StrTmpCode.Length = 1) Then StrTmpCode = "0" & StrTmpCode
            Code &= StrTmpCode
            StrTmpCode = (Hex(tempBytes(index * 8 + 3)))
            If (StrTmpCode.Length = 1) Then StrTmpCode = "0" & StrTmpCode
            Code &= StrTmpCode
            StrTmpCode = (Hex(tempBytes(index * 8 + 4)))
            If (StrTmpCode.Length = 1) Then StrTmpCode = "0" & StrTmpCode
            Code &= StrTmpCode
            LastFourBytes = False
            ' The four bytes become eight hex digits, and the first digit above "9" (A to F) and
            ' everything after it are blanked, so the code ends there. For example, 12 34 5F FF
            ' gives "12345FFF", then "12345".
            For stridx As Integer = 1 To Code.Length
                If (Mid(Code, stridx, 1) > "9") Or LastFourBytes Then
                    Mid(Code, stridx, 1) = " "
                    LastFourBytes = True
                End If
            Next
            Code = Trim(Code)
            ' Fewer than four remaining digits count as no code. For example, 12 FF FF FF leaves
            ' "12", which becomes blank. The code is then left-aligned in eight characters.
            If (Code.Length < 4) Then
                Code = ""
            End If
            If (Code.Length < 8) Then
                Code &= Space(8 - Code.Length)
            End If
            ' The new line is built from the piece read at offset 0, length 4, then the
            ' 8-character code, then the piece read at offset 12, length 16.
            Code = fVXDatfiles.GetSubString(DatIndx, 0, 4) & Code & fVXDatfiles.GetSubString(DatIndx, 12, 16)

            ' Byte 6 is written as one digit, or as "X" for any value above 9.
            If (tempBytes(index * 8 + 6) > 9) Then
                Code &= "X"
            Else
                Code &= tempBytes(index * 8 + 6).ToString
            End If

            CodeByte(0) = (tempBytes(index * 8 + 5))
            CodeBits = New BitArray(CodeByte)
            ' Bits 0, 1 and 2 of byte 5 are appended as three 0/1 characters, in that order.
            If (CodeBits(0) = True) Then
                Code &= "1"
            Else
                Code &= "0"
            End If
            If (CodeBits(1) = True) Then
                Code &= "1"
            Else
                Code &= "0"
            End If
            If (CodeBits(2) = True) Then
                Code &= "1"
            Else
                Code &= "0"
            End If

            Code &= fVXDatfiles.GetSubStringToEnd(DatIndx, 33)
            fVXDatfiles.UpdateListLine(Code, DatIndx)
            DatIndx += 1
        Next
    End Sub

    ''' <summary>
    ''' Uses the same record layout and code extraction as Update_received_Codes_Locations. Here the
    ''' code is right-aligned, a fixed "001" replaces the byte-6 digit and the kept middle piece,
    ''' and the line continues from offset 19.
    ''' </summary>
    Sub Update_received_TempCodes_Locations(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal DatFileLocation As Integer, ByVal tempBytes As List(Of Byte))
        Dim DatIndx As Integer = DatFileLocation
        Dim LastFourBytes As Boolean
        Dim StrTmpCode As String
        Dim CodeByte(1) As Byte
        Dim CodeBits As BitArray
        For index As Integer = 0 To 1
            StrTmpCode = (Hex(tempBytes(index * 8 + 1)))
            If (StrTmpCode.Length = 1) Then StrTmpCode = "0" & StrTmpCode
            Dim Code As String = StrTmpCode
            StrTmpCode = (Hex(tempBytes(index * 8 + 2)))
            If (StrTmpCode.Length = 1) Then StrTmpCode = "0" & StrTmpCode
            Code &= StrTmpCode
            StrTmpCode = (Hex(tempBytes(index * 8 + 3)))
            If (StrTmpCode.Length = 1) Then StrTmpCode = "0" & StrTmpCode
            Code &= StrTmpCode
            StrTmpCode = (Hex(tempBytes(index * 8 + 4)))
            If (StrTmpCode.Length = 1) Then StrTmpCode = "0" & StrTmpCode
            Code &= StrTmpCode
            LastFourBytes = False
            For stridx As Integer = 1 To Code.Length
                If Mid(Code, stridx, 1) > "9" Or LastFourBytes Then
                    Mid(Code, stridx, 1) = " "
                    LastFourBytes = True
                End If
            Next
            Code = Trim(Code)
            If (Code.Length < 4) Then
                Code = ""
            End If
            If (Code.Length < 8) Then
                ' Blank padding goes on the left here, so "12345" becomes "   12345".
                Code = Space(8 - Code.Length) & Code
            End If
            ' The literal "001" sits between the code and the three flag characters built below.
            Code = fVXDatfiles.GetSubString(DatIndx, 0, 4) & Code & "001"
            CodeByte(0) = (tempBytes(index * 8 + 5))
            CodeBits = New BitArray(CodeByte)
            If (CodeBits(0) = True) Then
                Code &= "1"
            Else
                Code &= "0"
            End If
            If (CodeBits(1) = True) Then
                Code &= "1"
            Else
                Code &= "0"
            End If
            If (CodeBits(2) = True) Then
                Code &= "1"
            Else
                Code &= "0"
            End If

            Code &= fVXDatfiles.GetSubStringToEnd(DatIndx, 19)
            fVXDatfiles.UpdateListLine(Code, DatIndx)
            DatIndx += 1
        Next
    End Sub

    Sub Update_received_TempCodeHours_Locations(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal DatFileLocation As Integer, ByVal tempBytes As List(Of Byte))
        ' ------------ Store Temp Code Hours information ------------'
        Dim DatIndx As Integer = DatFileLocation
        ' Writes bytes 1 to 16 right-aligned in three characters into 1-based columns 13 to 15 of
        ' 16 consecutive lines, one byte per line.
        For Count As Integer = 1 To 16
            Dim counter As Integer = tempBytes(Count)
            Dim LineToWrite As String = counter.ToString
            If LineToWrite.Length < 3 Then
                LineToWrite = Space(3 - LineToWrite.Length) & LineToWrite
            End If
            Dim line As String = fVXDatfiles.GetListLine(DatIndx)
            Mid(line, 13, 3) = LineToWrite
            fVXDatfiles.UpdateListLine(line, DatIndx)
            DatIndx += 1
        Next
    End Sub

    ''' <summary>
    ''' Unpacks one 16-byte packet into 128 pixels of LocalTempPixels. The array is written in place
    ''' and also returned. The caller's byte list is emptied afterwards.
    ''' </summary>
    Function Update_received_HomeScreen(ByVal index As Integer, ByVal indexFrom As Integer, ByVal LogoOffset As Integer, ByVal LocalTempPixels() As Boolean, ByVal tempBytes As List(Of Byte))
        For BytesIdx As Integer = 1 To 16
            Dim HomeByte As Integer = tempBytes(BytesIdx)
            Dim HomeStr As String = ""
            ' Bits are taken most significant first, so within each group of eight, pixel 0 is bit
            ' 7 of the byte.
            If HomeByte >= 128 Then
                HomeStr &= "1"
                HomeByte -= 128
            Else
                HomeStr &= "0"
            End If
            If HomeByte >= 64 Then
                HomeStr &= "1"
                HomeByte -= 64
            Else
                HomeStr &= "0"
            End If
            If HomeByte >= 32 Then
                HomeStr &= "1"
                HomeByte -= 32
            Else
                HomeStr &= "0"
            End If
            If HomeByte >= 16 Then
                HomeStr &= "1"
                HomeByte -= 16
            Else
                HomeStr &= "0"
            End If
            If HomeByte >= 8 Then
                HomeStr &= "1"
                HomeByte -= 8
            Else
                HomeStr &= "0"
            End If
            If HomeByte >= 4 Then
                HomeStr &= "1"
                HomeByte -= 4
            Else
                HomeStr &= "0"
            End If
            If HomeByte >= 2 Then
                HomeStr &= "1"
                HomeByte -= 2
            Else
                HomeStr &= "0"
            End If
            If HomeByte = 1 Then
                HomeStr &= "1"
            Else
                HomeStr &= "0"
            End If
            For idx As Integer = 0 To 7
                If (Mid(HomeStr, idx + 1, 1) = "1") Then
                    ' Each packet owns a 128-pixel block chosen by index-indexFrom. For example,
                    ' with index = indexFrom+2, LogoOffset 0 and byte 3 = 0x81, pixels 272 and 279
                    ' become True and 273 to 278 become False.
                    LocalTempPixels((index - indexFrom) * 128 + (BytesIdx - 1) * 8 + idx + LogoOffset) = True
                Else
                    LocalTempPixels((index - indexFrom) * 128 + (BytesIdx - 1) * 8 + idx + LogoOffset) = False
                End If
            Next
        Next

        ' Clearing the list also empties it for the caller, since the list object itself is
        ' shared.
        tempBytes.Clear()
        Return LocalTempPixels
    End Function

    ''' <summary>
    ''' Reorders the received pixels into mainForm.Logo1Pixels as 64 rows of 128 pixels, then writes
    ''' each row as a string of 128 "0"/"1" characters to consecutive list lines.
    ''' </summary>
    Sub Update_received_HomeScreenSave(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal DatFileLocation As Integer, ByVal LocalTempPixels() As Boolean)
        Dim LogoIndex As Integer = 0
        For LogoIdx As Integer = 1 To 8
            For idx As Integer = 0 To 127
                ' Each received byte is treated as a vertical column of eight pixels, with its
                ' last stored bit (the byte's lowest bit) on top. Loop k takes bit 8-k of each
                ' byte into row k-1 of the current band. For example, source pixel 47 (lowest bit
                ' of byte 5, band 0) lands at row 0, column 5, which is index 5.
                mainForm.Logo1Pixels(8 * LogoIndex + idx) = LocalTempPixels((LogoIndex + idx + 1) * 8 - (1))
            Next
            For idx As Integer = 128 To 255
                mainForm.Logo1Pixels(8 * LogoIndex + idx) = LocalTempPixels((LogoIndex + idx - 127) * 8 - (2))
            Next
            For idx As Integer = 256 To 383
                mainForm.Logo1Pixels(8 * LogoIndex + idx) = LocalTempPixels((LogoIndex + idx - 255) * 8 - (3))
            Next
            For idx As Integer = 384 To 511
                mainForm.Logo1Pixels(8 * LogoIndex + idx) = LocalTempPixels((LogoIndex + idx - 383) * 8 - (4))
            Next
            For idx As Integer = 512 To 639
                mainForm.Logo1Pixels(8 * LogoIndex + idx) = LocalTempPixels((LogoIndex + idx - 511) * 8 - (5))
            Next
            For idx As Integer = 640 To 767
                mainForm.Logo1Pixels(8 * LogoIndex + idx) = LocalTempPixels((LogoIndex + idx - 639) * 8 - (6))
            Next
            For idx As Integer = 768 To 895
                mainForm.Logo1Pixels(8 * LogoIndex + idx) = LocalTempPixels((LogoIndex + idx - 767) * 8 - (7))
            Next
            For idx As Integer = 896 To 1023
                mainForm.Logo1Pixels(8 * LogoIndex + idx) = LocalTempPixels((LogoIndex + idx - 895) * 8 - (8))
            Next
            ' Each pass handles one band of eight rows (1024 pixels), because 8*LogoIndex steps by
            ' 1024. The eight passes give 64 rows.
            LogoIndex += 128
        Next
        'Add pixels from CB Combined versions
        If mainForm.CBHome.Checked Then
            ' When CBHome is checked, only rows 8 to 55 (48 rows) are written, to lines
            ' DatFileLocation to DatFileLocation+47.
            For HomeIndex As Integer = 8 To 55
                Dim TempLine As String = ""
                For Idx As Integer = 0 To 127
                    Dim HomePixel As String
                    If mainForm.Logo1Pixels(HomeIndex * 128 + Idx) Then
                        HomePixel = "1"
                    Else
                        HomePixel = "0"
                    End If
                    TempLine &= HomePixel
                Next
                fVXDatfiles.UpdateListLine(TempLine, DatFileLocation + HomeIndex - 8)
            Next
        Else
            ' Otherwise all 64 rows go to lines DatFileLocation to DatFileLocation+63.
            For HomeIndex As Integer = 0 To 63
                Dim TempLine As String = ""
                For Idx As Integer = 0 To 127
                    Dim HomePixel As String
                    If mainForm.Logo1Pixels(HomeIndex * 128 + Idx) Then
                        HomePixel = "1"
                    Else
                        HomePixel = "0"
                    End If
                    TempLine &= HomePixel
                Next
                fVXDatfiles.UpdateListLine(TempLine, DatFileLocation + HomeIndex)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Parses one or two 8-byte event records into lists of four strings: a 5-bit number, an 11-bit
    ''' number, a date and a time. The second record is included only when more events are expected.
    ''' </summary>
    Function Store_Rec_Events(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal tempBytes As List(Of Byte), ByVal index As Integer, ByVal LastEventInMSBytes As Boolean, ByVal indexTo As Integer) As List(Of List(Of String))
        Dim sTempEvents As New List(Of String)
        Dim sTempListEvents As New List(Of List(Of String))
        Dim EventInt As Double
        Dim myBytes(1) As Byte
        Dim HourByte As Integer = 0
        Dim dStr As String = ""
        sTempEvents = New List(Of String)
        ' Bytes 1 and 2 form a big-endian 16-bit word. Bits 11 to 15 give the first number (0 to
        ' 31) and bits 0 to 10 give the second (0 to 2047). For example, 0x1A 0x05 gives 3 and
        ' 517.
        myBytes(1) = (tempBytes(1))
        myBytes(0) = (tempBytes(2))
        Dim myBits As BitArray = New BitArray(myBytes)
        HourByte = 0
        If (myBits(11) = True) Then
            HourByte = HourByte + 1
        End If
        If (myBits(12) = True) Then
            HourByte = HourByte + 2
        End If
        If (myBits(13) = True) Then
            HourByte = HourByte + 4
        End If
        If (myBits(14) = True) Then
            HourByte = HourByte + 8
        End If
        If (myBits(15) = True) Then
            HourByte = HourByte + 16
        End If
        '************************************************************************
        'Record ID'
        sTempEvents.Add(HourByte.ToString)
        ' Starts from the low byte and adds high-byte bits 8 to 10 only, so the top five bits,
        ' already taken above, are excluded.
        HourByte = myBytes(0)
        If (myBits(8) = True) Then
            HourByte = HourByte + 256
        End If
        If (myBits(9) = True) Then
            HourByte = HourByte + 512
        End If
        If (myBits(10) = True) Then
            HourByte = HourByte + 1024
        End If
        sTempEvents.Add(HourByte.ToString)
        '************************************************************************
        'Date'
        HourByte = tempBytes(3)
        ' The date is built right to left and reads byte5/byte4/byte3, each zero-padded to two
        ' digits. For example, bytes 3 to 5 of 24, 6 and 15 give "15/06/24".
        If HourByte.ToString.Length = 1 Then
            dStr = "/0" & HourByte.ToString
        Else
            dStr = "/" & HourByte.ToString
        End If
        HourByte = tempBytes(4)
        If HourByte.ToString.Length = 1 Then
            dStr = "/0" & HourByte.ToString & dStr
        Else
            dStr = "/" & HourByte.ToString & dStr
        End If
        HourByte = tempBytes(5)
        If HourByte.ToString.Length = 1 Then
            dStr = "0" & HourByte.ToString & dStr
        Else
            dStr = HourByte.ToString & dStr
        End If
        sTempEvents.Add(dStr)
        '************************************************************************
        'Time'
        HourByte = tempBytes(6)
        ' The time is byte6:byte7:byte8, each zero-padded to two digits. Values of 100 or more
        ' come out as three digits.
        If HourByte.ToString.Length = 1 Then
            dStr = "0" & HourByte.ToString & ":"
        Else
            dStr = HourByte.ToString & ":"
        End If
        HourByte = tempBytes(7)
        If HourByte.ToString.Length = 1 Then
            dStr &= "0" & HourByte.ToString & ":"
        Else
            dStr &= HourByte.ToString & ":"
        End If
        HourByte = tempBytes(8)
        If HourByte.ToString.Length = 1 Then
            dStr &= "0" & HourByte.ToString
        Else
            dStr &= HourByte.ToString
        End If
        sTempEvents.Add(dStr)
        '************************************************************************
        sTempListEvents.Add(sTempEvents)

        'Add second event
        If index < indexTo Or (LastEventInMSBytes = False) Then
            ' This branch runs unless this is the final index and the last event sits alone in the
            ' packet's first half, so the last packet can yield a single event.
            EventInt += 1
            sTempEvents = New List(Of String)

            ' Bytes 9 to 16 hold the second record, in the same layout as bytes 1 to 8 above.
            myBytes(1) = (tempBytes(9))
            myBytes(0) = (tempBytes(10))
            myBits = New BitArray(myBytes)
            HourByte = 0
            If (myBits(11) = True) Then
                HourByte = HourByte + 1
            End If
            If (myBits(12) = True) Then
                HourByte = HourByte + 2
            End If
            If (myBits(13) = True) Then
                HourByte = HourByte + 4
            End If
            If (myBits(14) = True) Then
                HourByte = HourByte + 8
            End If
            If (myBits(15) = True) Then
                HourByte = HourByte + 16
            End If
            '************************************************************************
            'Record ID'
            sTempEvents.Add(HourByte.ToString)
            HourByte = myBytes(0)
            If (myBits(8) = True) Then
                HourByte = HourByte + 256
            End If
            If (myBits(9) = True) Then
                HourByte = HourByte + 512
            End If
            If (myBits(10) = True) Then
                HourByte = HourByte + 1024
            End If
            sTempEvents.Add(HourByte.ToString)
            '************************************************************************
            'Date'
            HourByte = tempBytes(11)
            If HourByte.ToString.Length = 1 Then
                dStr = "/0" & HourByte.ToString
            Else
                dStr = "/" & HourByte.ToString
            End If
            HourByte = tempBytes(12)
            If HourByte.ToString.Length = 1 Then
                dStr = "/0" & HourByte.ToString & dStr
            Else
                dStr = "/" & HourByte.ToString & dStr
            End If
            HourByte = tempBytes(13)
            If HourByte.ToString.Length = 1 Then
                dStr = "0" & HourByte.ToString & dStr
            Else
                dStr = HourByte.ToString & dStr
            End If
            sTempEvents.Add(dStr)
            '************************************************************************
            'Time'
            HourByte = tempBytes(14)
            If HourByte.ToString.Length = 1 Then
                dStr = "0" & HourByte.ToString & ":"
            Else
                dStr = HourByte.ToString & ":"
            End If
            HourByte = tempBytes(15)
            If HourByte.ToString.Length = 1 Then
                dStr &= "0" & HourByte.ToString & ":"
            Else
                dStr &= HourByte.ToString & ":"
            End If
            HourByte = tempBytes(16)
            If HourByte.ToString.Length = 1 Then
                dStr &= "0" & HourByte.ToString
            Else
                dStr &= HourByte.ToString
            End If
            sTempEvents.Add(dStr)
            '************************************************************************
            sTempListEvents.Add(sTempEvents)

        End If

        ' The result holds one or two events, in packet order, each a list of four strings.
        Return sTempListEvents
    End Function

End Class
