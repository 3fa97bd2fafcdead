' Handles the upload menu items, which send settings, call lines, codes and dial-to-open data to
' the unit. When fVXSerial.OnlineStatus is set, the data goes through UploadWhat; when only
' ServerOnlineStatus is set, it goes through the Server_Upload routines. fVXSerial.DeviceType
' decides which sections are sent and what line range applies. On the server path, updatedatList
' runs first, and if FlagSaveRequired has been set by the edit handlers below, the user is asked
' to confirm. The balance, firmware and signal buttons send a one-letter request, either with
' Send20BytesWithHeader (watched by updateTimer) or queued in pendingRequests. Option Compare Text
' makes the device-type and control-name comparisons here case-insensitive.
Option Compare Text

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Uploads every section the connected device type supports. On the serial path, the device
    ''' type sets eight section flags and a StartLine..EndLine range, which are then passed to
    ''' UploadWhat in one call. On the server path, each branch calls the matching Server_Upload
    ''' routines in a fixed order.
    ''' </summary>
    Private Sub UploadAllMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadAllMenuItem.Click

        ' These keep the Integer default of 0 when no device-type branch below sets them. For
        ' example, an unlisted type such as VX2 passes the range 0..0.
        Dim StartLine, EndLine As Integer
        Dim UploadSettings, UploadCodes, UploadDTO, UploadDTO2, UploadTempDTO, UploadDTO3, UploadProxidity As Boolean
        Dim UploadUserNames As Boolean
        Dim Result As DialogResult

        ' The serial link takes priority: the server branch runs only when the serial link is
        ' offline.
        If fVXSerial.OnlineStatus = True Then

            UploadSettings = True
            UploadCodes = True
            UploadDTO2 = False
            UploadTempDTO = False
            UploadDTO3 = False

            If fVXSerial.DeviceType = "VX1" Or fVXSerial.DeviceType = "VX3" Or fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VX6" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXR" Then
                UploadDTO = True
                If fVXSerial.DeviceType = "VXR" Then
                    StartLine = 0
                    EndLine = 8
                Else
                    StartLine = 0
                    EndLine = 49
                End If

            ElseIf fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then
                ' The range for VXN and VXO is not set here. The later block sets 0..749 for VXN
                ' and 0..999 for VXO.
                UploadDTO = True
            ElseIf fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Then
                UploadDTO = True
                UploadDTO2 = True
                UploadTempDTO = True
                StartLine = 0
                EndLine = 179
            ElseIf fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                UploadDTO = True
                UploadDTO2 = True
                StartLine = 0
                EndLine = 179
            Else
                ' VX5, VXC, VXG, VXI and VXJ land here, so they upload no DTO on the serial path.
                ' Their line range comes from the block further down.
                UploadDTO = False
            End If


            ' Decided independently of the DTO branch above, so one device type can gain flags
            ' from several blocks.
            If fVXSerial.DeviceType = "VX4" Or fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VX6" Or fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Or fVXSerial.DeviceType = "VXR" Then
                UploadUserNames = True
            Else
                UploadUserNames = False

            End If

            ' Only VXA, VXE, VXH, VXL, VXK, VXM and VXR send the third DTO section.
            If fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXR" Then
                UploadDTO3 = True
            Else
                UploadDTO3 = False
            End If
            ' Any range set earlier is overwritten for these six types. For types not listed, the
            ' value from the first block stands.
            If fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Then
                StartLine = 0
                EndLine = 499
            ElseIf fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN" Then
                StartLine = 0
                EndLine = 749
            ElseIf fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXO" Then
                StartLine = 0
                EndLine = 999
            End If
            ' Proximity data goes over serial only for VXI and VXJ. On the server path, more types
            ' upload it.
            If fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Then
                UploadProxidity = True
            Else
                UploadProxidity = False
            End If
            ' The arguments here follow the order settings, codes, DTO, proximity, user names,
            ' DTO2, temp DTO, DTO3, then the range.
            UploadWhat(UploadSettings, UploadCodes, UploadDTO, UploadProxidity, UploadUserNames, UploadDTO2, UploadTempDTO, UploadDTO3, StartLine, EndLine)
        ElseIf fVXSerial.ServerOnlineStatus = True Then
            ' updatedatList runs before the unsaved-changes check, so it runs even when the user
            ' then cancels.
            updatedatList()
            ' FlagSaveRequired is set by the TextChanged and ValueChanged handlers below.
            ' Answering No abandons the whole upload, and no progress update follows.
            If fVXDatFiles.FlagSaveRequired = True Then
                Result = MessageBox.Show(RM.GetString("UploadWarning", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo,
                  MessageBoxIcon.Question)
                If Result = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If

            End If

            ' Device types that match none of these branches (for example VX1, VX3 or VX7) upload
            ' nothing on the server path. updateprogressbar still runs for them.
            If fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXR" Then
                Server_UploadSettings()
                StartLine = 0
                EndLine = 49
                If fVXSerial.DeviceType = "VXR" Then EndLine = 8
                Server_UploadCalls(StartLine, EndLine)
                Server_UploadDTO()
                Server_UploadTempDTO()
                Server_UploadProx()
                Server_UploadCodes()

            ElseIf fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN" Then
                Server_UploadSettings()
                StartLine = 0
                EndLine = 749
                Server_UploadCalls(StartLine, EndLine)
                ' VXI and VXJ share the proximity and temp-DTO uploads with these types, but only
                ' VXN and VXO also send the plain DTO.
                If fVXSerial.DeviceType = "VXN" Then Server_UploadDTO()
                Server_UploadTempDTO()
                Server_UploadProx()

            ElseIf fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXO" Then
                Server_UploadSettings()
                StartLine = 0
                EndLine = 999
                Server_UploadCalls(StartLine, EndLine)
                If fVXSerial.DeviceType = "VXO" Then Server_UploadDTO()
                Server_UploadTempDTO()
                Server_UploadProx()
            ElseIf fVXSerial.DeviceType = "VXH" Then
                ' VXH is the only server branch that sends DTO3 as well as DTO2.
                Server_UploadSettings()
                StartLine = 0
                EndLine = 179
                Server_UploadCalls(StartLine, EndLine)
                Server_UploadDTO()
                Server_UploadTempDTO()
                Server_UploadDTO2()
                Server_UploadDTO3()
                Server_UploadProx()
                Server_UploadCodes()

            ElseIf fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
                Server_UploadSettings()
                StartLine = 0
                EndLine = 179
                Server_UploadCalls(StartLine, EndLine)
                Server_UploadDTO()
                Server_UploadTempDTO()
                Server_UploadDTO2()
                Server_UploadProx()
                Server_UploadCodes()

            End If

            ' This runs once after all the queued server uploads, whichever branch ran.
            updateprogressbar()
        End If
    End Sub

    ''' <summary>
    ''' Sends only the settings section, with a zero line range, on either path.
    ''' </summary>
    Private Sub UploadSettingsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadSettingsMenuItem.Click

        Dim UploadSettings, UploadCodes, UploadDTO, UploadDTO2, UploadTempDTO, UploadDTO3, UploadProxidity As Boolean
        Dim UploadUserNames As Boolean
        Dim Result As DialogResult
        If fVXSerial.OnlineStatus = True Then

            UploadSettings = True
            UploadCodes = False
            UploadDTO = False
            UploadDTO2 = False
            UploadTempDTO = False
            UploadDTO3 = False
            UploadProxidity = False
            UploadUserNames = False

            ' UploadSettings is the only flag set to True here, so only the settings section is
            ' sent.
            UploadWhat(UploadSettings, UploadCodes, UploadDTO, UploadUserNames, UploadDTO3, UploadDTO2, UploadProxidity, UploadTempDTO, 0, 0)
        ElseIf fVXSerial.ServerOnlineStatus = True Then
            updatedatList()
            If fVXDatFiles.FlagSaveRequired = True Then
                Result = MessageBox.Show(RM.GetString("UploadWarning", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo,
                  MessageBoxIcon.Question)
                If Result = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
            ' On the server path, this runs only after the unsaved-changes prompt is accepted or
            ' was not needed.
            Server_UploadSettings()
            updateprogressbar()
        End If
    End Sub

    ''' <summary>
    ''' Works out the call-line range from the device type before checking the connection, so the
    ''' serial and server paths use the same range.
    ''' </summary>
    Private Sub UploadCallsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadCallsMenuItem.Click

        Dim StartLine, EndLine As Integer
        Dim UploadSettings, UploadCodes, UploadDTO, UploadDTO2, UploadTempDTO As Boolean
        Dim UploadDTO3, UploadProxidity As Boolean
        Dim UploadUserNames As Boolean
        Dim i As Integer
        Dim LineColour As Color
        Dim Result As DialogResult

        ' Worked ranges: VX5/VXC/VXG 0..499, VXI/VXN 0..749, VXJ/VXO 0..999, VX7/VXD/VXH/VXK/VXM
        ' 0..179, VXR 0..8, and any other type 0..49.
        If fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or fVXSerial.DeviceType = "VXO" Then

            If fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXN" Then
                StartLine = 0
                EndLine = 749
            ElseIf fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXO" Then
                StartLine = 0
                EndLine = 999
            Else
                StartLine = 0
                EndLine = 499

            End If

        ElseIf fVXSerial.DeviceType = "VX7" Or fVXSerial.DeviceType = "VXD" Or fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            StartLine = 0
            EndLine = 179
        ElseIf fVXSerial.DeviceType = "VXR" Then
            StartLine = 0
            EndLine = 8
        Else
            StartLine = 0
            EndLine = 49
        End If


        If fVXSerial.OnlineStatus = True Then
            UploadSettings = False
            ' On this path, the codes flag is the one set to True, together with the computed
            ' range.
            UploadCodes = True
            UploadDTO = False
            UploadDTO2 = False
            UploadTempDTO = False
            UploadDTO3 = False
            UploadProxidity = False
            UploadUserNames = False

            UploadWhat(UploadSettings, UploadCodes, UploadDTO, UploadUserNames, UploadDTO3, UploadDTO2, UploadProxidity, UploadTempDTO, StartLine, EndLine)
            'code below just formats the screen
            For i = 0 To 9
                ' UpdateLineFail is read after UploadWhat returns. Only when it is False are the
                ' first ten line highlights reset to grey. A failed upload leaves them coloured.
                If UpdateLineFail = False Then
                    UpdateAptLine(i).BackColor = Color.LightGray
                End If


            Next
        ElseIf fVXSerial.ServerOnlineStatus = True Then
            updatedatList()
            If fVXDatFiles.FlagSaveRequired = True Then
                Result = MessageBox.Show(RM.GetString("UploadWarning", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo,
                  MessageBoxIcon.Question)
                If Result = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
            ' The server upload receives the same range computed above. No other section is sent.
            Server_UploadCalls(StartLine, EndLine)
            updateprogressbar()
        End If
    End Sub

    ''' <summary>
    ''' Uploads dial-to-open data. VXI and VXJ send the temporary DTO section in place of the plain
    ''' DTO on both paths.
    ''' </summary>
    Private Sub UploadDialToOpenMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadDialToOpenMenuItem.Click

        Dim UploadSettings, UploadCodes, UploadDTO, UploadDTO2, UploadTempDTO As Boolean
        Dim UploadDTO3, UploadProxidity As Boolean
        Dim UploadUserNames As Boolean
        Dim LineColour As Color
        Dim Result As DialogResult

        If fVXSerial.OnlineStatus = True Then
            UploadSettings = False
            UploadCodes = False
            UploadDTO = True
            UploadDTO3 = False
            UploadDTO2 = False
            UploadProxidity = False
            UploadUserNames = False
            ' For VXI and VXJ, UploadDTO is cleared again after being set above, so only the temp
            ' section goes.
            If fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Then
                UploadTempDTO = True
                UploadDTO = False
            Else
                UploadTempDTO = False
            End If
            ' Zero is passed for both line bounds because no call lines are sent.
            UploadWhat(UploadSettings, UploadCodes, UploadDTO, UploadTempDTO, UploadDTO3, UploadDTO2, UploadProxidity, UploadUserNames, 0, 0)
            ' BuUploadDTO loses its highlight only if the upload did not set UpdateLineFail.
            If UpdateLineFail = False Then
                BuUploadDTO.BackColor = Color.LightGray
            End If
        ElseIf fVXSerial.ServerOnlineStatus = True Then
            updatedatList()
            If fVXDatFiles.FlagSaveRequired = True Then
                Result = MessageBox.Show(RM.GetString("UploadWarning", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo,
                  MessageBoxIcon.Question)
                If Result = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
            ' Other device types send both the plain and the temp DTO sections to the server.
            If fVXSerial.DeviceType = "VXI" Or fVXSerial.DeviceType = "VXJ" Then
                Server_UploadTempDTO()
                updateprogressbar()
            Else
                Server_UploadDTO()
                Server_UploadTempDTO()
                updateprogressbar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Counts fVXSerial.SerialTimeout down by one each tick. On the tick it reaches zero, the
    ''' port's input buffer and the stored received data are cleared. The next tick finds it at zero
    ''' and stops the timer.
    ''' </summary>
    Private Sub serialTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles serialTimer.Tick
        If fVXSerial.SerialTimeout > 0 Then
            fVXSerial.SerialTimeout = fVXSerial.SerialTimeout - 1
            Try
                ' A failure while discarding is caught and ignored, so the countdown still
                ' finishes and the timer still stops.
                If fVXSerial.SerialTimeout = 0 Then
                    VXSerialPort.DiscardInBuffer()
                    fVXSerial.ClearSerialRec()
                End If
            Catch ex As Exception
            End Try
        Else
            serialTimer.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shared by several text boxes. Any change marks the data unsaved, including
    ''' a change made in code. Assigning Text below raises this handler again, which rechecks the
    ''' new value.
    ''' </summary>
    Private Sub settingsTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles masterCodeTextBox.TextChanged, masterNumberTextBox.TextChanged, balanceCheckTextBox.TextChanged, aux2MessageTextBox.TextChanged, aux3MessageTextBox.TextChanged, aux1MessageTextBox.TextChanged
        ' This is set before any validation, so even a value that gets reset below marks the data
        ' unsaved.
        fVXDatFiles.FlagSaveRequired = True
        ' Option Compare Text makes these name matches case-insensitive.
        Select Case CType(sender, TextBox).Name

            Case "masterCodeTextBox"
                ' IsNumeric("") is False, so emptying the master code also resets it to 1111.
                If IsNumeric(masterCodeTextBox.Text) = False Then masterCodeTextBox.Text = "1111"

            Case "masterNumberTextBox"
                ' An empty or non-numeric master number is cleared instead of defaulted.
                If IsNumeric(masterNumberTextBox.Text) = False Then masterNumberTextBox.Text = ""

            Case "aux1MessageTextBox"
                Dim i As Integer
                ' The loop bound is taken once at the start. Each replacement swaps one character
                ' for one space, so the length and later indices stay valid.
                For i = 1 To aux1MessageTextBox.Text.Length
                    ' Worked example: "A" & vbTab & "B" has a control character at i = 2. s
                    ' becomes "A" & " " & "B", which is "A B", the same length.
                    If Char.IsControl(CChar(Mid(aux1MessageTextBox.Text, i, 1))) = True Then
                        Dim s As String
                        ' Mid is 1-based. The third Mid starts after position i and asks for the
                        ' full length, which just returns the rest of the string.
                        s = Mid(aux1MessageTextBox.Text, 1, i - 1) & " " & Mid(aux1MessageTextBox.Text, i + 1, aux1MessageTextBox.Text.Length)
                        aux1MessageTextBox.Text = s
                    End If
                Next
            Case "aux2MessageTextBox"
                Dim i As Integer
                For i = 1 To aux2MessageTextBox.Text.Length
                    If Char.IsControl(CChar(Mid(aux2MessageTextBox.Text, i, 1))) = True Then
                        Dim s As String
                        s = Mid(aux2MessageTextBox.Text, 1, i - 1) & " " & Mid(aux2MessageTextBox.Text, i + 1, aux2MessageTextBox.Text.Length)
                        aux2MessageTextBox.Text = s
                    End If
                Next
            Case "aux3MessageTextBox"
                Dim i As Integer
                For i = 1 To aux3MessageTextBox.Text.Length
                    If Char.IsControl(CChar(Mid(aux3MessageTextBox.Text, i, 1))) = True Then
                        Dim s As String
                        s = Mid(aux3MessageTextBox.Text, 1, i - 1) & " " & Mid(aux3MessageTextBox.Text, i + 1, aux3MessageTextBox.Text.Length)
                        aux3MessageTextBox.Text = s
                    End If
                Next
        End Select
    End Sub

    ''' <summary>
    ''' The numeric settings only mark the data unsaved. Their values are not checked here.
    ''' </summary>
    Private Sub callTimeNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles callTimeNumericUpDown.ValueChanged, auxTimeNumericUpDown.ValueChanged, relayTimeNumericUpDown.ValueChanged, autoDialNumericUpDown.ValueChanged, divertTimeNumericUpDown.ValueChanged
        fVXDatFiles.FlagSaveRequired = True
    End Sub

    ''' <summary>
    ''' Requests the balance. In serial mode it waits through updateTimer with no resend. In server
    ''' mode it queues a request.
    ''' </summary>
    Private Sub BalanceButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BalanceButton.Click

        Dim data As Byte()
        Dim request As String
        ' Both links offline means nothing is sent and the user is asked to go online.
        If fVXSerial.OnlineStatus = False And fVXSerial.ServerOnlineStatus = False Then
            MessageBox.Show(RM.GetString("GoOnline", culture))
        Else
            If fVXSerial.OnlineStatus = True Then

                ' Buttons stay disabled until updateTimer sees DataReceivedWait cleared or gives
                ' up.
                DisableButtons()
                DataReceivedWait = True
                updateTimer.Enabled = True

                Try
                    ' Stale input is dropped so the reply is read from an empty buffer. A port
                    ' error here is ignored and the request is still sent.
                    VXSerialPort.DiscardInBuffer()
                    fVXSerial.ClearSerialRec()
                    fVXSerial.SerialTimeout = 0
                Catch ex As Exception

                End Try
                Send20BytesWithHeader("B", " ")
                ' An empty resend character makes updateTimer use its longer 40-tick limit.
                CharacterToSendAgain = ""
                BalanceLabel.Text = RM.GetString("Retrieving", culture)


            ElseIf fVXSerial.ServerOnlineStatus = True Then
                ' ReDim to -1 gives a zero-length payload for the request.
                ReDim data(-1)
                request = ConvertToBase64("B", "0000", 1, 0, data, False)
                ' Server requests are only queued here, and updateprogressbar then reflects the
                ' queue.
                pendingRequests.Add(request)
                updateprogressbar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Requests the firmware version and device type, with one automatic resend on the serial path.
    ''' </summary>
    Private Sub firmwareButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles firmwareButton.Click

        Dim data As Byte()
        Dim request As String

        If fVXSerial.OnlineStatus = False And fVXSerial.ServerOnlineStatus = False Then
            MessageBox.Show(RM.GetString("GoOnline", culture))
        Else
            ' This runs before the connection type is checked, so the serial buffers are also
            ' cleared when only the server link is up.
            Try
                VXSerialPort.DiscardInBuffer()
                fVXSerial.ClearSerialRec()
                fVXSerial.SerialTimeout = 0
            Catch ex As Exception

            End Try
            If fVXSerial.OnlineStatus = True Then


                DisableButtons()
                DataReceivedWait = True
                updateTimer.Enabled = True

                'code below gets the firmware and device type
                Send20BytesWithHeader("V", " ")
                CharacterToSendAgain = "V"  'in the updateTimer code if nothing received during the timer try again
                UpdateMainScreenTryAgain = True

            ElseIf fVXSerial.ServerOnlineStatus = True Then
                ' The server request uses lowercase "v", while the serial command uses uppercase
                ' "V".
                ReDim data(-1)
                request = ConvertToBase64("v", "0000", 1, 0, data, False)
                pendingRequests.Add(request)
                updateprogressbar()
            End If

        End If
    End Sub

    'the following code is used for starting update of main screen items, if device doesn't return data it sends the command again
    Private Sub updateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updateTimer.Tick
        ' The starting value is replaced below on every tick.
        Dim limit As Integer = 30

        ' The Else branch only counts. Once DataReceivedWait is cleared, the timer stops,
        ' RetrieveTimeout is reset so the limit check below cannot fire, and the view is
        ' refreshed.
        If DataReceivedWait = False Then
            updateTimer.Enabled = False
            RetrieveTimeout = 0
            UpdateMainScreenTryAgain = False
            EnableButtons()
            updateView()
        Else
            RetrieveTimeout += 1
        End If

        ' With no resend character (balance), the wait is 40 ticks. With one (firmware, signal),
        ' it is 5 ticks per attempt.
        If CharacterToSendAgain = "" Then
            limit = 40
        Else
            limit = 5

        End If

        ' Worked example for firmware: after 5 silent ticks "V" is resent and the count restarts;
        ' after 5 more, the user is told it failed, 10 ticks in all. Balance fails after 40 ticks
        ' with no resend.
        If RetrieveTimeout >= limit Then
            ' UpdateMainScreenTryAgain is cleared once it is used, so at most one resend happens
            ' per request.
            If UpdateMainScreenTryAgain Then
                Send20BytesWithHeader(CharacterToSendAgain, " ")
                UpdateMainScreenTryAgain = False
                RetrieveTimeout = 0
            Else
                ' On giving up, the balance and firmware values are blanked so updateView shows no
                ' stale reading.
                updateTimer.Enabled = False
                MsgBox(RM.GetString("UnableToRetrieve", culture))
                EnableButtons()
                BalanceLevel = ""
                FirmwareVer = ""
                RetrieveTimeout = 0
                updateView()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Requests signal strength and bit error rate, and greys the seven signal bars and eight BER
    ''' bars until new values arrive.
    ''' </summary>
    Private Sub SigButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SigButton.Click

        Dim data As Byte()
        Dim request As String

        If fVXSerial.OnlineStatus = False And fVXSerial.ServerOnlineStatus = False Then
            MessageBox.Show(RM.GetString("GoOnline", culture))
        Else

            ' Unlike the balance and firmware buttons, the serial path starts the timer before the
            ' buttons are disabled. Disabling happens once at the end for both paths.
            If fVXSerial.OnlineStatus = True Then
                DataReceivedWait = True
                updateTimer.Enabled = True

                Try
                    VXSerialPort.DiscardInBuffer()
                    fVXSerial.ClearSerialRec()
                    fVXSerial.SerialTimeout = 0
                Catch ex As Exception

                End Try
                ' The resend character is "S", so updateTimer allows 5 ticks before resending
                ' once.
                Send20BytesWithHeader("S", " ")
                CharacterToSendAgain = "S"  'in the updateTimer code if nothing received during the timer try again
                UpdateMainScreenTryAgain = True

            ElseIf fVXSerial.ServerOnlineStatus = True Then
                ReDim data(-1)
                request = ConvertToBase64("S", "0000", 1, 0, data, False)
                pendingRequests.Add(request)
                ' The server path queues two requests, uppercase "S" then lowercase "s", and both
                ' reuse the same empty payload.
                request = ConvertToBase64("s", "0000", 1, 0, data, False)
                pendingRequests.Add(request)
                updateprogressbar()
            End If
            ' The display is cleared on both paths, so old readings never remain next to a pending
            ' request.
            SignalLabel.Text = ""
            SigRec1.FillColor = Color.LightGray
            SigRec2.FillColor = Color.LightGray
            SigRec3.FillColor = Color.LightGray
            SigRec4.FillColor = Color.LightGray
            SigRec5.FillColor = Color.LightGray
            SigRec6.FillColor = Color.LightGray
            SigRec7.FillColor = Color.LightGray

            LaBER.Text = ""
            BER1.FillColor = Color.LightGray
            BER2.FillColor = Color.LightGray
            BER3.FillColor = Color.LightGray
            BER4.FillColor = Color.LightGray
            BER5.FillColor = Color.LightGray
            BER6.FillColor = Color.LightGray
            BER7.FillColor = Color.LightGray
            BER8.FillColor = Color.LightGray
            ' This disables the buttons on both paths.
            DisableButtons()
        End If
    End Sub

End Class
