' Searches the entry list held by fVXDatFiles for the text typed in TBAPTFind and scrolls
' callSetupVScrollBar to the first entry that matches, returning True when one is found. Both
' functions refresh the list and view first, size the scan from the device type, and read each
' entry line as fixed-width columns. Each tries an exact suffix match first and falls back to a
' substring match. findaptCode compares against the match-code column and findaptNo against the
' apartment-number column; otherwise the two follow the same steps. Option Compare Text makes the
' = string comparisons in this file, including the device-type tests, ignore case.
Option Compare Text

Imports System.ComponentModel
Imports System.IO.Ports
Imports System.Text.RegularExpressions
Imports GardeRel.VXSerial
Imports Microsoft.Win32

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
#End Region

#Region " Find APT "

#Region " VXE VX1 "
    ''' <summary>
    ''' Returns True when some entry's match code ends with the search text, or failing that
    ''' contains it. The scroll position moves only on a match whose entry number passes the range
    ''' check.
    ''' </summary>
    Private Function findaptCode() As Boolean
        Dim RetStr As String = 0
        Dim matchdata As String = ""
        Dim findaptResult As Boolean = False        'used to end search and return true if found

        ' The list is refreshed before any reading so the scan sees the current entries; blank
        ' search text still causes this refresh before returning.
        updatedatList()
        updateView()                                'update datfiles view

        Dim aptnostr, aptstr, aptidstr, aptcheckstr As String        'strings to dissect the datLine
        Dim countdigit As Integer

        ' Blank or all-space search text returns False without scanning, because Trim turns a
        ' field of spaces into an empty string.
        If Trim(TBAPTFind.Text) = "" Then Return False

        Dim offset As Integer = 50
        Dim maxPointer As Integer

        ' maxPointer is the highest entry index for the device type, so the scan covers maxPointer
        ' + 1 entries, for example 50 for VX1 or 1000 for VX3. A type not named here leaves
        ' maxPointer at 0, so only entry 0 is checked.
        If fVXSerial.DeviceType = "VX1" Or fVXSerial.DeviceType = "VX2" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Then
            maxPointer = 49
        ElseIf fVXSerial.DeviceType = "VXR" Then
            maxPointer = 8
        ElseIf fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            maxPointer = 179
        ElseIf fVXSerial.DeviceType = "VXG" Then
            maxPointer = 499
        ElseIf fVXSerial.DeviceType = "VX3" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXO" Then
            maxPointer = 999
        ElseIf fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN" Then
            maxPointer = 749
        End If

        Dim i As Integer
        ' First pass, exact suffix match. Any line that throws while being read is skipped by the
        ' empty Catch, and so is a line shorter than 162 characters, whose option column cannot be
        ' taken.
        For i = 0 To maxPointer
            Try
                Dim datLine = fVXDatFiles.GetListLine(i + offset)
                ' Fixed-width columns: entry number 0-3, intercom number 4-35, apartment number
                ' 36-67, id 68-73, 74-89, match code 90-95, count 98-129, option 130-161. Only the
                ' entry number and the match code feed the search here.
                RetStr = Trim(datLine.Substring(0, 4))                'entry number from dat string
                aptidstr = Trim(datLine.Substring(68, 6))                'id from dat string
                matchdata = Trim(datLine.Substring(74, 16))
                aptcheckstr = Trim(datLine.Substring(90, 6))      'match code from dat string
                aptnostr = Trim(datLine.Substring(4, 32))         'Intercom no. from dat string
                aptstr = Trim(datLine.Substring(36, 32))          'apartment no. from dat string
                ' A count field that is not numeric leaves countdigit at 0 and does not skip the
                ' entry.
                Integer.TryParse(Trim(datLine.Substring(98, 32)), countdigit)      'check count from dat string
                Dim optstr As String = Trim(datLine.Substring(130, 32))      'option string

                ' A match code shorter than the search text cannot end with it, and this check
                ' also keeps the Mid start position at 1 or above.
                If aptcheckstr.Length >= Trim(TBAPTFind.Text).Length Then

                    ' Compares the search text with the last N characters of the match code, where
                    ' N is the trimmed search length. For match code A1234 and search 234, the
                    ' start is 5 - 3 + 1 = 3 and Mid returns 234, a match; search 123 would still
                    ' be compared with 234 and fail. The length argument only needs to reach the
                    ' end of the string.
                    If Trim(LCase(TBAPTFind.Text)) = Trim(Mid(LCase(aptcheckstr), aptcheckstr.Length - Trim(TBAPTFind.Text).Length + 1, aptcheckstr.Length + 1)) Then
                        ' Exit For leaves RetStr holding the matched entry's number for the scroll
                        ' step below.
                        findaptResult = True
                        Exit For
                    End If
                End If

            Catch ex As Exception

            End Try
        Next

        If findaptResult Then

            Try
                ' The entry number must convert and lie within 0..maxPointer before the scroll bar
                ' moves. A number outside that range, or one CInt cannot convert, leaves the
                ' scroll position unchanged while the function still returns True.
                If CInt(RetStr) >= 0 And CInt(RetStr) <= maxPointer Then

                    ' The position is set to the entry number and then capped at a top value for
                    ' the device type; on a VX4, for example, entry 175 becomes 171. VXR has no
                    ' cap branch.
                    callSetupVScrollBar.Value = CInt(RetStr)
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
        Else        'partial match

            ' Second pass, which runs only when no suffix match was found. The first entry whose
            ' match code contains the search text anywhere wins, and lines are read and skipped on
            ' error the same way as in the first pass.
            For j = 0 To maxPointer
                Try
                    Dim datLine = fVXDatFiles.GetListLine(j + offset)
                    RetStr = Trim(datLine.Substring(0, 4))                'entry number from dat string
                    aptidstr = Trim(datLine.Substring(68, 6))                'id from dat string
                    matchdata = Trim(datLine.Substring(74, 16))
                    aptcheckstr = Trim(datLine.Substring(90, 6))      'match code from dat string
                    aptnostr = Trim(datLine.Substring(4, 32))         'Intercom no. from dat string
                    aptstr = Trim(datLine.Substring(36, 32))          'apartment no. from dat string
                    Integer.TryParse(Trim(datLine.Substring(98, 32)), countdigit)      'check count from dat string
                    Dim optstr As String = Trim(datLine.Substring(130, 32))      'option string

                    Dim tmpaptcodStr As String = LCase(aptcheckstr)

                    ' Matches when the search text appears anywhere in the match code, ignoring
                    ' case. This pass trims the search text, so surrounding spaces are ignored.
                    If tmpaptcodStr.IndexOf(LCase(Trim(TBAPTFind.Text))) > -1 Then

                        Try
                            ' Same range check and per-device cap as the exact-match branch.
                            If CInt(RetStr) >= 0 And CInt(RetStr) <= maxPointer Then

                                callSetupVScrollBar.Value = CInt(RetStr)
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

                        ' True is set even when the entry number failed the range check and the
                        ' scroll bar did not move.
                        findaptResult = True
                        Exit For
                    End If

                Catch ex As Exception

                End Try
            Next

            ' The view is refreshed again only on this partial-match path, whether or not an entry
            ' matched; the exact-match path returns without this second refresh.
            updateView()            'update datfiles view
        End If

        ' True when either pass matched; False for blank search text or when no entry matched.
        Return findaptResult
    End Function
#End Region

#Region " VXR "

    ''' <summary>
    ''' Same search as findaptCode but against the apartment-number column (36-67). Returns True
    ''' when some entry's apartment number ends with, or failing that contains, the search text, and
    ''' scrolls to that entry with the same range check and caps.
    ''' </summary>
    Private Function findaptNo() As Boolean
        Dim RetStr As String = 0
        Dim matchdata As String = ""
        Dim findaptResult As Boolean = False        'used to end search and return true if found

        updatedatList()
        updateView()                                'update datfiles view

        Dim aptnostr, aptstr, aptidstr, aptcheckstr As String        'strings to dissect the datLine
        Dim countdigit As Integer

        If Trim(TBAPTFind.Text) = "" Then Return False

        ' Same starting line (50) and per-device entry count as findaptCode; an unlisted device
        ' type again scans only entry 0.
        Dim offset As Integer = 50
        Dim maxPointer As Integer

        If fVXSerial.DeviceType = "VX1" Or fVXSerial.DeviceType = "VX2" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Then
            maxPointer = 49
        ElseIf fVXSerial.DeviceType = "VXR" Then
            maxPointer = 8
        ElseIf fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            maxPointer = 179
        ElseIf fVXSerial.DeviceType = "VXG" Then
            maxPointer = 499
        ElseIf fVXSerial.DeviceType = "VX3" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXO" Then
            maxPointer = 999
        ElseIf fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN" Then
            maxPointer = 749
        End If

        Dim i As Integer
        ' Same first pass as findaptCode; a line that throws while being cut into columns,
        ' including one under 162 characters, is skipped.
        For i = 0 To maxPointer
            Try
                Dim datLine = fVXDatFiles.GetListLine(i + offset)
                RetStr = Trim(datLine.Substring(0, 4))                'entry number from dat string
                aptidstr = Trim(datLine.Substring(68, 6))                'id from dat string
                matchdata = Trim(datLine.Substring(74, 16))
                aptcheckstr = Trim(datLine.Substring(90, 6))      'match code from dat string
                aptnostr = Trim(datLine.Substring(4, 32))         'Intercom no. from dat string
                aptstr = Trim(datLine.Substring(36, 32))          'apartment no. from dat string
                Integer.TryParse(Trim(datLine.Substring(98, 32)), countdigit)      'check count from dat string
                Dim optstr As String = Trim(datLine.Substring(130, 32))      'option string

                ' Unlike findaptCode, the lengths here come from the search text as entered, not
                ' trimmed. The Mid start is the apartment length minus the search length plus 1;
                ' for apartment 12B and search 2B the start is 2, giving 2B, a match.
                If aptstr.Length >= TBAPTFind.Text.Length Then

                    If Trim(LCase(TBAPTFind.Text)) = Trim(Mid(LCase(aptstr), aptstr.Length - TBAPTFind.Text.Length + 1, aptstr.Length + 1)) Then

                        ' Exit For keeps RetStr at the matched entry's number.
                        findaptResult = True
                        Exit For
                    End If

                End If

            Catch ex As Exception

            End Try
        Next

        ' Scroll step identical to findaptCode: a range check on the entry number, then the
        ' per-device cap.
        If findaptResult Then

            Try
                If CInt(RetStr) >= 0 And CInt(RetStr) <= maxPointer Then

                    callSetupVScrollBar.Value = CInt(RetStr)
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
        Else        'partial match

            ' Fallback substring pass over the apartment-number column, run only when no apartment
            ' number ended with the search text.
            For j = 0 To maxPointer
                Try
                    Dim datLine = fVXDatFiles.GetListLine(j + offset)
                    RetStr = Trim(datLine.Substring(0, 4))                'entry number from dat string
                    aptidstr = Trim(datLine.Substring(68, 6))                'id from dat string
                    matchdata = Trim(datLine.Substring(74, 16))
                    aptcheckstr = Trim(datLine.Substring(90, 6))      'match code from dat string
                    aptnostr = Trim(datLine.Substring(4, 32))         'Intercom no. from dat string
                    aptstr = Trim(datLine.Substring(36, 32))          'apartment no. from dat string
                    Integer.TryParse(Trim(datLine.Substring(98, 32)), countdigit)      'check count from dat string
                    Dim optstr As String = Trim(datLine.Substring(130, 32))      'option string

                    ' Both sides are lowercased before IndexOf, which does not follow Option
                    ' Compare Text.
                    Dim tmpaptStr As String = LCase(aptstr)

                    ' Substring match on the apartment number. BuAPTFind_Click trims the search
                    ' text before the search.
                    If tmpaptStr.IndexOf(LCase(TBAPTFind.Text)) > -1 Then

                        Try
                            ' An entry number outside 0..maxPointer, or one CInt cannot convert,
                            ' leaves the scroll bar where it was.
                            If CInt(RetStr) >= 0 And CInt(RetStr) <= maxPointer Then

                                callSetupVScrollBar.Value = CInt(RetStr)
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

                        ' As in findaptCode, True is set even if the entry number failed the range
                        ' check.
                        findaptResult = True
                        Exit For
                    End If

                Catch ex As Exception

                End Try
            Next
            ' Refreshes the view after the partial pass only; the exact-match path skips this.
            updateView()            'update datfiles view
        End If

        ' True when either pass matched, False otherwise.
        Return findaptResult
    End Function
#End Region
#End Region


End Class
