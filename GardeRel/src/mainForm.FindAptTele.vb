' Searches the station records held in fVXDatFiles for one whose text fields end with the text in
' TBAPTFind, and scrolls the call-setup view to that station. The device type sets both how many
' records are scanned and how far the scroll bar may move. Option Compare Text makes every string
' comparison here case-insensitive. The list and view are refreshed before the search and the view
' is redrawn again afterwards.
Option Compare Text

Imports VB = Microsoft.VisualBasic
Imports System.IO.Ports
Imports Newtonsoft


Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    Private Function findAptTele() As Boolean
        Dim Index As Integer
        Dim aptName As String = "0"
        Dim aptTele As String = ""
        Dim totalItems As Integer
        Dim foundaddress As Boolean
        Dim dataString As String
        Dim TRUncapptname As String
        Dim ROuncapptname As String
        Dim FR1uncapptname As String
        Dim FR2uncapptname As String
        Dim tempNum As Integer
        Dim tempString As String
        Dim findDataString As String
        Dim MAXdatalength As Integer

        foundaddress = False
        ' The record list and view are refreshed first, so the search reads current data even when
        ' the search box turns out to be empty.
        updatedatList()
        updateView()

        ' An empty or blank search leaves the function with its default result of False.
        If Trim(TBAPTFind.Text) = "" Then Exit Function

        ' Station records start at offset 50 in fVXDatFiles, so loop index 0 reads entry 50.
        totalItems = 50

        '| NOTE: 1000 is the maximum stations an apartment call button module can have
        If fVXSerial.DeviceType = "VX1" Or fVXSerial.DeviceType = "VX2" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or _
            fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Then
            MAXdatalength = 49
        ElseIf fVXSerial.DeviceType = "VXR" Then
            MAXdatalength = 8
        ElseIf fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or _
             fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            MAXdatalength = 179
        ElseIf fVXSerial.DeviceType = "VXG" Then
            MAXdatalength = 499
        ElseIf fVXSerial.DeviceType = "VX3" Or fVXSerial.DeviceType = "VXC" Or _
             fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXO" Then
            MAXdatalength = 999
        ElseIf fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN" Then
            MAXdatalength = 749
        End If

        ' A device type that none of the branches list leaves MAXdatalength at 0, so only the
        ' first record is checked. Any exception while reading or slicing a record is swallowed,
        ' and the loop moves on to the next index.
        For Index = 0 To MAXdatalength
            Try
                dataString = fVXDatFiles((Index + totalItems))

                ' Records are fixed-width. The station number is in columns 1–4, and the
                ' searchable fields are in columns 5–36, 37–68, 99–130 and 131–162.
                aptName = Trim(Mid(dataString, 1, 4))
                aptTele = Trim(Mid(dataString, 69, 6))
                TRUncapptname = Trim(Mid(dataString, 75, 16))
                ROuncapptname = Trim(Mid(dataString, 91, 6))
                FR1uncapptname = Trim(Mid(dataString, 5, 32))
                FR2uncapptname = Trim(Mid(dataString, 37, 32))
                tempString = Trim(Mid(dataString, 99, 32))
                findDataString = Trim(Mid(dataString, 131, 32))

                ' Each field is tested as a suffix match. For a field "APT 12" and a search of
                ' "12", Mid starts at 6-2+1=5 and returns "12", so it matches. The first matching
                ' field stops the loop, which leaves aptName holding that record's station number.
                If FR1uncapptname.Length >= TBAPTFind.Text.Length Then
                    If (Trim(TBAPTFind.Text) = Trim(Mid(FR1uncapptname, ((FR1uncapptname.Length - TBAPTFind.Text.Length) + 1), FR1uncapptname.Length + 1))) Then
                        foundaddress = True
                        Exit For
                    End If
                End If
                If FR2uncapptname.Length >= TBAPTFind.Text.Length Then
                    If (Trim(TBAPTFind.Text) = Trim(Mid(FR2uncapptname, ((FR2uncapptname.Length - TBAPTFind.Text.Length) + 1), FR2uncapptname.Length + 1))) Then
                        foundaddress = True
                        Exit For
                    End If
                End If

                If tempString.Length >= TBAPTFind.Text.Length Then
                    If (Trim(TBAPTFind.Text) = Trim(Mid(tempString, ((tempString.Length - TBAPTFind.Text.Length) + 1), tempString.Length + 1))) Then
                        foundaddress = True
                        Exit For
                    End If
                End If
                If findDataString.Length >= TBAPTFind.Text.Length Then
                    If (Trim(TBAPTFind.Text) = Trim(Mid(findDataString, ((findDataString.Length - TBAPTFind.Text.Length) + 1), findDataString.Length + 1))) Then
                        foundaddress = True
                        Exit For
                    End If
                End If
            Catch ex As Exception

            End Try
        Next

        If foundaddress Then

            Try
                ' The upper bound for an acceptable station number is one past MAXdatalength for
                ' the 8-, 49- and 179-limit families, and equal to MAXdatalength for the others.
                If fVXSerial.DeviceType = "VX1" Or fVXSerial.DeviceType = "VX2" Or fVXSerial.DeviceType = "VXA" Or _
                    fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" _
                    Or fVXSerial.DeviceType = "VXR" Then
                    tempNum = (MAXdatalength + 1)
                ElseIf fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                    tempNum = (MAXdatalength + 1)
                ElseIf fVXSerial.DeviceType = "VXG" Then
                    tempNum = MAXdatalength
                ElseIf fVXSerial.DeviceType = "VX3" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXJ" _
                    Or fVXSerial.DeviceType = "VXO" Then
                    tempNum = MAXdatalength
                ElseIf fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN" Then
                    tempNum = MAXdatalength
                End If
                ' A station number that is not numeric makes CInt throw. The catch below absorbs
                ' that, so the scroll position stays unchanged while the function still reports a
                ' match.
                If CInt(aptName) >= 0 And CInt(aptName) <= tempNum Then
                    callSetupVScrollBar.Value = CInt(aptName)
                    ' After the scroll bar is set to the station number, it is capped at a
                    ' per-family ceiling. For example, station 45 on a VX1 becomes 41, and station
                    ' 995 on a VX3 becomes 990.
                    If fVXSerial.DeviceType = "VX1" Or fVXSerial.DeviceType = "VX2" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXL" Then
                        If callSetupVScrollBar.Value > 41 Then
                            callSetupVScrollBar.Value = 41
                        End If
                    ElseIf fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXF" Then
                        If callSetupVScrollBar.Value > 20 Then
                            callSetupVScrollBar.Value = 20
                        End If
                    ElseIf fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                        If callSetupVScrollBar.Value > 171 Then
                            callSetupVScrollBar.Value = 171
                        End If
                    ElseIf fVXSerial.DeviceType = "VXG" Then
                        If callSetupVScrollBar.Value > 490 Then
                            callSetupVScrollBar.Value = 490
                        End If
                    ElseIf fVXSerial.DeviceType = "VX3" Or fVXSerial.DeviceType = "VXC" Or _
                         fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXO" Then
                        If callSetupVScrollBar.Value > 990 Then
                            callSetupVScrollBar.Value = 990
                        End If
                    ElseIf fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN" Then
                        If callSetupVScrollBar.Value > 740 Then
                            callSetupVScrollBar.Value = 740
                        End If
                    End If
                End If
            Catch ex As Exception

            End Try
        End If

        ' The view is redrawn so that it reflects the new scroll position, or the unchanged one
        ' when nothing was found.
        updateView()

        ' True means a record matched, even if the scroll bar could not be moved to it.
        Return foundaddress
    End Function

End Class
