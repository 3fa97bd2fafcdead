' Turns the settings held in fVXDatFiles into queued device write commands for per-card call
' records and for DTO entries with their access levels. Each method picks a memory layout from
' fVXSerial.DeviceType and asks fDataRdWr for one record at a time. addTodataArr packs each record
' into a buffer at 16-byte steps, and ConvertToBase64 encodes the buffer with a four-digit start
' record, a record count and a byte length. Commands are only appended to pendingRequests, so the
' order of Add calls is the order of the queued writes. Option Compare Text makes the DeviceType
' string tests case-insensitive, and a device type that no branch matches queues nothing.
Option Compare Text

Imports GardeRel.mainForm

Partial Public Class mainForm
    Inherits Form

    ''' <summary>
    ''' Queues the call records for cards RangeFrom to RangeTo, both inclusive. The address passed
    ''' to fDataRdWr is always 50 plus the card number and moves up by one per card, while the
    ''' record number written to depends on the device family.
    ''' </summary>
    Private Sub Server_UploadCalls(ByVal RangeFrom As Integer, ByVal RangeTo As Integer)
        Dim sdata() As Byte
        Dim ndx As Integer
        Dim data() As Byte
        Dim address As Integer
        Dim choice As Integer
        Dim sAddress As String
        Dim cmd As String
        Dim actionTaken As Boolean

        ' Each card writes two pairs of records, one pair at i*2 and one at i*2+100. Each pair is
        ' sent as one 32-byte write with a count of 2.
        If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Then '6 Relays
            choice = 0
            actionTaken = False
            ' address tracks the card, so for i = 3 it is 53.
            address = 50 + RangeFrom
            For i As Integer = RangeFrom To RangeTo
                data = New Byte(31) {}                             'Will hold values to send
                ndx = 0
                ' The first record of a pair passes False as the last argument and the second
                ' passes True. The two records fill the 32-byte buffer at offsets 0 and 16.
                sdata = fDataRdWr.Write_FunctionalButtons_Location(fVXSerial, fVXDatFiles, address, i * 2, False)
                addTodataArr(data, sdata, ndx)
                ndx += 16
                sdata = fDataRdWr.Write_FunctionalButtons_Location(fVXSerial, fVXDatFiles, address, i * 2 + 1, True)
                addTodataArr(data, sdata, ndx)
                ' For i = 3 the first write starts at "0006" and holds records 6 and 7.
                sAddress = (i * 2).ToString("0000")
                cmd = ConvertToBase64("W"c, sAddress, 2I, 32I, data, False)
                pendingRequests.Add(cmd)

                data = New Byte(31) {}                             'Will hold values to send
                ndx = 0
                sdata = fDataRdWr.Write_FunctionalButtons_Location(fVXSerial, fVXDatFiles, address, i * 2 + 100, False)
                addTodataArr(data, sdata, ndx)
                ndx += 16
                sdata = fDataRdWr.Write_FunctionalButtons_Location(fVXSerial, fVXDatFiles, address, i * 2 + 101, True)
                addTodataArr(data, sdata, ndx)
                ' The matching second pair for i = 3 starts at "0106" and holds records 106 and
                ' 107.
                sAddress = (i * 2 + 100).ToString("0000")
                cmd = ConvertToBase64("W"c, sAddress, 2I, 32I, data, False)
                pendingRequests.Add(cmd)
                address += 1
            Next

        ElseIf fVXSerial.DeviceType = "VXR" Then '10 Relays
            ' Each card has ten records, numbered i*10 to i*10+9, and they are sent as two 80-byte
            ' writes of five records each. A single 16-byte record at 2234+i follows them.
            choice = 0
            address = 50 + RangeFrom
            For i As Integer = RangeFrom To RangeTo
                data = New Byte(79) {}                             'Will hold values to send
                ndx = 0
                ' The last argument, 0 to 9, selects which of the card's ten records is built. It
                ' stays the same whatever the card, and address carries the card.
                sdata = fDataRdWr.Write_ResoluteButtons_Location(fVXSerial, fVXDatFiles, address, i, 0)
                addTodataArr(data, sdata, ndx)
                ndx += 16
                sdata = fDataRdWr.Write_ResoluteButtons_Location(fVXSerial, fVXDatFiles, address, i, 1)
                addTodataArr(data, sdata, ndx)
                ndx += 16
                sdata = fDataRdWr.Write_ResoluteButtons_Location(fVXSerial, fVXDatFiles, address, i, 2)
                addTodataArr(data, sdata, ndx)
                ndx += 16
                sdata = fDataRdWr.Write_ResoluteButtons_Location(fVXSerial, fVXDatFiles, address, i, 3)
                addTodataArr(data, sdata, ndx)
                ndx += 16
                sdata = fDataRdWr.Write_ResoluteButtons_Location(fVXSerial, fVXDatFiles, address, i, 4)
                addTodataArr(data, sdata, ndx)
                ' For i = 2 the two writes start at "0020" and "0025".
                sAddress = (i * 10).ToString("0000")
                cmd = ConvertToBase64("W"c, sAddress, 5I, 80I, data, False)
                pendingRequests.Add(cmd)

                data = New Byte(79) {}                             'Will hold values to send
                ndx = 0
                sdata = fDataRdWr.Write_ResoluteButtons_Location(fVXSerial, fVXDatFiles, address, i, 5)
                addTodataArr(data, sdata, ndx)
                ndx += 16
                sdata = fDataRdWr.Write_ResoluteButtons_Location(fVXSerial, fVXDatFiles, address, i, 6)
                addTodataArr(data, sdata, ndx)
                ndx += 16
                sdata = fDataRdWr.Write_ResoluteButtons_Location(fVXSerial, fVXDatFiles, address, i, 7)
                addTodataArr(data, sdata, ndx)
                ndx += 16
                sdata = fDataRdWr.Write_ResoluteButtons_Location(fVXSerial, fVXDatFiles, address, i, 8)
                addTodataArr(data, sdata, ndx)
                ndx += 16
                sdata = fDataRdWr.Write_ResoluteButtons_Location(fVXSerial, fVXDatFiles, address, i, 9)
                addTodataArr(data, sdata, ndx)
                sAddress = (i * 10 + 5).ToString("0000")
                cmd = ConvertToBase64("W"c, sAddress, 5I, 80I, data, False)
                pendingRequests.Add(cmd)

                data = New Byte(15) {}                             'Will hold values to send
                ndx = 0
                sdata = fDataRdWr.Write_ResoluteButtonActiveTimebands_Location(fVXSerial, fVXDatFiles, address, i)
                addTodataArr(data, sdata, ndx)
                ' Record 2234+i is kept separate from the ten call records, so card 2 writes
                ' record 2236.
                sAddress = (2234 + i).ToString("0000")
                cmd = ConvertToBase64("W"c, sAddress, 1I, 16I, data, False)
                pendingRequests.Add(cmd)
                address += 1
            Next
            ' Runs once after the loop, whatever the range, even when RangeFrom is greater than
            ' RangeTo and the loop does not run. It writes the single record 1724.
            data = New Byte(15) {}                             'Will hold values to send
            ndx = 0
            sdata = fDataRdWr.Write_Resolute_DND_DivertTo_All(fVXSerial, fVXDatFiles)
            addTodataArr(data, sdata, ndx)
            sAddress = (1724).ToString("0000")
            cmd = ConvertToBase64("W"c, sAddress, 1I, 16I, data, False)
            pendingRequests.Add(cmd)
        ElseIf fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN" Then '4 to 8 Relays
            ' Cards hold four records here, and two cards share one 128-byte write. When the range
            ' has an odd number of cards, the last card goes out alone in a 64-byte write.
            Dim lastCardAlone As Boolean = False
            Dim cardChunk = 3
            Dim relaysPerCard = 4
            ' address is set from the card number before RangeFrom and RangeTo are scaled to
            ' record numbers.
            address = 50 + RangeFrom
            RangeTo = RangeTo * relaysPerCard
            RangeFrom = RangeFrom * relaysPerCard
            ' (RangeTo - RangeFrom) \ 4 is the card count minus one, so an even result means an
            ' odd card count. For cards 1 to 2 the result is 1, so nothing is trimmed and the loop
            ' runs once at record 4. Pulling RangeTo back by one keeps the loop from starting a
            ' pair on the last card, which would pull in a card outside the range.
            If ((RangeTo - RangeFrom) \ relaysPerCard) Mod 2 = 0 Then
                RangeTo -= 1
                lastCardAlone = True
            End If
            ' Each pass packs two consecutive cards, 4 records each, into one 128-byte write
            ' starting at record i. address moves by 2 per pass, so it stays at 50 + i / 4.
            ' Example: cards 1 to 3 give a pass at record 4 (cards 51 and 52); card 53 goes in the
            ' single-card write at record 12 below.
            For i As Integer = RangeFrom To RangeTo Step relaysPerCard * 2
                ndx = 0
                data = New Byte(127) {}                             'Will hold values to send

                For j As Integer = 0 To cardChunk
                    ' Both inner loops pass the same start record i. Only address changes between
                    ' the two halves of the buffer, and j 0 to 3 gives each card's four records.
                    sdata = fDataRdWr.Write_DigitalCalls_Location(fVXSerial, fVXDatFiles, address, i, j) 'Obtain the format
                    addTodataArr(data, sdata, ndx)
                    ndx += 16
                Next
                address += 1

                For j As Integer = 0 To cardChunk
                    sdata = fDataRdWr.Write_DigitalCalls_Location(fVXSerial, fVXDatFiles, address, i, j) 'Obtain the format
                    addTodataArr(data, sdata, ndx)
                    ndx += 16
                Next
                address += 1
                ' The write starts at record i, and its count of 8 covers both cards.
                sAddress = (i).ToString("0000")
                cmd = ConvertToBase64("W"c, sAddress, 8I, 128I, data, False)
                pendingRequests.Add(cmd)
            Next

            ' By this point address has moved past every paired card, so it names the leftover
            ' card. RangeTo + 1 undoes the earlier trim and gives that card's first record, for
            ' example record 12 for card 53.
            If lastCardAlone Then
                data = New Byte(63) {}                             'Will hold values to send
                ndx = 0

                For j As Integer = 0 To cardChunk
                    sdata = fDataRdWr.Write_DigitalCalls_Location(fVXSerial, fVXDatFiles, address, (RangeTo + 1), j)
                    addTodataArr(data, sdata, ndx)
                    ndx += 16
                Next
                sAddress = (RangeTo + 1).ToString("0000")
                cmd = ConvertToBase64("W"c, sAddress, 4I, 64I, data, False)
                pendingRequests.Add(cmd)
            End If

        ElseIf fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXO" Then '12 to 18 Relays
            ' Same pairing scheme as the branch above, with three records per card. A pair fills a
            ' 96-byte write, and a leftover card fills a 48-byte write.
            Dim lastCardAlone As Boolean = False
            Dim cardChunk = 2
            Dim relaysPerCard = 3
            address = 50 + RangeFrom
            RangeTo = RangeTo * relaysPerCard
            RangeFrom = RangeFrom * relaysPerCard
            ' For cards 0 to 4, RangeFrom is 0 and RangeTo is 12. (12 - 0) \ 3 = 4 is even, so
            ' RangeTo becomes 11 and the loop runs at records 0 and 6, covering cards 50 and 51,
            ' then 52 and 53. Card 54 is then written alone at record 12.
            If ((RangeTo - RangeFrom) \ relaysPerCard) Mod 2 = 0 Then
                RangeTo -= 1
                lastCardAlone = True
            End If
            For i As Integer = RangeFrom To RangeTo Step relaysPerCard * 2
                ndx = 0
                data = New Byte(95) {}                             'Will hold values to send

                For j As Integer = 0 To cardChunk
                    sdata = fDataRdWr.Write_DigitalCalls_Location(fVXSerial, fVXDatFiles, address, i, j) 'Obtain the format
                    addTodataArr(data, sdata, ndx)
                    ndx += 16
                Next
                address += 1

                For j As Integer = 0 To cardChunk
                    sdata = fDataRdWr.Write_DigitalCalls_Location(fVXSerial, fVXDatFiles, address, i, j) 'Obtain the format
                    addTodataArr(data, sdata, ndx)
                    ndx += 16
                Next
                address += 1
                sAddress = (i).ToString("0000")
                ' The count 6 and length 96 match two cards of three 16-byte records each.
                cmd = ConvertToBase64("W"c, sAddress, 6I, 96I, data, False)
                pendingRequests.Add(cmd)
            Next

            If lastCardAlone Then
                data = New Byte(47) {}                             'Will hold values to send
                ndx = 0

                For j As Integer = 0 To cardChunk
                    sdata = fDataRdWr.Write_DigitalCalls_Location(fVXSerial, fVXDatFiles, address, (RangeTo + 1), j)
                    addTodataArr(data, sdata, ndx)
                    ndx += 16
                Next
                sAddress = (RangeTo + 1).ToString("0000")
                cmd = ConvertToBase64("W"c, sAddress, 3I, 48I, data, False)
                pendingRequests.Add(cmd)
            End If

        ElseIf fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then '20 Relays
            ' Cards hold five records here, and each card is sent on its own as one 80-byte write,
            ' so no pairing or leftover card is needed.
            Dim cardChunk = 4
            Dim relaysPerCard = 5
            address = 50 + RangeFrom
            RangeFrom = RangeFrom * relaysPerCard
            RangeTo = RangeTo * relaysPerCard
            ' RangeFrom 2 to RangeTo 3 becomes records 10 to 15 in steps of 5. That gives writes
            ' at "0010" for address 52 and "0015" for address 53.
            For i As Integer = RangeFrom To RangeTo Step relaysPerCard
                data = New Byte(79) {}                             'Will hold values to send
                ndx = 0
                For j As Integer = 0 To cardChunk
                    sdata = fDataRdWr.Write_2270Calls_Location(fVXSerial, fVXDatFiles, address, i, j) 'Obtain the format
                    addTodataArr(data, sdata, ndx)
                    ndx += 16
                Next
                address += 1
                sAddress = (i).ToString("0000")
                cmd = ConvertToBase64("W"c, sAddress, 5I, 80I, data, False)
                pendingRequests.Add(cmd)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Queues the whole DTO table for the device family and then the access-level records for it.
    ''' Each access-level record covers 16 DTO entries, so its location moves by 16 per record while
    ''' each DTO record's location moves by 1.
    ''' </summary>
    Private Sub Server_UploadDTO()
        Dim sdata() As Byte
        Dim ndx As Integer
        Dim data() As Byte
        Dim address As Integer
        Dim sAddress As String
        Dim cmd As String
        If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Then '6 Reply DTMF
            ' DTO records 200 to 1199 are filled from locations 550 to 1549. That is 125 writes of
            ' 8 records each, or 1000 entries.
            address = 200
            Dim location As Integer = 550
            For i As Integer = 0 To 124
                data = New Byte(127) {}                             'Will hold values to send
                ndx = 0
                For j As Integer = 0 To 7
                    sdata = fDataRdWr.Write_DTO_Location(fVXSerial, fVXDatFiles, location, address)
                    addTodataArr(data, sdata, ndx)
                    ndx += 16
                    address += 1
                    location += 1
                Next
                ' address has already moved 8 past this batch, so subtracting 8 gives the batch's
                ' first record. The first batch starts at "0200".
                sAddress = (address - 8).ToString("0000")
                cmd = ConvertToBase64("W"c, sAddress, 8I, 128I, data, False)
                pendingRequests.Add(cmd)

            Next
            ' There are 64 access-level records, 1655 to 1718, sent as 8 writes of 8. Their
            ' locations run 550, 566, 582 and on, one per group of 16 DTO entries, which covers 64
            ' * 16 = 1024 entries.
            address = 1655                                          'Access Levels for Digital RPT1, 2 and 3
            location = 550
            For i As Integer = 0 To 7
                data = New Byte(127) {}                             'Will hold values to send
                ndx = 0
                For j As Integer = 0 To 7
                    sdata = fDataRdWr.Write_DTOAccessLevels_Location(fVXSerial, fVXDatFiles, location, address)
                    addTodataArr(data, sdata, ndx)
                    ndx += 16
                    address += 1
                    location += 16
                Next
                sAddress = (address - 8).ToString("0000")
                cmd = ConvertToBase64("W"c, sAddress, 8I, 128I, data, False)
                pendingRequests.Add(cmd)
            Next
        ElseIf fVXSerial.DeviceType = "VXR" Then '10 Reply DTMF
            ' Same layout as the branch above, with the access levels based at 1816 in place of
            ' 1655.
            address = 200
            Dim location As Integer = 550
            For i As Integer = 0 To 124
                data = New Byte(127) {}                             'Will hold values to send
                ndx = 0
                For j As Integer = 0 To 7
                    sdata = fDataRdWr.Write_DTO_Location(fVXSerial, fVXDatFiles, location, address)
                    addTodataArr(data, sdata, ndx)
                    ndx += 16
                    address += 1
                    location += 1
                Next
                sAddress = (address - 8).ToString("0000")
                cmd = ConvertToBase64("W"c, sAddress, 8I, 128I, data, False)
                pendingRequests.Add(cmd)

            Next
            address = 1816                                          'Access Levels for Digital RPT1, 2 and 3
            location = 550
            For i As Integer = 0 To 7
                data = New Byte(127) {}                             'Will hold values to send
                ndx = 0
                For j As Integer = 0 To 7
                    sdata = fDataRdWr.Write_DTOAccessLevels_Location(fVXSerial, fVXDatFiles, location, address)
                    addTodataArr(data, sdata, ndx)
                    ndx += 16
                    address += 1
                    location += 16
                Next
                sAddress = (address - 8).ToString("0000")
                cmd = ConvertToBase64("W"c, sAddress, 8I, 128I, data, False)
                pendingRequests.Add(cmd)
            Next
        ElseIf fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then '15 to 18 Reply DTMF
            ' This family has a smaller table of 200 entries, sent as 25 writes of 8. The records
            ' are 3802 to 4001 and the locations are 1050 to 1249.
            address = 3802
            Dim location As Integer = 1050
            For i As Integer = 0 To 24
                data = New Byte(127) {}                             'Will hold values to send
                ndx = 0
                For j As Integer = 0 To 7
                    sdata = fDataRdWr.Write_DTO_Location(fVXSerial, fVXDatFiles, location, address)
                    addTodataArr(data, sdata, ndx)
                    ndx += 16
                    address += 1
                    location += 1
                Next
                sAddress = (address - 8).ToString("0000")
                cmd = ConvertToBase64("W"c, sAddress, 8I, 128I, data, False)
                pendingRequests.Add(cmd)

            Next
            ' Thirteen access-level records cover the 200 entries, since 13 * 16 = 208. They go
            ' out as one 8-record write at 4002 and one 5-record write at 4010, and the locations
            ' continue from 1050 + 8*16 = 1178 for the second write.
            address = 4002                                          'Access Levels for Digital RPT1, 2 and 3
            location = 1050
            data = New Byte(127) {}                             'Will hold values to send
            ndx = 0
            For j As Integer = 0 To 7
                sdata = fDataRdWr.Write_DTOAccessLevels_Location(fVXSerial, fVXDatFiles, location, address)
                addTodataArr(data, sdata, ndx)
                ndx += 16
                address += 1
                location += 16
            Next
            sAddress = (address - 8).ToString("0000")
            cmd = ConvertToBase64("W"c, sAddress, 8I, 128I, data, False)
            pendingRequests.Add(cmd)
            data = New Byte(80) {}                             'Will hold values to send
            ndx = 0
            For j As Integer = 0 To 4
                sdata = fDataRdWr.Write_DTOAccessLevels_Location(fVXSerial, fVXDatFiles, location, address)
                addTodataArr(data, sdata, ndx)
                ndx += 16
                address += 1
                location += 16
            Next
            ' The second write holds 5 records, so its start is address - 5, which is 4010.
            sAddress = (address - 5).ToString("0000")
            cmd = ConvertToBase64("W"c, sAddress, 5I, 80I, data, False)
            pendingRequests.Add(cmd)
        ElseIf fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then '20 Reply DTMF
            ' Same 1000-entry layout as the first branch, with DTO records based at 900 and access
            ' levels based at 3900.
            address = 900
            Dim location As Integer = 550
            For i As Integer = 0 To 124
                data = New Byte(127) {}                             'Will hold values to send
                ndx = 0
                For j As Integer = 0 To 7
                    sdata = fDataRdWr.Write_DTO_Location(fVXSerial, fVXDatFiles, location, address)
                    addTodataArr(data, sdata, ndx)
                    ndx += 16
                    address += 1
                    location += 1
                Next
                sAddress = (address - 8).ToString("0000")
                cmd = ConvertToBase64("W"c, sAddress, 8I, 128I, data, False)
                pendingRequests.Add(cmd)

            Next
            address = 3900                                          'Access Levels for Digital RPT1, 2 and 3
            location = 550
            For i As Integer = 0 To 7
                data = New Byte(127) {}                             'Will hold values to send
                ndx = 0
                For j As Integer = 0 To 7
                    sdata = fDataRdWr.Write_DTOAccessLevels_Location(fVXSerial, fVXDatFiles, location, address)
                    addTodataArr(data, sdata, ndx)
                    ndx += 16
                    address += 1
                    location += 16
                Next
                sAddress = (address - 8).ToString("0000")
                cmd = ConvertToBase64("W"c, sAddress, 8I, 128I, data, False)
                pendingRequests.Add(cmd)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Queues one DTO entry and the one access-level byte for it, using the same base records and
    ''' locations as Server_UploadDTO. Index is the zero-based entry number within the table.
    ''' </summary>
    Private Sub Server_UploadDTOSingle(ByVal Index As Integer)
        Dim sdata() As Byte
        Dim ndx As Integer
        Dim data() As Byte
        Dim address As Integer
        Dim sAddress As String
        Dim cmd As String
        Dim chunk As Integer
        Dim mod16 As Integer
        If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Then '6 Reply DTMF
            address = 200 + Index
            Dim location As Integer = 550 + Index
            ' The returned array carries the 16 record bytes starting at offset 3. The loop below
            ' copies only those 16 bytes into a one-record write.
            sdata = fDataRdWr.Write_DTO_Location(fVXSerial, fVXDatFiles, location, address)
            data = New Byte(15) {}                             'Will hold values to send
            For j As Integer = 0 To 15
                data(j) = sdata(j + 3)
            Next
            sAddress = (address).ToString("0000")
            cmd = ConvertToBase64("W"c, sAddress, 1I, 16I, data, False)
            pendingRequests.Add(cmd)

            ' Index 37 gives chunk 2 and mod16 5. The DTO entry is written at record 237 from
            ' location 587. The access-level record is 1657, read from location 550 + 2*16 = 582,
            ' which is the group's first location as in the bulk upload.
            chunk = (Index \ 16)
            mod16 = Index Mod 16
            address = 1655 + chunk     'Access Levels for Digital RPT1, 2 and 3
            location = 550 + chunk * 16
            sdata = fDataRdWr.Write_DTOAccessLevels_Location(fVXSerial, fVXDatFiles, location, address)

            data = New Byte(0) {}                           'Will hold values to send

            ' msk ends up equal to mod16 in both branches. It selects the entry's byte within the
            ' 16-byte access-level record, counted after the 3 leading bytes.
            Dim msk As Integer
            If mod16 = 0 Then
                msk = 0
            Else
                msk = mod16
            End If
            data(0) = sdata(3 + msk)
            sAddress = (address).ToString("0000")
            ' Uses the "b" command with one data byte. msk goes in the slot that the "W" commands
            ' use for the record count, and the final argument is True.
            cmd = ConvertToBase64("b"c, sAddress, msk, 1I, data, True)
            pendingRequests.Add(cmd)
        ElseIf fVXSerial.DeviceType = "VXR" Then '10 Reply DTMF
            ' Same steps as the first branch, with access levels based at 1816.
            address = 200 + Index
            Dim location As Integer = 550 + Index
            sdata = fDataRdWr.Write_DTO_Location(fVXSerial, fVXDatFiles, location, address)
            data = New Byte(15) {}                             'Will hold values to send
            For j As Integer = 0 To 15
                data(j) = sdata(j + 3)
            Next
            sAddress = (address).ToString("0000")
            cmd = ConvertToBase64("W"c, sAddress, 1I, 16I, data, False)
            pendingRequests.Add(cmd)
            chunk = (Index \ 16)
            mod16 = Index Mod 16
            address = 1816 + chunk     'Access Levels for Digital RPT1, 2 and 3
            location = 550 + chunk * 16
            sdata = fDataRdWr.Write_DTOAccessLevels_Location(fVXSerial, fVXDatFiles, location, address)

            data = New Byte(0) {}                           'Will hold values to send

            Dim msk As Integer
            If mod16 = 0 Then
                msk = 0
            Else
                msk = mod16
            End If
            data(0) = sdata(3 + msk)
            sAddress = (address).ToString("0000")
            cmd = ConvertToBase64("b"c, sAddress, msk, 1I, data, True)
            pendingRequests.Add(cmd)
        ElseIf fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then '15 to 18 Reply DTMF

            ' DTO records are based at 3802 and locations at 1050, matching the smaller table in
            ' Server_UploadDTO. Access levels start at 4002.
            address = 3802 + Index
            Dim location As Integer = 1050 + Index
            sdata = fDataRdWr.Write_DTO_Location(fVXSerial, fVXDatFiles, location, address)
            data = New Byte(15) {}                             'Will hold values to send
            For j As Integer = 0 To 15
                data(j) = sdata(j + 3)
            Next
            sAddress = (address).ToString("0000")
            cmd = ConvertToBase64("W"c, sAddress, 1I, 16I, data, False)
            pendingRequests.Add(cmd)

            chunk = (Index \ 16)
            mod16 = Index Mod 16
            address = 4002 + chunk     'Access Levels for Digital RPT1, 2 and 3
            location = 1050 + chunk * 16
            sdata = fDataRdWr.Write_DTOAccessLevels_Location(fVXSerial, fVXDatFiles, location, address)

            data = New Byte(0) {}                           'Will hold values to send

            Dim msk As Integer
            If mod16 = 0 Then
                msk = 0
            Else
                msk = mod16
            End If
            data(0) = sdata(3 + msk)
            sAddress = (address).ToString("0000")
            cmd = ConvertToBase64("b"c, sAddress, msk, 1I, data, True)
            pendingRequests.Add(cmd)
        ElseIf fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then '20 Reply DTMF
            ' DTO records are based at 900 and access levels at 3900, with locations based at 550
            ' as in the bulk upload.
            address = 900 + Index
            Dim location As Integer = 550 + Index
            sdata = fDataRdWr.Write_DTO_Location(fVXSerial, fVXDatFiles, location, address)
            data = New Byte(15) {}                             'Will hold values to send
            For j As Integer = 0 To 15
                data(j) = sdata(j + 3)
            Next
            sAddress = (address).ToString("0000")
            cmd = ConvertToBase64("W"c, sAddress, 1I, 16I, data, False)
            pendingRequests.Add(cmd)
            chunk = (Index \ 16)
            mod16 = Index Mod 16
            address = 3900 + chunk     'Access Levels for Digital RPT1, 2 and 3
            location = 550 + chunk * 16
            sdata = fDataRdWr.Write_DTOAccessLevels_Location(fVXSerial, fVXDatFiles, location, address)
            data = New Byte(0) {}                           'Will hold values to send

            Dim msk As Integer
            If mod16 = 0 Then
                msk = 0
            Else
                msk = mod16
            End If
            data(0) = sdata(3 + msk)
            sAddress = (address).ToString("0000")
            cmd = ConvertToBase64("b"c, sAddress, msk, 1I, data, True)
            pendingRequests.Add(cmd)
        End If
    End Sub
End Class
