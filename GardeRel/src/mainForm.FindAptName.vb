' Searches the phone-book records held in fVXDatFiles for an entry whose building-number field
' matches the text in TBAPTFind, and scrolls callSetupVScrollBar to that entry's id. findaptName
' first refreshes the data and view, then picks how many records to scan from
' fVXSerial.DeviceType. It tries a case-insensitive suffix match before falling back to a
' substring match. Option Compare Text makes every `=` string test here, including the device-type
' checks, ignore case.
Option Compare Text

Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Drawing
Imports Microsoft.VisualBasic.PowerPacks
Imports System.IO
Imports System.IO.Ports
Imports System.Windows.Forms
Imports System.Security.Cryptography
Imports HIDLibrary
Imports Microsoft.Win32
Imports Newtonsoft.Json
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Security
Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

#Region " WinForm controls"

#End Region

#Region "phone book"

    ''' <summary>
    ''' Returns True when a record matched, and False when the search box is blank or nothing
    ''' matched. A True result does not guarantee the scroll bar moved, because a bad id or an
    ''' out-of-range value is swallowed by the inner Try.
    ''' </summary>
    Private Function findaptName() As Boolean
        Dim rec As String
        Dim returnValue As Boolean
        Dim fieldName0, fieldName1, fieldName2, fieldName3, findRec As String
        Dim adId As String = 0
        Dim adCar As String
        Dim adUnit As String
        Dim buildNum As String = ""
        Dim i, j, adC, maxRecords, maxId, maxIdFind As Integer

        returnValue = False
        ' Both refreshes run before the empty-text check, so even a blank search reloads the list
        ' and redraws.
        Call updatedatList()
        updateView()
        If Trim(TBAPTFind.Text) = "" Then
            Exit Function
        End If
        ' Phone-book records start at offset 50 in fVXDatFiles, so record i is read from index i +
        ' 50.
        maxRecords = 50
        ' adC is the last record index to scan, one less than the line count shown in each
        ' comment. For a device type not listed here, adC stays 0 and only the record at index 50
        ' is examined.
        If fVXSerial.DeviceType = "VX1" Or fVXSerial.DeviceType = "VX2" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Then
            adC = 49 '50 lines
        ElseIf fVXSerial.DeviceType = "VXR" Then
            adC = 8 '9 lines
        ElseIf fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            adC = 179 '180 lines
        ElseIf fVXSerial.DeviceType = "VXG" Then
            adC = 499 '500 lines
        ElseIf fVXSerial.DeviceType = "VX3" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXO" Then
            adC = 999 '1000 lines
        ElseIf fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN" Then
            adC = 749 '750 lines
        End If

        For i = 0 To adC Step +1
            Try
                ' A missing index or a record too short for the field positions throws, and the
                ' empty Catch just skips that record.
                rec = fVXDatFiles(i + maxRecords)
                ' The records are fixed-width: the id is in columns 1–4 and the building number in
                ' columns 75–90, each trimmed of padding.
                adId = Trim(Mid(rec, 1, 4))
                adCar = Trim(Mid(rec, 69, 6))
                buildNum = Trim(Mid(rec, 75, 16))
                adUnit = Trim(Mid(rec, 91, 6))

                fieldName0 = Trim(Mid(rec, 5, 32))
                fieldName1 = Trim(Mid(rec, 37, 32))
                fieldName2 = Trim(Mid(rec, 99, 32))
                fieldName3 = Trim(Mid(rec, 131, 32))
                '************************************

                If buildNum.Length >= TBAPTFind.Text.Length Then
                    ' This is a suffix test that compares the last N characters of the building
                    ' number with the N-character search text. For example, buildNum "A-1205" with
                    ' search "205" gives Mid("a-1205", 4, 7) = "205", which matches, so "1205" and
                    ' "205" are both found by "205".
                    If Trim(LCase(TBAPTFind.Text)) = Trim(VB.Strings.Mid(LCase(buildNum), buildNum.Length - TBAPTFind.Text.Length + 1, buildNum.Length + 1)) Then
                        returnValue = True
                        Exit For
                    End If
                End If
            Catch ex As Exception
            End Try
        Next
        ' The first pass stops at the first suffix match, so adId still holds that record's id
        ' here.
        If returnValue = True Then
            Try
                ' maxId is the highest id accepted for scrolling. It is adC + 1 for the smaller
                ' device groups and adC itself for VXG, VX3/VXC/VXJ/VXO and VXI/VXN, so VXG
                ' accepts ids 0–499.
                If fVXSerial.DeviceType = "VX1" Or fVXSerial.DeviceType = "VX2" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXR" Then
                    maxId = adC + 1
                ElseIf fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                    maxId = adC + 1
                ElseIf fVXSerial.DeviceType = "VXG" Then
                    maxId = adC
                ElseIf fVXSerial.DeviceType = "VX3" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXO" Then
                    maxId = adC
                ElseIf fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN" Then
                    maxId = adC
                End If
                ' CInt throws on a non-numeric id, which lands in the Catch and leaves the scroll
                ' bar where it was.
                If CInt(adId) >= 0 And CInt(adId) <= maxId Then
                    callSetupVScrollBar.Value = adId
                    ' The scroll value is capped per device type. For example, a VX1 id of 45 ends
                    ' up at 41. VXR has no cap branch, so its id is used as is.
                    If fVXSerial.DeviceType = "VX1" Or fVXSerial.DeviceType = "VX2" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXL" Then
                        If callSetupVScrollBar.Value > 41 Then callSetupVScrollBar.Value = 41
                    ElseIf fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXF" Then
                        If callSetupVScrollBar.Value > 20 Then callSetupVScrollBar.Value = 20
                    ElseIf fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                        If callSetupVScrollBar.Value > 171 Then callSetupVScrollBar.Value = 171
                    ElseIf fVXSerial.DeviceType = "VXG" Then
                        If callSetupVScrollBar.Value > 490 Then callSetupVScrollBar.Value = 490
                    ElseIf fVXSerial.DeviceType = "VX3" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXO" Then
                        If callSetupVScrollBar.Value > 990 Then callSetupVScrollBar.Value = 990
                    ElseIf fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN" Then
                        If callSetupVScrollBar.Value > 740 Then callSetupVScrollBar.Value = 740
                    End If
                End If
            Catch ex As Exception
            End Try
        Else
            ' The second pass runs only when no suffix matched, and it takes the first record
            ' whose building number contains the search text anywhere.
            For j = 0 To adC Step +1
                Try
                    rec = fVXDatFiles(j + maxRecords)
                    adId = Trim(Mid(rec, 1, 4))
                    adCar = Trim(Mid(rec, 69, 6))
                    buildNum = Trim(Mid(rec, 75, 16))
                    adUnit = Trim(Mid(rec, 91, 6))

                    fieldName0 = Trim(Mid(rec, 5, 32))
                    fieldName1 = Trim(Mid(rec, 37, 32))
                    fieldName2 = Trim(Mid(rec, 99, 32))
                    fieldName3 = Trim(Mid(rec, 131, 32))

                    findRec = LCase(buildNum)
                    ' IndexOf is not affected by Option Compare Text, so both sides are
                    ' lower-cased to keep this test case-insensitive.
                    If (findRec.IndexOf(LCase(TBAPTFind.Text))) > -1 Then
                        Try
                            If fVXSerial.DeviceType = "VX1" Or fVXSerial.DeviceType = "VX2" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXR" Then
                                maxIdFind = adC + 1
                            ElseIf fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                                maxIdFind = adC + 1
                            ElseIf fVXSerial.DeviceType = "VXG" Then
                                maxIdFind = adC
                            ElseIf fVXSerial.DeviceType = "VX3" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXO" Then
                                maxIdFind = adC
                            ElseIf fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN" Then
                                maxIdFind = adC
                            End If
                            ' The range check and caps repeat those of the suffix branch, so a
                            ' change to one device group's limits must be made in both places.
                            If CInt(adId) >= 0 And CInt(adId) <= maxIdFind Then
                                callSetupVScrollBar.Value = adId
                                If fVXSerial.DeviceType = "VX1" Or fVXSerial.DeviceType = "VX2" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXL" Then
                                    If callSetupVScrollBar.Value > 41 Then callSetupVScrollBar.Value = 41
                                ElseIf fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXF" Then
                                    If callSetupVScrollBar.Value > 20 Then callSetupVScrollBar.Value = 20
                                ElseIf fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                                    If callSetupVScrollBar.Value > 171 Then callSetupVScrollBar.Value = 171
                                ElseIf fVXSerial.DeviceType = "VXG" Then
                                    If callSetupVScrollBar.Value > 490 Then callSetupVScrollBar.Value = 490
                                ElseIf fVXSerial.DeviceType = "VX3" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXO" Then
                                    If callSetupVScrollBar.Value > 990 Then callSetupVScrollBar.Value = 990
                                ElseIf fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN" Then
                                    If callSetupVScrollBar.Value > 740 Then callSetupVScrollBar.Value = 740
                                End If
                            End If
                        Catch ex As Exception
                        End Try
                        ' This is set even if the scroll update above failed, so a substring hit
                        ' always reports True.
                        returnValue = True
                        Exit For
                    End If
                Catch ex As Exception
                End Try
            Next
        End If

        ' The view is redrawn again so it reflects the scroll position chosen above.
        updateView()
        Return returnValue
    End Function
#End Region
End Class
