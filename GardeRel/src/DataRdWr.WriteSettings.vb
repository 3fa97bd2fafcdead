' Builds one 20-byte frame for writing sixteen bytes of settings to a device memory location. The
' frame holds a fixed command byte, two address bytes from fVXSerial.CalcMemLocation, a payload
' chosen by WriteLocation from the fields of fVXDatfiles, and a checksum from
' fVXSerial.CalcChecksum. Most Case branches list one location from each of several address
' groups, so the same payload layout is written at each of them, and fVXSerial.DeviceType changes
' how some fields inside a layout are encoded. Numeric settings are converted inside Try blocks
' that fall back to a fixed byte, while the text-copying loops have none and let a conversion
' failure reach the caller. Option Compare Text makes every string comparison here, including the
' device type and flag tests, ignore case.
Option Compare Text

Partial Public Class DataRdWr

    ''' <summary>
    ''' Each call allocates a new buffer and returns it, and WriteLocation alone decides which
    ''' payload layout is used. A location that no Case matches still gets the command, address and
    ''' checksum, with bytes 3 to 18 left at zero.
    ''' </summary>
    Function Write_Settings_Location(ByRef fVXSerial As VXSerial, ByRef fVXDatfiles As VXdatFiles, ByVal WriteLocation As Integer) As Byte()

        ' Index 0 is the command, 1 and 2 the address, 3 to 18 the sixteen payload bytes and 19
        ' the checksum; a new Byte array starts all zero, so any payload byte a case does not set
        ' is sent as zero.
        Dim RxData(19) As Byte    'data buffer holder
        Dim Checksum As Byte
        Dim memLocationlist As New List(Of Byte)
        ' p is reused for different jobs: write cursor in the cell ID case, bitmask total at
        ' location 1510, signed value read from entry 5302, and field index in the spacer case.
        Dim z, p As Integer
        Dim val As String

        ' Payload size passed to CalcMemLocation; it matches the sixteen bytes 3 to 18 that the
        ' cases fill.
        Dim length As Integer = 16
        val = ""
        p = 0

        RxData(0) = &H45    'Write command
        ' Only the first two entries of the returned list are used as the address; the same list
        ' variable later holds encrypted phone number bytes.
        memLocationlist = fVXSerial.CalcMemLocation(WriteLocation, length)
        RxData(1) = memLocationlist(0)
        RxData(2) = memLocationlist(1)

        'write RFProduct
        Select Case WriteLocation
            ' These four locations share one layout, so the same settings are written at each
            ' address. Every field below is converted implicitly from the string GetSubString
            ' returns; a non-numeric or empty string or a value outside 0 to 255 throws, and the
            ' Catch stores that field's fallback instead, so one bad field does not stop the
            ' frame.
            Case 1504, 1700, 3500, 3992

                Try

                    ' Three of the locations take the value as stored; 1504 stores it divided by
                    ' 20, and the Double result is rounded to even on conversion, so "100" gives
                    ' 5, "50" gives 2.5 rounded to 2 and "70" gives 3.5 rounded to 4, while
                    ' anything above 5100 overflows into the Catch.
                    If WriteLocation = 3500 Or WriteLocation = 3992 Or WriteLocation = 1700 Then
                        RxData(3) = (fVXDatfiles.GetSubString(0, 0, 3))
                    Else
                        RxData(3) = (fVXDatfiles.GetSubString(0, 0, 3) / 20)
                    End If


                Catch ex As Exception

                    If WriteLocation = 3992 Or WriteLocation = 3500 Or WriteLocation = 1700 Then
                        RxData(3) = &H28
                    Else
                        RxData(3) = &H2
                    End If

                End Try

                Try
                    ' Trim lets a padded entry such as " 5" still convert to 5.
                    RxData(4) = Trim(fVXDatfiles.GetSubString(1, 0, 3)) 'pan location
                Catch ex As Exception
                    RxData(4) = &H5
                End Try
                Try
                    RxData(5) = Trim(fVXDatfiles.GetSubString(2, 0, 3)) 'tilt location
                Catch ex As Exception
                    RxData(5) = &H5
                End Try

                Try
                    If fVXSerial.DeviceType = "VX2" Then
                        ' With a string on the left, + adds numerically here, so a stored "3"
                        ' becomes 3 + 48 = 51, the character code of "3"; other device types get
                        ' the bare number.
                        RxData(6) = (fVXDatfiles.GetSubString(3, 0, 2) + &H30) 'beeps
                        RxData(7) = (fVXDatfiles.GetSubString(4, 0, 2) + &H30)  'Company code

                    Else
                        RxData(6) = (fVXDatfiles.GetSubString(3, 0, 2)) 'beeps
                        RxData(7) = (fVXDatfiles.GetSubString(4, 0, 2))  'Company code

                    End If
                Catch ex As Exception
                    If fVXSerial.DeviceType = "VX2" Then
                        RxData(6) = &H35 'beeps
                        RxData(7) = &H35
                    Else
                        RxData(6) = &H7 'beeps
                        RxData(7) = &H7 'code
                    End If
                End Try

                Try
                    RxData(8) = (fVXDatfiles.GetSubString(5, 0, 2)) ' Level
                Catch ex As Exception
                    RxData(8) = &H5A ' Level
                End Try

                Try
                    RxData(9) = (Trim(fVXDatfiles.GetSubString(6, 0, 3))) ' Sleep
                Catch ex As Exception
                    RxData(9) = &HF ' Sleep
                End Try

                Try
                    RxData(10) = fVXDatfiles.GetSubString(7, 0, 1) ' BC ID
                Catch ex As Exception
                    RxData(10) = &H1 ' BC ID
                End Try

                ' These five device types put fields 40 and 41 in bytes 11 and 12; all other types
                ' use fields 12 and 13 there, with a byte 11 fallback that depends on whether the
                ' device is a VX2.
                If fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                    Try
                        RxData(11) = fVXDatfiles.GetSubString(40, 0, 1) ' bl
                    Catch ex As Exception
                        RxData(11) = &H0
                    End Try

                    Try
                        RxData(12) = fVXDatfiles.GetSubString(41, 0, 1) ' DL
                    Catch ex As Exception
                        RxData(12) = &H0
                    End Try
                Else

                    Try
                        ' CByte first forces a whole value from 0 to 255, then Trim turns it back
                        ' into a string that converts to Byte again, so an entry like "300" lands
                        ' in the Catch.
                        RxData(11) = (Trim(CByte(fVXDatfiles.GetSubString(12, 0, 2)))) ' DR Level
                    Catch ex As Exception
                        If fVXSerial.DeviceType = "VX2" Then
                            RxData(11) = &H5 ' DR L
                        Else
                            RxData(11) = &H63 ' DR L
                        End If
                    End Try

                    Try
                        RxData(12) = fVXDatfiles.GetSubString(13, 0, 1)  ' dr toggle
                    Catch ex As Exception
                        RxData(12) = &H1 ' dr toggle
                    End Try
                End If


                Try
                    RxData(13) = fVXDatfiles.GetSubString(24, 0, 1) 'to
                Catch ex As Exception
                    RxData(13) = &H1 'to
                End Try

                Try
                    RxData(14) = Trim(fVXDatfiles.GetSubString(25, 0, 3))  'pk time
                Catch ex As Exception
                    RxData(14) = &H5 'pk time
                End Try

                Try
                    RxData(15) = fVXDatfiles.GetSubString(26, 0, 2) 'mt
                Catch ex As Exception
                    RxData(15) = &H58 'mt
                End Try

                Try
                    RxData(16) = fVXDatfiles.GetSubString(27, 0, 2) 'lt
                Catch ex As Exception
                    RxData(16) = &H58 'lt
                End Try

                Try
                    RxData(17) = fVXDatfiles.GetSubString(28, 0, 2) 'pk ct
                Catch ex As Exception
                    RxData(17) = &H3 'pk ct
                End Try

                ' Byte 18 has three sources: field 5305 for the five-type group, field 5308 for
                ' VXR, and field 29 for all other types.
                If fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                    Try
                        RxData(18) = Trim(CByte(fVXDatfiles.GetSubString(5305, 0, 1)))

                    Catch ex As Exception
                        RxData(18) = 0
                    End Try
                ElseIf fVXSerial.DeviceType = "VXR" Then
                    Try
                        RxData(18) = CByte(fVXDatfiles.GetSubString(5308, 0, 1))
                        ' Values above 7 are clamped to 7, and 7 is also the fallback when the
                        ' field cannot be converted.
                        If RxData(18) > 7 Then RxData(18) = 7
                    Catch ex As Exception
                        RxData(18) = 7
                    End Try

                Else
                    Try
                        RxData(18) = Trim(CByte(fVXDatfiles.GetSubString(29, 0, 2)))
                    Catch ex As Exception
                        RxData(18) = 0
                    End Try
                End If


            Case 1505, 1701, 3501, 3993

                ' Field 9 is spread over two locations: this one sends characters 0 to 15 and the
                ' next sends 16 to 31, each as its UTF-16 code via AscW. These copy loops have no
                ' Try, so a character code above 255 overflows the Byte and the exception leaves
                ' this method.
                For z = 0 To 15
                    RxData(3 + z) = AscW(fVXDatfiles.GetSubString(9, z, 1))
                Next

            Case 1506, 1702, 3502, 3994

                ' Subtracting 16 maps characters 16 to 31 onto bytes 3 to 18.
                For z = 16 To 31
                    RxData(3 + z - 16) = AscW(fVXDatfiles.GetSubString(9, z, 1))
                Next

            Case 2243, 3996

                ' Fields 42 and 43 use the same two-part, 32-character split as field 9, each at
                ' its own pair of locations.
                For z = 0 To 15
                    RxData(3 + z) = AscW(fVXDatfiles.GetSubString(42, z, 1))
                Next

            Case 2244, 3997

                For z = 16 To 31
                    RxData(3 + z - 16) = AscW(fVXDatfiles.GetSubString(42, z, 1))
                Next

            Case 3998

                For z = 0 To 15
                    RxData(3 + z) = AscW(fVXDatfiles.GetSubString(43, z, 1))
                Next

            Case 3999

                For z = 16 To 31
                    RxData(3 + z - 16) = AscW(fVXDatfiles.GetSubString(43, z, 1))
                Next

                'cell product id
            Case 1507, 1703, 3503, 3995

                ' p is the next byte to write and ends at 7, or at 15 for location 3503 after its
                ' two extra groups.
                p = 3

                'write cell id
                For z = 3 To 0 Step -1
                    ' Each character is converted to its numeric value, not its character code,
                    ' and the four are taken in reverse order, so a stored "1234" gives bytes 4,
                    ' 3, 2, 1; a non-digit throws out of the method because there is no Try here.
                    RxData(p) = fVXDatfiles.GetSubString(8, z, 1)
                    p = p + 1
                Next

                ' Only 3503 carries two more four-digit groups, taken from characters 4 to 7 and 8
                ' to 11 of field 8 in the same reversed order; the other three locations send only
                ' the first group.
                If WriteLocation = 3503 Then

                    'write pager id
                    For z = 3 To 0 Step -1
                        RxData(p) = fVXDatfiles.GetSubString(8, z + 4, 1)
                        p = p + 1
                    Next

                    'write pager id(z)
                    For z = 3 To 0 Step -1
                        RxData(p) = fVXDatfiles.GetSubString(8, z + (4 * 2), 1)
                        p = p + 1
                    Next

                    'write blanks
                    For z = 15 To 18
                        ' Three groups fill bytes 3 to 14, so zeroing 15 to 18 completes the
                        ' payload; after one group the Else branch zeroes from byte 7 instead.
                        RxData(z) = 0
                    Next

                Else
                    'write blanks
                    For z = 7 To 18
                        RxData(z) = 0
                    Next

                End If

            Case 1508, 1704, 3504, 4025

                For z = 0 To 15
                    val = fVXDatfiles.GetSubString(10, z, 1)
                    ' A space is sent as &HFF rather than its character code; every other
                    ' character goes as its AscW code.
                    If val = " " Then
                        RxData(3 + z) = &HFF
                    Else
                        RxData(3 + z) = AscW(fVXDatfiles.GetSubString(10, z, 1))
                    End If

                Next

            Case 1509, 2245, 3516, 4015

                'write encrypted phone number
                memLocationlist = fVXSerial.EncryptTeleNo(Trim(fVXDatfiles.GetListLine(11)))

                ' Bytes 3 onward receive the encrypted list in order; the following loop
                ' zero-fills whatever the list leaves of bytes 3 to 18, and runs zero times when
                ' the list has exactly sixteen entries.
                For z = 0 To memLocationlist.Count - 1
                    RxData(3 + z) = memLocationlist(z)
                Next

                For z = memLocationlist.Count + 3 To 18
                    RxData(z) = &H0
                Next

            Case 1510


                For z = 0 To 7
                    val = fVXDatfiles.GetSubString(15, z, 1)
                    ' Bytes 3 to 10 carry the first eight characters of field 14 as character
                    ' codes, and byte 11 is fixed at &HFF after them.
                    RxData(3 + z) = AscW(fVXDatfiles.GetSubString(14, z, 1))

                Next

                RxData(11) = &HFF

                ' Characters 8 to 14 and character 15 of field 14 are packed into one bitmask,
                ' where the n-th of the seven characters set to "1" adds 2^(n-1) and character 15
                ' adds 128; for example "1010000" with character 15 "1" gives 1 + 4 + 128 = 133.
                val = fVXDatfiles.GetSubString(14, 8, 7)
                p = 0

                If Mid(val, 1, 1) = "1" Then p += 1
                If Mid(val, 2, 1) = "1" Then p += 2
                If Mid(val, 3, 1) = "1" Then p += 4
                If Mid(val, 4, 1) = "1" Then p += 8
                If Mid(val, 5, 1) = "1" Then p += 16
                If Mid(val, 6, 1) = "1" Then p += 32
                If Mid(val, 7, 1) = "1" Then p += 64
                If fVXDatfiles.GetSubString(14, 15, 1) = "1" Then p += 128

                RxData(12) = p

                For z = 13 To 17
                    ' Bytes 13 to 17 are filled with &H20 and byte 18 is fixed at &HAA, so this
                    ' layout always ends the same way.
                    RxData(z) = &H20
                Next

                RxData(18) = &HAA

            ' The five-type group skips byte 4 and writes byte 6 only for VXK and VXM, leaving
            ' unwritten bytes at zero; other types fill bytes 4 to 7, 9 and 10 from their own
            ' fields. Bytes 8 and 11 to 18 are then set the same way for all types.
            Case 1511, 1715, 3515, 4024

                'display type 1 plus
                Try
                    RxData(3) = (fVXDatfiles.GetSubString(34, 0, 1))
                Catch ex As Exception
                    RxData(3) = 0
                End Try

                If fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                    Try
                        ' Subtracting 48 from the trimmed string converts it to a number first, so
                        ' "50" gives 2; a result below 0 or above 255 falls to the Catch and 2.
                        RxData(5) = (Trim(fVXDatfiles.GetSubString(33, 0, 2)) - 48) 'baudrate
                    Catch ex As Exception
                        RxData(5) = 2
                    End Try

                    If fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                        Try
                            RxData(6) = fVXDatfiles.GetSubString(5307, 0, 1)
                        Catch ex As Exception
                            RxData(6) = 0
                        End Try
                    End If

                    Try
                        RxData(7) = Trim(CByte(fVXDatfiles.GetSubString(46, 0, 3)))
                    Catch ex As Exception
                        RxData(7) = 0 'vl
                    End Try

                    Try
                        RxData(9) = Trim(CByte(fVXDatfiles.GetSubString(44, 0, 3)))
                    Catch ex As Exception
                        RxData(9) = 0
                    End Try

                    Try
                        RxData(10) = Trim(CByte(fVXDatfiles.GetSubString(45, 0, 3)))
                    Catch ex As Exception
                        RxData(10) = 0
                    End Try

                Else

                    'display type 2
                    Try
                        RxData(4) = fVXDatfiles.GetSubString(32, 0, 1)
                    Catch ex As Exception
                        RxData(4) = 0
                    End Try


                    Try
                        RxData(5) = (Trim(fVXDatfiles.GetSubString(33, 0, 2)) - 48) 'baudrate
                    Catch ex As Exception
                        RxData(5) = 2
                    End Try

                    If fVXSerial.DeviceType = "VX2" Or fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                        Try
                            RxData(6) = Trim(fVXDatfiles.GetSubString(35, 0, 3))
                        Catch ex As Exception
                            RxData(6) = 5    'vl
                        End Try
                    Else
                        Try
                            RxData(6) = Trim(CByte(fVXDatfiles.GetSubString(5305, 0, 1)))
                        Catch ex As Exception
                            RxData(6) = 0
                        End Try

                    End If
                    Try

                        ' With Option Compare Text, lowercase "d" and "b" match too; any other
                        ' character gives 1.
                        If (fVXDatfiles.GetSubString(37, 0, 1) = "D") Then
                            RxData(7) = 0
                        ElseIf (fVXDatfiles.GetSubString(37, 0, 1) = "B") Then
                            RxData(7) = 2
                        Else
                            RxData(7) = 1    'type
                        End If
                    Catch ex As Exception
                        RxData(7) = 1    'type
                    End Try

                    ' This byte 9 is final only for device types outside the list tested further
                    ' down; for those listed, field 5305 overwrites it.
                    If (fVXSerial.DeviceType = "VXR") Then
                        Try
                            RxData(9) = fVXDatfiles.GetSubString(40, 0, 1)
                        Catch ex As Exception
                            RxData(9) = 1
                        End Try

                    Else
                        Try
                            RxData(9) = fVXDatfiles.GetSubString(39, 0, 1)
                        Catch ex As Exception
                            RxData(9) = 0
                        End Try
                    End If


                    Try
                        RxData(10) = Trim(CByte(fVXDatfiles.GetSubString(5306, 0, 3)))
                    Catch ex As Exception
                        RxData(10) = 0
                    End Try

                End If


                Try
                    RxData(8) = fVXDatfiles.GetSubString(38, 0, 1)
                Catch ex As Exception
                    RxData(8) = 0
                End Try

                ' Runs after byte 9 was set above, so for these eight types byte 9 ends up from
                ' field 5305. The same list chose field 35 for byte 6 earlier, so field 5305 goes
                ' to byte 6 only for types in neither list.
                If fVXSerial.DeviceType = "VX2" Or fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then

                    Try
                        RxData(9) = Trim(CByte(fVXDatfiles.GetSubString(5305, 0, 1)))
                    Catch ex As Exception
                        RxData(9) = 0
                    End Try

                End If

                Try
                    RxData(11) = fVXDatfiles.GetSubString(47, 0, 1) ' voxlevel
                Catch ex As Exception
                    RxData(11) = 0 ' voxlevel
                End Try

                Try
                    RxData(12) = Trim(fVXDatfiles.GetSubString(48, 0, 1))
                Catch ex As Exception
                    RxData(12) = 0 ' voxdelay
                End Try

                Try

                    ' Only the first character counts: "1" sends 1, anything else sends 0.
                    If Mid(fVXDatfiles.GetListLine(49), 1, 1) = "1" Then
                        RxData(13) = 1
                    Else
                        RxData(13) = 0
                    End If

                Catch ex As Exception
                    RxData(13) = 0 ' voxEnable
                End Try

                ' The flag characters are added onto &H50 with the first character as bit 0: VXR
                ' reads four characters and can reach &H5F, other types read three and reach &H57.
                ' For example "1010" gives &H50 + 1 + 4 = &H55. An all-zero pattern does not give
                ' &H50 but falls to Case Else and sends 0, as does any string not made only of "0"
                ' and "1".
                If fVXSerial.DeviceType = "VXR" Then

                    Try
                        val = Mid(fVXDatfiles.GetListLine(5300), 1, 4)

                        Select Case val

                            Case "1000"
                                RxData(14) = &H51

                            Case "0100"
                                RxData(14) = &H52

                            Case "1100"
                                RxData(14) = &H53

                            Case "0010"
                                RxData(14) = &H54

                            Case "1010"
                                RxData(14) = &H55

                            Case "0110"
                                RxData(14) = &H56

                            Case "1110"
                                RxData(14) = &H57

                            Case "0001"
                                RxData(14) = &H58

                            Case "1001"
                                RxData(14) = &H59

                            Case "0101"
                                RxData(14) = &H5A

                            Case "1101"
                                RxData(14) = &H5B

                            Case "0011"
                                RxData(14) = &H5C

                            Case "1011"
                                RxData(14) = &H5D

                            Case "0111"
                                RxData(14) = &H5E

                            Case "1111"
                                RxData(14) = &H5F

                            Case Else
                                RxData(14) = 0

                        End Select
                    Catch ex As Exception
                        RxData(14) = 0
                    End Try

                Else

                    Try
                        val = Mid(fVXDatfiles.GetListLine(5300), 1, 3)

                        Select Case val

                            Case "100"
                                RxData(14) = &H51

                            Case "010"
                                RxData(14) = &H52

                            Case "110"
                                RxData(14) = &H53

                            Case "001"
                                RxData(14) = &H54

                            Case "101"
                                RxData(14) = &H55

                            Case "011"
                                RxData(14) = &H56

                            Case "111"
                                RxData(14) = &H57

                            Case Else
                                RxData(14) = 0

                        End Select
                    Catch ex As Exception
                        RxData(14) = 0
                    End Try

                End If


                Try

                    ' Bytes 15 and 17 use the same first-character test, on entries 5301 and 5303.
                    If Mid(fVXDatfiles.GetListLine(5301), 1, 1) = "1" Then
                        RxData(15) = 1
                    Else
                        RxData(15) = 0
                    End If

                Catch ex As Exception
                    RxData(15) = 0
                End Try

                Try

                    RxData(16) = 0

                    ' Accepts a whole number from -48 to 48 in the first three characters;
                    ' anything else leaves byte 16 at the zero set just above.
                    If IsNumeric(Trim(Mid(fVXDatfiles.GetListLine(5302), 1, 3))) Then
                        p = Trim(Mid(fVXDatfiles.GetListLine(5302), 1, 3))
                        If p >= -48 And p <= 48 Then
                            If p < 0 Then
                                ' (p - p) - p is just -p, so negatives are sent as magnitude plus
                                ' &H80: -5 gives 5 + 128 = 133, while 0 to 48 go as they are.
                                RxData(16) = ((p - p) - p) + &H80
                            Else
                                RxData(16) = p
                            End If

                        End If

                    End If

                Catch ex As Exception
                    RxData(16) = 0
                End Try


                Try

                    If Mid(fVXDatfiles.GetListLine(5303), 1, 1) = "1" Then
                        RxData(17) = 1
                    Else
                        RxData(17) = 0
                    End If

                Catch ex As Exception
                    RxData(17) = 0
                End Try

                Try

                    ' "0" and "2" are sent as themselves; any other first character, or a failure
                    ' reading entry 5304, sends 1.
                    If Mid(fVXDatfiles(5304), 1, 1) = "0" Then
                        RxData(18) = 0
                    ElseIf Mid(fVXDatfiles(5304), 1, 1) = "2" Then
                        RxData(18) = 2
                    Else
                        RxData(18) = 1
                    End If

                Catch ex As Exception
                    RxData(18) = 1
                End Try

            Case 1512, 1716, 3517, 4016

                ' Characters 0 to 5 of field 36 fill bytes 3 to 8, with spaces becoming &HFF as
                ' for field 10. Byte 9 is then fixed at &H63 and bytes 10 to 18 stay zero.
                For z = 0 To 5

                    val = fVXDatfiles.GetSubString(36, z, 1)

                    If val = " " Then
                        RxData(3 + z) = &HFF
                    Else
                        RxData(3 + z) = AscW(fVXDatfiles.GetSubString(36, z, 1))
                    End If

                Next

                RxData(9) = &H63

                'write encrypted phone number   
            Case 1513, 1717, 3518, 4017

                ' Reads 32 characters from offset 6 of field 36, right after the six characters
                ' sent by the previous location; encryption and zero-fill work as for the phone
                ' number from entry 11.
                memLocationlist = fVXSerial.EncryptTeleNo(Trim(fVXDatfiles.GetSubString(36, 6, 32)))
                For z = 0 To memLocationlist.Count - 1
                    RxData(3 + z) = memLocationlist(z)
                Next

                For z = memLocationlist.Count + 3 To 18
                    RxData(z) = &H0
                Next

            Case 1514, 1718, 3519, 4018
                ' Field 36 continues in 16-character chunks from offset 38, just past the 32
                ' characters read for the phone number. Each of the six locations from here on
                ' subtracts its first offset so its chunk lands in bytes 3 to 18, ending at
                ' character 133, and none of these loops has a Try.
                For z = 38 To 53
                    val = fVXDatfiles.GetSubString(36, z, 1)
                    RxData(3 + z - 38) = AscW(fVXDatfiles.GetSubString(36, z, 1))
                Next

            Case 1515, 1719, 3520, 4019
                '.... write next batch of trunk radio string
                For z = 54 To 69
                    val = fVXDatfiles.GetSubString(36, z, 1)
                    RxData(3 + z - 54) = AscW(fVXDatfiles.GetSubString(36, z, 1))
                Next

            Case 1516, 1720, 3521, 4020
                '.... write next batch of trunk radio string
                For z = 70 To 85
                    val = fVXDatfiles.GetSubString(36, z, 1)
                    RxData(3 + z - 70) = AscW(fVXDatfiles.GetSubString(36, z, 1))
                Next

            Case 1517, 1721, 3522, 4021
                For z = 86 To 101
                    val = fVXDatfiles.GetSubString(36, z, 1)
                    RxData(3 + z - 86) = AscW(fVXDatfiles.GetSubString(36, z, 1))
                Next

            Case 1518, 1722, 3523, 4022
                For z = 102 To 117
                    val = fVXDatfiles.GetSubString(36, z, 1)
                    RxData(3 + z - 102) = AscW(fVXDatfiles.GetSubString(36, z, 1))
                Next

                '   last batch of trunkradio
            Case 1519, 1723, 3524, 4023
                '.... write next batch of trunk radio string
                For z = 118 To 133
                    val = fVXDatfiles.GetSubString(36, z, 1)
                    RxData(3 + z - 118) = AscW(fVXDatfiles.GetSubString(36, z, 1))
                Next

            ' Ten consecutive locations in each of three ranges map to fields 14 to 23, one field
            ' per location, and each field is encoded like field 14 at location 1510.
            Case 1705 To 1714, 3505 To 3514, 4005 To 4014
                'Spacer

                If WriteLocation > 4000 Then
                    ' The test above 4000 must come first, since those locations are also above
                    ' 3500. Each range subtracts its own base so its first location gives field
                    ' 14: 4005 - 3991, 3505 - 3491 and 1705 - 1691 all give 14, and 3514 gives 23.
                    p = WriteLocation - 3991
                ElseIf WriteLocation > 3500 Then
                    p = WriteLocation - 3491
                Else
                    p = WriteLocation - 1691
                End If

                For z = 0 To 7
                    val = fVXDatfiles.GetSubString(p, z, 1)
                    RxData(3 + z) = AscW(fVXDatfiles.GetSubString(p, z, 1))

                Next

                RxData(11) = &HFF

                val = fVXDatfiles.GetSubString(p, 8, 7)
                ' z is reused as the bitmask total once the character loop is done; the bit
                ' packing matches location 1510.
                z = 0

                If Mid(val, 1, 1) = "1" Then z += 1
                If Mid(val, 2, 1) = "1" Then z += 2
                If Mid(val, 3, 1) = "1" Then z += 4
                If Mid(val, 4, 1) = "1" Then z += 8
                If Mid(val, 5, 1) = "1" Then z += 16
                If Mid(val, 6, 1) = "1" Then z += 32
                If Mid(val, 7, 1) = "1" Then z += 64
                If fVXDatfiles.GetSubString(p, 15, 1) = "1" Then z += 128

                RxData(12) = z

                For z = 13 To 17
                    RxData(z) = &H20
                Next

                RxData(18) = &HAA

        End Select

        ' The checksum is computed over the whole buffer while byte 19 is still zero and then
        ' stored there, so it must stay the last step, after every payload byte is final.
        Checksum = fVXSerial.CalcChecksum(RxData)
        RxData(19) = Checksum 'checksum
        Return RxData
    End Function

End Class
