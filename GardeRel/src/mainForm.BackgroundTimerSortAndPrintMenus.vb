' Runs the form's background timer, the upload, sort, language, print and about menu handlers. The
' timer tick marks the unit offline when the serial port has closed. When
' SendConnectionTypeRequest is set, it also sends a one-off "s" request to listed device types and
' starts updateTimer waiting for the reply. The sort handlers and the print handler call
' updatedatList and updateView before they read fVXDatFiles. SortListings sorts the 1000 records
' held from index 50 and writes them back in place. With Option Compare Text, every "=" test
' between strings in this file ignores case, but String.Compare does not.
Option Compare Text
Imports System.Threading
Imports System.Resources
Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to True by the timer tick after it sends the "s" request, together with
    ''' CharacterToSendAgain.
    ''' </summary>
    Private UpdateMainScreenTryAgain As Boolean
    ''' <summary>
    ''' The command character last sent by the timer tick, currently always "s".
    ''' </summary>
    Private CharacterToSendAgain As String


    '------------------------------------------------------------------------------------------------------

    Private Sub backgroundTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles backgroundTimer.Tick
        'This Sub is used to handle anything that doesn't require user interaction and therefore can be 
        'handled at the back of things

        Try
            ' IsOpen can go False when the cable is pulled, and the view is refreshed only on the
            ' change from online to offline, not on every tick.
            If Not VXSerialPort.IsOpen Then
                If fVXSerial.OnlineStatus = True Then ' Was on live but now unit disconnected
                    fVXSerial.OnlineStatus = False
                    Call updateView()
                End If
            End If

        Catch eUnknown As Exception
            ' Any failure while checking the port is treated as a disconnect.
            fVXSerial.OnlineStatus = False
            Call updateView()
        End Try

        ' The flag is cleared at once, so each request made elsewhere produces at most one "s"
        ' send, however many ticks follow.
        If SendConnectionTypeRequest = True Then
            SendConnectionTypeRequest = False
            ' Only these twelve device types get the request. Under Option Compare Text a
            ' lower-case type such as "vxe" also matches.
            If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Or fVXSerial.DeviceType = "VXR" Then
                If fVXSerial.OnlineStatus = True Then
                    Try
                        ' Stale input is dropped before sending, so the reply is not mixed with
                        ' earlier bytes. Errors here are ignored and the send still goes ahead.
                        VXSerialPort.DiscardInBuffer()
                        fVXSerial.ClearSerialRec()
                        fVXSerial.SerialTimeout = 0
                    Catch eBackground As Exception

                    End Try
                    ' DataReceivedWait and the enabled updateTimer mark that a reply to the "s"
                    ' request is now expected.
                    DataReceivedWait = True
                    updateTimer.Enabled = True
                    Send20BytesWithHeader("s", " ")
                    CharacterToSendAgain = "s"
                    UpdateMainScreenTryAgain = True
                End If
            End If
        End If
    End Sub
    '--------------------------------------------------------------------------------------------------------
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' Shows the assembly version and trademark from the application info.
        MessageBox.Show("Fenmenex Security Ltd GSM Intercom Programming software Version " + My.Application.Info.Version.ToString + " " + My.Application.Info.Trademark.ToString)

    End Sub
    '--------------------------------------------------------------------------------------------------------
    Private Sub StartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartToolStripMenuItem.Click
        'This sub is called when the upload icon is clicked. There will be two ways of uploading,
        'either to the serial port or to the server

        Dim StartRange As Integer
        Try
            ' The text is converted implicitly. Empty or non-numeric text throws, and the start
            ' falls back to 0.
            StartRange = ToolStripComboBoxFromRange.Text
        Catch ex As Exception
            StartRange = 0
        End Try

        Dim EndRange As Integer
        Try
            EndRange = ToolStripComboBoxTooRange.Text
        Catch exp As Exception
            ' Any unreadable To text gives 749, for example From "700" with To blank uploads 700
            ' to 749.
            EndRange = 749
        End Try
        ' A reversed range is turned round. The new start is the old end value parsed from the
        ' To box's text.
        If StartRange > EndRange Then
            Dim OldEndRange As Integer = EndRange
            EndRange = StartRange
            StartRange = OldEndRange
        End If

        'Check connection type
        If fVXSerial.OnlineStatus = True Then ' Uploading to the serial port
            ' Only the phone numbers are uploaded over serial. Every other category is passed as
            ' False.
            Dim UploadAll As Boolean
            Dim UploadPhoneNumbers As Boolean
            Dim UploadSoftware As Boolean
            Dim UploadLED As Boolean
            Dim UploadPrameters As Boolean
            Dim UploadNumberOfCalls As Boolean
            Dim UploadSwitches As Boolean
            Dim UploadSpecialSettings As Boolean
            UploadAll = False
            UploadPhoneNumbers = True
            UploadSoftware = False
            UploadLED = False
            UploadPrameters = False
            UploadNumberOfCalls = False
            UploadSwitches = False
            UploadSpecialSettings = False

            Call UploadWhat(UploadAll, UploadPhoneNumbers, UploadSoftware, UploadSpecialSettings, UploadLED, UploadPrameters, UploadNumberOfCalls, UploadSwitches, StartRange, EndRange)

            ' UpdateLineFail does not change inside this loop, so either all ten line boxes turn
            ' grey or none do.
            For LineNo As Integer = 0 To 9
                If Not UpdateLineFail Then
                    UpdateAptLine(LineNo).BackColor = Color.LightGray
                End If
            Next
            'on true is online
        ElseIf fVXSerial.ServerOnlineStatus Then
            ' Runs before FlagSaveRequired is read, so the check sees the list after updatedatList
            ' has run. Answering No skips the server upload.
            Call updatedatList()
            If fVXDatFiles.FlagSaveRequired Then
                Dim Response As DialogResult = MessageBox.Show(RM.GetString("UploadWarning", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Response = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
            ' The server path sends the same, already swapped, range as the serial path.
            Server_UploadCalls(StartRange, EndRange)
            Call updateprogressbar()
        End If
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub SortListings(ByVal SortType As String)
        Dim head As Integer
        Dim DatString As String
        Dim aline As String
        Dim n As Integer
        Dim ind As Integer

        head = 50
        Dim CallNumber(999) As String
        Dim FlatNumber(999), Apartmentnumber(999) As String
        Dim RelayTime(999), Telephone(999), PrimaryCallNumber(999), LiftCall(999) As String
        Dim Directory(999), TempApartmentnumber(999), TempName(999) As String
        Dim temp As String

        Try

            For LineNo As Integer = 0 To 999
                ' Each record is a fixed-width line. Fields are cut by position: 4, 32, 32, 6, 16,
                ' 6, 1, 1, 32 and 32 characters, 162 in all.
                DatString = fVXDatFiles(LineNo + head)

                'get results of map and insert into array
                CallNumber(LineNo) = Mid(DatString, 1, 4)
                TempApartmentnumber(LineNo) = Mid(DatString, 5, 32)
                Apartmentnumber(LineNo) = Mid(DatString, 37, 32)
                FlatNumber(LineNo) = Mid(DatString, 69, 6)
                TempName(LineNo) = Mid(DatString, 75, 16)
                RelayTime(LineNo) = Mid(DatString, 91, 6)
                PrimaryCallNumber(LineNo) = Mid(DatString, 97, 1)
                LiftCall(LineNo) = Mid(DatString, 98, 1)
                Telephone(LineNo) = Mid(DatString, 99, 32)
                Directory(LineNo) = Mid(DatString, 131, 32)

            Next
            'replace all blank entries with z so they end up being sorted to the end of the sorted array
            For i As Integer = 0 To 999
                ' A blank name becomes 16 "z" characters and a blank flat becomes 999999, so empty
                ' records sort after filled ones.
                If Trim(TempName(i)) = "" Then TempName(i) = "zzzzzzzzzzzzzzzz"
                If Trim(FlatNumber(i)) = "" Then FlatNumber(i) = "999999"
            Next
            'now sort the array
            For i As Integer = 0 To 998
                ' An exchange sort: every later slot is compared with slot i, and a smaller one is
                ' swapped in, giving ascending order in about 500,000 comparisons. CallNumber is
                ' never swapped, so each slot keeps its call number while the other fields move.
                For ind = i To 999
                    If SortType = "USERNAME" Then ' Sort by Name
                        ' UCase makes the name order ignore case, because String.Compare is not
                        ' affected by Option Compare Text.
                        If String.Compare(UCase(TempName(i)), UCase(TempName(ind))) > 0 Then
                            temp = TempName(ind)
                            TempName(ind) = TempName(i)
                            TempName(i) = temp
                            temp = TempApartmentnumber(ind)
                            TempApartmentnumber(ind) = TempApartmentnumber(i)
                            TempApartmentnumber(i) = temp
                            temp = Apartmentnumber(ind)
                            Apartmentnumber(ind) = Apartmentnumber(i)
                            Apartmentnumber(i) = temp
                            temp = Telephone(ind)
                            Telephone(ind) = Telephone(i)
                            Telephone(i) = temp
                            temp = Directory(ind)
                            Directory(ind) = Directory(i)
                            Directory(i) = temp
                            temp = FlatNumber(ind)
                            FlatNumber(ind) = FlatNumber(i)
                            FlatNumber(i) = temp
                            temp = RelayTime(ind)
                            RelayTime(ind) = RelayTime(i)
                            RelayTime(i) = temp
                            temp = PrimaryCallNumber(ind)
                            PrimaryCallNumber(ind) = PrimaryCallNumber(i)
                            PrimaryCallNumber(i) = temp
                            temp = LiftCall(ind)
                            LiftCall(ind) = LiftCall(i)
                            LiftCall(i) = temp
                        End If
                    ElseIf SortType = "FLATNUMBER" Then ' Sort by Flat Number
                        ' CInt throws on any non-blank flat value that is not numeric, which
                        ' aborts the whole sort. No records are written back when it fails.
                        If CInt(FlatNumber(i)) > CInt(FlatNumber(ind)) Then
                            temp = TempName(ind)
                            TempName(ind) = TempName(i)
                            TempName(i) = temp
                            temp = TempApartmentnumber(ind)
                            TempApartmentnumber(ind) = TempApartmentnumber(i)
                            TempApartmentnumber(i) = temp
                            temp = Apartmentnumber(ind)
                            Apartmentnumber(ind) = Apartmentnumber(i)
                            Apartmentnumber(i) = temp
                            temp = Telephone(ind)
                            Telephone(ind) = Telephone(i)
                            Telephone(i) = temp
                            temp = Directory(ind)
                            Directory(ind) = Directory(i)
                            Directory(i) = temp
                            temp = FlatNumber(ind)
                            FlatNumber(ind) = FlatNumber(i)
                            FlatNumber(i) = temp
                            temp = RelayTime(ind)
                            RelayTime(ind) = RelayTime(i)
                            RelayTime(i) = temp
                            temp = PrimaryCallNumber(ind)
                            PrimaryCallNumber(ind) = PrimaryCallNumber(i)
                            PrimaryCallNumber(i) = temp
                            temp = LiftCall(ind)
                            LiftCall(ind) = LiftCall(i)
                            LiftCall(i) = temp
                        End If
                    End If
                Next ind
            Next i
            'replace all of the old blank entries with a blank so it only occurs for blank entries
            For i As Integer = 0 To 999
                ' Puts the padding back to spaces of the original field widths, 16 for the name
                ' and 6 for the flat.
                If TempName(i) = "zzzzzzzzzzzzzzzz" Then TempName(i) = "                "
                If FlatNumber(i) = "999999" Then FlatNumber(i) = "      "
            Next

            For n = 0 To 999
                ' The fields are joined in the same order they were cut, so each line keeps its
                ' layout and is written back at index n + 50.
                aline = CallNumber(n) + TempApartmentnumber(n) + Apartmentnumber(n) + FlatNumber(n) + TempName(n) + RelayTime(n) + PrimaryCallNumber(n) + LiftCall(n) + Telephone(n) + Directory(n)
                fVXDatFiles.UpdateListLine(aline, (n + head))
            Next
            ' The scroll bar is reset so the view opens at the top of the newly sorted list.
            callSetupVScrollBar.Value = 0

            Call updateView()

        Catch uExp As Exception
            ' A flat-number failure is usually bad data in that column, so it gets an
            ' information-style message. Any other failure is shown as critical.
            If SortType = "FLATNUMBER" Then
                MsgBox(RM.GetString("SortError", culture), MsgBoxStyle.Exclamation, RM.GetString("Information", culture))
            Else
                MsgBox(RM.GetString("SortError1", culture), MsgBoxStyle.Critical, "LaError")
            End If
        End Try

    End Sub
    Private Sub ByApartmentNoMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByApartmentNoMenuItem.Click
        'sort by apartment number
        Dim SortType As String

        SortType = "FLATNUMBER"
        ' These calls run before SortListings reads fVXDatFiles, so the sort works on whatever
        ' they leave there.
        Call updatedatList()
        Call updateView()

        Call SortListings(SortType)
    End Sub

    Private Sub ByNameMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByNameMenuItem.Click
        'sort by name
        Dim SortType As String

        ' Same steps as the apartment sort, but the key is the 16-character name field.
        SortType = "USERNAME"
        Call updatedatList()
        Call updateView()

        Call SortListings(SortType)
    End Sub

    Private Sub EnglishToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnglishToolStripMenuItem.Click
        Dim Success As Boolean

        Success = False

        EnglishToolStripMenuItem.Checked = True
        NetherlandsToolStripMenuItem.Checked = False
        FrenchToolStripMenuItem.Checked = False
        ItalianoToolStripMenuItem.Checked = False

        'Save the settings for next time
        Try
            fVXSettings.UpdateListLine("EN", 0)
            Success = fVXSettings.CreateFile
        Catch ex As Exception
        End Try

        ' adjustCulture runs before ChangeView, so the view is redrawn with the English resources.
        Call adjustCulture()
        Call ChangeView()
    End Sub

    Private Sub PrintMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintMenuItem.Click
        'Used to print documents like list of apartments

        Dim OpenWindow As VXPrint
        Call updatedatList()
        Call updateView()
        ' The print window gets the settings, the data file list and the device type.
        OpenWindow = New VXPrint(fVXSettings, fVXDatFiles, fVXSerial.DeviceType)

        ' Using disposes the dialog once ShowDialog returns, when the user closes it.
        Using OpenWindow
            OpenWindow.ShowDialog()
        End Using

    End Sub


End Class
