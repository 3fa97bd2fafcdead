' Uploads a device's configuration over the serial port in a fixed order: general settings first,
' then free timebands, access timebands, access levels and the APN block for most types, then
' holidays for a narrower set. Each step picks an address range by matching fVXSerial.DeviceType.
' For each location it asks fDataRdWr to build a frame from fVXDatFiles and passes that frame to
' SendTries, showing a localized failure message when the flags checked afterwards do not pass.
' All four methods share the form's progress bar, status label and fVXSerial.InfoStatus; each sets
' a label at the start and normally clears them at the end through updateView. Option Compare Text
' makes every DeviceType comparison case-insensitive, so "vx4" matches "VX4".
Option Compare Text

Imports System.IO.Ports
Imports System.Threading
Imports Microsoft.VisualBasic.PowerPacks
Imports VB = Microsoft.VisualBasic

Imports GardeRel.PublicVariables


Imports Newtonsoft.Json      ''download from Nuget website


Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

#Region "Terminal Panel"
    ''' <summary>
    ''' Writes one settings location per pass, then chains to the timeband, APN and holiday uploads
    ''' depending on the device type.
    ''' </summary>
    Private Sub UploadSettings()
        Dim SearchLinesTimeOut As Boolean = False
        Dim SearchLinesfail As Boolean = False
        Dim SearchLinesSearchLen As Integer = 0
        Dim LineLen_Local As Integer = 16
        Dim LineLine As Integer = 0
        Dim tmpstr As String = ""
        Dim retbytes() As Byte
        Dim counter As Integer
        Dim SettingsAdds As Integer
        Dim c As Double

        ' Each device group fixes the first settings location, the last loop index and the divisor
        ' c, which is LineLine / 100 so the last pass shows 100%, e.g. 15 / 0.15 = 100. A type not
        ' listed leaves all three at zero, so the loop runs once and writes location 0.
        If fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VX6" Or fVXSerial.DeviceType = "VXA" Or _
                                   fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or _
                            fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Then
            SettingsAdds = 1504
            LineLine = 15
            c = 0.15

        ElseIf fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or _
    fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or _
        fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
            SettingsAdds = 3500
            LineLine = 25
            c = 0.25

        ElseIf fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or _
                    fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            SettingsAdds = 3992
            LineLine = 34
            c = 0.34


        ElseIf fVXSerial.DeviceType = "VXR" Then

            SettingsAdds = 1700 '0x06A4
            LineLine = 23

            c = 0.23

        End If

        ' Maximum is LineLine + 1 because the loop runs from 0 to LineLine inclusive, e.g. 16
        ' passes for LineLine 15.
        ToolStripProgressBar1.Maximum = LineLine + 1
        fVXSerial.InfoStatus = RM.GetString("UploadingSettings", culture)
        updateView()
        For counter = 0 To LineLine
            Threading.Thread.Sleep(50)
            ToolStripStatusLabel1.Text = " " & (counter / c).ToString("F0", Globalization.CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()
            ' Value is not reset on entry, so if it starts above zero the increment can pass
            ' Maximum; the ProgressBar then throws and the empty Catch lets the upload continue.
            Try
                ToolStripProgressBar1.Value += 1
            Catch ex As Exception
            End Try
            ' SettingsAdds advances by one per pass, so a VX4-group device gets locations 1504
            ' through 1519.
            retbytes = fDataRdWr.Write_Settings_Location(fVXSerial, fVXDatFiles, SettingsAdds)
            ' The flags are reset before each send so the previous location's result cannot carry
            ' into this check.
            SearchLinesTimeOut = False
            SearchLinesfail = False
            SendTries(SearchLinesTimeOut, SearchLinesfail, retbytes)

            ' The message appears when either flag is still False after SendTries; xxxx in the
            ' localized text is replaced by the pass index, not the location number.
            If (SearchLinesTimeOut = False Or SearchLinesfail = False) Then
                tmpstr = RM.GetString("UploadingFailed", culture)
                tmpstr = tmpstr.Replace("xxxx", counter.ToString())
                MessageBox.Show(tmpstr)
            End If

            SettingsAdds += 1
            Try
                ' Drops any reply bytes still waiting so they are not read as the answer to the
                ' next frame.
                VXSerialPort.DiscardInBuffer()
            Catch ex As Exception

            End Try
        Next

        ' VXR has three more locations outside its main range. 2243 and 2244 are sent in the loop,
        ' and their failure text shows index 0 or 1. 2245 is sent last and is reported by its own
        ' number.
        If fVXSerial.DeviceType = "VXR" Then

            For counter = 0 To 1
                Threading.Thread.Sleep(50)
                retbytes = fDataRdWr.Write_Settings_Location(fVXSerial, fVXDatFiles, 2243 + counter)
                SearchLinesTimeOut = False
                SearchLinesfail = False
                SendTries(SearchLinesTimeOut, SearchLinesfail, retbytes)

                If (SearchLinesTimeOut = False Or SearchLinesfail = False) Then
                    tmpstr = RM.GetString("UploadingFailed", culture)
                    tmpstr = tmpstr.Replace("xxxx", counter.ToString())
                    MessageBox.Show(tmpstr)
                End If
                Try
                    VXSerialPort.DiscardInBuffer()
                Catch ex As Exception

                End Try
            Next

            Threading.Thread.Sleep(50)
            retbytes = fDataRdWr.Write_Settings_Location(fVXSerial, fVXDatFiles, 2245)
            SearchLinesTimeOut = False
            SearchLinesfail = False
            SendTries(SearchLinesTimeOut, SearchLinesfail, retbytes)

            If (SearchLinesTimeOut = False Or SearchLinesfail = False) Then
                tmpstr = RM.GetString("UploadingFailed", culture)
                tmpstr = tmpstr.Replace("xxxx", 2245.ToString())
                MessageBox.Show(tmpstr)
            End If

            Try
                VXSerialPort.DiscardInBuffer()
            Catch ex As Exception

            End Try

        End If


        ' VX4, VX5, VX6 and VX7 match neither this list nor the holiday list, so they receive
        ' settings only.
        If fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXC" Or _
            fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or _
        fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or _
        fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXK" Or _
                    fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Or fVXSerial.DeviceType = "VXR" Then
            UploadTimebands()
            UploadAPN()
        End If

        ' VXA, VXB, VXC and VXD get timebands and APN but no holidays.
        If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXG" Or _
        fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or _
   fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXK" Or _
               fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Or fVXSerial.DeviceType = "VXR" Then
            UploadHolidays()
        End If

        ' Runs after all chained uploads, each of which resets the bar to its own maximum.
        ToolStripProgressBar1.Value = 0

        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()

    End Sub


    ''' <summary>
    ''' Sends up to three blocks of ten records: free timebands, access timebands, then access
    ''' levels. Each block has its own source range and a fixed SettingsAdds base (5000, 5100, 5200)
    ''' that advances by one per record.
    ''' </summary>
    Private Sub UploadTimebands()
        Dim retbytes() As Byte
        Dim c As Double
        Dim SearchLinesTimeOut As Boolean = False
        Dim SearchLinesfail As Boolean = False
        Dim tmpstr As String = ""
        Dim counter As Integer = 0
        Dim SettingsAdds As Integer = 1550
        Dim LineLen_Local As Integer = 16
        Dim tempMin As Integer
        Dim tempMax As Integer

        ReDim retbytes(20 - 1)

        ToolStripProgressBar1.Value = 0
        ' Maximum 30 covers three blocks of ten. c = 0.3 makes the label climb from 0 to 30%
        ' within each block, e.g. the tenth record gives 9 / 0.3 = 30.
        ToolStripProgressBar1.Maximum = 30
        c = 0.3
        fVXSerial.InfoStatus = RM.GetString("UploadingTimebands", culture)
        updateView()
        ' Unknown types return before anything is sent, leaving InfoStatus and the reset progress
        ' bar as set above.
        If (fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or _
                    fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL") Then
            tempMin = 1645
            tempMax = 1654

        ElseIf (fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or _
   fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO") Then
            tempMin = 3525
            tempMax = 3534

        ElseIf (fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or _
                fVXSerial.DeviceType = "VXM") Then
            tempMin = 4026
            tempMax = 4035

        ElseIf (fVXSerial.DeviceType = "VXR") Then
            tempMin = 1806
            tempMax = 1815
        Else
            Exit Sub
        End If

        ' Free timeband records pair the source index counter with 5000 plus the offset, e.g. VXR
        ' sends 1806 with 5000 through 1815 with 5009.
        SettingsAdds = 5000
        For counter = tempMin To tempMax
            VXSerialPort.DiscardInBuffer()
            ' This increment is not wrapped in Try. The three blocks add exactly 30, matching
            ' Maximum after the reset to 0.
            ToolStripProgressBar1.Value += 1
            ToolStripStatusLabel1.Text = " " & ((counter - tempMin) / c).ToString("F0", Globalization.CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()
            retbytes = fDataRdWr.Write_FreeTimebands_Location(fVXSerial, fVXDatFiles, counter, SettingsAdds)
            SearchLinesTimeOut = False
            SearchLinesfail = False
            SendTries(SearchLinesTimeOut, SearchLinesfail, retbytes)

            If (SearchLinesTimeOut = False Or SearchLinesfail = False) Then
                tmpstr = RM.GetString("UploadProxFailed", culture)
                tmpstr = tmpstr.Replace("xxxx", counter.ToString())
                MessageBox.Show(tmpstr)
            End If
            SettingsAdds += 1
        Next




        ' VXC, VXG, VXI and VXJ fall to the Else branch, so they send only the free timebands, and
        ' the display is cleared before returning.
        If (fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or _
                    fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL") Then
            tempMin = 2027
            tempMax = 2036

        ElseIf (fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or _
                fVXSerial.DeviceType = "VXM") Then
            tempMin = 4036
            tempMax = 4045

        ElseIf fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
            tempMin = 3535
            tempMax = 3544
        ElseIf fVXSerial.DeviceType = "VXR" Then
            tempMin = 2224
            tempMax = 2233
        Else
            ToolStripProgressBar1.Value = 0

            fVXSerial.InfoStatus = ""
            ToolStripStatusLabel1.Text = ""
            updateView()
            Exit Sub
        End If

        SettingsAdds = 5100
        For counter = tempMin To tempMax
            VXSerialPort.DiscardInBuffer()
            ToolStripProgressBar1.Value += 1
            ToolStripStatusLabel1.Text = " " & ((counter - tempMin) / c).ToString("F0", Globalization.CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()
            ' Access timebands use SettingsAdds 5100 through 5109.
            retbytes = fDataRdWr.Write_AccessTimebands_Location(fVXSerial, fVXDatFiles, counter, SettingsAdds)
            SearchLinesTimeOut = False
            SearchLinesfail = False
            SendTries(SearchLinesTimeOut, SearchLinesfail, retbytes)

            If (SearchLinesTimeOut = False Or SearchLinesfail = False) Then
                tmpstr = RM.GetString("UploadProxFailed", culture)
                tmpstr = tmpstr.Replace("xxxx", counter.ToString())
                MessageBox.Show(tmpstr)
            End If
            SettingsAdds += 1
        Next

        ' No Else is needed here. Only types that matched a branch of the previous selection reach
        ' this point, and each of them matches one branch here.
        If (fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or _
                    fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL") Then
            tempMin = 2017
            tempMax = 2026

        ElseIf (fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or _
                fVXSerial.DeviceType = "VXM") Then
            tempMin = 4046
            tempMax = 4055

        ElseIf fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
            tempMin = 3664
            tempMax = 3673
        ElseIf fVXSerial.DeviceType = "VXR" Then
            tempMin = 2214
            tempMax = 2223
        End If


        SettingsAdds = 5200
        For counter = tempMin To tempMax
            VXSerialPort.DiscardInBuffer()
            ToolStripProgressBar1.Value += 1
            ToolStripStatusLabel1.Text = " " & ((counter - tempMin) / c).ToString("F0", Globalization.CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()
            ' Access levels use SettingsAdds 5200 through 5209.
            retbytes = fDataRdWr.Write_AccessLevels_Location(fVXSerial, fVXDatFiles, counter, SettingsAdds)
            SearchLinesTimeOut = False
            SearchLinesfail = False
            SendTries(SearchLinesTimeOut, SearchLinesfail, retbytes)

            If (SearchLinesTimeOut = False Or SearchLinesfail = False) Then
                tmpstr = RM.GetString("UploadProxFailed", culture)
                tmpstr = tmpstr.Replace("xxxx", counter.ToString())
                MessageBox.Show(tmpstr)
            End If
            SettingsAdds += 1
        Next

        ToolStripProgressBar1.Value = 0

        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()
    End Sub

    ''' <summary>
    ''' Sends the APN record from fVXDatFiles(49) as six pieces, each written to one location from
    ''' tempMin to tempMax.
    ''' </summary>
    Private Sub UploadAPN()
        Dim retbytes() As Byte

        Dim SearchLinesTimeOut As Boolean = False
        Dim SearchLinesfail As Boolean = False
        Dim tmpstr As String = ""
        Dim SettingsAdds As Integer = 5000
        Dim tempstr As String = ""
        Dim tempstr2 As String = ""
        Dim counter As Integer = 0
        Dim LineLen_Local As Integer = 16
        Dim c As Double
        Dim tempMin As Integer
        Dim tempMax As Integer
        Dim FLASHAddTraverse As Integer
        ReDim retbytes(20 - 1)

        FLASHAddTraverse = 1

        ToolStripProgressBar1.Value = 0
        ' Six records. c = 0.05 takes the label from 0 to 100% because the last offset is 5 and 5
        ' / 0.05 = 100.
        ToolStripProgressBar1.Maximum = 6
        c = 0.05
        fVXSerial.InfoStatus = RM.GetString("UploadingAPN", culture)
        updateView()
        If (fVXSerial.DeviceType = "VXA" Or _
                fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or _
                             fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL") Then
            tempMin = 1811
            tempMax = 1816

        ElseIf (fVXSerial.DeviceType = "VXC" Or _
        fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or _
             fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO") Then
            ' The VXC group and the VXD group use the same 4084 to 4089 range.
            tempMin = 4084
            tempMax = 4089

        ElseIf fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or _
            fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            tempMin = 4084
            tempMax = 4089

        ElseIf fVXSerial.DeviceType = "VXR" Then
            tempMin = 2008
            tempMax = 2013
        Else
            Exit Sub
        End If
        ' Rebuilds record 49 in device order: first the two 16-character fields starting at
        ' characters 66 and 82, then APN, username and password. Character 1 is not copied. The
        ' result is 96 characters when the source has at least 97; a shorter source makes Mid
        ' return shorter or empty pieces.
        tempstr = fVXDatFiles(49)
        tempstr2 = ""
        tempstr2 += VB.Mid(tempstr, 66, 16) ' Account Code Or Name
        tempstr2 += VB.Mid(tempstr, 82, 16) ' User Name
        tempstr2 += VB.Mid(tempstr, 2, 32) ' APN
        tempstr2 += VB.Mid(tempstr, 34, 16) ' Username
        tempstr2 += VB.Mid(tempstr, 50, 16) ' Password

        For counter = tempMin To tempMax
            VXSerialPort.DiscardInBuffer()
            ToolStripProgressBar1.Value += 1
            ToolStripStatusLabel1.Text = " " & ((counter - tempMin) / c).ToString("F0", Globalization.CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()
            ' The same assembled string goes with every call; only the offset and the location
            ' change.
            retbytes = fDataRdWr.Write_APN_Location(fVXSerial, fVXDatFiles, FLASHAddTraverse, counter, tempstr2)
            ' FLASHAddTraverse takes 1, 17, 33, 49, 65 and 81, which lines up with the six
            ' 16-character slices of the 96-character tempstr2.
            FLASHAddTraverse += 16
            SearchLinesTimeOut = False
            SearchLinesfail = False
            SendTries(SearchLinesTimeOut, SearchLinesfail, retbytes)

            If (SearchLinesTimeOut = False Or SearchLinesfail = False) Then
                tmpstr = RM.GetString("UploadProxFailed", culture)
                tmpstr = tmpstr.Replace("xxxx", counter.ToString())
                MessageBox.Show(tmpstr)
            End If
            SettingsAdds += 1
        Next

        ToolStripProgressBar1.Value = 0

        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()
    End Sub

    ''' <summary>
    ''' Kept at class level and cleared at the start of each holiday upload.
    ''' </summary>
    Private UpdateLineFail As Boolean
    ''' <summary>
    ''' Sends 25 holiday records, with SettingsAdds starting at 5400 and stepping by 4, so the last
    ''' record pairs tempMax with 5496. UpdateLineFail is assigned only inside the loop, so its
    ''' value carries over from the previous call of this method.
    ''' </summary>
    Private Sub UploadHolidays()
        Dim retbytes() As Byte

        Dim SearchLinesTimeOut As Boolean = False
        Dim SearchLinesfail As Boolean = False
        Dim tmpstr As String = ""
        Dim SettingsAdds As Integer = 5400

        Dim tempstr As String = ""

        Dim tempstr2 As String = ""

        Dim counter As Integer = 0
        Dim LineLen_Local As Integer = 16
        Dim c As Double
        Dim tempMin As Integer
        Dim tempMax As Integer
        Dim FLASHAddTraverse As Integer


        ReDim retbytes(20 - 1)

        FLASHAddTraverse = 1

        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Maximum = 25
        ' c = 0.25 over offsets 0 to 24 ends the label at 96% (24 / 0.25) before the display is
        ' cleared.
        c = 0.25
        fVXSerial.InfoStatus = RM.GetString("UploadingHolidays", culture)
        updateView()
        If (fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or _
        fVXSerial.DeviceType = "VXL") Then
            tempMin = 1520
            tempMax = (1544)

        ElseIf (fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or _
        fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO") Then
            tempMin = 4021
            tempMax = (4045)

        ElseIf (fVXSerial.DeviceType = "VXH") Then
            tempMin = 3875
            tempMax = (3899)

        ElseIf (fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM") Then
            tempMin = 3811
            tempMax = (3835)

        ElseIf fVXSerial.DeviceType = "VXR" Then
            tempMin = 1725
            tempMax = (1749)
        Else
            Exit Sub
        End If
        ' Each type's range spans exactly 25 indexes, e.g. VXR 1725 to 1749, matching Maximum 25.
        For counter = tempMin To tempMax
            VXSerialPort.DiscardInBuffer()
            ToolStripProgressBar1.Value += 1
            ToolStripStatusLabel1.Text = " " & ((counter - tempMin) / c).ToString("F0", Globalization.CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()
            ' Here SettingsAdds comes before counter in the argument list, the reverse of the
            ' timeband writers.
            retbytes = fDataRdWr.Write_Holiday_Location(fVXSerial, fVXDatFiles, SettingsAdds, counter)
            SettingsAdds += 4
            SearchLinesTimeOut = False
            SearchLinesfail = False
            SendTries(SearchLinesTimeOut, SearchLinesfail, retbytes)

            If (SearchLinesTimeOut = False Or SearchLinesfail = False) Then
                tmpstr = RM.GetString("UploadingFailed", culture)
                ' The failure text reports the offset times four, e.g. the third record (offset 2)
                ' shows 8, matching the SettingsAdds step.
                tmpstr = tmpstr.Replace("xxxx", ((counter - tempMin) * 4).ToString())
                ' Two failed records in a row end the upload at once, with no second message and
                ' without clearing the progress bar or InfoStatus. A success in between clears the
                ' flag, so isolated failures each get their own message.
                If (UpdateLineFail = True) Then
                    Exit Sub
                End If
                MessageBox.Show(tmpstr)
                UpdateLineFail = True
            Else
                UpdateLineFail = False
            End If
        Next

        ' Reached only when the loop finishes without two consecutive failures.
        ToolStripProgressBar1.Value = 0

        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()
    End Sub
#End Region

End Class
