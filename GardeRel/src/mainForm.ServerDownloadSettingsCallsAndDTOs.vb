' Builds the read requests that pull channel settings, call tables and channel DTO blocks from the
' connected unit, with a different memory layout for each device family. Each method branches on
' fVXSerial.DeviceType and, for every block, passes an "R" command, a four-digit start address and
' a byte count to ConvertToBase64, then adds the encoded string to the shared pendingRequests
' collection. Nothing is sent or parsed here; these methods only fill pendingRequests. Option
' Compare Text makes every DeviceType comparison case-insensitive, so "vxe" takes the same branch
' as "VXE". A device type that matches no branch adds no requests.
Option Compare Text

Imports System.IO.Ports
Imports Newtonsoft

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

#Region "COMMANDS (CALLS/DIGITAL/TEMP INFO/RTC TIME/ETC)"

    '
    ' DOWNLOAD CHANNELS CONFIGURATION INFO
    '
    Private Sub Server_DownloadSettings()
        Dim cmd As String
        Dim address_str As String
        Dim b64_cmd As String
        ' Declaring the bound as -1 gives a zero-length Byte array. Every read request passes it
        ' as the data argument, together with 0 and False; across the whole file only the address
        ' and the byte count change from call to call.
        Dim noData(-1) As Byte

        ' The device families use different address maps, so each branch lists its own blocks. The
        ' branches are exclusive, and the order of the Add calls within a branch fixes the order
        ' of the requests in pendingRequests.
        If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Then
            cmd = "R"
            '
            ' GSM Module Input
            '
            b64_cmd = ConvertToBase64(cmd, "1504", 8, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' GSM Module Input2
            '
            b64_cmd = ConvertToBase64(cmd, "1512", 8, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' ACTIVE LISTEN-IN CONFIG
            '
            b64_cmd = ConvertToBase64(cmd, "1645", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            b64_cmd = ConvertToBase64(cmd, "1650", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' SPEED LED DIALER
            '
            b64_cmd = ConvertToBase64(cmd, "2027", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            b64_cmd = ConvertToBase64(cmd, "2032", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' CH 17
            '
            b64_cmd = ConvertToBase64(cmd, "2017", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            b64_cmd = ConvertToBase64(cmd, "2022", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' CH 33
            '
            b64_cmd = ConvertToBase64(cmd, "1811", 6, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' PHONE SPEED DIAL
            '
            For address = 1520 To 1540 Step 5
                ' The "0000" format pads the number to four digits, so the result matches the
                ' literal addresses; 1520 stays "1520", and a value such as 8 would become "0008".
                address_str = address.ToString("0000")
                b64_cmd = ConvertToBase64(cmd, address_str, 5, 0, noData, False)
                pendingRequests.Add(b64_cmd)
            Next
        ElseIf fVXSerial.DeviceType = "VXR" Then
            cmd = "R"
            '
            ' ACTIVE LISTEN-IN CONFIG
            '
            b64_cmd = ConvertToBase64(cmd, "1700", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            b64_cmd = ConvertToBase64(cmd, "1705", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' ACTIVATE CH17-CH32
            '
            b64_cmd = ConvertToBase64(cmd, "1710", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' 8 TOTAL CONNECTIONS
            '
            b64_cmd = ConvertToBase64(cmd, "1715", 1, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            b64_cmd = ConvertToBase64(cmd, "1716", 8, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' FALOP AND CIDTIMEDX
            '
            b64_cmd = ConvertToBase64(cmd, "1806", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' PHONE LOGIC
            '
            b64_cmd = ConvertToBase64(cmd, "1811", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' VOICE VOLLUME
            '
            b64_cmd = ConvertToBase64(cmd, "2224", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            b64_cmd = ConvertToBase64(cmd, "2229", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' 1 TO 1 VOICE VOLUME
            '
            b64_cmd = ConvertToBase64(cmd, "2214", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            b64_cmd = ConvertToBase64(cmd, "2219", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' INT6-2 CONFIGURATION
            '
            b64_cmd = ConvertToBase64(cmd, "2008", 6, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' NUMBER OF RINGS
            '
            b64_cmd = ConvertToBase64(cmd, "2243", 2, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' PARTY LINE
            '
            b64_cmd = ConvertToBase64(cmd, "2245", 1, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' PHONE SPEED DIAL
            '
            For address = 1725 To 1745 Step 5
                address_str = address.ToString("0000")
                b64_cmd = ConvertToBase64(cmd, address_str, 5, 0, noData, False)
                pendingRequests.Add(b64_cmd)
            Next

        ElseIf fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
            cmd = "R"
            '
            ' ACTIVE LISTEN-IN CONFIG
            '
            b64_cmd = ConvertToBase64(cmd, "3500", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            b64_cmd = ConvertToBase64(cmd, "3505", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' dual-tech IP FLASHLIGHT
            '
            b64_cmd = ConvertToBase64(cmd, "3510", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' DUAL-TECH IP FLASHLIGHT
            '
            b64_cmd = ConvertToBase64(cmd, "3515", 2, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            ' The reads at 3515 (2 bytes), 3517 (8 bytes) and 3525 (5 bytes) follow each other
            ' without gaps, ending at 3529.
            b64_cmd = ConvertToBase64(cmd, "3517", 8, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            b64_cmd = ConvertToBase64(cmd, "3525", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            b64_cmd = ConvertToBase64(cmd, "3530", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            If fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                b64_cmd = ConvertToBase64(cmd, "3535", 5, 0, noData, False)
                pendingRequests.Add(b64_cmd)
                b64_cmd = ConvertToBase64(cmd, "3540", 5, 0, noData, False)
                pendingRequests.Add(b64_cmd)
                '
                ' SPLITS IP FLASHLIGHT
                '
                b64_cmd = ConvertToBase64(cmd, "3664", 5, 0, noData, False)
                pendingRequests.Add(b64_cmd)
                b64_cmd = ConvertToBase64(cmd, "3669", 5, 0, noData, False)
                pendingRequests.Add(b64_cmd)
            End If
            '
            ' PHONE LOGIC
            '
            b64_cmd = ConvertToBase64(cmd, "4084", 6, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' PHONE SPEED DIAL
            '
            For address = 4021 To 4041 Step 5
                address_str = address.ToString("0000")
                b64_cmd = ConvertToBase64(cmd, address_str, 5, 0, noData, False)
                pendingRequests.Add(b64_cmd)
            Next
        ElseIf fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            cmd = "R"
            '
            ' CH17 CONFIG <--- THIS IS READ SEPARATELLY FROM DTO'S TO AVOID CONFLICT WITH CH1-CH16
            '
            b64_cmd = ConvertToBase64(cmd, "3992", 8, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' ON-HOOK CONFIG
            '
            b64_cmd = ConvertToBase64(cmd, "4005", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            b64_cmd = ConvertToBase64(cmd, "4010", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' ON-HOOK IP FLASHLIGHT
            '
            b64_cmd = ConvertToBase64(cmd, "4015", 1, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' ON-HOOK IP FLASHLIGHT
            '
            b64_cmd = ConvertToBase64(cmd, "4016", 8, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' ENABLE/DISABLE ACTCHIPOFFSWDX 
            '
            b64_cmd = ConvertToBase64(cmd, "4024", 2, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' IP FLASHLIGHT
            '
            b64_cmd = ConvertToBase64(cmd, "4026", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            b64_cmd = ConvertToBase64(cmd, "4031", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' SPLITS
            '
            b64_cmd = ConvertToBase64(cmd, "4036", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' PA
            '
            b64_cmd = ConvertToBase64(cmd, "4041", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            b64_cmd = ConvertToBase64(cmd, "4046", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' SIREN
            '
            b64_cmd = ConvertToBase64(cmd, "4051", 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' PHONE LOGIC
            '
            b64_cmd = ConvertToBase64(cmd, "4084", 6, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' THE REST OF DEVICE SPEED DIAL ENTRIES
            '
            If fVXSerial.DeviceType = "VXH" Then
                For address = 3875 To 3895 Step 5
                    address_str = address.ToString("0000")
                    b64_cmd = ConvertToBase64(cmd, address_str, 5, 0, noData, False)
                    pendingRequests.Add(b64_cmd)
                Next
            Else
                For address = 3811 To 3831 Step 5
                    address_str = address.ToString("0000")
                    b64_cmd = ConvertToBase64(cmd, address_str, 5, 0, noData, False)
                    pendingRequests.Add(b64_cmd)
                Next
            End If
        End If
    End Sub


    '
    ' DOWNLOAD CALL CONFIG (16BYTES X 5 RELAYS X NUM.CHS)
    '
    Private Sub Server_DownloadCalls()
        ' Call configuration is read as one fixed-size record per iteration, starting at address
        ' 0. The address is computed as the loop index times the record size, so the records sit
        ' back to back.
        Dim cmd As String
        Dim address_str As String
        Dim b64_cmd As String
        Dim index As Integer
        Dim noData(-1) As Byte

        If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXR" Then
            cmd = "R"
            ' There are 25 iterations of 8 bytes each. For example, ch = 3 gives index 24 and
            ' address "0024", and the last one, ch = 24, reads 0192 to 0199.
            For ch = 0 To 24
                index = ch * 8
                address_str = index.ToString("0000")
                b64_cmd = ConvertToBase64(cmd, address_str, 8, 0, noData, False)
                pendingRequests.Add(b64_cmd)
            Next
            ' VXR alone gets three extra reads: 8 bytes at 2234, 1 byte at 2242 (which together
            ' span 2234 to 2242), and 1 byte at 1724.
            If fVXSerial.DeviceType = "VXR" Then
                '
                ' CH25
                '
                index = 2234
                address_str = index.ToString("0000")
                b64_cmd = ConvertToBase64(cmd, address_str, 8, 0, noData, False)
                pendingRequests.Add(b64_cmd)
                index = 2242
                address_str = index.ToString("0000")
                b64_cmd = ConvertToBase64(cmd, address_str, 1, 0, noData, False)
                pendingRequests.Add(b64_cmd)
                '
                ' CH17  
                '
                index = 1724
                address_str = index.ToString("0000")
                b64_cmd = ConvertToBase64(cmd, address_str, 1, 0, noData, False)
                pendingRequests.Add(b64_cmd)
            End If

        ElseIf fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN" Then
            cmd = "R"
            ' 375 records of 8 bytes each, from 0000 up to a last start address of 2992. The
            ' multiplier and the byte count must stay equal, or the records would overlap or leave
            ' gaps.
            For ch = 0 To 374
                index = ch * 8
                address_str = index.ToString("0000")
                b64_cmd = ConvertToBase64(cmd, address_str, 8, 0, noData, False)
                pendingRequests.Add(b64_cmd)
            Next
        ElseIf fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXO" Then
            cmd = "R"
            ' VXJ and VXO use 6-byte records. The 500 iterations run from 0000 to a last start
            ' address of 2994, covering 0 to 2999.
            For ch = 0 To 499
                index = ch * 6
                address_str = index.ToString("0000")
                b64_cmd = ConvertToBase64(cmd, address_str, 6, 0, noData, False)
                pendingRequests.Add(b64_cmd)
            Next
        ElseIf fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            cmd = "R"
            ' VXH, VXK and VXM use 5-byte records. The 180 iterations end with ch = 179, which
            ' reads 0895 to 0899.
            For ch = 0 To 179
                index = ch * 5
                address_str = index.ToString("0000")
                b64_cmd = ConvertToBase64(cmd, address_str, 5, 0, noData, False)
                pendingRequests.Add(b64_cmd)
            Next
        End If
    End Sub

    '
    ' DOWNLOAD CHANNEL DTO's (8BYTES X NUMBER OF CHANNELS)
    '
    Private Sub Server_DownloadDTOs()
        Dim cmd As String
        Dim address_str As String
        Dim b64_cmd As String
        Dim index As Integer
        Dim noData(-1) As Byte

        ' Unlike the call reads, the DTO loops step the address itself by 8, so the loop variable
        ' is an address and not a channel number. VXI and VXJ match no branch in this method, so
        ' no DTO requests are added for them here.
        If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Then
            cmd = "R"
            ' (1192 - 200) / 8 + 1 = 125 reads, covering 200 to 1199.
            For ch = 200 To 1192 Step 8
                address_str = ch.ToString("0000")
                b64_cmd = ConvertToBase64(cmd, address_str, 8, 0, noData, False)
                pendingRequests.Add(b64_cmd)
            Next
            ' This loop gives eight reads, at 1655, 1663 and so on up to 1711, covering 1655 to
            ' 1718.
            For ch = 1655 To 1711 Step 8
                address_str = ch.ToString("0000")
                b64_cmd = ConvertToBase64(cmd, address_str, 8, 0, noData, False)
                pendingRequests.Add(b64_cmd)
            Next
        ElseIf fVXSerial.DeviceType = "VXR" Then
            cmd = "R"
            '
            ' CH 1-16
            ' 
            For ch = 200 To 1192 Step 8
                address_str = ch.ToString("0000")
                b64_cmd = ConvertToBase64(cmd, address_str, 8, 0, noData, False)
                pendingRequests.Add(b64_cmd)
            Next
            '
            ' CH17-32
            '
            For ch = 1816 To 1879 Step 8
                address_str = ch.ToString("0000")
                b64_cmd = ConvertToBase64(cmd, address_str, 8, 0, noData, False)
                pendingRequests.Add(b64_cmd)
            Next

        ElseIf fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
            cmd = "R"
            '
            ' CH 1-16
            ' 
            For ch = 3802 To 3994 Step 8
                address_str = ch.ToString("0000")
                b64_cmd = ConvertToBase64(cmd, address_str, 8, 0, noData, False)
                pendingRequests.Add(b64_cmd)
            Next
            index = 4002
            address_str = index.ToString("0000")
            b64_cmd = ConvertToBase64(cmd, address_str, 8, 0, noData, False)
            pendingRequests.Add(b64_cmd)
            '
            ' SPEED DIAL DATA FOR CH17
            '
            index = 4010
            address_str = index.ToString("0000")
            b64_cmd = ConvertToBase64(cmd, address_str, 5, 0, noData, False)
            pendingRequests.Add(b64_cmd)
        ElseIf fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            cmd = "R"

            ' VXH, VXK and VXM read 125 blocks here (900 to 1899) and 8 more at 3900 to 3963.
            ' Their remaining DTO ranges are read by the two methods below.
            For ch = 900 To 1892 Step 8
                address_str = ch.ToString("0000")
                b64_cmd = ConvertToBase64(cmd, address_str, 8, 0, noData, False)
                pendingRequests.Add(b64_cmd)
            Next
            For ch = 3900 To 3956 Step 8
                address_str = ch.ToString("0000")
                b64_cmd = ConvertToBase64(cmd, address_str, 8, 0, noData, False)
                pendingRequests.Add(b64_cmd)
            Next

        End If
    End Sub
    '
    ' DOWNLOAD TEMP CHANNEL DTO'S
    '
    Private Sub Server_DownloadTempDTOs()
        Dim cmd As String
        Dim address_str As String
        Dim b64_cmd As String
        Dim noData(-1) As Byte

        If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Then
            cmd = "R"
            ' The loop gives four reads, at 1589, 1597, 1605 and 1613, covering 1589 to 1620. A
            ' separate 2-byte read at 1623 follows.
            For ch = 1589 To 1613 Step 8
                address_str = ch.ToString("0000")
                b64_cmd = ConvertToBase64(cmd, address_str, 8, 0, noData, False)
                pendingRequests.Add(b64_cmd)
            Next
            b64_cmd = ConvertToBase64(cmd, "1623", 2, 0, noData, False)
            pendingRequests.Add(b64_cmd)

        ElseIf fVXSerial.DeviceType = "VXR" Then
            cmd = "R"
            ' VXR uses the same pattern shifted: four 8-byte reads from 1750 to 1781, then 2 bytes
            ' at 1784.
            For ch = 1750 To 1774 Step 8
                address_str = ch.ToString("0000")
                b64_cmd = ConvertToBase64(cmd, address_str, 8, 0, noData, False)
                pendingRequests.Add(b64_cmd)
            Next
            b64_cmd = ConvertToBase64(cmd, "1784", 2, 0, noData, False)
            pendingRequests.Add(b64_cmd)
        ElseIf fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
            cmd = "R"
            ' The loop gives four 8-byte reads, from 4048 to 4079. A 2-byte read at 4082 follows,
            ' shared with the VXH branch below.
            For ch = 4048 To 4072 Step 8
                address_str = ch.ToString("0000")
                b64_cmd = ConvertToBase64(cmd, address_str, 8, 0, noData, False)
                pendingRequests.Add(b64_cmd)
            Next
            b64_cmd = ConvertToBase64(cmd, "4082", 2, 0, noData, False)
            pendingRequests.Add(b64_cmd)
        ElseIf fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            cmd = "R"
            ' With start 3976, end 3984 and step 8, this loop runs twice, reading 3976 to 3991.
            ' The next loop likewise runs twice, reading 4064 to 4079.
            For ch = 3976 To 3984 Step 8
                address_str = ch.ToString("0000")
                b64_cmd = ConvertToBase64(cmd, address_str, 8, 0, noData, False)
                pendingRequests.Add(b64_cmd)
            Next
            For ch = 4064 To 4072 Step 8
                address_str = ch.ToString("0000")
                b64_cmd = ConvertToBase64(cmd, address_str, 8, 0, noData, False)
                pendingRequests.Add(b64_cmd)
            Next

            b64_cmd = ConvertToBase64(cmd, "4082", 2, 0, noData, False)
            pendingRequests.Add(b64_cmd)
        End If
    End Sub
    ''' <summary>
    ''' Adds a second batch of DTO reads that applies only to VXH, VXK and VXM. Any other device
    ''' type adds nothing. The batch size differs between VXH and the other two.
    ''' </summary>
    Private Sub Server_DownloadDTOs2()
        Dim cmd As String
        Dim address_str As String
        Dim b64_cmd As String
        Dim noData(-1) As Byte

        If fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            cmd = "R"
            If fVXSerial.DeviceType = "VXH" Then
                ' For VXH, (2388 - 1900) / 8 + 1 = 62 reads cover 1900 to 2395. A 3-byte read at
                ' 2397 closes the range.
                For ch = 1900 To 2388 Step 8
                    address_str = ch.ToString("0000")
                    b64_cmd = ConvertToBase64(cmd, address_str, 8, 0, noData, False)
                    pendingRequests.Add(b64_cmd)
                Next
                b64_cmd = ConvertToBase64(cmd, "2397", 3, 0, noData, False)
                pendingRequests.Add(b64_cmd)
            Else
                ' VXK and VXM read 125 blocks, from 1900 to 2899. They then read eight more
                ' blocks, from 3836 to 3899, instead of the 3-byte tail used by VXH.
                For ch = 1900 To 2892 Step 8
                    address_str = ch.ToString("0000")
                    b64_cmd = ConvertToBase64(cmd, address_str, 8, 0, noData, False)
                    pendingRequests.Add(b64_cmd)
                Next
                For ch = 3836 To 3892 Step 8
                    address_str = ch.ToString("0000")
                    b64_cmd = ConvertToBase64(cmd, address_str, 8, 0, noData, False)
                    pendingRequests.Add(b64_cmd)
                Next
            End If

        End If
    End Sub
    ''' <summary>
    ''' Adds a third batch of DTO reads for VXH, VXK and VXM, the 2900 to 3399 range. Any other
    ''' device type adds nothing.
    ''' </summary>
    Private Sub Server_DownloadDTOs3()
        Dim cmd As String
        Dim address_str As String
        Dim b64_cmd As String
        Dim noData(-1) As Byte

        If fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            cmd = "R"
            ' 62 reads of 8 bytes cover 2900 to 3395. The 3-byte read at 3397 follows, mirroring
            ' the VXH layout at 1900.
            For ch = 2900 To 3388 Step 8
                address_str = ch.ToString("0000")
                b64_cmd = ConvertToBase64(cmd, address_str, 8, 0, noData, False)
                pendingRequests.Add(b64_cmd)
            Next
            b64_cmd = ConvertToBase64(cmd, "3397", 3, 0, noData, False)
            pendingRequests.Add(b64_cmd)
        End If
    End Sub
#End Region

End Class
