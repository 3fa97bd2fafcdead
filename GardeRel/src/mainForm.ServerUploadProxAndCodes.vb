' Turns the prox-card and code tables held by fDataRdWr into write requests and appends them to
' the form's pendingRequests list, choosing memory locations by fVXSerial.DeviceType. The bulk
' methods walk a whole table and gather consecutive 16-byte location records into one 80-, 128- or
' 32-byte buffer per request. ConvertToBase64 encodes each buffer as a "W" request naming the
' first location and the record count. The single-entry methods map an entry Index to one location
' and a byte offset inside it, then queue a "b" request carrying only that entry's bytes. Every
' method only queues strings, and Option Compare Text makes every DeviceType test ignore case.
Option Compare Text

Imports VX_Software_Intercom
Imports system.IO
Imports Newtonsoft.Json
Imports HIDLibrary
Imports System.Drawing.Printing


Partial Public Class mainForm
    Inherits System.Windows.Forms.Form



#Region "Upload Proxs"
    ''' <summary>
    ''' Queues the whole prox table, then its access levels, with prox records before access levels
    ''' for each device group. Each prox location advances tLocCode by 4, so one location carries
    ''' four prox entries. Each access-level location advances tLocCode by 16, one byte per entry. A
    ''' DeviceType matched by no branch queues nothing.
    ''' </summary>
    Private Sub Server_UploadProx()
        Dim tBytes() As Byte
        Dim tArray() As Byte
        Dim tIndex As String
        Dim tRequest As String
        Dim tStart As Integer

        ' VXE, VXF and VXL get 50 requests of 5 locations, which is 250 prox locations from 1200
        ' to 1449 and tLocCode 1550 to 2549.
        If ((fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXF") Or (fVXSerial.DeviceType = "VXL")) Then
            Dim m As Integer
            Dim x As Integer
            Dim o As Integer
            Dim tLoc As Integer = 1200
            Dim tLocCode As Integer = 1550
            For m = 0 To 49
                ' Five 16-byte records fill the 80-byte buffer. ReDim without Preserve gives each
                ' batch a fresh zeroed array, so no bytes carry over from the previous batch.
                ReDim tArray(79)
                tStart = 0
                For x = 0 To 4
                    ' tLoc and tLocCode move together, so location 1200 + k always pairs with
                    ' tLocCode 1550 + 4k. Server_UploadProxSingle rebuilds the same pairing when
                    ' it sends one entry.
                    tBytes = fDataRdWr.Write_Prox_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
                    addTodataArr(tArray, tBytes, tStart)
                    ' tStart advances 16 per record, giving the offset of the next 16-byte slice
                    ' of the buffer passed to addTodataArr.
                    tStart += 16
                    tLoc += 1
                    tLocCode += 4
                Next
                ' tLoc has already moved past the batch, so subtracting the 5 records gives its
                ' first location. For m = 0 this is 1205 - 5 = 1200, sent as "1200".
                tIndex = (tLoc - 5).ToString("0000")
                ' 5 and 80 are the location count and byte length of this batch, and they must
                ' agree with the inner loop bound and the ReDim size.
                tRequest = ConvertToBase64("W"c, tIndex, 5, 80, tArray, False)
                pendingRequests.Add(tRequest)
            Next

            ' Access levels use 8 requests of 8 locations, 1719 to 1782. Each location covers 16
            ' entries, so 64 locations span 1024 entries from tLocCode 1550.
            tLoc = 1719
            tLocCode = 1550
            For o = 0 To 7
                ' Eight 16-byte records per request make 128 bytes.
                ReDim tArray(127)
                tStart = 0
                For x = 0 To 7
                    tBytes = fDataRdWr.Write_ProxAccessLevels_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
                    addTodataArr(tArray, tBytes, tStart)
                    tStart += 16
                    tLoc += 1
                    tLocCode += 16
                Next
                ' Subtracting the 8 records just written names the batch's first location, so the
                ' first request is "1719".
                tIndex = (tLoc - 8).ToString("0000")
                tRequest = ConvertToBase64("W"c, tIndex, 8, 128, tArray, False)
                pendingRequests.Add(tRequest)
            Next

        ElseIf (fVXSerial.DeviceType = "VXR") Then
            ' VXR holds twice as many prox locations as the VXE group: 100 requests give 500
            ' locations, 1200 to 1699.
            Dim m As Integer
            Dim x As Integer
            Dim o As Integer
            Dim tLoc As Integer
            Dim tLocCode As Integer
            tLoc = 1200
            tLocCode = 1550
            For m = 0 To 99
                ReDim tArray(79)
                tStart = 0
                For x = 0 To 4
                    tBytes = fDataRdWr.Write_Prox_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
                    addTodataArr(tArray, tBytes, tStart)
                    tStart += 16
                    tLoc += 1
                    tLocCode += 4
                Next
                tIndex = (tLoc - 5).ToString("0000")
                tRequest = ConvertToBase64("W"c, tIndex, 5, 80, tArray, False)
                pendingRequests.Add(tRequest)
            Next

            ' 16 requests of 8 give 128 access-level locations, 1880 to 2007, again with tLocCode
            ' restarting at 1550.
            tLoc = 1880
            tLocCode = 1550
            For o = 0 To 15
                ReDim tArray(127)
                tStart = 0
                For x = 0 To 7
                    tBytes = fDataRdWr.Write_ProxAccessLevels_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
                    addTodataArr(tArray, tBytes, tStart)
                    tStart += 16
                    tLoc += 1
                    tLocCode += 16
                Next
                tIndex = (tLoc - 8).ToString("0000")
                tRequest = ConvertToBase64("W"c, tIndex, 8, 128, tArray, False)
                pendingRequests.Add(tRequest)
            Next

        ElseIf (fVXSerial.DeviceType = "VXI") Or (fVXSerial.DeviceType = "VXJ") Or (fVXSerial.DeviceType = "VXN") Or (fVXSerial.DeviceType = "VXO") Then
            ' VXI, VXJ, VXN and VXO place the prox table at location 3000, with 500 locations
            ' through 3499.
            Dim m As Integer
            Dim x As Integer
            Dim o As Integer
            Dim tLoc As Integer
            Dim tLocCode As Integer
            tLoc = 3000
            tLocCode = 1550
            For m = 0 To 99
                ReDim tArray(79)
                tStart = 0
                For x = 0 To 4
                    tBytes = fDataRdWr.Write_Prox_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
                    addTodataArr(tArray, tBytes, tStart)
                    tStart += 16
                    tLoc += 1
                    tLocCode += 4
                Next
                tIndex = (tLoc - 5).ToString("0000")
                tRequest = ConvertToBase64("W"c, tIndex, 5, 80, tArray, False)
                pendingRequests.Add(tRequest)
            Next
            ' Only VXN and VXO get access levels, at 3674 to 3801, so VXI and VXJ queue prox
            ' records alone.
            If (fVXSerial.DeviceType = "VXN") Or (fVXSerial.DeviceType = "VXO") Then
                tLoc = 3674
                tLocCode = 1550
                For o = 0 To 15
                    ReDim tArray(127)
                    tStart = 0
                    For x = 0 To 7
                        tBytes = fDataRdWr.Write_ProxAccessLevels_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
                        addTodataArr(tArray, tBytes, tStart)
                        tStart += 16
                        tLoc += 1
                        tLocCode += 16
                    Next
                    tIndex = (tLoc - 8).ToString("0000")
                    tRequest = ConvertToBase64("W"c, tIndex, 8, 128, tArray, False)
                    pendingRequests.Add(tRequest)
                Next
            End If

        ElseIf (fVXSerial.DeviceType = "VXH") Or (fVXSerial.DeviceType = "VXK") Or (fVXSerial.DeviceType = "VXM") Then
            ' VXH, VXK and VXM start prox entries at tLocCode 6000 rather than 1550. VXH places
            ' its table at 2400, while VXK and VXM use 2900.
            Dim m As Integer
            Dim x As Integer
            Dim o As Integer
            Dim tLoc As Integer
            Dim tLocCode As Integer
            If (fVXSerial.DeviceType = "VXH") Then
                tLoc = 2400
            Else
                tLoc = 2900
            End If
            tLocCode = 6000
            For m = 0 To 99
                ReDim tArray(79)
                tStart = 0
                For x = 0 To 4
                    tBytes = fDataRdWr.Write_Prox_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
                    addTodataArr(tArray, tBytes, tStart)
                    tStart += 16
                    tLoc += 1
                    tLocCode += 4
                Next
                tIndex = (tLoc - 5).ToString("0000")
                tRequest = ConvertToBase64("W"c, tIndex, 5, 80, tArray, False)
                pendingRequests.Add(tRequest)
            Next
            ' All three types share access-level locations 3400 to 3527, and tLocCode restarts at
            ' 6000 for them.
            tLoc = 3400
            tLocCode = 6000
            For o = 0 To 15
                ReDim tArray(127)
                tStart = 0
                For x = 0 To 7
                    tBytes = fDataRdWr.Write_ProxAccessLevels_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
                    addTodataArr(tArray, tBytes, tStart)
                    tStart += 16
                    tLoc += 1
                    tLocCode += 16
                Next
                tIndex = (tLoc - 8).ToString("0000")
                tRequest = ConvertToBase64("W"c, tIndex, 8, 128, tArray, False)
                pendingRequests.Add(tRequest)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Queues only the bytes for one prox entry and its single access-level byte, using the same
    ''' location and tLocCode layout as Server_UploadProx. Index \ 4 picks the location and Index
    ''' Mod 4 picks one of its four 4-byte slots. For access levels, Index \ 16 and Index Mod 16
    ''' pick the location and the byte. On VXE, Index 10 gives prox location 1202, tLocCode 1558 and
    ''' offset 8, and access-level location 1719, tLocCode 1550 and offset 10.
    ''' </summary>
    Private Sub Server_UploadProxSingle(Index As Integer)
        Dim tBytes() As Byte
        Dim tArray() As Byte
        Dim tIndex As String
        Dim tRequest As String
        Dim tStart As Integer

        If ((fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXF") Or (fVXSerial.DeviceType = "VXL")) Then
            Dim x As Integer
            ' tLoc5 counts the whole locations that precede this entry.
            Dim tLoc5 As Integer = Index \ 4
            Dim tLoc5Idx As Integer = Index Mod 4
            Dim tLoc As Integer = 1200 + tLoc5
            ' tLocCode is the first entry of the location rather than Index itself, because
            ' Write_Prox_Location rebuilds the full location record, just as in the bulk loop.
            Dim tLocCode As Integer = 1550 + (tLoc5 * 4)
            tBytes = fDataRdWr.Write_Prox_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
            ReDim tArray(3)
            ' Both arms yield tLoc5Idx * 4, since slot 0 times 4 is also 0.
            If (tLoc5Idx = 0) Then
                tStart = 0
            Else
                tStart = tLoc5Idx * 4
            End If
            For x = 0 To 3
                ' The copy starts three bytes into tBytes, so slot s reads tBytes(3 + 4s) to
                ' tBytes(6 + 4s). Offset 8 reads tBytes(11) to tBytes(14), and slot 3 needs tBytes
                ' to reach index 18.
                tArray(x) = tBytes(x + 3 + tStart)
            Next
            tIndex = (tLoc).ToString("0000")
            ' The "b" request names the location, the byte offset inside it and length 4, and
            ' passes True where bulk "W" requests pass False. The offset is at most 12, so CByte
            ' cannot overflow.
            tRequest = ConvertToBase64("b"c, tIndex, CByte(tStart), 4, tArray, True)
            pendingRequests.Add(tRequest)

            ' Access levels pack 16 one-byte entries per location, so Index is regrouped by 16
            ' rather than 4.
            tLoc5 = Index \ 16
            tLoc5Idx = Index Mod 16
            tLoc = 1719 + tLoc5
            tLocCode = 1550 + (tLoc5 * 16)
            tBytes = fDataRdWr.Write_ProxAccessLevels_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
            ReDim tArray(0)
            If (tLoc5Idx = 0) Then
                tStart = 0
            Else
                tStart = tLoc5Idx
            End If
            ' With the same three-byte lead, slot s is tBytes(3 + s), reaching at most tBytes(18).
            tArray(0) = tBytes(3 + tStart)
            tIndex = (tLoc).ToString("0000")
            tRequest = ConvertToBase64("b"c, tIndex, CByte(tStart), 1, tArray, True)
            pendingRequests.Add(tRequest)

        ElseIf (fVXSerial.DeviceType = "VXR") Then
            ' VXR uses the same arithmetic as the VXE group, with prox locations from 1200 and
            ' access levels based at 1880.
            Dim x As Integer
            Dim tLoc5 As Integer
            Dim tLoc5Idx As Integer
            Dim tLoc As Integer
            Dim tLocCode As Integer

            tLoc5 = Index \ 4
            tLoc5Idx = Index Mod 4
            tLoc = 1200 + tLoc5
            tLocCode = 1550 + (tLoc5 * 4)
            tBytes = fDataRdWr.Write_Prox_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
            ReDim tArray(3)
            If (tLoc5Idx = 0) Then
                tStart = 0
            Else
                tStart = tLoc5Idx * 4
            End If
            For x = 0 To 3
                tArray(x) = tBytes(x + 3 + tStart)
            Next
            tIndex = (tLoc).ToString("0000")
            tRequest = ConvertToBase64("b"c, tIndex, CByte(tStart), 4, tArray, True)
            pendingRequests.Add(tRequest)

            tLoc5 = Index \ 16
            tLoc5Idx = Index Mod 16
            tLoc = 1880 + tLoc5
            tLocCode = 1550 + (tLoc5 * 16)
            tBytes = fDataRdWr.Write_ProxAccessLevels_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
            ReDim tArray(0)
            If (tLoc5Idx = 0) Then
                tStart = 0
            Else
                tStart = tLoc5Idx
            End If
            tArray(0) = tBytes(3 + tStart)
            tIndex = (tLoc).ToString("0000")
            tRequest = ConvertToBase64("b"c, tIndex, CByte(tStart), 1, tArray, True)
            pendingRequests.Add(tRequest)

        ElseIf (fVXSerial.DeviceType = "VXI") Or (fVXSerial.DeviceType = "VXJ") Or (fVXSerial.DeviceType = "VXN") Or (fVXSerial.DeviceType = "VXO") Then
            ' Prox entries are based at location 3000, and the access-level byte is queued only
            ' for VXN and VXO, matching the bulk upload.
            Dim x As Integer
            Dim tLoc5 As Integer
            Dim tLoc5Idx As Integer
            Dim tLoc As Integer
            Dim tLocCode As Integer

            tLoc5 = Index \ 4
            tLoc5Idx = Index Mod 4
            tLoc = 3000 + tLoc5
            tLocCode = 1550 + (tLoc5 * 4)
            tBytes = fDataRdWr.Write_Prox_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
            ReDim tArray(3)
            If (tLoc5Idx = 0) Then
                tStart = 0
            Else
                tStart = tLoc5Idx * 4
            End If
            For x = 0 To 3
                tArray(x) = tBytes(x + 3 + tStart)
            Next
            tIndex = (tLoc).ToString("0000")
            tRequest = ConvertToBase64("b"c, tIndex, CByte(tStart), 4, tArray, True)
            pendingRequests.Add(tRequest)

            If (fVXSerial.DeviceType = "VXN") Or (fVXSerial.DeviceType = "VXO") Then
                tLoc5 = Index \ 16
                tLoc5Idx = Index Mod 16
                ' 3674 + Index \ 16 matches the bulk access-level range for VXN and VXO.
                tLoc = 3674 + tLoc5
                tLocCode = 1550 + (tLoc5 * 16)
                tBytes = fDataRdWr.Write_ProxAccessLevels_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
                ReDim tArray(0)
                If (tLoc5Idx = 0) Then
                    tStart = 0
                Else
                    tStart = tLoc5Idx
                End If
                tArray(0) = tBytes(3 + tStart)
                tIndex = (tLoc).ToString("0000")
                tRequest = ConvertToBase64("b"c, tIndex, CByte(tStart), 1, tArray, True)
                pendingRequests.Add(tRequest)
            End If

        ElseIf (fVXSerial.DeviceType = "VXH") Or (fVXSerial.DeviceType = "VXK") Or (fVXSerial.DeviceType = "VXM") Then
            ' VXH bases prox entries at 2400, and VXK and VXM at 2900. All three take tLocCode
            ' from 6000, and access levels sit at 3400.
            Dim x As Integer
            Dim tLoc5 As Integer
            Dim tLoc5Idx As Integer
            Dim tLoc As Integer
            Dim tLocCode As Integer

            tLoc5 = Index \ 4
            tLoc5Idx = Index Mod 4
            If (fVXSerial.DeviceType = "VXH") Then
                tLoc = 2400 + tLoc5
            Else
                tLoc = 2900 + tLoc5
            End If
            ' tLoc5 * 4 is added to 6000 here, not 1550, to match the bulk upload's tLocCode start
            ' for this group.
            tLocCode = 6000 + (tLoc5 * 4)
            tBytes = fDataRdWr.Write_Prox_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
            ReDim tArray(3)
            If (tLoc5Idx = 0) Then
                tStart = 0
            Else
                tStart = tLoc5Idx * 4
            End If
            For x = 0 To 3
                tArray(x) = tBytes(x + 3 + tStart)
            Next
            tIndex = (tLoc).ToString("0000")
            tRequest = ConvertToBase64("b"c, tIndex, CByte(tStart), 4, tArray, True)
            pendingRequests.Add(tRequest)

            tLoc5 = Index \ 16
            tLoc5Idx = Index Mod 16
            tLoc = 3400 + tLoc5
            ' Access-level tLocCode also starts at 6000 for this group, stepping 16 per location.
            tLocCode = 6000 + (tLoc5 * 16)
            tBytes = fDataRdWr.Write_ProxAccessLevels_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
            ReDim tArray(0)
            If (tLoc5Idx = 0) Then
                tStart = 0
            Else
                tStart = tLoc5Idx
            End If
            tArray(0) = tBytes(3 + tStart)
            tIndex = (tLoc).ToString("0000")
            tRequest = ConvertToBase64("b"c, tIndex, CByte(tStart), 1, tArray, True)
            pendingRequests.Add(tRequest)
        End If
    End Sub

#End Region

#Region "Upload Codes"
    ''' <summary>
    ''' Queues the code table, the temporary codes, and two pairs of locations for temporary-code
    ''' minute and hour values. Codes and temp codes take 8 locations per 128-byte request with
    ''' tLocCode advancing 2 per location, so each location carries two entries. Only VXE, VXL, VXR,
    ''' VXH, VXK and VXM are handled; VXF and the VXI group queue nothing here.
    ''' </summary>
    Private Sub Server_UploadCodes()
        Dim tBytes() As Byte
        Dim tArray() As Byte
        Dim tIndex As String
        Dim tRequest As String
        Dim tStart As Integer

        ' VXE and VXL get 25 requests of 8, which is 200 code locations from 1817 to 2016 and
        ' tLocCode 4000 to 4399.
        If (fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXL") Then
            Dim n As Integer
            Dim m As Integer
            Dim x As Integer
            Dim tLoc As Integer
            Dim tLocCode As Integer
            tLoc = 1817
            tLocCode = 4000
            For m = 0 To 24
                ReDim tArray(127)
                tStart = 0
                For x = 0 To 7
                    tBytes = fDataRdWr.Write_Codes_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
                    addTodataArr(tArray, tBytes, tStart)
                    tStart += 16
                    tLoc += 1
                    tLocCode += 2
                Next
                ' For the first request tLoc ends at 1825, and 1825 - 8 gives "1817".
                tIndex = (tLoc - 8).ToString("0000")
                tRequest = ConvertToBase64("W"c, tIndex, 8, 128, tArray, False)
                pendingRequests.Add(tRequest)
            Next

            ' Temp codes use 2 requests of 8 locations, 1625 to 1640, with tLocCode from 4900 in
            ' steps of 2.
            tLoc = 1625
            tLocCode = 4900
            For n = 0 To 1
                ReDim tArray(127)
                tStart = 0
                For x = 0 To 7
                    tBytes = fDataRdWr.Write_TempCodes_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
                    addTodataArr(tArray, tBytes, tStart)
                    tStart += 16
                    tLoc += 1
                    tLocCode += 2
                Next
                tIndex = (tLoc - 8).ToString("0000")
                tRequest = ConvertToBase64("W"c, tIndex, 8, 128, tArray, False)
                pendingRequests.Add(tRequest)
            Next

            ' The minute locations 1641 and 1642 follow directly after the temp codes, and the
            ' hour locations 1643 and 1644 follow them.
            tLoc = 1641
            tLocCode = 4900
            ReDim tArray(31)
            tStart = 0
            ' Between the two calls tLocCode advances by 16, so the second call uses 4916.
            tBytes = fDataRdWr.Write_TempCodeMin_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
            addTodataArr(tArray, tBytes, tStart)
            tStart += 16
            tLoc += 1
            tLocCode += 16
            tBytes = fDataRdWr.Write_TempCodeMin_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
            addTodataArr(tArray, tBytes, tStart)
            ' The index string is a literal and must stay equal to the starting tLoc above. 2 and
            ' 32 describe the two 16-byte records in the buffer.
            tRequest = ConvertToBase64("W"c, "1641", 2, 32, tArray, False)
            pendingRequests.Add(tRequest)

            ' Hour values reuse the same tLocCode pair, 4900 and 4916, as the minute values, but
            ' write to their own locations.
            tLoc = 1643
            tLocCode = 4900
            ReDim tArray(31)
            tStart = 0
            tBytes = fDataRdWr.Write_TempCodeHr_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
            addTodataArr(tArray, tBytes, tStart)
            tStart += 16
            tLoc += 1
            tLocCode += 16
            tBytes = fDataRdWr.Write_TempCodeHr_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
            addTodataArr(tArray, tBytes, tStart)
            tRequest = ConvertToBase64("W"c, "1643", 2, 32, tArray, False)
            pendingRequests.Add(tRequest)

        ElseIf (fVXSerial.DeviceType = "VXR") Then
            Dim n As Integer
            Dim m As Integer
            Dim x As Integer
            Dim tLoc As Integer
            Dim tLocCode As Integer
            ' VXR places codes at 2014 to 2213, temp codes at 1786 to 1801, minutes at 1802 and
            ' hours at 1804.
            tLoc = 2014
            tLocCode = 4000
            For m = 0 To 24
                ReDim tArray(127)
                tStart = 0
                For x = 0 To 7
                    tBytes = fDataRdWr.Write_Codes_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
                    addTodataArr(tArray, tBytes, tStart)
                    tStart += 16
                    tLoc += 1
                    tLocCode += 2
                Next
                tIndex = (tLoc - 8).ToString("0000")
                tRequest = ConvertToBase64("W"c, tIndex, 8, 128, tArray, False)
                pendingRequests.Add(tRequest)
            Next

            tLoc = 1786
            tLocCode = 4900
            For n = 0 To 1
                ReDim tArray(127)
                tStart = 0
                For x = 0 To 7
                    tBytes = fDataRdWr.Write_TempCodes_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
                    addTodataArr(tArray, tBytes, tStart)
                    tStart += 16
                    tLoc += 1
                    tLocCode += 2
                Next
                tIndex = (tLoc - 8).ToString("0000")
                tRequest = ConvertToBase64("W"c, tIndex, 8, 128, tArray, False)
                pendingRequests.Add(tRequest)
            Next

            ' The minute block starts right after the last temp-code location, 1801.
            tLoc = 1802
            tLocCode = 4900
            ReDim tArray(31)
            tStart = 0
            tBytes = fDataRdWr.Write_TempCodeMin_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
            addTodataArr(tArray, tBytes, tStart)
            tStart += 16
            tLoc += 1
            tLocCode += 16
            tBytes = fDataRdWr.Write_TempCodeMin_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
            addTodataArr(tArray, tBytes, tStart)
            ' The literal "1802" mirrors the tLoc set above and must change with it.
            tRequest = ConvertToBase64("W"c, "1802", 2, 32, tArray, False)
            pendingRequests.Add(tRequest)

            tLoc = 1804
            tLocCode = 4900
            ReDim tArray(31)
            tStart = 0
            tBytes = fDataRdWr.Write_TempCodeHr_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
            addTodataArr(tArray, tBytes, tStart)
            tStart += 16
            tLoc += 1
            tLocCode += 16
            tBytes = fDataRdWr.Write_TempCodeHr_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
            addTodataArr(tArray, tBytes, tStart)
            ' The literal "1804" mirrors the hour tLoc set above.
            tRequest = ConvertToBase64("W"c, "1804", 2, 32, tArray, False)
            pendingRequests.Add(tRequest)

        ElseIf (fVXSerial.DeviceType = "VXH") Or (fVXSerial.DeviceType = "VXK") Or (fVXSerial.DeviceType = "VXM") Then
            Dim n As Integer
            Dim m As Integer
            Dim x As Integer
            Dim tLoc As Integer
            Dim tLocCode As Integer
            ' VXH, VXK and VXM place codes at 3528 to 3727, directly after their access levels,
            ' then temp codes at 3728 to 3743, minutes at 3744 and hours at 3746.
            tLoc = 3528
            tLocCode = 4000
            For m = 0 To 24
                ReDim tArray(127)
                tStart = 0
                For x = 0 To 7
                    tBytes = fDataRdWr.Write_Codes_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
                    addTodataArr(tArray, tBytes, tStart)
                    tStart += 16
                    tLoc += 1
                    tLocCode += 2
                Next
                tIndex = (tLoc - 8).ToString("0000")
                tRequest = ConvertToBase64("W"c, tIndex, 8, 128, tArray, False)
                pendingRequests.Add(tRequest)
            Next

            tLoc = 3728
            tLocCode = 4900
            For n = 0 To 1
                ReDim tArray(127)
                tStart = 0
                For x = 0 To 7
                    tBytes = fDataRdWr.Write_TempCodes_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
                    addTodataArr(tArray, tBytes, tStart)
                    tStart += 16
                    tLoc += 1
                    tLocCode += 2
                Next
                tIndex = (tLoc - 8).ToString("0000")
                tRequest = ConvertToBase64("W"c, tIndex, 8, 128, tArray, False)
                pendingRequests.Add(tRequest)
            Next

            tLoc = 3744
            tLocCode = 4900
            ReDim tArray(31)
            tStart = 0
            tBytes = fDataRdWr.Write_TempCodeMin_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
            addTodataArr(tArray, tBytes, tStart)
            tStart += 16
            tLoc += 1
            tLocCode += 16
            tBytes = fDataRdWr.Write_TempCodeMin_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
            addTodataArr(tArray, tBytes, tStart)
            ' The literal "3744" must match the minute tLoc above.
            tRequest = ConvertToBase64("W"c, "3744", 2, 32, tArray, False)
            pendingRequests.Add(tRequest)

            tLoc = 3746
            tLocCode = 4900
            ReDim tArray(31)
            tStart = 0
            tBytes = fDataRdWr.Write_TempCodeHr_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
            addTodataArr(tArray, tBytes, tStart)
            tStart += 16
            tLoc += 1
            tLocCode += 16
            tBytes = fDataRdWr.Write_TempCodeHr_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
            addTodataArr(tArray, tBytes, tStart)
            ' The literal "3746" must match the hour tLoc above.
            tRequest = ConvertToBase64("W"c, "3746", 2, 32, tArray, False)
            pendingRequests.Add(tRequest)
        End If
    End Sub

    ''' <summary>
    ''' Queues one code entry as an 8-byte "b" write, mirroring the layout of Server_UploadCodes
    ''' with two entries per location. Index \ 2 picks the location and Index Mod 2 picks the half.
    ''' Temp codes and their minute and hour values are not touched. On VXE, Index 5 gives location
    ''' 1819, tLocCode 4004 and offset 8, copying tBytes(11) to tBytes(18).
    ''' </summary>
    Private Sub Server_UploadCode(Index As Integer)
        Dim tBytes() As Byte
        Dim tArray() As Byte
        Dim tIndex As String
        Dim tRequest As String
        Dim tStart As Integer

        If (fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXL") Then
            Dim x As Integer
            Dim tLoc5 As Integer
            Dim tLoc5Idx As Integer
            Dim tLoc As Integer
            Dim tLocCode As Integer

            tLoc5 = Index \ 2
            tLoc5Idx = Index Mod 2
            tLoc = 1817 + tLoc5
            ' Rounding 4000 + Index down to even gives 4000 + 2 * tLoc5, the first entry of the
            ' location, which is the tLocCode the bulk loop pairs with this tLoc. For Index 5,
            ' 4005 becomes 4004.
            tLocCode = 4000 + Index
            If tLocCode Mod 2 > 0 Then
                tLocCode -= 1
            End If
            tBytes = fDataRdWr.Write_Codes_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
            ReDim tArray(7)
            ' The second entry starts 8 bytes into the 16-byte record.
            If (tLoc5Idx = 0) Then
                tStart = 0
            Else
                tStart = 8
            End If
            For x = 0 To 7
                ' The copy skips the first three bytes of tBytes, as in the single prox upload, so
                ' offset 8 needs tBytes to reach index 18.
                tArray(x) = tBytes(x + 3 + tStart)
            Next
            tIndex = (tLoc).ToString("0000")
            ' The offset is 0 or 8 and the length is 8, so CByte is always in range.
            tRequest = ConvertToBase64("b"c, tIndex, CByte(tStart), 8, tArray, True)
            pendingRequests.Add(tRequest)

        ElseIf (fVXSerial.DeviceType = "VXR") Then
            ' VXR uses the same mapping with code locations based at 2014.
            Dim x As Integer
            Dim tLoc5 As Integer
            Dim tLoc5Idx As Integer
            Dim tLoc As Integer
            Dim tLocCode As Integer

            tLoc5 = Index \ 2
            tLoc5Idx = Index Mod 2
            tLoc = 2014 + tLoc5
            tLocCode = 4000 + Index
            If tLocCode Mod 2 > 0 Then
                tLocCode -= 1
            End If
            tBytes = fDataRdWr.Write_Codes_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
            ReDim tArray(7)
            If (tLoc5Idx = 0) Then
                tStart = 0
            Else
                tStart = 8
            End If
            For x = 0 To 7
                tArray(x) = tBytes(x + 3 + tStart)
            Next
            tIndex = (tLoc).ToString("0000")
            tRequest = ConvertToBase64("b"c, tIndex, CByte(tStart), 8, tArray, True)
            pendingRequests.Add(tRequest)

        ElseIf (fVXSerial.DeviceType = "VXH") Or (fVXSerial.DeviceType = "VXK") Or (fVXSerial.DeviceType = "VXM") Then
            ' VXH, VXK and VXM base code locations at 3528, with the same tLocCode range from 4000
            ' as the other types.
            Dim x As Integer
            Dim tLoc5 As Integer
            Dim tLoc5Idx As Integer
            Dim tLoc As Integer
            Dim tLocCode As Integer

            tLoc5 = Index \ 2
            tLoc5Idx = Index Mod 2
            tLoc = 3528 + tLoc5
            tLocCode = 4000 + Index
            If tLocCode Mod 2 > 0 Then
                tLocCode -= 1
            End If
            tBytes = fDataRdWr.Write_Codes_Location(fVXSerial, fVXDatFiles, tLocCode, tLoc)
            ReDim tArray(7)
            If (tLoc5Idx = 0) Then
                tStart = 0
            Else
                tStart = 8
            End If
            For x = 0 To 7
                tArray(x) = tBytes(x + 3 + tStart)
            Next
            tIndex = (tLoc).ToString("0000")
            tRequest = ConvertToBase64("b"c, tIndex, CByte(tStart), 8, tArray, True)
            pendingRequests.Add(tRequest)
        End If
    End Sub
#End Region

End Class
