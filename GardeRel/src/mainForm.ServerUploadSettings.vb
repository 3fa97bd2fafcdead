' Builds a queue of register-write requests that upload a device's stored settings, using a
' register layout chosen by fVXSerial.DeviceType. Every block follows one pattern. A zero-filled
' byte buffer is sized at 16 bytes per register, and one of the fDataRdWr.Write_*_Location methods
' is called once per register address to produce that register's bytes from fVXDatFiles.
' addTodataArr places each result at a running offset. ConvertToBase64 then turns the buffer, the
' start address and the register count into a request string, which is appended to
' pendingRequests. Nothing is sent here; the order of the blocks fixes the order of requests in
' pendingRequests, and Option Compare Text makes the device-type tests case-insensitive.
Option Compare Text
Imports Microsoft.VisualBasic.PowerPacks
Imports VB = Microsoft.VisualBasic
Imports System.Threading
Imports System.IO.Ports
Imports System.Math
Imports System
Imports ElleRa.encryption

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only appends to pendingRequests and never reads or clears it. A DeviceType that matches none
    ''' of the four branches queues nothing. VB names are case-insensitive, so pairs such as
    ''' roundcount19 and roundCount19 below are one variable; each block resets its counter to zero
    ''' before its loop, so reuse across blocks carries no count over.
    ''' </summary>
    Private Sub Server_UploadSettings()
        Dim startAddressTmp As Integer
        Dim addresser As Integer
        Dim CreateStringCount As Integer
        Dim EndAddress As Integer
        Dim CreateString As String
        Dim NextFunction As String
        Dim incValue1 As Integer
        Dim incValue2 As Integer
        Dim incValue3 As Integer
        Dim incValue4 As Integer
        Dim incValue5 As Integer
        Dim incValue6 As Integer
        Dim incValue7 As Integer
        Dim incValue8 As Integer
        Dim incValue9 As Integer
        Dim incValue10 As Integer
        Dim incValue11 As Integer
        Dim incValue11a As Integer
        Dim incValue12 As Integer
        Dim roundCount As Integer
        Dim roundCount2 As Integer
        Dim roundCount3 As Integer
        Dim roundCount3a As Integer
        Dim roundCount4 As Integer
        Dim roundCount5 As Integer
        Dim roundCount6 As Integer
        Dim holidayLoopCount As Integer
        Dim GenericLoopCount As Integer
        Dim phoneNumberLoopCount As Integer
        Dim phoneNumberTemp As Integer
        Dim holidayLoopCount2 As Integer
        Dim timebandlinkLoopCount As Integer
        Dim roundCount7 As Integer
        Dim roundcount8 As Integer
        Dim roundcount9 As Integer
        Dim roundCount10 As Integer
        Dim roundCount11 As Integer
        Dim roundCount12 As Integer
        Dim roundCount13 As Integer
        Dim roundCount14 As Integer
        Dim roundcount15 As Integer
        Dim roundcount16 As Integer
        Dim roundCount17 As Integer
        Dim roundCount18 As Integer
        Dim roundCount19 As Integer
        Dim roundCount20 As Integer
        Dim roundCount21 As Integer
        Dim roundCount22 As Integer
        Dim roundCount23 As Integer
        Dim roundCount24 As Integer
        Dim loopCount As Integer
        Dim roundCount25 As Integer
        Dim roundCount26 As Integer
        Dim APNnumPTR As Integer
        Dim APNraw As String
        Dim APNstring As String
        Dim APNarray(4) As String 'array of 1ins
        ' data is the per-request buffer. Every block ReDims it to (registers × 16) − 1 before
        ' filling it, which gives a new zero-filled array of exactly the byte length later passed
        ' to ConvertToBase64.
        Dim data(95) As Byte
        Dim dataArrTemp As Byte()
        Dim dataTempCountPtr As Integer

        ' VXE, VXF and VXL share this layout: settings at 1504-1519, free timebands at 1645-1654,
        ' access levels at 2017-2026, access timebands at 2027-2036, APN at 1811-1816 and holidays
        ' at 1520-1544, queued as 15 requests.
        If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Then

            'ref 1486
            '1504-1511 - Settings reg 00-07 data
            ReDim data(127)
            ' Eight settings registers, 1504 to 1511. The loop exits only once roundCount7 passes
            ' 7, so it runs for counter values 0-7. Register n lands at offset (n − 1504) × 16,
            ' for example 1507 at byte 48, which fills bytes 0-127.
            startAddressTmp = 1504
            addresser = 0
            roundCount7 = 0
            CreateString = ""
            Do
                ' Each call yields the bytes for the single register startAddressTmp from
                ' fVXDatFiles. The address and the offset must advance together, or a slice would
                ' sit under the wrong register in the request.
                dataArrTemp = fDataRdWr.Write_Settings_Location(fVXSerial, fVXDatFiles, startAddressTmp)
                ' addTodataArr gets the buffer, the slice and the offset; here the offset runs 0,
                ' 16, ... 112.
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                roundCount7 += 1
            Loop Until roundCount7 > 7

            ' The start address travels as the four-digit text "1504", with count 8 and length
            ' 128. The length must equal the buffer size and count × 16, so changing the loop
            ' bound means changing the ReDim and both numbers here.
            NextFunction = ConvertToBase64("W"c, "1504", 8, 128, data, False)
            ' Only the finished request string is queued; the next block's ReDim replaces data
            ' before it is filled again.
            pendingRequests.Add(NextFunction)

            'ref 3158
            '1512-1519 - Settings reg 08-14 data
            ReDim data(127)
            ' Continues where the first request stopped: 1512 to 1519, again eight registers in a
            ' new 128-byte buffer, so the two requests cover 1504-1519 without overlap.
            startAddressTmp = 1512
            addresser = 0
            roundcount8 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_Settings_Location(fVXSerial, fVXDatFiles, startAddressTmp)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                roundcount8 += 1
            Loop Until roundcount8 > 7

            NextFunction = ConvertToBase64("W"c, "1512", 8, 128, data, False)
            pendingRequests.Add(NextFunction)

            'ref 1510
            '1645-1684 - FTIMEBANDS
            ReDim data(79)
            ' Free timebands take a second index, EndAddress, which steps together with the
            ' register address. Register 1645 pairs with 5000, 1646 with 5001, up to 1649 with
            ' 5004. Five registers fill the 80-byte buffer.
            startAddressTmp = 1645
            EndAddress = 5000
            addresser = 0
            roundcount9 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_FreeTimebands_Location(fVXSerial, fVXDatFiles, startAddressTmp, EndAddress)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundcount9 += 1
            Loop Until roundcount9 > 4

            ' Count 5 and length 80 match the five passes of the loop (roundcount9 0-4).
            NextFunction = ConvertToBase64("W"c, "1645", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref 1510
            '1650-1689 - FTIMEBANDS
            ReDim data(79)
            ' Continues the free timebands with registers 1650-1654 paired with 5005-5009. The two
            ' requests therefore give ten contiguous registers, 1645-1654, and ten contiguous
            ' second indices, 5000-5009.
            startAddressTmp = 1650
            EndAddress = 5005
            addresser = 0
            roundcount10 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_FreeTimebands_Location(fVXSerial, fVXDatFiles, startAddressTmp, EndAddress)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundcount10 += 1
            Loop Until roundcount10 > 4

            NextFunction = ConvertToBase64("W"c, "1650", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref 1506
            '2027-2066 ATIMEBANDS
            ReDim data(79)
            ' Access timebands use the same pairing with a 5100 base: registers 2027-2031 go with
            ' 5100-5104.
            startAddressTmp = 2027
            EndAddress = 5100
            addresser = 0
            roundCount11 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_AccessTimebands_Location(fVXSerial, fVXDatFiles, startAddressTmp, EndAddress)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundCount11 += 1
            Loop Until roundCount11 > 4

            NextFunction = ConvertToBase64("W"c, "2027", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref 1506
            '2032-2071 ATIMEBANDS
            ReDim data(79)
            ' Registers 2032-2036 with 5105-5109, completing ten access-timeband registers after
            ' the 2027 request.
            startAddressTmp = 2032
            EndAddress = 5105
            addresser = 0
            roundCount12 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_AccessTimebands_Location(fVXSerial, fVXDatFiles, startAddressTmp, EndAddress)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundCount12 += 1
            Loop Until roundCount12 > 4

            NextFunction = ConvertToBase64("W"c, "2032", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref 1507
            'Read ACCESS Levels
            '2017-2021
            ReDim data(79)
            ' Access levels use a 5200-series second index: registers 2017-2021 with 5200-5204.
            ' Together with the timebands, 2017-2036 is written as four five-register requests,
            ' queued in the order 2027, 2032, 2017, 2022.
            startAddressTmp = 2017
            EndAddress = 5200
            addresser = 0
            roundCount13 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_AccessLevels_Location(fVXSerial, fVXDatFiles, startAddressTmp, EndAddress)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundCount13 += 1
            Loop Until roundCount13 > 4

            NextFunction = ConvertToBase64("W"c, "2017", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref 1507
            'Read ACCESS Levels
            '2022-2026
            ReDim data(79)
            ' Registers 2022-2026 with 5205-5209, which closes the gap up to the access timebands
            ' at 2027.
            startAddressTmp = 2022
            EndAddress = 5205
            addresser = 0
            roundCount14 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_AccessLevels_Location(fVXSerial, fVXDatFiles, startAddressTmp, EndAddress)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundCount14 += 1
            Loop Until roundCount14 > 4

            NextFunction = ConvertToBase64("W"c, "2022", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref 1908
            'Write APN Details
            ReDim data(95) '96-1
            ' APN data goes to six registers, 1811-1816, in a 96-byte buffer.
            startAddressTmp = 1811
            addresser = 0
            APNnumPTR = 1 'start at 1
            ' Entry 49 of fVXDatFiles holds the raw APN text. Mid is 1-based, and it returns fewer
            ' characters, or a zero-length string, when the text ends before the requested
            ' position.
            APNraw = fVXDatFiles(49)
            ReDim APNarray(4)
            ' The slices are taken in the order 66-81, 82-97, 2-33, 34-49, 50-65. For text of at
            ' least 97 characters this yields 16+16+32+16+16 = 96 characters, with character 1
            ' never used. Shorter text gives a shorter APNstring.
            APNarray(0) = Mid(APNraw, 66, 16)
            APNarray(1) = Mid(APNraw, 82, 16)
            APNarray(2) = Mid(APNraw, 2, 32)
            APNarray(3) = Mid(APNraw, 34, 16)
            APNarray(4) = Mid(APNraw, 50, 16)
            APNstring = APNarray(0) + APNarray(1) + APNarray(2) + APNarray(3) + APNarray(4)
            roundcount15 = 0
            Do
                ' APNnumPTR is the 1-based position in APNstring for this register and steps by
                ' 16, taking the values 1, 17, 33, 49, 65 and 81. Each register thus gets the next
                ' 16 characters; for example, register 1813 starts at position 33.
                dataArrTemp = fDataRdWr.Write_APN_Location(fVXSerial, fVXDatFiles, APNnumPTR, startAddressTmp, APNstring)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                APNnumPTR += 16
                roundcount15 += 1
            Loop Until roundcount15 > 5

            ' Six registers and 96 bytes, matching the loop that exits once roundcount15 passes 5.
            NextFunction = ConvertToBase64("W"c, "1811", 6, 96, data, False)
            pendingRequests.Add(NextFunction)

            'ref 1498
            'read HOLIDAY DETAILS
            '1520-1754 (212-232)
            startAddressTmp = 1520
            ' Holidays are written as five requests of five registers each, 25 registers from 1520
            ' to 1544. The 5400-series index advances by 4 per register, so it runs 5400, 5404,
            ' ... up to 5496 for the last register.
            EndAddress = 5400
            roundcount18 = 0
            CreateString = ""
            Do
                ' Each outer pass gets a new zero-filled 80-byte buffer and a zero offset. Without
                ' the reset, the offset on the second pass would start at 80, beyond the last
                ' byte, 79.
                ReDim data(79)
                addresser = 0
                roundcount19 = 0

                Do
                    ' The argument order differs from the other Write_* calls: the 5400-series
                    ' index comes before the register address.
                    dataArrTemp = fDataRdWr.Write_Holiday_Location(fVXSerial, fVXDatFiles, EndAddress, startAddressTmp)
                    addTodataArr(data, dataArrTemp, addresser)
                    addresser += 16
                    startAddressTmp += 1
                    EndAddress += 4
                    roundcount19 += 1
                Loop Until roundcount19 > 4 '0-4

                ' After five inner passes startAddressTmp is five past the start of this request,
                ' so subtracting 5 recovers it. On the first pass, 1520 becomes 1525 and then 1520
                ' again, giving "1520"; later passes give "1525", "1530", "1535" and "1540".
                ' ToString("0000") zero-pads to four digits.
                holidayLoopCount = startAddressTmp - 5
                CreateString = holidayLoopCount.ToString("0000") '4 character string
                NextFunction = ConvertToBase64("W"c, CreateString, 5, 80, data, False)
                pendingRequests.Add(NextFunction)

                ' Five outer passes (roundcount18 0-4), the last queuing the request that starts
                ' at 1540.
                roundcount18 += 1
            Loop Until roundcount18 > 4

        ElseIf fVXSerial.DeviceType = "VXR" Then


            'ref 1323
            'Settings Registers
            '1700-1704
            ReDim data(79)
            ' VXR layout, which queues 18 requests. It starts with five settings registers,
            ' 1700-1704, in an 80-byte buffer.
            startAddressTmp = 1700
            addresser = 0
            roundCount = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_Settings_Location(fVXSerial, fVXDatFiles, startAddressTmp)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                roundCount += 1
            Loop Until roundCount > 4

            NextFunction = ConvertToBase64("W"c, "1700", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref 1639
            'trigger Levels
            ReDim data(31)
            ' Two registers, 2243 and 2244, in a 32-byte buffer; the loop exits once roundCount2
            ' passes 1.
            startAddressTmp = 2243
            addresser = 0
            roundCount2 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_Settings_Location(fVXSerial, fVXDatFiles, startAddressTmp)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                roundCount2 += 1
            Loop Until roundCount2 > 1

            NextFunction = ConvertToBase64("W"c, "2243", 2, 32, data, False)
            pendingRequests.Add(NextFunction)

            'ref 11233
            'Network Group Number Repo 1 - 4 (1705 - 1709)
            ReDim data(79)
            ' Registers 1705-1709, contiguous with the 1700 request. Only startAddressTmp reaches
            ' Write_Settings_Location here.
            startAddressTmp = 1705
            EndAddress = 14
            addresser = 0
            roundCount3 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_Settings_Location(fVXSerial, fVXDatFiles, startAddressTmp)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundCount3 += 1
            Loop Until roundCount3 > 4

            NextFunction = ConvertToBase64("W"c, "1705", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref 11248
            'LED'S - 1710 - 1714
            ReDim data(79)
            ' Registers 1710-1714, five more settings registers directly after the previous
            ' request.
            startAddressTmp = 1710
            EndAddress = 19 '85
            addresser = 0
            roundCount3a = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_Settings_Location(fVXSerial, fVXDatFiles, startAddressTmp)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundCount3a += 1
            Loop Until roundCount3a > 4

            NextFunction = ConvertToBase64("W"c, "1710", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref 1717
            'LED Brightness Level
            ReDim data(15)
            ' A single register, 1715. The body runs once because roundcount16 becomes 1 and the
            ' loop exits at > 0, which fills the whole 16-byte buffer.
            startAddressTmp = 1715
            addresser = 0
            roundcount16 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_Settings_Location(fVXSerial, fVXDatFiles, startAddressTmp)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                roundcount16 += 1
            Loop Until roundcount16 > 0

            NextFunction = ConvertToBase64("W"c, "1715", 1, 16, data, False)
            pendingRequests.Add(NextFunction)

            'ref 12048
            'UsageMonitor LED Brightness Level
            ReDim data(15)
            ' Another single register, 2245, sent as its own one-register request; roundcount16 is
            ' reset to zero before it is reused.
            startAddressTmp = 2245
            addresser = 0
            roundcount16 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_Settings_Location(fVXSerial, fVXDatFiles, startAddressTmp)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                roundcount16 += 1
            Loop Until roundcount16 > 0

            NextFunction = ConvertToBase64("W"c, "2245", 1, 16, data, False)
            pendingRequests.Add(NextFunction)

            'ref 12048
            'main parameters
            '1716-1757
            ReDim data(127)
            ' Eight registers, 1716-1723, in 128 bytes. With the 1700, 1705, 1710 and 1715
            ' requests this covers 1700-1723 without gaps.
            startAddressTmp = 1716
            addresser = 0

            roundCount4 = 0
            Do
                dataArrTemp = fDataRdWr.Write_Settings_Location(fVXSerial, fVXDatFiles, startAddressTmp)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                roundCount4 += 1
            Loop Until roundCount4 > 7

            NextFunction = ConvertToBase64("W"c, "1716", 8, 128, data, False)
            pendingRequests.Add(NextFunction)

            'ref 1510
            'FTIMEBANDS
            '1806-1845
            ReDim data(79)
            ' Free timebands at 1806-1810 paired with 5000-5004. The second indices are the same
            ' as on the VXE branch; only the register addresses move.
            startAddressTmp = 1806
            EndAddress = 5000
            addresser = 0
            roundCount17 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_FreeTimebands_Location(fVXSerial, fVXDatFiles, startAddressTmp, EndAddress)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundCount17 += 1
            Loop Until roundCount17 > 4

            NextFunction = ConvertToBase64("W"c, "1806", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref 1510
            'FTIMEBANDS
            '1811-1850
            ReDim data(79)
            ' Registers 1811-1815 with 5005-5009.
            startAddressTmp = 1811
            EndAddress = 5005
            addresser = 0
            roundCount18 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_FreeTimebands_Location(fVXSerial, fVXDatFiles, startAddressTmp, EndAddress)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundCount18 += 1
            Loop Until roundCount18 > 4

            NextFunction = ConvertToBase64("W"c, "1811", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref 1506
            'ATIMEBANDS
            '2224-2263
            ReDim data(79)
            ' Access timebands at 2224-2228 with 5100-5104.
            startAddressTmp = 2224
            EndAddress = 5100
            addresser = 0
            roundCount19 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_AccessTimebands_Location(fVXSerial, fVXDatFiles, startAddressTmp, EndAddress)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundCount19 += 1
            Loop Until roundCount19 > 4

            NextFunction = ConvertToBase64("W"c, "2224", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref 1506
            'ATIMEBANDS
            '2229-2268
            ReDim data(79)
            ' Registers 2229-2233 with 5105-5109.
            startAddressTmp = 2229
            EndAddress = 5105
            addresser = 0
            roundCount20 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_AccessTimebands_Location(fVXSerial, fVXDatFiles, startAddressTmp, EndAddress)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundCount20 += 1
            Loop Until roundCount20 > 4

            NextFunction = ConvertToBase64("W"c, "2229", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref 1507
            'Read ACCESS Levels
            '2214-2218
            ReDim data(79)
            ' Access levels at 2214-2218 with 5200-5204, directly below the access timebands that
            ' start at 2224.
            startAddressTmp = 2214
            EndAddress = 5200
            addresser = 0
            roundCount21 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_AccessLevels_Location(fVXSerial, fVXDatFiles, startAddressTmp, EndAddress)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundCount21 += 1
            Loop Until roundCount21 > 4

            NextFunction = ConvertToBase64("W"c, "2214", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref 1507
            'Read ACCESS Levels
            '2219-2223
            ReDim data(79)
            ' Registers 2219-2223 with 5205-5209.
            startAddressTmp = 2219
            EndAddress = 5205
            addresser = 0
            roundCount22 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_AccessLevels_Location(fVXSerial, fVXDatFiles, startAddressTmp, EndAddress)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundCount22 += 1
            Loop Until roundCount22 > 4

            NextFunction = ConvertToBase64("W"c, "2219", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref 1908
            'Write APN Details
            'r256 - r260
            ReDim data(95) '96-1
            ' The same APN reordering as the first branch, written to the six registers 2008-2013.
            startAddressTmp = 2008
            addresser = 0
            APNnumPTR = 1 'start at 1
            APNraw = fVXDatFiles(49)
            ReDim APNarray(4)
            APNarray(0) = Mid(APNraw, 66, 16)
            APNarray(1) = Mid(APNraw, 82, 16)
            APNarray(2) = Mid(APNraw, 2, 32)
            APNarray(3) = Mid(APNraw, 34, 16)
            APNarray(4) = Mid(APNraw, 50, 16)
            APNstring = APNarray(0) + APNarray(1) + APNarray(2) + APNarray(3) + APNarray(4)
            roundCount23 = 0
            Do
                ' Register 2008 gets APNstring positions 1-16 and register 2013 gets positions
                ' 81-96.
                dataArrTemp = fDataRdWr.Write_APN_Location(fVXSerial, fVXDatFiles, APNnumPTR, startAddressTmp, APNstring)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                APNnumPTR += 16
                roundCount23 += 1
            Loop Until roundCount23 > 5

            NextFunction = ConvertToBase64("W"c, "2008", 6, 96, data, False)
            pendingRequests.Add(NextFunction)

            'ref 1498
            'read HOLIDAY DETAILS
            '1725-1968
            startAddressTmp = 1725
            ' Holidays from 1725: 25 registers, 1725-1749, queued under the start strings "1725",
            ' "1730", "1735", "1740" and "1745".
            EndAddress = 5400
            roundCount24 = 0
            CreateString = ""
            Do
                ' A new buffer and offset for each five-register request, for the same reason as
                ' in the first branch.
                ReDim data(79)
                addresser = 0
                roundCount25 = 0

                Do
                    dataArrTemp = fDataRdWr.Write_Holiday_Location(fVXSerial, fVXDatFiles, EndAddress, startAddressTmp)
                    addTodataArr(data, dataArrTemp, addresser)
                    addresser += 16
                    startAddressTmp += 1
                    EndAddress += 4
                    roundCount25 += 1
                Loop Until roundCount25 > 4 '0-4

                ' On the first outer pass, 1725 + 5 − 5 gives "1725".
                holidayLoopCount = startAddressTmp - 5
                CreateString = holidayLoopCount.ToString("0000") '4 character string
                NextFunction = ConvertToBase64("W"c, CreateString, 5, 80, data, False)
                pendingRequests.Add(NextFunction)

                roundCount24 += 1
            Loop Until roundCount24 > 4 'until all holiday data is written

        ElseIf fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then

            'ref 2016
            'Settings Registers
            ReDim data(79)
            ' VXI, VXJ, VXN and VXO share this layout from 3500 upward. The first request holds
            ' five settings registers, 3500-3504.
            startAddressTmp = 3500
            addresser = 0
            roundCount = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_Settings_Location(fVXSerial, fVXDatFiles, startAddressTmp)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                roundCount += 1
            Loop Until roundCount > 4

            NextFunction = ConvertToBase64("W"c, "3500", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            '2021
            'Network Group Number Repo 1 - 4
            ReDim data(79)
            ' Registers 3505-3509, directly after the first request.
            startAddressTmp = 3505
            EndAddress = 14
            addresser = 0
            roundCount3 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_Settings_Location(fVXSerial, fVXDatFiles, startAddressTmp)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundCount3 += 1
            Loop Until roundCount3 > 4

            NextFunction = ConvertToBase64("W"c, "3505", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref 2021
            'LED'S
            ReDim data(79)
            ' Registers 3510-3514.
            startAddressTmp = 3510
            EndAddress = 19
            addresser = 0
            roundCount3a = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_Settings_Location(fVXSerial, fVXDatFiles, startAddressTmp)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundCount3a += 1
            Loop Until roundCount3a > 4

            NextFunction = ConvertToBase64("W"c, "3510", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref 2021
            'trigger Levels
            'r110 only!
            ReDim data(31)
            ' Two registers, 3515 and 3516, in 32 bytes.
            startAddressTmp = 3515
            addresser = 0
            roundCount2 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_Settings_Location(fVXSerial, fVXDatFiles, startAddressTmp)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                roundCount2 += 1
            Loop Until roundCount2 > 1

            NextFunction = ConvertToBase64("W"c, "3515", 2, 32, data, False)
            pendingRequests.Add(NextFunction)

            'ref 2021
            'Alarm Beacon Registers
            'r111-117
            ReDim data(127)
            ' Eight registers, 3517-3524, in 128 bytes. Settings therefore run continuously from
            ' 3500 to 3524 across five requests.
            startAddressTmp = 3517
            addresser = 0
            roundCount26 = 0
            Do
                dataArrTemp = fDataRdWr.Write_Settings_Location(fVXSerial, fVXDatFiles, startAddressTmp)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                roundCount26 += 1
            Loop Until roundCount26 > 7

            NextFunction = ConvertToBase64("W"c, "3517", 8, 128, data, False)
            pendingRequests.Add(NextFunction)

            'ref 2021
            'FTIMEBANDS
            '3525-3565
            ReDim data(79)
            ' Free timebands at 3525-3529 with 5000-5004, directly after the settings registers.
            startAddressTmp = 3525
            EndAddress = 5000
            addresser = 0
            roundCount17 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_FreeTimebands_Location(fVXSerial, fVXDatFiles, startAddressTmp, EndAddress)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundCount17 += 1
            Loop Until roundCount17 > 4

            NextFunction = ConvertToBase64("W"c, "3525", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref 2021
            'FTIMEBANDS
            '3530-3570
            ReDim data(79)
            ' Registers 3530-3534 with 5005-5009.
            startAddressTmp = 3530
            EndAddress = 5005
            addresser = 0
            roundCount18 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_FreeTimebands_Location(fVXSerial, fVXDatFiles, startAddressTmp, EndAddress)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundCount18 += 1
            Loop Until roundCount18 > 4

            NextFunction = ConvertToBase64("W"c, "3530", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            ' Only VXN and VXO get access timebands and access levels. VXI and VXJ go straight to
            ' the APN request, so they queue four fewer requests: 13 instead of 17.
            If fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                'ref all VXN
                'ATIMEBANDS
                '3535-3574
                ReDim data(79)
                ' Access timebands at 3535-3539 with 5100-5104.
                startAddressTmp = 3535
                EndAddress = 5100
                addresser = 0
                roundCount19 = 0
                CreateString = ""
                Do
                    dataArrTemp = fDataRdWr.Write_AccessTimebands_Location(fVXSerial, fVXDatFiles, startAddressTmp, EndAddress)
                    addTodataArr(data, dataArrTemp, addresser)
                    addresser += 16
                    startAddressTmp += 1
                    EndAddress += 1
                    roundCount19 += 1
                Loop Until roundCount19 > 4

                NextFunction = ConvertToBase64("W"c, "3535", 5, 80, data, False)
                pendingRequests.Add(NextFunction)

                'ref r64
                'ATIMEBANDS
                '3540-3579
                ReDim data(79)
                ' Registers 3540-3544 with 5105-5109.
                startAddressTmp = 3540
                EndAddress = 5105
                addresser = 0
                roundCount20 = 0
                CreateString = ""
                Do
                    dataArrTemp = fDataRdWr.Write_AccessTimebands_Location(fVXSerial, fVXDatFiles, startAddressTmp, EndAddress)
                    addTodataArr(data, dataArrTemp, addresser)
                    addresser += 16
                    startAddressTmp += 1
                    EndAddress += 1
                    roundCount20 += 1
                Loop Until roundCount20 > 4

                NextFunction = ConvertToBase64("W"c, "3540", 5, 80, data, False)
                pendingRequests.Add(NextFunction)

                'ref 1
                'Read ACCESS Levels
                '3664-3668
                ReDim data(79)
                ' Access levels at 3664-3668 with 5200-5204. Unlike the other branches, these do
                ' not sit next to the access timebands.
                startAddressTmp = 3664
                EndAddress = 5200
                addresser = 0
                roundCount21 = 0
                CreateString = ""
                Do
                    dataArrTemp = fDataRdWr.Write_AccessLevels_Location(fVXSerial, fVXDatFiles, startAddressTmp, EndAddress)
                    addTodataArr(data, dataArrTemp, addresser)
                    addresser += 16
                    startAddressTmp += 1
                    EndAddress += 1
                    roundCount21 += 1
                Loop Until roundCount21 > 4

                NextFunction = ConvertToBase64("W"c, "3664", 5, 80, data, False)
                pendingRequests.Add(NextFunction)

                'ref 1
                'Read ACCESS Levels
                '3669-3673
                ReDim data(79)
                ' Registers 3669-3673 with 5205-5209.
                startAddressTmp = 3669
                EndAddress = 5205
                addresser = 0
                roundCount22 = 0
                CreateString = ""
                Do
                    dataArrTemp = fDataRdWr.Write_AccessLevels_Location(fVXSerial, fVXDatFiles, startAddressTmp, EndAddress)
                    addTodataArr(data, dataArrTemp, addresser)
                    addresser += 16
                    startAddressTmp += 1
                    EndAddress += 1
                    roundCount22 += 1
                Loop Until roundCount22 > 4

                NextFunction = ConvertToBase64("W"c, "3669", 5, 80, data, False)
                pendingRequests.Add(NextFunction)
            End If
            'ref r70
            'Write APN Details
            ReDim data(95)
            ' APN for all four device types of this branch, written to the six registers 4084-4089
            ' with the same slice order as above.
            startAddressTmp = 4084
            addresser = 0
            APNnumPTR = 1 'start at 1
            APNraw = fVXDatFiles(49)
            ReDim APNarray(4)
            APNarray(0) = Mid(APNraw, 66, 16)
            APNarray(1) = Mid(APNraw, 82, 16)
            APNarray(2) = Mid(APNraw, 2, 32)
            APNarray(3) = Mid(APNraw, 34, 16)
            APNarray(4) = Mid(APNraw, 50, 16)
            APNstring = APNarray(0) + APNarray(1) + APNarray(2) + APNarray(3) + APNarray(4)
            roundcount15 = 0
            Do
                dataArrTemp = fDataRdWr.Write_APN_Location(fVXSerial, fVXDatFiles, APNnumPTR, startAddressTmp, APNstring)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                APNnumPTR += 16
                roundcount15 += 1
            Loop Until roundcount15 > 5

            NextFunction = ConvertToBase64("W"c, "4084", 6, 96, data, False)
            pendingRequests.Add(NextFunction)

            'ref r82 or r84
            'read HOLIDAY DETAILS
            '4021-4280
            startAddressTmp = 4021
            ' Holidays at 4021-4045 in five requests starting "4021" through "4041". Here
            ' GenericLoopCount counts the outer passes and roundCount24 the inner ones.
            EndAddress = 5400
            GenericLoopCount = 0
            CreateString = ""
            Do
                ReDim data(79)
                addresser = 0
                roundCount24 = 0

                Do
                    dataArrTemp = fDataRdWr.Write_Holiday_Location(fVXSerial, fVXDatFiles, EndAddress, startAddressTmp)
                    addTodataArr(data, dataArrTemp, addresser)
                    addresser += 16
                    startAddressTmp += 1
                    EndAddress += 4
                    roundCount24 += 1
                Loop Until roundCount24 > 4 '0-4

                ' For example, after the final request's inner passes startAddressTmp is 4046,
                ' which gives "4041".
                holidayLoopCount = startAddressTmp - 5
                CreateString = holidayLoopCount.ToString("0000") '4 character string
                NextFunction = ConvertToBase64("W"c, CreateString, 5, 80, data, False)
                pendingRequests.Add(NextFunction)

                GenericLoopCount += 1
            Loop Until GenericLoopCount > 4 'until all holiday data is written

        ElseIf fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            'Revised VXH Settings Extract
            'created Aug 11, 2015

            'ref r27
            'main parameters
            '3992-4023
            ReDim data(127)
            ' VXH, VXK and VXM share this layout, which queues 17 requests. The first request
            ' holds eight registers, 3992-3999.
            startAddressTmp = 3992
            addresser = 0

            roundCount4 = 0
            Do
                dataArrTemp = fDataRdWr.Write_Settings_Location(fVXSerial, fVXDatFiles, startAddressTmp)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                roundCount4 += 1
            Loop Until roundCount4 > 7

            NextFunction = ConvertToBase64("W"c, "3992", 8, 128, data, False)
            pendingRequests.Add(NextFunction)

            'ref r32 - not required
            'Network Group Number Repo 1 - 4
            ReDim data(79)
            ' The next request starts at 4005, so registers 4000-4004 are not written by this
            ' branch.
            startAddressTmp = 4005
            EndAddress = 14
            addresser = 0
            roundCount3 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_Settings_Location(fVXSerial, fVXDatFiles, startAddressTmp)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundCount3 += 1
            Loop Until roundCount3 > 4

            NextFunction = ConvertToBase64("W"c, "4005", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref r33
            'LED'S
            ReDim data(79)
            ' Registers 4010-4014.
            startAddressTmp = 4010
            EndAddress = 19
            addresser = 0
            roundCount3a = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_Settings_Location(fVXSerial, fVXDatFiles, startAddressTmp)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundCount3a += 1
            Loop Until roundCount3a > 4

            NextFunction = ConvertToBase64("W"c, "4010", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref r?
            'LED Brightness Level
            ReDim data(15)
            ' Register 4015 alone, filled by one direct call with no loop. addresser stays 0, so
            ' the slice sits at offset 0 of the 16-byte buffer.
            startAddressTmp = 4015
            addresser = 0
            dataArrTemp = fDataRdWr.Write_Settings_Location(fVXSerial, fVXDatFiles, startAddressTmp)
            addTodataArr(data, dataArrTemp, addresser)

            NextFunction = ConvertToBase64("W"c, "4015", 1, 16, data, False)
            pendingRequests.Add(NextFunction)

            'ref r37
            'Alarm Beacon Registers
            'r275-281
            ReDim data(127)
            ' Eight registers, 4016-4023, in 128 bytes.
            startAddressTmp = 4016
            addresser = 0
            roundCount26 = 0
            Do
                dataArrTemp = fDataRdWr.Write_Settings_Location(fVXSerial, fVXDatFiles, startAddressTmp)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                roundCount26 += 1
            Loop Until roundCount26 > 7

            NextFunction = ConvertToBase64("W"c, "4016", 8, 128, data, False)
            pendingRequests.Add(NextFunction)

            'ref r40
            'trigger Timeout levels '/trigger Level
            'only r289
            ReDim data(31)
            ' Two registers, 4024 and 4025, in 32 bytes.
            startAddressTmp = 4024 '4025 - not requred
            addresser = 0
            roundCount2 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_Settings_Location(fVXSerial, fVXDatFiles, startAddressTmp)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                roundCount2 += 1
            Loop Until roundCount2 > 1

            NextFunction = ConvertToBase64("W"c, "4024", 2, 32, data, False)
            pendingRequests.Add(NextFunction)

            'ref r47
            'FTIMEBANDS
            '4026-4065
            ReDim data(79)
            ' Free timebands at 4026-4030 with 5000-5004.
            startAddressTmp = 4026
            EndAddress = 5000
            addresser = 0
            roundCount17 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_FreeTimebands_Location(fVXSerial, fVXDatFiles, startAddressTmp, EndAddress)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundCount17 += 1
            Loop Until roundCount17 > 4

            NextFunction = ConvertToBase64("W"c, "4026", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref r47
            'FTIMEBANDS
            '4031-4070
            ReDim data(79)
            ' Registers 4031-4035 with 5005-5009.
            startAddressTmp = 4031
            EndAddress = 5005
            addresser = 0
            roundCount18 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_FreeTimebands_Location(fVXSerial, fVXDatFiles, startAddressTmp, EndAddress)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundCount18 += 1
            Loop Until roundCount18 > 4

            NextFunction = ConvertToBase64("W"c, "4031", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref r52
            'ATIMEBANDS
            '4036-4075
            ReDim data(79)
            ' Access timebands at 4036-4040 with 5100-5104.
            startAddressTmp = 4036
            EndAddress = 5100
            addresser = 0
            roundCount19 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_AccessTimebands_Location(fVXSerial, fVXDatFiles, startAddressTmp, EndAddress)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundCount19 += 1
            Loop Until roundCount19 > 4

            NextFunction = ConvertToBase64("W"c, "4036", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref r52
            'ATIMEBANDS
            '4041-4080
            ReDim data(79)
            ' Registers 4041-4045 with 5105-5109.
            startAddressTmp = 4041
            EndAddress = 5105
            addresser = 0
            roundCount20 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_AccessTimebands_Location(fVXSerial, fVXDatFiles, startAddressTmp, EndAddress)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundCount20 += 1
            Loop Until roundCount20 > 4

            NextFunction = ConvertToBase64("W"c, "4041", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref r?
            'Read ACCESS Levels
            '4046-4050
            ReDim data(79)
            ' Access levels at 4046-4050 with 5200-5204, directly after the access timebands.
            startAddressTmp = 4046
            EndAddress = 5200
            addresser = 0
            roundCount21 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_AccessLevels_Location(fVXSerial, fVXDatFiles, startAddressTmp, EndAddress)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundCount21 += 1
            Loop Until roundCount21 > 4

            NextFunction = ConvertToBase64("W"c, "4046", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref r?
            'Read ACCESS Levels
            '4051-4055
            ReDim data(79)
            ' Registers 4051-4055 with 5205-5209.
            startAddressTmp = 4051
            EndAddress = 5205
            addresser = 0
            roundCount22 = 0
            CreateString = ""
            Do
                dataArrTemp = fDataRdWr.Write_AccessLevels_Location(fVXSerial, fVXDatFiles, startAddressTmp, EndAddress)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                EndAddress += 1
                roundCount22 += 1
            Loop Until roundCount22 > 4

            NextFunction = ConvertToBase64("W"c, "4051", 5, 80, data, False)
            pendingRequests.Add(NextFunction)

            'ref r29
            'Write APN Details
            'r256 - r260
            ReDim data(95) '96-1
            ' APN at 4084-4089, the same registers as on the VXI branch.
            startAddressTmp = 4084
            addresser = 0
            APNnumPTR = 1 'start at 1
            APNraw = fVXDatFiles(49)
            ReDim APNarray(4)
            APNarray(0) = Mid(APNraw, 66, 16)
            APNarray(1) = Mid(APNraw, 82, 16)
            APNarray(2) = Mid(APNraw, 2, 32)
            APNarray(3) = Mid(APNraw, 34, 16)
            APNarray(4) = Mid(APNraw, 50, 16)
            APNstring = APNarray(0) + APNarray(1) + APNarray(2) + APNarray(3) + APNarray(4)
            roundCount23 = 0
            Do
                dataArrTemp = fDataRdWr.Write_APN_Location(fVXSerial, fVXDatFiles, APNnumPTR, startAddressTmp, APNstring)
                addTodataArr(data, dataArrTemp, addresser)
                addresser += 16
                startAddressTmp += 1
                APNnumPTR += 16
                roundCount23 += 1
            Loop Until roundCount23 > 5

            NextFunction = ConvertToBase64("W"c, "4084", 6, 96, data, False)
            pendingRequests.Add(NextFunction)

            'ref 1498
            'read HOLIDAY DETAILS
            If fVXSerial.DeviceType = "VXH" Then
                ' VXH starts its holidays at 3875, VXK and VXM at 3811. With 25 registers this
                ' covers 3875-3899 or 3811-3835.
                startAddressTmp = 3875
            Else
                startAddressTmp = 3811
            End If
            ' The second index starts at 5400 and steps by 4 per register, as on every branch.
            EndAddress = 5400
            roundCount24 = 0
            CreateString = ""
            Do
                ReDim data(79)
                addresser = 0
                roundCount25 = 0

                Do
                    dataArrTemp = fDataRdWr.Write_Holiday_Location(fVXSerial, fVXDatFiles, EndAddress, startAddressTmp)
                    addTodataArr(data, dataArrTemp, addresser)
                    addresser += 16
                    startAddressTmp += 1
                    EndAddress += 4
                    roundCount25 += 1
                Loop Until roundCount25 > 4 '0-4

                ' The start strings are "3875" ... "3895" for VXH and "3811" ... "3831" otherwise.
                holidayLoopCount = startAddressTmp - 5
                CreateString = holidayLoopCount.ToString("0000") '4 character string
                NextFunction = ConvertToBase64("W"c, CreateString, 5, 80, data, False)
                pendingRequests.Add(NextFunction)

                roundCount24 += 1
            Loop Until roundCount24 > 4 'until all holiday data is written

        End If
    End Sub


End Class
