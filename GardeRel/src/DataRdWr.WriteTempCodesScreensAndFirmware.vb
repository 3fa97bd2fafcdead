' Builds the fixed 20-byte write packets sent to the VX-2000 over fVXSerial: a command byte, two
' address bytes from CalcMemLocation, 16 payload bytes and a checksum in byte 19. The payload
' comes from one of four sources: dat-file lines holding temporary codes, the home-screen logo
' pixels, or firmware and ISD byte lists. Each temp-code builder reads consecutive dat-file lines
' starting at datFileLocation. Write_HomeScreen must run before Write_HomeScreenSend, because the
' send method packs the pixel array that Write_HomeScreen reorders. Option Compare Text makes the
' "" and "1" string tests below case-insensitive.
Option Compare Text

Partial Public Class DataRdWr
#Region "Write Commands to VX-2000 .vb"

    Function Write_TempCodes_Location(ByRef fVXSerial As VTClib.VXSerial, ByRef fVXDatfiles As VTClib.VXdatFiles, ByVal datFileLocation As Integer, ByVal EEAddr As Integer) As Byte()
        Dim pLen As Integer = 16
        Dim tstBuff(19) As Byte
        Dim tmpVal As Byte
        Dim tempBytes As New List(Of Byte)
        Dim CodeTotal As Integer
        Dim tempString As String

        tstBuff(0) = &H45

        tempBytes = fVXSerial.CalcMemLocation(EEAddr, pLen)
        tstBuff(1) = tempBytes.Item(0)
        tstBuff(2) = tempBytes.Item(1)

        For i As Integer = 0 To 1
            tempString = fVXDatfiles.GetListLine(datFileLocation)

            ' When characters 4–11 are blank, the entry is written as four &HC0 bytes.
            If Trim(tempString.Substring(4, 8)) = "" Then
                For j As Integer = 3 To 6
                    tstBuff(i * 8 + j) = &HC0
                Next
            Else
                tempBytes = fVXSerial.EncryptTeleNo(Trim(fVXDatfiles.GetSubString(datFileLocation, 4, 8)))
                For j As Integer = 3 To 6
                    tstBuff(i * 8 + j) = &HCC
                Next
                ' The encrypted bytes overwrite the &HCC padding from offset 3. Any byte at &HC0
                ' or above is forced to &HCC, so a stored code never carries the &HC0 blank
                ' marker.
                For j As Integer = 0 To tempBytes.Count - 1
                    If tempBytes.Item(j) >= &HC0 Then tempBytes.Item(j) = &HCC
                    tstBuff(i * 8 + j + 3) = tempBytes.Item(j)
                Next
            End If

            ' Flags at characters 15–17 form a bit mask. For example, "101" gives 1 + 4 = 5.
            CodeTotal = 0
            If tempString.Substring(15, 1) = "1" Then CodeTotal += 1 ' IN Relay
            If tempString.Substring(16, 1) = "1" Then CodeTotal += 2 ' out Relay
            If tempString.Substring(17, 1) = "1" Then CodeTotal += 4 ' is voice back
            tstBuff(i * 8 + 7) = CodeTotal

            tstBuff(i * 8 + 8) = &H55
            tstBuff(i * 8 + 9) = &HFF
            tstBuff(i * 8 + 10) = &HFF

            datFileLocation += 1
        Next
        ' The checksum is computed while byte 19 is still zero, then stored there.
        tmpVal = fVXSerial.CalcChecksum(tstBuff)
        tstBuff(19) = tmpVal

        Return tstBuff

    End Function

    ''' <summary>
    ''' Writes one byte for each of 16 consecutive dat-file lines: &amp;HC0 when the code field is
    ''' blank, &amp;HFF otherwise.
    ''' </summary>
    Function Write_TempCodeMin_Location(ByRef fVXSerial As VTClib.VXSerial, ByRef fVXDatfiles As VTClib.VXdatFiles, ByVal datFileLocation As Integer, ByVal EEAddr As Integer) As Byte()
        Dim pLen As Integer = 16
        Dim tstBuff(19) As Byte
        Dim tmpVal As Byte
        Dim tempBytes As New List(Of Byte)
        Dim tempString As String

        tstBuff(0) = &H45

        tempBytes = fVXSerial.CalcMemLocation(EEAddr, pLen)
        tstBuff(1) = tempBytes.Item(0)
        tstBuff(2) = tempBytes.Item(1)

        For i As Integer = 0 To 15
            tempString = fVXDatfiles.GetListLine(datFileLocation)

            If Trim(tempString.Substring(4, 8)) = "" Then
                tstBuff(3 + i) = &HC0
            Else
                tstBuff(3 + i) = &HFF
            End If

            datFileLocation += 1
        Next
        tmpVal = fVXSerial.CalcChecksum(tstBuff)
        tstBuff(19) = tmpVal

        Return tstBuff

    End Function

    Function Write_TempCodeHr_Location(ByRef fVXSerial As VTClib.VXSerial, ByRef fVXDatfiles As VTClib.VXdatFiles, ByVal datFileLocation As Integer, ByVal EEAddr As Integer) As Byte()
        Dim pLen As Integer = 16
        Dim tstBuff(19) As Byte
        Dim tmpVal As Byte
        Dim tempBytes As New List(Of Byte)
        Dim tempString As String

        tstBuff(0) = &H45

        ' The address is offset by 2 from the EEAddr passed in, unlike the other builders.
        tempBytes = fVXSerial.CalcMemLocation(EEAddr + 2, pLen)
        tstBuff(1) = tempBytes.Item(0)
        tstBuff(2) = tempBytes.Item(1)

        For i As Integer = 0 To 15
            tempString = fVXDatfiles.GetListLine(datFileLocation)

            ' Characters 12–14 give one byte per line, with 1 used when they are not numeric. A
            ' numeric value outside 0–255 raises an OverflowException on the Byte assignment.
            If IsNumeric(Trim(tempString.Substring(12, 3))) Then
                tstBuff(3 + i) = CInt(Trim(tempString.Substring(12, 3)))
            Else
                tstBuff(3 + i) = 1
            End If

            datFileLocation += 1
        Next

        tmpVal = fVXSerial.CalcChecksum(tstBuff)
        tstBuff(19) = tmpVal

        Return tstBuff

    End Function

    ''' <summary>
    ''' Reorders 8192 logo pixels in place, in eight passes of 1024, which the destination array
    ''' must be able to hold. Within each pass, row r (0–7) and column c (0–127) land at (pixloc +
    ''' c) * 8 + (7 − r). For example, with pixloc 0 and l = 130 (row 1, column 2), the index is 3 *
    ''' 8 − 2 = 22 = 2 * 8 + 6. Each group of eight entries is therefore one vertical strip of
    ''' pixels, with row 0 last.
    ''' </summary>
    Function Write_HomeScreen(ByRef localTempPixels() As Boolean) As Boolean()
        Dim pixloc As Integer = 0
        For z As Integer = 1 To 8
            For l As Integer = 0 To 127
                localTempPixels(((pixloc + l + 1) * 8) - 1) = mainForm.Logo1Pixels((8 * pixloc) + l)
            Next

            For l As Integer = 128 To 255
                localTempPixels(((pixloc + l - 127) * 8) - 2) = mainForm.Logo1Pixels((8 * pixloc) + l)
            Next

            For l As Integer = 256 To 383
                localTempPixels(((pixloc + l - 255) * 8) - 3) = mainForm.Logo1Pixels((8 * pixloc) + l)
            Next

            For l As Integer = 384 To 511
                localTempPixels(((pixloc + l - 383) * 8) - 4) = mainForm.Logo1Pixels((8 * pixloc) + l)
            Next

            For l As Integer = 512 To 639
                localTempPixels(((pixloc + l - 511) * 8) - 5) = mainForm.Logo1Pixels((8 * pixloc) + l)
            Next

            For l As Integer = 640 To 767
                localTempPixels(((pixloc + l - 639) * 8) - 6) = mainForm.Logo1Pixels((8 * pixloc) + l)
            Next

            For l As Integer = 768 To 895
                localTempPixels(((pixloc + l - 767) * 8) - 7) = mainForm.Logo1Pixels((8 * pixloc) + l)
            Next

            For l As Integer = 896 To 1023
                localTempPixels(((pixloc + l - 895) * 8) - 8) = mainForm.Logo1Pixels((8 * pixloc) + l)
            Next

            pixloc += 128
        Next
        Return localTempPixels
    End Function

    ''' <summary>
    ''' Turns 128 reordered pixels (chunk gBytes, 0–63) into 16 bytes. Within each group of eight,
    ''' the first entry is bit &amp;H80 and the last is bit &amp;H01. This puts row 0 in the least
    ''' significant bit. For example, if only entries 0 and 7 are set, the byte is &amp;H81.
    ''' </summary>
    Function Write_HomeScreenSend(ByRef fVXSerial As VTClib.VXSerial, ByRef fVXDatfiles As VTClib.VXdatFiles, ByVal localTempPixels() As Boolean, ByVal EEAddr As Integer, ByVal gBytes As Integer) As Byte()
        Dim pLen As Integer = 16
        Dim tstBuff(19) As Byte
        Dim tmpVal As Byte
        Dim tempBytes As New List(Of Byte)
        Dim tempPixels As New List(Of Byte)
        Dim pSumTmp As Integer

        tempBytes.Clear()
        tempPixels.Clear()

        For k As Integer = 0 To pLen - 1
            pSumTmp = 0
            For l As Integer = 0 To 7
                If localTempPixels(((gBytes * 128) + (k * 8) + l)) Then
                    Select Case l
                        Case 0
                            pSumTmp += &H80
                        Case 1
                            pSumTmp += &H40
                        Case 2
                            pSumTmp += &H20
                        Case 3
                            pSumTmp += &H10
                        Case 4
                            pSumTmp += &H8
                        Case 5
                            pSumTmp += &H4
                        Case 6
                            pSumTmp += &H2
                        Case 7
                            pSumTmp += &H1
                    End Select
                End If
            Next
            tempPixels.Add(pSumTmp)

        Next

        pSumTmp = 0

        tstBuff(0) = &H45

        tempBytes = fVXSerial.CalcMemLocation(EEAddr, pLen)
        tstBuff(1) = tempBytes.Item(0)
        tstBuff(2) = tempBytes.Item(1)

        For i As Integer = 0 To pLen - 1
            tstBuff(3 + i) = tempPixels.Item(i)
            pSumTmp += tempPixels.Item(i)
        Next

        tmpVal = fVXSerial.CalcChecksum(tstBuff)
        tstBuff(19) = tmpVal

        Return tstBuff
    End Function

    ''' <summary>
    ''' Uses command &amp;H66, and EEAddr is treated as a 16-byte block index into FirmwareBytes.
    ''' For example, EEAddr 3 sends list bytes 48–63. The list must reach that far, or Item throws.
    ''' </summary>
    Function Write_Firmware_Location(ByRef FirmwareBytes As List(Of Byte), ByVal EEAddr As Integer) As Byte()
        Dim pLen As Integer = 16
        Dim tstBuff(19) As Byte
        Dim tmpVal As Byte
        Dim tempBytes As New List(Of Byte)

        tstBuff(0) = &H66

        tempBytes = mainForm.fVXSerial.CalcMemLocation(EEAddr, pLen)
        tstBuff(1) = tempBytes.Item(0)
        tstBuff(2) = tempBytes.Item(1)

        For i As Integer = 0 To pLen - 1
            tstBuff(i + 3) = FirmwareBytes.Item((EEAddr * 16) + i)
        Next

        tmpVal = mainForm.fVXSerial.CalcChecksum(tstBuff)
        tstBuff(19) = tmpVal

        Return tstBuff
    End Function

    ''' <summary>
    ''' Works like the firmware packet, but reads the source from Offset onward. For example, with
    ''' EEAddr 2 and Offset 1000, it sends bytes 1032–1047. The Long index is converted with CInt,
    ''' so it must fit in an Integer.
    ''' </summary>
    Function Write_ISD_Location(ByRef ISDBytes As List(Of Byte), ByVal EEAddr As Integer, ByVal Offset As Long) As Byte()
        Dim pLen As Integer = 16
        Dim tstBuff(19) As Byte
        Dim tmpVal As Byte
        Dim tempBytes As New List(Of Byte)

        tstBuff(0) = &H66

        tempBytes = mainForm.fVXSerial.CalcMemLocation(EEAddr, pLen)
        tstBuff(1) = tempBytes.Item(0)
        tstBuff(2) = tempBytes.Item(1)

        For i As Integer = 0 To pLen - 1
            tstBuff(i + 3) = ISDBytes.Item(CInt((EEAddr * 16) + Offset + i))
        Next

        tmpVal = mainForm.fVXSerial.CalcChecksum(tstBuff)
        tstBuff(19) = tmpVal

        Return tstBuff
    End Function

#End Region


End Class
