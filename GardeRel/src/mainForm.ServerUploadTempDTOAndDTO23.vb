' Builds write requests for parts of the server's memory map and appends each one to
' pendingRequests. For every (address, location) pair, a byte array comes from fDataRdWr, using
' fVXSerial and fVXDatFiles. The bulk methods pack eight 16-byte records into one "W" request
' keyed by the first location of the eight. The Single methods queue one 16-byte record with "W"
' and, for the packed tables, one byte with "b" plus its offset inside a 16-entry block. Temp DTO
' locations depend on the device type, while the second and third tables use fixed locations.
' Option Compare Text makes the DeviceType comparisons below case-insensitive.
Option Compare Text

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

#Region "****** Uploads for Memory Map ******"

    ''' <summary>
    ''' Queues 32 temp records as four 8-record requests, then one two-block request for minutes and
    ''' one for hours, in that order. The base locations come from the device group. A device type
    ''' outside the four groups gets nothing queued.
    ''' </summary>
    Private Sub Server_UploadTempDTO()
        Dim DataB() As Byte
        Dim Cnt As Integer
        Dim RdDataArr() As Byte
        Dim Address As Integer
        Dim Index As Integer
        Dim Request As String

        ' memory map changed and CDTO will now start at 1589
        If (fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXF") Or (fVXSerial.DeviceType = "VXL") Then
            ' Thirty-two records from 1589 end at 1620, so the minute blocks start at the next
            ' location, 1621.
            Index = 1589
            ' The address advances one per record, so the 32 records use &H12C0..&H12DF here and
            ' in the VXR and VXI groups.
            Address = &H12C0
            For Cycles As Integer = 0 To 3
                ' ReDim without Preserve gives each cycle a fresh zero-filled 128-byte buffer,
                ' room for eight 16-byte records.
                ReDim RdDataArr(127)
                Cnt = 0
                For LoopIdx As Integer = 0 To 7
                    DataB = fDataRdWr.Write_TempDTO_Location(fVXSerial, fVXDatFiles, Address, Index)
                    addTodataArr(RdDataArr, DataB, Cnt)
                    ' Cnt is the byte offset of the next 16-byte slot in the buffer, so it runs 0,
                    ' 16, ..., 112.
                    Cnt += 16
                    Index += 1
                    Address += 1
                Next
                ' Index has moved eight past the block start, so Index - 8 is its first location:
                ' "1589", "1597", "1605" and "1613" across the four cycles, padded to four digits.
                Dim str As String = (Index - 8).ToString("0000")
                ' Request type "W", first location, record count 8 and payload length 128 bytes.
                Request = ConvertToBase64("W", str, 8, 128, RdDataArr, False)
                pendingRequests.Add(Request)
            Next

            ' Each minute location packs 16 entries, so two locations (1621, 1622) cover all 32
            ' records. The address steps by 16, &H12C0 then &H12D0, one block per 16 records.
            Index = 1621
            Address = &H12C0
            ' Thirty-two bytes hold the two 16-byte blocks.
            ReDim RdDataArr(31)
            Cnt = 0
            DataB = fDataRdWr.Write_TempDTOTimeMin_Location(fVXSerial, fVXDatFiles, Address, Index)
            addTodataArr(RdDataArr, DataB, Cnt)
            Cnt += 16
            Index += 1
            Address += 16
            DataB = fDataRdWr.Write_TempDTOTimeMin_Location(fVXSerial, fVXDatFiles, Address, Index)
            addTodataArr(RdDataArr, DataB, Cnt)
            ' The literal "1621" repeats the Index set above and must be changed together with it.
            Request = ConvertToBase64("W", "1621", 2, 32, RdDataArr, False)
            pendingRequests.Add(Request)

            ' Hour blocks follow the two minute blocks at 1623 and 1624, using the same two
            ' addresses as the minutes.
            Index = 1623
            Address = &H12C0
            ReDim RdDataArr(31)
            Cnt = 0
            DataB = fDataRdWr.Write_TempDTOTimeHr_Location(fVXSerial, fVXDatFiles, Address, Index)
            addTodataArr(RdDataArr, DataB, Cnt)
            Cnt += 16
            Index += 1
            Address += 16
            DataB = fDataRdWr.Write_TempDTOTimeHr_Location(fVXSerial, fVXDatFiles, Address, Index)
            addTodataArr(RdDataArr, DataB, Cnt)
            Request = ConvertToBase64("W", "1623", 2, 32, RdDataArr, False)
            pendingRequests.Add(Request)

        ElseIf (fVXSerial.DeviceType = "VXR") Then
            ' VXR places the records at 1750..1781, minutes at 1782..1783 and hours at 1784..1785.
            Index = 1750
            Address = &H12C0
            For Cycles As Integer = 0 To 3
                ReDim RdDataArr(127)
                Cnt = 0
                For LoopIdx As Integer = 0 To 7
                    DataB = fDataRdWr.Write_TempDTO_Location(fVXSerial, fVXDatFiles, Address, Index)
                    addTodataArr(RdDataArr, DataB, Cnt)
                    Cnt += 16
                    Index += 1
                    Address += 1
                Next
                Dim str As String = (Index - 8).ToString("0000")
                Request = ConvertToBase64("W", str, 8, 128, RdDataArr, False)
                pendingRequests.Add(Request)
            Next
            ' Memory map changed and CDTO will now start at 1750
            Index = 1782
            Address = &H12C0
            ReDim RdDataArr(31)
            Cnt = 0
            DataB = fDataRdWr.Write_TempDTOTimeMin_Location(fVXSerial, fVXDatFiles, Address, Index)
            addTodataArr(RdDataArr, DataB, Cnt)
            Cnt += 16
            Index += 1
            Address += 16
            DataB = fDataRdWr.Write_TempDTOTimeMin_Location(fVXSerial, fVXDatFiles, Address, Index)
            addTodataArr(RdDataArr, DataB, Cnt)
            Request = ConvertToBase64("W", "1782", 2, 32, RdDataArr, False)
            pendingRequests.Add(Request)

            Index = 1784
            Address = &H12C0
            ReDim RdDataArr(31)
            Cnt = 0
            DataB = fDataRdWr.Write_TempDTOTimeHr_Location(fVXSerial, fVXDatFiles, Address, Index)
            addTodataArr(RdDataArr, DataB, Cnt)
            Cnt += 16
            Index += 1
            Address += 16
            DataB = fDataRdWr.Write_TempDTOTimeHr_Location(fVXSerial, fVXDatFiles, Address, Index)
            addTodataArr(RdDataArr, DataB, Cnt)
            Request = ConvertToBase64("W", "1784", 2, 32, RdDataArr, False)
            pendingRequests.Add(Request)

        ElseIf (fVXSerial.DeviceType = "VXI") Or (fVXSerial.DeviceType = "VXJ") Or (fVXSerial.DeviceType = "VXN") Or (fVXSerial.DeviceType = "VXO") Then
            ' This group places the records at 4048..4079, minutes at 4080..4081 and hours at
            ' 4082..4083.
            Index = 4048
            Address = &H12C0
            For Cycles As Integer = 0 To 3
                ReDim RdDataArr(127)
                Cnt = 0
                For LoopIdx As Integer = 0 To 7
                    DataB = fDataRdWr.Write_TempDTO_Location(fVXSerial, fVXDatFiles, Address, Index)
                    addTodataArr(RdDataArr, DataB, Cnt)
                    Cnt += 16
                    Index += 1
                    Address += 1
                Next
                Dim str As String = (Index - 8).ToString("0000")
                Request = ConvertToBase64("W", str, 8, 128, RdDataArr, False)
                pendingRequests.Add(Request)
            Next

            Index = 4080
            Address = &H12C0
            ReDim RdDataArr(31)
            Cnt = 0
            DataB = fDataRdWr.Write_TempDTOTimeMin_Location(fVXSerial, fVXDatFiles, Address, Index)
            addTodataArr(RdDataArr, DataB, Cnt)
            Cnt += 16
            Index += 1
            Address += 16
            DataB = fDataRdWr.Write_TempDTOTimeMin_Location(fVXSerial, fVXDatFiles, Address, Index)
            addTodataArr(RdDataArr, DataB, Cnt)
            Request = ConvertToBase64("W", "4080", 2, 32, RdDataArr, False)
            pendingRequests.Add(Request)
            Index = 4082
            Address = &H12C0
            ReDim RdDataArr(31)
            Cnt = 0
            DataB = fDataRdWr.Write_TempDTOTimeHr_Location(fVXSerial, fVXDatFiles, Address, Index)
            addTodataArr(RdDataArr, DataB, Cnt)
            Cnt += 16
            Index += 1
            Address += 16
            DataB = fDataRdWr.Write_TempDTOTimeHr_Location(fVXSerial, fVXDatFiles, Address, Index)
            addTodataArr(RdDataArr, DataB, Cnt)
            Request = ConvertToBase64("W", "4082", 2, 32, RdDataArr, False)
            pendingRequests.Add(Request)

        ElseIf (fVXSerial.DeviceType = "VXH") Or (fVXSerial.DeviceType = "VXK") Or (fVXSerial.DeviceType = "VXM") Then
            ' This group splits the 32 records into two runs of 16. The first run is 3976..3991 at
            ' &H12C0..&H12CF.
            Index = 3976
            Address = &H12C0
            For Cycles As Integer = 0 To 1
                ReDim RdDataArr(127)
                Cnt = 0
                For LoopIdx As Integer = 0 To 7
                    DataB = fDataRdWr.Write_TempDTO_Location(fVXSerial, fVXDatFiles, Address, Index)
                    addTodataArr(RdDataArr, DataB, Cnt)
                    Cnt += 16
                    Index += 1
                    Address += 1
                Next
                Dim str As String = (Index - 8).ToString("0000")
                Request = ConvertToBase64("W", str, 8, 128, RdDataArr, False)
                pendingRequests.Add(Request)
            Next
            Index = 4046
            ' The second run, 4046..4061, resumes at &H12D0 where the first stopped, so addresses
            ' stay contiguous while locations jump.
            Address = &H12D0
            For Cycles As Integer = 0 To 1
                ReDim RdDataArr(127)
                Cnt = 0
                For LoopIdx As Integer = 0 To 7
                    DataB = fDataRdWr.Write_TempDTO_Location(fVXSerial, fVXDatFiles, Address, Index)
                    addTodataArr(RdDataArr, DataB, Cnt)
                    Cnt += 16
                    Index += 1
                    Address += 1
                Next
                Dim str As String = (Index - 8).ToString("0000")
                Request = ConvertToBase64("W", str, 8, 128, RdDataArr, False)
                pendingRequests.Add(Request)
            Next

            ' The minute and hour locations are the same ones the VXI group uses.
            Index = 4080
            Address = &H12C0
            ReDim RdDataArr(31)
            Cnt = 0
            DataB = fDataRdWr.Write_TempDTOTimeMin_Location(fVXSerial, fVXDatFiles, Address, Index)
            addTodataArr(RdDataArr, DataB, Cnt)
            Cnt += 16
            Index += 1
            Address += 16
            DataB = fDataRdWr.Write_TempDTOTimeMin_Location(fVXSerial, fVXDatFiles, Address, Index)
            addTodataArr(RdDataArr, DataB, Cnt)
            Request = ConvertToBase64("W", "4080", 2, 32, RdDataArr, False)
            pendingRequests.Add(Request)
            Index = 4082
            Address = &H12C0
            ReDim RdDataArr(31)
            Cnt = 0
            DataB = fDataRdWr.Write_TempDTOTimeHr_Location(fVXSerial, fVXDatFiles, Address, Index)
            addTodataArr(RdDataArr, DataB, Cnt)
            Cnt += 16
            Index += 1
            Address += 16
            DataB = fDataRdWr.Write_TempDTOTimeHr_Location(fVXSerial, fVXDatFiles, Address, Index)
            addTodataArr(RdDataArr, DataB, Cnt)
            Request = ConvertToBase64("W", "4082", 2, 32, RdDataArr, False)
            pendingRequests.Add(Request)
        End If
    End Sub

    ''' <summary>
    ''' Index is a position 0..31 in the set the bulk upload writes, address &amp;H12C0 + Index. The
    ''' method queues three requests: the 16-byte record, its minute byte and its hour byte. An
    ''' unmatched device type queues nothing.
    ''' </summary>
    Private Sub Server_UploadTempDTOSingle(Index As Integer)
        Dim DataB() As Byte
        Dim RdDataArr() As Byte
        Dim Cnt As Integer
        Dim Address As Integer
        Dim Loc As Integer
        Dim Request As String

        ' memory map changed and CDTO will now start at 1589
        If (fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXF") Or (fVXSerial.DeviceType = "VXL") Then
            ' For example, Index 5 gives location 1594 and address &H12C5.
            Loc = 1589 + Index
            Address = &H12C0 + Index
            DataB = fDataRdWr.Write_DTO_Location(fVXSerial, fVXDatFiles, Address, Loc)

            ' The 16 data bytes start at offset 3 of DataB, so DataB must hold at least 19 bytes.
            ReDim RdDataArr(15)
            For ByteIdx As Integer = 0 To 15
                RdDataArr(ByteIdx) = DataB(ByteIdx + 3)
            Next

            Dim str As String = Loc.ToString("0000")
            ' One record of 16 bytes.
            Request = ConvertToBase64("W", str, 1, 16, RdDataArr, False)
            pendingRequests.Add(Request)

            ' Min
            Dim IndexM As Integer = Index \ 16
            ' IndexM selects the 16-entry block and IndexN the entry inside it. For example, Index
            ' 20 gives IndexM 1 and IndexN 4, so location 1622, address &H12D0 and byte DataB(7).
            Dim IndexN As Integer = Index Mod 16
            Loc = 1621 + IndexM
            Address = &H12C0 + (IndexM * 16)
            DataB = fDataRdWr.Write_TempDTOTimeMin_Location(fVXSerial, fVXDatFiles, Address, Loc)

            ReDim RdDataArr(0)
            Dim LoopIdx As Integer
            ' Both branches leave LoopIdx equal to IndexN, 0..15, which always fits CByte.
            If IndexN = 0 Then
                LoopIdx = 0
            Else
                LoopIdx = IndexN
            End If
            RdDataArr(0) = DataB(3 + LoopIdx)
            str = Loc.ToString("0000")
            ' A "b" request carries the location, the byte offset inside it, a length of 1 and
            ' True as the final flag.
            Request = ConvertToBase64("b", str, CByte(LoopIdx), 1, RdDataArr, True)
            pendingRequests.Add(Request)

            ' Hr
            IndexM = Index \ 16
            ' Index is unchanged, so the hour block and offset match the minute ones; only the
            ' base location differs.
            IndexN = Index Mod 16
            Loc = 1623 + IndexM
            Address = &H12C0 + (IndexM * 16)
            DataB = fDataRdWr.Write_TempDTOTimeHr_Location(fVXSerial, fVXDatFiles, Address, Loc)

            ReDim RdDataArr(0)
            If IndexN = 0 Then
                LoopIdx = 0
            Else
                LoopIdx = IndexN
            End If
            RdDataArr(0) = DataB(3 + LoopIdx)
            str = Loc.ToString("0000")
            Request = ConvertToBase64("b", str, CByte(LoopIdx), 1, RdDataArr, True)
            pendingRequests.Add(Request)


        ElseIf (fVXSerial.DeviceType = "VXR") Then
            ' Memory map changed and CDTO will now start at 1750
            Loc = 1750 + Index
            ' For example, Index 5 gives location 1755 and address &H12C5.
            Address = &H12C0 + Index
            DataB = fDataRdWr.Write_DTO_Location(fVXSerial, fVXDatFiles, Address, Loc)

            ReDim RdDataArr(15)
            For ByteIdx As Integer = 0 To 15
                RdDataArr(ByteIdx) = DataB(ByteIdx + 3)
            Next

            Dim str As String = Loc.ToString("0000")
            Request = ConvertToBase64("W", str, 1, 16, RdDataArr, False)
            pendingRequests.Add(Request)

            ' Min
            Dim IndexM As Integer = Index \ 16
            Dim IndexN As Integer = Index Mod 16
            ' Index 20 here gives location 1783 and byte offset 4.
            Loc = 1782 + IndexM
            Address = &H12C0 + (IndexM * 16)
            DataB = fDataRdWr.Write_TempDTOTimeMin_Location(fVXSerial, fVXDatFiles, Address, Loc)

            ReDim RdDataArr(0)
            Dim LoopIdx As Integer
            If IndexN = 0 Then
                LoopIdx = 0
            Else
                LoopIdx = IndexN
            End If
            RdDataArr(0) = DataB(3 + LoopIdx)
            str = Loc.ToString("0000")
            Request = ConvertToBase64("b", str, CByte(LoopIdx), 1, RdDataArr, True)
            pendingRequests.Add(Request)

            ' Hr
            IndexM = Index \ 16
            IndexN = Index Mod 16
            Loc = 1784 + IndexM
            Address = &H12C0 + (IndexM * 16)
            DataB = fDataRdWr.Write_TempDTOTimeHr_Location(fVXSerial, fVXDatFiles, Address, Loc)

            ReDim RdDataArr(0)
            If IndexN = 0 Then
                LoopIdx = 0
            Else
                LoopIdx = IndexN
            End If
            RdDataArr(0) = DataB(3 + LoopIdx)
            str = Loc.ToString("0000")
            Request = ConvertToBase64("b", str, CByte(LoopIdx), 1, RdDataArr, True)
            pendingRequests.Add(Request)

        ElseIf (fVXSerial.DeviceType = "VXI") Or (fVXSerial.DeviceType = "VXJ") Or _
                (fVXSerial.DeviceType = "VXN") Or (fVXSerial.DeviceType = "VXO") Then
            ' For example, Index 5 gives location 4053 and address &H12C5.
            Loc = 4048 + Index
            Address = &H12C0 + Index
            DataB = fDataRdWr.Write_DTO_Location(fVXSerial, fVXDatFiles, Address, Loc)

            ReDim RdDataArr(15)
            For ByteIdx As Integer = 0 To 15
                RdDataArr(ByteIdx) = DataB(ByteIdx + 3)
            Next

            Dim str As String = Loc.ToString("0000")
            Request = ConvertToBase64("W", str, 1, 16, RdDataArr, False)
            pendingRequests.Add(Request)

            ' Min
            Dim IndexM As Integer = Index \ 16
            Dim IndexN As Integer = Index Mod 16
            ' Index 20 here gives location 4081 and byte offset 4.
            Loc = 4080 + IndexM
            Address = &H12C0 + (IndexM * 16)
            DataB = fDataRdWr.Write_TempDTOTimeMin_Location(fVXSerial, fVXDatFiles, Address, Loc)

            ReDim RdDataArr(0)
            Dim LoopIdx As Integer
            If IndexN = 0 Then
                LoopIdx = 0
            Else
                LoopIdx = IndexN
            End If
            RdDataArr(0) = DataB(3 + LoopIdx)
            str = Loc.ToString("0000")
            Request = ConvertToBase64("b", str, CByte(LoopIdx), 1, RdDataArr, True)
            pendingRequests.Add(Request)

            ' Hr
            IndexM = Index \ 16
            IndexN = Index Mod 16
            Loc = 4082 + IndexM
            Address = &H12C0 + (IndexM * 16)
            DataB = fDataRdWr.Write_TempDTOTimeHr_Location(fVXSerial, fVXDatFiles, Address, Loc)

            ReDim RdDataArr(0)
            If IndexN = 0 Then
                LoopIdx = 0
            Else
                LoopIdx = IndexN
            End If
            RdDataArr(0) = DataB(3 + LoopIdx)
            str = Loc.ToString("0000")
            Request = ConvertToBase64("b", str, CByte(LoopIdx), 1, RdDataArr, True)
            pendingRequests.Add(Request)


        ElseIf (fVXSerial.DeviceType = "VXH") Or (fVXSerial.DeviceType = "VXK") Or (fVXSerial.DeviceType = "VXM") Then
            ' Positions 0..15 map to the first run and 16..31 to the second, as in the bulk
            ' upload. For example, Index 20 gives location 4050 at address &H12D4.
            If Index < 16 Then
                Loc = 3976 + Index
            Else
                Loc = 4046 + (Index - 16)
            End If
            ' The address does not split: it stays &H12C0 + Index, matching the contiguous
            ' addresses of the bulk runs.
            Address = &H12C0 + Index
            DataB = fDataRdWr.Write_DTO_Location(fVXSerial, fVXDatFiles, Address, Loc)

            ReDim RdDataArr(15)
            For ByteIdx As Integer = 0 To 15
                RdDataArr(ByteIdx) = DataB(ByteIdx + 3)
            Next

            Dim str As String = Loc.ToString("0000")
            Request = ConvertToBase64("W", str, 1, 16, RdDataArr, False)
            pendingRequests.Add(Request)

            ' Min
            Dim IndexM As Integer = Index \ 16
            Dim IndexN As Integer = Index Mod 16
            ' The time blocks share the VXI group's locations 4080..4083.
            Loc = 4080 + IndexM
            Address = &H12C0 + (IndexM * 16)
            DataB = fDataRdWr.Write_TempDTOTimeMin_Location(fVXSerial, fVXDatFiles, Address, Loc)

            ReDim RdDataArr(0)
            Dim LoopIdx As Integer
            If IndexN = 0 Then
                LoopIdx = 0
            Else
                LoopIdx = IndexN
            End If
            RdDataArr(0) = DataB(3 + LoopIdx)
            str = Loc.ToString("0000")
            Request = ConvertToBase64("b", str, CByte(LoopIdx), 1, RdDataArr, True)
            pendingRequests.Add(Request)

            ' Hr
            IndexM = Index \ 16
            IndexN = Index Mod 16
            Loc = 4082 + IndexM
            Address = &H12C0 + (IndexM * 16)
            DataB = fDataRdWr.Write_TempDTOTimeHr_Location(fVXSerial, fVXDatFiles, Address, Loc)

            ReDim RdDataArr(0)
            If IndexN = 0 Then
                LoopIdx = 0
            Else
                LoopIdx = IndexN
            End If
            RdDataArr(0) = DataB(3 + LoopIdx)
            str = Loc.ToString("0000")
            Request = ConvertToBase64("b", str, CByte(LoopIdx), 1, RdDataArr, True)
            pendingRequests.Add(Request)
        End If
    End Sub

    ''' <summary>
    ''' Queues the second output table, 1000 records at 1900..2899 sent in 125 writes of eight,
    ''' followed by its access levels on VXK and VXM.
    ''' </summary>
    Private Sub Server_UploadDTO2()
        Dim DataB() As Byte
        Dim Cnt As Integer
        Dim RdDataArr() As Byte
        Dim Address As Integer
        Dim Index As Integer
        Dim Request As String

        ' memory map changed and now DTO2 will start at 1900

        Index = 1900
        ' The 1000 records use addresses &H60E through &H60E + 999, one per record.
        Address = &H60E
        For Cycles As Integer = 0 To 124
            ReDim RdDataArr(127)
            Cnt = 0
            For LoopIdx As Integer = 0 To 7
                DataB = fDataRdWr.Write_DTO2_3_Location(fVXSerial, fVXDatFiles, Address, Index)
                addTodataArr(RdDataArr, DataB, Cnt)
                Cnt += 16
                Index += 1
                Address += 1
            Next
            ' The requests start at 1900, 1908, ... up to 2892, the last one ending at 2899.
            Dim str As String = (Index - 8).ToString("0000")
            Request = ConvertToBase64("W", str, 8, 128, RdDataArr, False)
            pendingRequests.Add(Request)
        Next

        ' Access levels are 16-entry blocks at 3836..3899. The address moves 16 per block, and 64
        ' blocks cover 1024 entries, which is enough for the 1000 records. Only VXK and VXM have
        ' them, as in the serial upload: on VXH these locations hold the third table.
        If fVXSerial.DeviceType <> "VXK" And fVXSerial.DeviceType <> "VXM" Then Exit Sub
        Index = 3836
        Address = &H60E
        For Cycles As Integer = 0 To 7
            ReDim RdDataArr(127)
            Cnt = 0
            For LoopIdx As Integer = 0 To 7
                ' Each access-level location covers 16 records, so the address passed is that of
                ' the block's first record.
                DataB = fDataRdWr.Write_DTOAccessLevels_Location(fVXSerial, fVXDatFiles, Address, Index)
                addTodataArr(RdDataArr, DataB, Cnt)
                Cnt += 16
                Index += 1
                Address += 16
            Next
            ' The access-level requests start at 3836, 3844, ... up to 3892.
            Dim str As String = (Index - 8).ToString("0000")
            Request = ConvertToBase64("W", str, 8, 128, RdDataArr, False)
            pendingRequests.Add(Request)
        Next

    End Sub

    ''' <summary>
    ''' Queues one entry of the second table: its 16-byte record at 1900 + Index and, on VXK and
    ''' VXM, its one access-level byte. Index should stay within 0..999, the range the bulk upload
    ''' writes.
    ''' </summary>
    Private Sub Server_UploadDTO2Single(Index As Integer)
        Dim DataB() As Byte
        Dim RdDataArr() As Byte
        Dim Address As Integer
        Dim Loc As Integer

        ' memory map changed and now DTO2 will start at 1900
        Loc = 1900 + Index
        ' For example, Index 10 gives location 1910 and address &H618.
        Address = &H60E + Index
        DataB = fDataRdWr.Write_DTO2_3_Location(fVXSerial, fVXDatFiles, Address, Loc)

        ReDim RdDataArr(15)
        For ByteIdx As Integer = 0 To 15
            ' The record's 16 bytes start after a 3-byte prefix in DataB.
            RdDataArr(ByteIdx) = DataB(ByteIdx + 3)
        Next

        Dim str As String = Loc.ToString("0000")
        Dim Request As String = ConvertToBase64("W", str, 1, 16, RdDataArr, False)
        pendingRequests.Add(Request)

        ' For example, Index 999 gives block 62 (location 3898, address &H60E + 992) and byte 7.
        ' Only VXK and VXM have these blocks; on VXH the location holds a third-table record.
        If fVXSerial.DeviceType <> "VXK" And fVXSerial.DeviceType <> "VXM" Then Exit Sub
        Dim IndexM As Integer = Index \ 16
        Dim IndexN As Integer = Index Mod 16

        Loc = 3836 + IndexM
        Address = &H60E + (IndexM * 16)
        DataB = fDataRdWr.Write_DTOAccessLevels_Location(fVXSerial, fVXDatFiles, Address, Loc)

        ReDim RdDataArr(0)
        Dim LoopIdx As Integer
        ' LoopIdx ends equal to IndexN in both branches, the entry's byte offset 0..15 in its
        ' block.
        If IndexN = 0 Then
            LoopIdx = 0
        Else
            LoopIdx = IndexN
        End If

        RdDataArr(0) = DataB(3 + LoopIdx)

        str = Loc.ToString("0000")
        ' The request writes one byte at offset LoopIdx inside access-level location Loc.
        Request = ConvertToBase64("b", str, CByte(LoopIdx), 1, RdDataArr, True)
        pendingRequests.Add(Request)
    End Sub

    ''' <summary>
    ''' Queues the third table, 1000 records at 2900..3899, in 125 requests of eight, for every
    ''' device type. &amp;H9F6 is &amp;H60E + 1000, so its addresses follow directly after the
    ''' second table's. Its last 64 locations, 3836..3899, are those Server_UploadDTO2 fills with
    ''' access levels on VXK and VXM.
    ''' </summary>
    Private Sub Server_UploadDTO3()
        Dim DataB() As Byte
        Dim Cnt As Integer
        Dim RdDataArr() As Byte
        Dim Address As Integer
        Dim Index As Integer
        Dim Request As String

        Index = 2900
        Address = &H9F6
        For Cycles As Integer = 0 To 124
            ReDim RdDataArr(127)
            Cnt = 0
            For LoopIdx As Integer = 0 To 7
                DataB = fDataRdWr.Write_DTO2_3_Location(fVXSerial, fVXDatFiles, Address, Index)
                addTodataArr(RdDataArr, DataB, Cnt)
                Cnt += 16
                Index += 1
                Address += 1
            Next
            ' The request starts run 2900, 2908, ... up to 3892.
            Dim str As String = (Index - 8).ToString("0000")
            Request = ConvertToBase64("W", str, 8, 128, RdDataArr, False)
            pendingRequests.Add(Request)
        Next
    End Sub

    ''' <summary>
    ''' Queues one third-table record, with no device-type check.
    ''' </summary>
    Private Sub Server_UploadDTO3Single(Index As Integer)
        Dim DataB() As Byte
        Dim RdDataArr() As Byte
        Dim Address As Integer

        ' Index is reused as the location, so the next line subtracts 2900 to recover the
        ' position. For example, Index 5 gives location 2905 and address &H9FB.
        Index = 2900 + Index
        Address = &H9F6 + Index - 2900
        DataB = fDataRdWr.Write_DTO2_3_Location(fVXSerial, fVXDatFiles, Address, Index)

        ReDim RdDataArr(15)
        For LoopIdx As Integer = 0 To 15
            ' The data starts at offset 3 of DataB, as in the other Single methods.
            RdDataArr(LoopIdx) = DataB(LoopIdx + 3)
        Next

        Dim str As String = Index.ToString("0000")
        Dim Request As String = ConvertToBase64("W", str, 1, 16, RdDataArr, False)
        pendingRequests.Add(Request)

    End Sub

#End Region

End Class
