' Implements the form's find buttons, which look up typed text in fixed-width lines read with
' fVXDatFiles.GetListLine and, on a match, show the line's location and scroll a bar to it. Three
' blocks of 1000 lines (starting at 550, 1550 and 2550) each get two handlers: one matches the
' 16-character column at positions 37–52 first as a suffix and then as a substring, the other
' matches the 32-character column at positions 5–36 as a suffix only. The first four characters of
' a line are its location, converted with CInt and capped at 990 before going onto the scroll bar.
' Option Compare Text makes every = comparison on strings here ignore case, including the suffix
' checks that never call ToLower.
Option Compare Text
Imports VX_GSM_ToolKit
Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    Private Sub BuFindDTOName_Click(sender As System.Object, e As System.EventArgs) Handles BuFindDTOName.Click
        ' Assigning 0 to a String gives "0"; loc and tempDTO keep the values of the last line
        ' read, so after a full scan without a match they hold that line's fields.
        Dim loc As String = 0
        Dim tempDTO As String = ""
        Dim found = False
        Dim tempstring2 As String
        ' Refreshes the list and view before GetListLine is read, so the scan sees current data.
        updatedatList()
        updateView()
        LaFindDTOInfo.Text = ""

        ' Whitespace-only input returns here with the info label already cleared and no not-found
        ' message.
        If Trim(TBFindDTOName.Text) = "" Then
            Exit Sub
        End If

        Dim start As Integer = 550
        Dim count As Integer = 999

        Dim dtoLine As String
        For i = 0 To count
            Try
                dtoLine = Me.fVXDatFiles.GetListLine(i + start)
                ' Fixed-width layout: 1–4 location, 5–36 the 32-character column, 37–52 the
                ' 16-character column; Mid returns whatever part exists on short lines.
                loc = Mid(dtoLine, 1, 4)
                tempstring2 = Trim(Mid(dtoLine, 5, 32))
                tempDTO = Trim(Mid(dtoLine, 37, 16))
                ' Ensures the Mid start at the next line is at least 1, because Mid throws on a
                ' start below 1.
                If tempDTO.Length >= TBFindDTOName.Text.Length Then

                    ' Compares the last N characters, where N is the raw input length. Example:
                    ' "Home Office" (11) and "office" (6) give start 6, and Mid returns "Office",
                    ' which matches once both are lowercased.
                    If Trim(Me.TBFindDTOName.Text.ToLower) = Trim(Mid(tempDTO.ToLower, tempDTO.Length - TBFindDTOName.Text.Length + 1, tempDTO.Length + 1)) Then

                        found = True
                        ' Leaves the loop at the first suffix match, keeping that line's loc and
                        ' tempDTO.
                        GoTo foundEND
                    End If
                End If
            Catch ex As Exception

            End Try
        Next i
        'check half found
foundEND:
        ' Also reached by falling out of the loop, with found still False.
        If found = True Then
            LaFindDTOInfo.Text = RM.GetString("Location", culture) & " " & loc & "  " & tempDTO
            Try

                ' CInt throws on a non-numeric location; that exception, and any from setting the
                ' scroll bar, is swallowed, so the label still shows the match while the bar stays
                ' where it was.
                If CInt(loc) >= 0 And CInt(loc) <= count Then

                    dialToOpenVScrollBar.Value = CInt(loc)
                    ' Caps the position at 990, e.g. a location of "0995" converts to 995 and is
                    ' lowered to 990.
                    If dialToOpenVScrollBar.Value > 990 Then
                        dialToOpenVScrollBar.Value = 990
                    End If
                End If
            Catch ex As Exception

            End Try
        Else
            ' No suffix match, so the lines are scanned again for the input anywhere in the
            ' column; the first hit wins.
            For i = 0 To count
                Try
                    dtoLine = Me.fVXDatFiles.GetListLine(i + start)

                    loc = Mid(dtoLine, 1, 4)
                    tempstring2 = Trim(Mid(dtoLine, 5, 32))
                    tempDTO = Trim(Mid(dtoLine, 37, 16))

                    tempstring2 = tempDTO.ToLower
                    ' IndexOf on two lowercased strings, e.g. "office" is found in "home office 2"
                    ' at index 5.
                    If tempstring2.IndexOf(Me.TBFindDTOName.Text.ToLower) > -1 Then

                        found = True
                        LaFindDTOInfo.Text = RM.GetString("Location", culture) & " " & loc & "  " & tempDTO

                        Try

                            If CInt(loc) >= 0 And CInt(loc) <= count Then

                                dialToOpenVScrollBar.Value = CInt(loc)
                                If dialToOpenVScrollBar.Value > 990 Then
                                    dialToOpenVScrollBar.Value = 990
                                End If
                            End If
                        Catch ex As Exception

                        End Try
                        ' Stops at the first substring hit, so later lines are never examined.
                        Exit For
                    End If
                Catch ex As Exception

                End Try
            Next i
        End If
        updateView()
        ' The not-found message goes to LaCodeFound, not to the info label cleared earlier.
        If Not found Then
            LaCodeFound.Text = RM.GetString("NotFound", culture)
        End If
    End Sub

    Private Sub BuFindDTO_Click(sender As System.Object, e As System.EventArgs) Handles BuFindDTO.Click
        Dim loc As String = 0
        Dim tempDTO As String = ""
        Dim found = False
        Dim tempstring2 As String
        updatedatList()
        updateView()
        LaFindDTOInfo.Text = ""

        If Trim(TBFindDTO.Text) = "" Then
            Exit Sub
        End If

        Dim start As Integer = 550
        Dim count As Integer = 999

        ' Not binds tighter than And, and And tighter than Or, so this reads (not VXI and not VXJ)
        ' or VXN or VXO. For "VXI" every part is false and the first scan is skipped.
        If Not Me.fVXSerial.DeviceType = "VXI" _
            And Not Me.fVXSerial.DeviceType = "VXJ" _
            Or Me.fVXSerial.DeviceType = "VXN" _
            Or Me.fVXSerial.DeviceType = "VXO" Then

            Dim dtoLine As String
            For i = 0 To count
                Try
                    dtoLine = Me.fVXDatFiles.GetListLine(i + start)
                    loc = Mid(dtoLine, 1, 4)
                    tempstring2 = Trim(Mid(dtoLine, 5, 32))
                    tempDTO = Trim(Mid(dtoLine, 37, 16))
                    ' Guards the Mid start in the next comparison, as in the search over the
                    ' 16-character column.
                    If tempstring2.Length >= TBFindDTO.Text.Length Then

                        ' No ToLower here; Option Compare Text makes this equality ignore case
                        ' anyway.
                        If Trim(TBFindDTO.Text) = Trim(Mid(tempstring2, tempstring2.Length - TBFindDTO.Text.Length + 1, tempstring2.Length + 1)) Then

                            found = True
                            GoTo foundEND
                        End If
                    End If
                Catch ex As Exception

                End Try
            Next
        End If
' Reached by falling through as well, after a full scan or when the device check skipped the scan.
foundEND:
        If found = True Then
            LaFindDTOInfo.Text = RM.GetString("Location", culture) & " " & loc & "  " & tempDTO
            Try

                If CInt(loc) >= 0 And CInt(loc) <= count Then

                    dialToOpenVScrollBar.Value = CInt(loc)
                    If dialToOpenVScrollBar.Value > 990 Then
                        dialToOpenVScrollBar.Value = 990
                    End If
                End If
            Catch ex As Exception

            End Try
        Else
            start = 4800 'sets
            ' count now bounds both the loop, 32 lines, and the range check on loc below.
            count = 31

            Dim setLine As String
            For i = 0 To count
                Try
                    setLine = Me.fVXDatFiles.GetListLine(i + start)
                    ' Only the location and the 32-character column are read here; tempDTO keeps
                    ' its last value and is left out of the label.
                    loc = Mid(setLine, 1, 4)
                    tempstring2 = Trim(Mid(setLine, 5, 32))
                    If tempstring2.Length >= TBFindDTO.Text.Length Then

                        If Trim(TBFindDTO.Text) = Trim(Mid(tempstring2, tempstring2.Length - TBFindDTO.Text.Length + 1, tempstring2.Length + 1)) Then

                            found = True
                            GoTo foundEND2
                        End If
                    End If
                Catch ex As Exception

                End Try
            Next
foundEND2:
            If found = True Then
                LaFindDTOInfo.Text = RM.GetString("Location", culture) & " " & loc
                Try

                    ' Locations outside 0–31 leave VScrollBarTempDTO unchanged, as do a failed
                    ' CInt or a rejected assignment.
                    If CInt(loc) >= 0 And CInt(loc) <= count Then

                        VScrollBarTempDTO.Value = CInt(loc)
                        ' Caps this bar at 27, e.g. location 30 becomes 27.
                        If VScrollBarTempDTO.Value > 27 Then
                            VScrollBarTempDTO.Value = 27
                        End If
                    End If
                Catch ex As Exception

                End Try
            Else
                ' Only reached when neither block matched, so a hit in the first block never shows
                ' this message.
                LaCodeFound.Text = RM.GetString("NotFound", culture)
            End If
        End If
        updateView()
    End Sub

    Private Sub BuFindDTO2Name_Click(sender As System.Object, e As System.EventArgs) Handles BuFindDTO2Name.Click
        Dim loc As String = 0
        Dim tempDTO As String = ""
        Dim found = False
        Dim tempstring2 As String
        updatedatList()
        updateView()
        LaFindDTO2Info.Text = ""

        If Trim(TBFindDTO2Name.Text) = "" Then
            Exit Sub
        End If

        Dim start As Integer = 1550
        Dim count As Integer = 999

        Dim dtoLine As String
        For i = 0 To count
            Try
                dtoLine = Me.fVXDatFiles.GetListLine(i + start)
                loc = Mid(dtoLine, 1, 4)
                tempstring2 = Trim(Mid(dtoLine, 5, 32))
                tempDTO = Trim(Mid(dtoLine, 37, 16))
                If tempDTO.Length >= TBFindDTO2Name.Text.Length Then

                    ' Suffix match with both sides lowercased; the start is at least 1 because of
                    ' the length guard above.
                    If Trim(TBFindDTO2Name.Text.ToLower) = Trim(Mid(tempDTO.ToLower, tempDTO.Length - TBFindDTO2Name.Text.Length + 1, tempDTO.Length + 1)) Then

                        found = True
                        ' The label sits after the loop, so the jump keeps the matching line's loc
                        ' and tempDTO.
                        GoTo foundEND2
                    End If
                End If
            Catch ex As Exception

            End Try
        Next i
        'check half found
foundEND2:
        If found = True Then
            LaFindDTO2Info.Text = RM.GetString("Location", culture) & " " & loc & "  " & tempDTO
            Try

                ' loc is a location from the line, so this range check uses count, not the
                ' absolute line number.
                If CInt(loc) >= 0 And CInt(loc) <= count Then

                    dialToOpen2VScrollBar.Value = CInt(loc)
                    If dialToOpen2VScrollBar.Value > 990 Then
                        dialToOpen2VScrollBar.Value = 990
                    End If
                End If
            Catch ex As Exception

            End Try
        Else
            For i = 0 To count
                Try
                    dtoLine = Me.fVXDatFiles.GetListLine(i + start)

                    loc = Mid(dtoLine, 1, 4)
                    tempstring2 = Trim(Mid(dtoLine, 5, 32))
                    tempDTO = Trim(Mid(dtoLine, 37, 16))

                    tempstring2 = tempDTO.ToLower
                    ' Substring fallback, used only when no suffix matched in the first pass.
                    If tempstring2.IndexOf(Me.TBFindDTO2Name.Text.ToLower) > -1 Then

                        found = True
                        LaFindDTO2Info.Text = RM.GetString("Location", culture) & " " & loc & "  " & tempDTO

                        Try

                            If CInt(loc) >= 0 And CInt(loc) <= count Then

                                dialToOpen2VScrollBar.Value = CInt(loc)
                                If dialToOpen2VScrollBar.Value > 990 Then
                                    dialToOpen2VScrollBar.Value = 990
                                End If
                            End If
                        Catch ex As Exception

                        End Try
                        ' Only the first substring hit is shown.
                        Exit For
                    End If
                Catch ex As Exception

                End Try
            Next i
        End If
        updateView()
        If Not found Then
            ' Not-found is reported on LaFindDTO2 rather than the cleared info label.
            LaFindDTO2.Text = RM.GetString("NotFound", culture)
        End If
    End Sub

    Private Sub BuFindDTO2_Click(sender As System.Object, e As System.EventArgs) Handles BuFindDTO2.Click
        Dim loc As String = 0
        Dim tempDTO As String = ""
        Dim found = False
        Dim tempstring2 As String
        ' Unlike the handler for the 16-character column, this one does not call updatedatList or
        ' updateView before scanning.
        LaFindDTO2Info.Text = ""

        If Trim(TBFindDTO2.Text) = "" Then
            Exit Sub
        End If

        Dim start As Integer = 1550
        Dim count As Integer = 999

        Dim dtoLine As String
        For i = 0 To count
            Try
                dtoLine = Me.fVXDatFiles.GetListLine(i + start)
                loc = Mid(dtoLine, 1, 4)
                tempstring2 = Trim(Mid(dtoLine, 5, 32))
                tempDTO = Trim(Mid(dtoLine, 37, 16))
                If tempstring2.Length >= TBFindDTO2.Text.Length Then

                    ' Option Compare Text makes this comparison ignore case, e.g. "abc" matches a
                    ' column ending in "ABC".
                    If Trim(TBFindDTO2.Text) = Trim(Mid(tempstring2, tempstring2.Length - TBFindDTO2.Text.Length + 1, tempstring2.Length + 1)) Then

                        found = True
                        GoTo foundEND
                    End If
                End If
            Catch ex As Exception

            End Try
        Next i
foundEND:
        If found = True Then
            LaFindDTO2Info.Text = RM.GetString("Location", culture) & " " & loc & "  " & tempDTO
            Try

                ' A failed conversion or a rejected scroll value is swallowed; the location label
                ' set above remains.
                If CInt(loc) >= 0 And CInt(loc) <= count Then

                    dialToOpen2VScrollBar.Value = CInt(loc)
                    If dialToOpen2VScrollBar.Value > 990 Then
                        dialToOpen2VScrollBar.Value = 990
                    End If
                End If
            Catch ex As Exception

            End Try
        End If
        ' The view is refreshed only after the search.
        updateView()
        If Not found Then
            LaFindDTO2.Text = RM.GetString("NotFound", culture)
        End If
    End Sub

    Private Sub BuFindDTO3Name_Click(sender As System.Object, e As System.EventArgs) Handles BuFindDTO3Name.Click
        Dim loc As String = 0
        Dim tempDTO As String = ""
        Dim found = False
        Dim tempstring2 As String
        updatedatList()
        updateView()
        LaFindDTO3Info.Text = ""

        If Trim(TBFindDTO3Name.Text) = "" Then
            Exit Sub
        End If

        Dim start As Integer = 2550
        Dim count As Integer = 999

        Dim dtoLine As String
        For i = 0 To count
            Try
                dtoLine = Me.fVXDatFiles.GetListLine(i + start)
                loc = Mid(dtoLine, 1, 4)
                tempstring2 = Trim(Mid(dtoLine, 5, 32))
                tempDTO = Trim(Mid(dtoLine, 37, 16))
                If tempDTO.Length >= TBFindDTO3Name.Text.Length Then

                    ' Suffix match on lowercased text, e.g. "net" matches "Home Net" because the
                    ' last three characters are "Net".
                    If Trim(TBFindDTO3Name.Text.ToLower) = Trim(Mid(tempDTO.ToLower, tempDTO.Length - TBFindDTO3Name.Text.Length + 1, tempDTO.Length + 1)) Then

                        found = True
                        GoTo foundEND3
                    End If
                End If
            Catch ex As Exception

            End Try
        Next i
        'check half found
foundEND3:
        If found = True Then
            LaFindDTO3Info.Text = RM.GetString("Location", culture) & " " & loc & "  " & tempDTO
            Try

                ' The bar takes the location from the line and is capped at 990 below.
                If CInt(loc) >= 0 And CInt(loc) <= count Then

                    dialToOpen3VScrollBar.Value = CInt(loc)
                    If dialToOpen3VScrollBar.Value > 990 Then
                        dialToOpen3VScrollBar.Value = 990
                    End If
                End If
            Catch ex As Exception

            End Try
        Else
            For i = 0 To count
                Try
                    dtoLine = Me.fVXDatFiles.GetListLine(i + start)

                    loc = Mid(dtoLine, 1, 4)
                    tempstring2 = Trim(Mid(dtoLine, 5, 32))
                    tempDTO = Trim(Mid(dtoLine, 37, 16))

                    tempstring2 = tempDTO.ToLower
                    ' Substring fallback; the first line containing the input anywhere in the
                    ' column wins.
                    If tempstring2.IndexOf(Me.TBFindDTO3Name.Text.ToLower) > -1 Then

                        found = True
                        LaFindDTO3Info.Text = RM.GetString("Location", culture) & " " & loc & "  " & tempDTO

                        Try

                            If CInt(loc) >= 0 And CInt(loc) <= count Then

                                dialToOpen3VScrollBar.Value = CInt(loc)
                                If dialToOpen3VScrollBar.Value > 990 Then
                                    dialToOpen3VScrollBar.Value = 990
                                End If
                            End If
                        Catch ex As Exception

                        End Try
                        Exit For
                    End If
                Catch ex As Exception

                End Try
            Next i
        End If
        updateView()
        If Not found Then
            ' Not-found goes to LaFindDTO3.
            LaFindDTO3.Text = RM.GetString("NotFound", culture)
        End If
    End Sub

    Private Sub BuFindDTO3_Click(sender As System.Object, e As System.EventArgs) Handles BuFindDTO3.Click
        Dim loc As String = 0
        Dim tempDTO As String = ""
        Dim found = False
        Dim tempstring2 As String
        LaFindDTO3Info.Text = ""

        If Trim(TBFindDTO3.Text) = "" Then
            Exit Sub
        End If

        Dim start As Integer = 2550
        Dim count As Integer = 999

        Dim dtoLine As String
        For i = 0 To count
            Try
                dtoLine = Me.fVXDatFiles.GetListLine(i + start)
                loc = Mid(dtoLine, 1, 4)
                tempstring2 = Trim(Mid(dtoLine, 5, 32))
                tempDTO = Trim(Mid(dtoLine, 37, 16))
                ' The length guard keeps the Mid start at 1 or more; a failed line read is skipped
                ' by the empty Catch.
                If tempstring2.Length >= TBFindDTO3.Text.Length Then

                    ' Input longer than the column never reaches this line, so shorter columns
                    ' cannot produce a match.
                    If Trim(TBFindDTO3.Text) = Trim(Mid(tempstring2, tempstring2.Length - TBFindDTO3.Text.Length + 1, tempstring2.Length + 1)) Then

                        found = True
                        GoTo foundEND
                    End If
                End If
            Catch ex As Exception

            End Try
        Next i
foundEND:
        If found = True Then
            LaFindDTO3Info.Text = RM.GetString("Location", culture) & " " & loc & "  " & tempDTO
            Try

                If CInt(loc) >= 0 And CInt(loc) <= count Then

                    dialToOpen3VScrollBar.Value = CInt(loc)
                    If dialToOpen3VScrollBar.Value > 990 Then
                        dialToOpen3VScrollBar.Value = 990
                    End If
                End If
            Catch ex As Exception

            End Try
        End If
        ' The view is refreshed after any scroll change; the not-found message follows only when
        ' nothing matched.
        updateView()
        If Not found Then
            LaFindDTO3.Text = RM.GetString("NotFound", culture)
        End If
    End Sub
End Class
