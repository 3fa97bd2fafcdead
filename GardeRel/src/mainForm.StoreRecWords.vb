Option Compare Text

Partial Public Class mainForm

    ''' <summary>
    ''' Stores each 16-byte word of a block read from the unit into its local record, chosen by
    ''' device type and location. data(1) and data(2) give the start location and data(3) the word
    ''' count. The words follow from data(4), so data must hold at least 4 + 16 × data(3) bytes, or
    ''' reading the last word throws IndexOutOfRangeException. data(0) is never read. With Option
    ''' Compare Text the DeviceType tests ignore case. A DeviceType not tested below stores nothing,
    ''' but the loop still runs.
    ''' </summary>
    Private Sub storeRecWords(ByVal data() As Byte)
        Dim Loc As Integer
        Dim WordCount As Integer
        ' MatrixCheck is reused. For APN words it is False only on the last APN location. For VXE
        ' buttons it is False for the even (left) half of a record and True for the odd (right)
        ' half.
        Dim MatrixCheck As Boolean
        ' Byte offset of the current word from data(4). It grows by 16 per word, so the third word
        ' is read from data(36) to data(51).
        Dim StoredValue As Integer = 0
        Dim StoredBytes As New List(Of Byte)
        ' The APN text is carried here from one APN word to the next. It starts empty on every
        ' call, so APN words split over two calls do not join up.
        Dim newString As String = ""

        Loc = fVXSerial.CalcWordLocation(data(1), data(2))
        ' data(3) is a byte, so one call stores at most 255 words. With 0 the loop body never
        ' runs.
        WordCount = data(3)

        '***** Store each of the Words Locally in consecutive Locations *****
        For wrds = 1 To WordCount
            ' The For end value is fixed when the loop starts. Reusing WordCount below as a record
            ' index does not change how many words are stored.
            StoredBytes.Clear()
            ' Both buffers start empty for each word, so every record is 69 followed by exactly
            ' this word's 16 bytes.
            fVXSerial.ClearSerialRec()

            'Copy out the Requested Data
            If ((fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXF") Or (fVXSerial.DeviceType = "VXL")) Then
                ' The ranges in each Select below do not overlap, so the order of the Cases does
                ' not matter. A location that matches no Case, such as 1621 or 1622 here, is
                ' skipped, and Loc and the offset still advance.
                Select Case Loc
                    Case 1504 To 1519 '2Sys Settings
                        ' 69 always goes in ahead of the 16 data bytes. Every update routine below
                        ' receives its record in that form.
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' Settings words are passed by their raw Loc rather than a derived record
                        ' index.
                        fDataRdWr.Updated_received_Settings_Location(Loc, fVXSerial, fVXDatFiles)
                    Case 1645 To 1654 '2Sys FreeTimeband Definitions
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        'Store the Updated Records into Hardware and On the Screen
                        WordCount = (5000 + (Loc - 1645))
                        ' One record per location: Loc 1645 to 1654 gives 5000 to 5009.
                        fDataRdWr.Update_received_FreeTimeband_Location(WordCount, fVXSerial, fVXDatFiles, StoredBytes)
                    Case 2027 To 2036 '2Sys AccessTimeband Definitions
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        'Store the Updated Records into Hardware and On the Screen
                        WordCount = (5100 + (Loc - 2027))
                        ' Loc 2027 to 2036 gives 5100 to 5109.
                        fDataRdWr.Update_received_AccessTimeband_Location(WordCount, fVXSerial, fVXDatFiles, StoredBytes)
                    Case 2017 To 2026 '2Sys AccessLevels Definitions
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        'Store the Updated Records into Hardware and On the Screen
                        WordCount = (5200 + (Loc - 2017))
                        ' Loc 2017 to 2026 gives 5200 to 5209.
                        fDataRdWr.Update_received_AccessLevels_Location(WordCount, fVXSerial, fVXDatFiles, StoredBytes)
                    Case 1811 To 1816 '2Sys APN Settings
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        '[X] Is the Last Byte Type 0, if [X] then we are at the End of the APN Settings
                        If Loc = 1816 Then
                            MatrixCheck = False
                        Else
                            MatrixCheck = True
                        End If
                        newString = fDataRdWr.Update_received_APN_Location(fVXSerial, fVXDatFiles, StoredBytes, newString, MatrixCheck)
                    Case 0 To 199 '4805 Internal Relay Status's 
                        Dim Record As Integer
                        Dim LftRit As Integer
                        'Work out if we have 2 Internal Relays Records -  Each Value is +50 to the WordCount
                        'Even [0]    Odd [1]
                        LftRit = (Loc Mod 2) 'If LftRit = 0 then the LHS of Record (Even) else it is the RHS of Record (Odd)
                        ' Loc 0 to 99 and 100 to 199 fold onto the same 50 records: 100 is taken
                        ' off, the result is halved and 50 is added. Loc 137 gives LftRit 1 and
                        ' record 50 + 18 = 68, the same record as Loc 37. Loc itself is passed as
                        ' well as the record.
                        Record = Loc
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        'If 100 or Greater then => 100
                        If (Loc > 99) Then
                            Record = (Record - 100)
                        End If
                        'Divide the Result by 2 to get Record Location
                        Record = (Record \ 2)
                        WordCount = (50 + Record)
                        ' Even Loc passes False (left half), odd Loc passes True (right half).
                        If (LftRit = 0) Then    'If LftRit = 0 then the LHS of Record (Even) else it is the RHS of Record (Odd)
                            MatrixCheck = False
                        Else
                            MatrixCheck = True
                        End If
                        fDataRdWr.Update_received_4810_150_Buttons_Location(fVXSerial, fVXDatFiles, WordCount, Loc, MatrixCheck)
                    Case 200 To 1199 '255 DTO's
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' One index per location: Loc 200 to 1199 gives 550 to 1549.
                        WordCount = (550 + (Loc - 200))
                        fDataRdWr.Update_received_DTO_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 1655 To 1718 '2Sys DTOAccessLevel Locations
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' Each access-level location steps the index by 16, so Loc 1657 gives 550
                        ' + 2 × 16 = 582.
                        WordCount = (550 + ((Loc - 1655) * 16))
                        fDataRdWr.Update_received_DTOAccessLevel_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 1589 To 1620 '2Sys Temp DTO Locations
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' The 32 locations 1589 to 1620 give indices 4800 to 4831.
                        WordCount = (4800 + (Loc - 1589))
                        fDataRdWr.Update_received_TempDTO_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 1623 To 1624 '2Sys Temp DTOHours Locations (32 Location break handling)
                        'Copy out the Requested Data
                        StoredBytes.Clear()
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        ' The two hours words start at 4800 and 4816. At 16 apart they span the 32
                        ' Temp DTO indices 4800 to 4831.
                        WordCount = (4800 + ((Loc - 1623) * 16))
                        fDataRdWr.Update_received_TempDTOHours_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                    Case 1200 To 1449 'Prox Locations
                        'Copy out the Requested Data
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        ' Four indices per location: Loc 1203 gives 1550 + 3 × 4 = 1562.
                        WordCount = (1550 + ((Loc - 1200) * 4))
                        fDataRdWr.Update_received_Prox_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                    Case 1520 To 1544 'Holidays
                        'Copy out the Requested Data
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        ' Four indices per location: Loc 1521 gives 5400 + 4 = 5404.
                        WordCount = (5400 + ((Loc - 1520) * 4))
                        fDataRdWr.Update_received_Holidays_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                    Case 1719 To 1782 'ProxAccessLevel Locations
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' Sixteen indices per location: Loc 1720 gives 1550 + 16 = 1566.
                        WordCount = (1550 + ((Loc - 1719) * 16))
                        fDataRdWr.Update_received_ProxAccessLevel_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 1817 To 2016 'Guest Codes Locations
                        'Copy out the Requested Data
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        ' Two indices per location: Loc 1820 gives 4000 + 3 × 2 = 4006, and the
                        ' 200 locations reach 4398.
                        WordCount = (4000 + ((Loc - 1817) * 2))
                        fDataRdWr.Update_received_Codes_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                    Case 1625 To 1640 'TempCodes Locations
                        'Copy out the Requested Data
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        ' Two indices per location: Loc 1625 to 1640 gives 4900 to 4930.
                        WordCount = (4900 + ((Loc - 1625) * 2))
                        fDataRdWr.Update_received_TempCodes_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                    Case 1643 To 1644 'TempCodeHours Locations
                        'Copy out the Requested Data
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        ' 1643 gives 4900 and 1644 gives 4916, 16 apart.
                        WordCount = (4900 + ((Loc - 1643) * 16))
                        fDataRdWr.Update_received_TempCodeHours_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                End Select
            ElseIf (fVXSerial.DeviceType = "VXR") Then
                Select Case Loc
                    ' Settings for this model come from three separate ranges, and all of them go
                    ' by raw Loc.
                    Case 1700 To 1723, 2243 To 2244, 2245 '2 Sys Settings
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        fDataRdWr.Updated_received_Settings_Location(Loc, fVXSerial, fVXDatFiles)
                    Case 1806 To 1815 '2Sys FreeTimeband Definitions
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        'Store the Updated Records into Hardware and On the Screen
                        WordCount = (5000 + (Loc - 1806))
                        fDataRdWr.Update_received_FreeTimeband_Location(WordCount, fVXSerial, fVXDatFiles, StoredBytes)
                    Case 2224 To 2233 '2Sys AccessTimeband Definitions
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        'Store the Updated Records into Hardware and On the Screen
                        WordCount = (5100 + (Loc - 2224))
                        fDataRdWr.Update_received_AccessTimeband_Location(WordCount, fVXSerial, fVXDatFiles, StoredBytes)
                    Case 2214 To 2223 '2Sys AccessLevels Definitions
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        'Store the Updated Records into Hardware and On the Screen
                        WordCount = (5200 + (Loc - 2214))
                        fDataRdWr.Update_received_AccessLevels_Location(WordCount, fVXSerial, fVXDatFiles, StoredBytes)
                    Case 2008 To 2013 '2Sys APN Settings
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        '[X] Is the Last Byte Type 0, if [X] then we are at the End of the APN Settings
                        If Loc = 2013 Then
                            MatrixCheck = False
                        Else
                            MatrixCheck = True
                        End If
                        newString = fDataRdWr.Update_received_APN_Location(fVXSerial, fVXDatFiles, StoredBytes, newString, MatrixCheck)
                    Case 0 To 189 '5010 Resolute Buttons Locations
                        WordCount = Loc
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        '48 Different Relay Packages per Location
                        WordCount = (WordCount \ 10)
                        WordCount = (50 + WordCount)
                        fDataRdWr.Update_received_Resolute_Buttons_Location(fVXSerial, fVXDatFiles, WordCount, Loc)
                    Case 2234 To 2242 '5010 Resolute ButtonActiveTimebands Locations
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' Loc 2234 to 2242 gives 50 to 58.
                        WordCount = (50 + (Loc - 2234))
                        fDataRdWr.Update_received_Resolute_ButtonActiveTimebands_Location(fVXSerial, fVXDatFiles, WordCount)
                    Case 1724 '5005 Resolute DNDDivert All Relays
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' A single location with no record index. The record sits in fVXSerial.
                        fDataRdWr.Update_received_Resolute_DND_DivertTo_All(fVXSerial, fVXDatFiles)
                    Case 200 To 1199 '255 DTO's
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        WordCount = (550 + (Loc - 200))
                        fDataRdWr.Update_received_DTO_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 1816 To 1879 '2Sys DTOAccessLevel Locations
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' Sixteen indices per location: Loc 1817 gives 566.
                        WordCount = (550 + ((Loc - 1816) * 16))
                        fDataRdWr.Update_received_DTOAccessLevel_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 1750 To 1781 '2Sys Temp DTO Locations
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' Loc 1750 to 1781 gives 4800 to 4831.
                        WordCount = (4800 + (Loc - 1750))
                        fDataRdWr.Update_received_TempDTO_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 1784 To 1785 '2Sys Temp DTOHours Locations (32 Location break handling)
                        'Copy out the Requested Data
                        StoredBytes.Clear()
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        ' 1784 gives 4800 and 1785 gives 4816.
                        WordCount = (4800 + ((Loc - 1784) * 16))
                        fDataRdWr.Update_received_TempDTOHours_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                    Case 1200 To 1699 'Prox Locations
                        'Copy out the Requested Data
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        ' Loc 1699, the last prox location here, gives 1550 + 499 × 4 = 3546.
                        WordCount = (1550 + ((Loc - 1200) * 4))
                        fDataRdWr.Update_received_Prox_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                    Case 1725 To 1749 'Holidays
                        'Copy out the Requested Data
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        WordCount = (5400 + ((Loc - 1725) * 4))
                        fDataRdWr.Update_received_Holidays_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                    Case 1880 To 2007 'ProxAccessLevel Locations
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' The 128 locations from 1880 step 16 each, so Loc 1881 gives 1566.
                        WordCount = (1550 + ((Loc - 1880) * 16))
                        fDataRdWr.Update_received_ProxAccessLevel_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 2014 To 2213 'Guest Codes Locations
                        'Copy out the Requested Data
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        ' Loc 2014 to 2213 gives 4000 to 4398 in steps of 2.
                        WordCount = (4000 + ((Loc - 2014) * 2))
                        fDataRdWr.Update_received_Codes_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                    Case 1786 To 1801 'TempCodes Locations
                        'Copy out the Requested Data
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        WordCount = (4900 + ((Loc - 1786) * 2))
                        fDataRdWr.Update_received_TempCodes_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                    Case 1804 To 1805 'TempCodeHours Locations
                        'Copy out the Requested Data
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        ' 1804 gives 4900 and 1805 gives 4916.
                        WordCount = (4900 + ((Loc - 1804) * 16))
                        fDataRdWr.Update_received_TempCodeHours_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                End Select
            ElseIf ((fVXSerial.DeviceType = "VXI") Or (fVXSerial.DeviceType = "VXJ") Or (fVXSerial.DeviceType = "VXN") Or (fVXSerial.DeviceType = "VXO")) Then
                Select Case Loc
                    Case 3500 To 3524 '2Sys Settings
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' Settings span 3500 to 3524 and go by raw Loc.
                        fDataRdWr.Updated_received_Settings_Location(Loc, fVXSerial, fVXDatFiles)
                    Case 3525 To 3534 '2Sys FreeTimeband Definitions
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        'Store the Updated Records into Hardware and On the Screen
                        WordCount = (5000 + (Loc - 3525))
                        fDataRdWr.Update_received_FreeTimeband_Location(WordCount, fVXSerial, fVXDatFiles, StoredBytes)
                    Case 3535 To 3544 '2Sys AccessTimeband Definitions
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        'Store the Updated Records into Hardware and On the Screen
                        WordCount = (5100 + (Loc - 3535))
                        fDataRdWr.Update_received_AccessTimeband_Location(WordCount, fVXSerial, fVXDatFiles, StoredBytes)
                    Case 3664 To 3673 '2Sys AccessLevels Definitions
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        'Store the Updated Records into Hardware and On the Screen
                        WordCount = (5200 + (Loc - 3664))
                        fDataRdWr.Update_received_AccessLevels_Location(WordCount, fVXSerial, fVXDatFiles, StoredBytes)
                    Case 3674 To 3801 'ProxAccessLevel Locations
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' Loc 3675 gives 1550 + 16 = 1566.
                        WordCount = (1550 + ((Loc - 3674) * 16))
                        fDataRdWr.Update_received_ProxAccessLevel_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 3802 To 4001 '1000 DTO Locations
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' This model's DTO indices start at 1050: Loc 3802 to 4001 gives 1050 to
                        ' 1249.
                        WordCount = (1050 + (Loc - 3802))
                        fDataRdWr.Update_received_DTO_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 4002 To 4014 'DTOAccessLevels Locations
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' Loc 4003 gives 1050 + 16 = 1066.
                        WordCount = (1050 + ((Loc - 4002) * 16))
                        fDataRdWr.Update_received_DTOAccessLevel_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 4084 To 4089 '2Sys APN Settings
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        '[X] Is the Last Byte Type 0, if [X] then we are at the End of the APN Settings
                        If Loc = 4089 Then
                            MatrixCheck = False
                        Else
                            MatrixCheck = True
                        End If
                        newString = fDataRdWr.Update_received_APN_Location(fVXSerial, fVXDatFiles, StoredBytes, newString, MatrixCheck)
                    Case 0 To 2999 '3000 Prox Locations
                        Dim Record As Integer
                        Dim Row As Integer
                        Dim Col As Integer

                        'Copy out the Requested Data
                        'VXJ Stores 3 Values into 1 Word, VXI stores 4 Values into 1 Word
                        If ((fVXSerial.DeviceType = "VXJ") Or (fVXSerial.DeviceType = "VXO")) Then
                            ' VXJ and VXO pack three entries into each location, so Loc 7 gives
                            ' record 2, position 1.
                            Row = (Loc Mod 3)
                            Record = (Loc \ 3)

                            fVXSerial.AddSerialRec(69)
                            For x = 4 To 19
                                fVXSerial.AddSerialRec(data(x + StoredValue))
                            Next
                            fDataRdWr.Update_received_Digital_Apartments(fVXSerial, fVXDatFiles, 50, Record, Row)
                        Else
                            ' VXI and VXN pack four entries into each location, so Loc 7 gives
                            ' record 1, position 3.
                            Col = (Loc Mod 4)
                            Record = (Loc \ 4)

                            'Copy out the Requested Data
                            fVXSerial.AddSerialRec(69)
                            For x = 4 To 19
                                fVXSerial.AddSerialRec(data(x + StoredValue))
                            Next
                            fDataRdWr.Update_received_Digital_Apartments(fVXSerial, fVXDatFiles, 50, Record, Col)
                        End If
                    Case 4048 To 4079 'Temp Prox Locations
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' Loc 4048 to 4079 gives 4800 to 4831.
                        WordCount = (4800 + (Loc - 4048))
                        fDataRdWr.Update_received_TempDTO_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 4082 To 4083 'TempDTOHours Locations (32 Location break handling)
                        'Copy out the Requested Data
                        StoredBytes.Clear()
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        ' 4082 gives 4800 and 4083 gives 4816.
                        WordCount = (4800 + ((Loc - 4082) * 16))
                        fDataRdWr.Update_received_TempDTOHours_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                    Case 3000 To 3499 'Non Prox Locations
                        'Copy out the Requested Data
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        ' Four indices per location: Loc 3002 gives 1550 + 2 × 4 = 1558.
                        WordCount = (1550 + ((Loc - 3000) * 4))
                        fDataRdWr.Update_received_Prox_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                    Case 4021 To 4045 'Holidays
                        'Copy out the Requested Data
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        ' Loc 4022 gives 5404.
                        WordCount = (5400 + ((Loc - 4021) * 4))
                        fDataRdWr.Update_received_Holidays_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                    Case 3550 To 3663
                        Dim incval As Integer
                        Dim lowerloc As Integer
                        Dim bytecnt As Integer
                        'Split the Data in this Range into 64 Byte Values - 48 HomeScreen Pixels in 48 Bytes + Map Data in 12 Bytes
                        If (Loc < 3599) Then
                            incval = 0
                            lowerloc = 3550
                        Else
                            incval = 0
                            lowerloc = 3599
                        End If
                        'Copy out the Requested Data
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next

                        ' server_TempPixels is a form field, so its bits survive between calls. It
                        ' is cleared only when the first word of a half, 3550 or 3599, arrives. A
                        ' half that starts in one call and continues in a later one keeps adding
                        ' to the same array.
                        If (Loc = 3550) Then
                            'Clear the Screen
                            For bytecnt = 0 To 9600
                                server_TempPixels(bytecnt) = False
                            Next
                        ElseIf (Loc = 3599) Then
                            'Clear the Screen
                            For bytecnt = 0 To 9600
                                server_TempPixels(bytecnt) = False
                            Next
                        End If
                        'Unpack the Bytes at Loc (X+Y) into Bits into Server_TempPixels (4800 Bytes holds (Even and Odd)
                        server_TempPixels = fDataRdWr.Update_received_HomeScreen(Loc, lowerloc, incval, server_TempPixels, StoredBytes)

                        'At Last Location then Store Temp Pixels as a Binary File
                        If (Loc = 3598) Then        'odd record +50
                            fDataRdWr.Update_received_HomeScreenSave(fVXSerial, fVXDatFiles, 3550, server_TempPixels)   'Save server_pixels
                        ElseIf (Loc = 3663) Then    '48 records +50
                            fDataRdWr.Update_received_HomeScreenSave(fVXSerial, fVXDatFiles, 3598, server_TempPixels)   'Save server_pixels
                        End If
                End Select
            ElseIf (fVXSerial.DeviceType = "VXH") Then
                Select Case Loc
                    Case 3992 To 4025 '2Sys Settings
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' Settings span 3992 to 4025 and go by raw Loc.
                        fDataRdWr.Updated_received_Settings_Location(Loc, fVXSerial, fVXDatFiles)
                    Case 4026 To 4035 '2Sys FreeTimeband Definitions
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        'Store the Updated Records into Hardware and On the Screen
                        WordCount = (5000 + (Loc - 4026))
                        fDataRdWr.Update_received_FreeTimeband_Location(WordCount, fVXSerial, fVXDatFiles, StoredBytes)
                    Case 4036 To 4045 '2Sys AccessTimeband Definitions
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        'Store the Updated Records into Hardware and On the Screen
                        WordCount = (5100 + (Loc - 4036))
                        fDataRdWr.Update_received_AccessTimeband_Location(WordCount, fVXSerial, fVXDatFiles, StoredBytes)
                    Case 4046 To 4055 '2Sys AccessLevels Definitions
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        'Store the Updated Records into Hardware and On the Screen
                        WordCount = (5200 + (Loc - 4046))
                        fDataRdWr.Update_received_AccessLevels_Location(WordCount, fVXSerial, fVXDatFiles, StoredBytes)
                    Case 4084 To 4089 '2Sys APN Settings
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        '[X] Is the Last Byte Type 0, if [X] then we are at the End of the APN Settings
                        If Loc = 4089 Then
                            MatrixCheck = False
                        Else
                            MatrixCheck = True
                        End If
                        newString = fDataRdWr.Update_received_APN_Location(fVXSerial, fVXDatFiles, StoredBytes, newString, MatrixCheck)
                    Case 0 To 899 'Non Digital Apartments
                        Dim Record As Integer
                        Dim Col As Integer

                        ' Five apartment entries share one location: Loc 17 gives record 3,
                        ' position 2, and 0 to 899 covers records 0 to 179.
                        Col = (Loc Mod 5) 'Once we know the ABC Position of the Loc Value
                        Record = (Loc \ 5) 'Divide Loc by 5 using an Integer Division (Reduced Value)

                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        '5 Different Apartment Information in 1 Location
                        fDataRdWr.Update_received_2270_Apartments(fVXSerial, fVXDatFiles, 50, Record, Col)
                    Case 900 To 1899 '1000 Location DTO's
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' Loc 900 to 1899 gives 550 to 1549.
                        WordCount = (550 + (Loc - 900))
                        fDataRdWr.Update_received_DTO_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 3900 To 3963 'DTOAccessLevel Locations
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' Loc 3901 gives 550 + 16 = 566.
                        WordCount = (550 + ((Loc - 3900) * 16))
                        fDataRdWr.Update_received_DTOAccessLevel_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 1900 To 2399 'Prox Locations
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' These go through the DTO update with indices 1550 to 2049.
                        WordCount = (1550 + (Loc - 1900))
                        fDataRdWr.Update_received_DTO_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 2400 To 2899 'Prox Locations
                        'Copy out the Requested Data
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        ' Four indices per location from 6000: Loc 2401 gives 6004.
                        WordCount = (6000 + ((Loc - 2400) * 4))
                        fDataRdWr.Update_received_Prox_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                    Case 3875 To 3899 'Holidays
                        'Copy out the Requested Data
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        ' Loc 3876 gives 5404.
                        WordCount = (5400 + ((Loc - 3875) * 4))
                        fDataRdWr.Update_received_Holidays_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                    Case 2900 To 3399 'DTO Locations
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' Loc 2900 to 3399 gives 2550 to 3049.
                        WordCount = (2550 + (Loc - 2900))
                        fDataRdWr.Update_received_DTO_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 3400 To 3527 'AccessLevel Locations
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' Sixteen indices per location from 6000: Loc 3401 gives 6016.
                        WordCount = (6000 + ((Loc - 3400) * 16))
                        fDataRdWr.Update_received_ProxAccessLevel_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 3976 To 3991 'TEMP DTO Locations
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' Loc 3976 to 3991 gives 4800 to 4815.
                        WordCount = (4800 + (Loc - 3976))
                        fDataRdWr.Update_received_TempDTO_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 4064 To 4079 'TEMP DTO Locations
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        WordCount = (4800 + ((Loc - 4064) + 16))
                        fDataRdWr.Update_received_TempDTO_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 4082 To 4083 ' TEMP DTOHours Locations (32 Location break handling)
                        'Copy out the Requested Data
                        StoredBytes.Clear()
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        ' 4082 gives 4800 and 4083 gives 4816.
                        WordCount = (4800 + ((Loc - 4082) * 16))
                        fDataRdWr.Update_received_TempDTOHours_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                    Case 3528 To 3727 'Guest Codes Locations
                        'Copy out the Requested Data
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        ' Loc 3528 to 3727 gives 4000 to 4398 in steps of 2.
                        WordCount = (4000 + ((Loc - 3528) * 2))
                        fDataRdWr.Update_received_Codes_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                    Case 3728 To 3743 'TempCodes Locations
                        'Copy out the Requested Data
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        ' Loc 3728 to 3743 gives 4900 to 4930 in steps of 2.
                        WordCount = (4900 + ((Loc - 3728) * 2))
                        fDataRdWr.Update_received_TempCodes_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                    Case 3746 To 3747 'TempCodeHours Locations
                        'Copy out the Requested Data
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        ' 3746 gives 4900 and 3747 gives 4916.
                        WordCount = (4900 + ((Loc - 3746) * 16))
                        fDataRdWr.Update_received_TempCodeHours_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                End Select
            ElseIf ((fVXSerial.DeviceType = "VXK") Or (fVXSerial.DeviceType = "VXM")) Then
                Select Case Loc
                    Case 3992 To 4025 '2Sys Settings
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        fDataRdWr.Updated_received_Settings_Location(Loc, fVXSerial, fVXDatFiles)
                    Case 4026 To 4035 '2Sys FreeTimeband Definitions
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        'Store the Updated Records into Hardware and On the Screen
                        WordCount = (5000 + (Loc - 4026))
                        fDataRdWr.Update_received_FreeTimeband_Location(WordCount, fVXSerial, fVXDatFiles, StoredBytes)
                    Case 4036 To 4045 '2Sys AccessTimeband Definitions
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        'Store the Updated Records into Hardware and On the Screen
                        WordCount = (5100 + (Loc - 4036))
                        fDataRdWr.Update_received_AccessTimeband_Location(WordCount, fVXSerial, fVXDatFiles, StoredBytes)
                    Case 4046 To 4055 '2Sys AccessLevels Definitions
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        'Store the Updated Records into Hardware and On the Screen
                        WordCount = (5200 + (Loc - 4046))
                        fDataRdWr.Update_received_AccessLevels_Location(WordCount, fVXSerial, fVXDatFiles, StoredBytes)
                    Case 4084 To 4089 '2Sys APN Settings
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        '[X] Is the Last Byte Type 0, if [X] then we are at the End of the APN Settings
                        If Loc = 4089 Then
                            MatrixCheck = False
                        Else
                            MatrixCheck = True
                        End If
                        newString = fDataRdWr.Update_received_APN_Location(fVXSerial, fVXDatFiles, StoredBytes, newString, MatrixCheck)
                    Case 0 To 899 'Non Digital Apartments
                        Dim Record As Integer
                        Dim Col As Integer

                        ' Same five-per-location layout as VXH: Loc 17 gives record 3, position 2.
                        Col = (Loc Mod 5) 'Once we know the ABC Position of the Loc Value
                        Record = (Loc \ 5) 'Divide Loc by 5 using an Integer Division (Reduced Value)

                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        '5 Different Apartment Information in 1 Location
                        fDataRdWr.Update_received_2270_Apartments(fVXSerial, fVXDatFiles, 50, Record, Col)
                    Case 900 To 1899 '1000 Location DTO's
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        WordCount = (550 + (Loc - 900))
                        fDataRdWr.Update_received_DTO_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 3900 To 3963 'DTOAccessLevel Locations
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        WordCount = (550 + ((Loc - 3900) * 16))
                        fDataRdWr.Update_received_DTOAccessLevel_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 1900 To 2899 'ProxLocations
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' These go through the DTO update with indices 1550 to 2549.
                        WordCount = (1550 + (Loc - 1900))
                        fDataRdWr.Update_received_DTO_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 3836 To 3899 'ProxAccessLevel Locations
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' Loc 3837 gives 1550 + 16 = 1566, passed to the DTO access-level update.
                        WordCount = (1550 + ((Loc - 3836) * 16))
                        fDataRdWr.Update_received_DTOAccessLevel_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 2900 To 3399 'Prox Locations
                        'Copy out the Requested Data
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        ' Loc 2901 gives 6000 + 4 = 6004.
                        WordCount = (6000 + ((Loc - 2900) * 4))
                        fDataRdWr.Update_received_Prox_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                    Case 3811 To 3835 'Holidays
                        'Copy out the Requested Data
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        ' Loc 3812 gives 5404.
                        WordCount = (5400 + ((Loc - 3811) * 4))
                        fDataRdWr.Update_received_Holidays_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                    Case 3400 To 3527 'AccessLevel Locations
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        ' Loc 3401 gives 6016.
                        WordCount = (6000 + ((Loc - 3400) * 16))
                        fDataRdWr.Update_received_ProxAccessLevel_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 3976 To 3991 'TEMP DTO Locations
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        WordCount = (4800 + (Loc - 3976))
                        fDataRdWr.Update_received_TempDTO_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 4064 To 4079 'TEMP DTO Locations
                        'Copy out the Requested Data
                        fVXSerial.AddSerialRec(69)
                        For x = 4 To 19
                            fVXSerial.AddSerialRec(data(x + StoredValue))
                        Next
                        WordCount = (4800 + ((Loc - 4064) + 16))
                        fDataRdWr.Update_received_TempDTO_Locations(fVXSerial, fVXDatFiles, WordCount)
                    Case 4082 To 4083 ' TEMP DTOHours Locations (32 Location break handling)
                        'Copy out the Requested Data
                        StoredBytes.Clear()
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        ' 4082 gives 4800 and 4083 gives 4816.
                        WordCount = (4800 + ((Loc - 4082) * 16))
                        fDataRdWr.Update_received_TempDTOHours_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                    Case 3528 To 3727 'Codes Locations
                        'Copy out the Requested Data
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        WordCount = (4000 + ((Loc - 3528) * 2))
                        fDataRdWr.Update_received_Codes_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                    Case 3728 To 3743 'TempCodes Locations
                        'Copy out the Requested Data
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        WordCount = (4900 + ((Loc - 3728) * 2))
                        fDataRdWr.Update_received_TempCodes_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                    Case 3746 To 3747 'TempCodeHours Locations
                        'Copy out the Requested Data
                        StoredBytes.Add(69)
                        For x = 4 To 19
                            StoredBytes.Add(data(x + StoredValue))
                        Next
                        WordCount = (4900 + ((Loc - 3746) * 16))
                        fDataRdWr.Update_received_TempCodeHours_Locations(fVXSerial, fVXDatFiles, WordCount, StoredBytes)
                End Select
            End If
            ' Loc and the byte offset advance for every word, matched or not, so a skipped
            ' location never shifts the words after it.
            Loc = (Loc + 1)
            ' The serial buffer is emptied again, so it is left empty after the last word.
            fVXSerial.ClearSerialRec()
            StoredValue = (StoredValue + 16)
        Next
    End Sub
End Class
