' Lets the user drive a module on a serial port with AT commands: list, select, activate, remove
' and load its configuration files, and reboot it. A wizard chains these steps automatically.
' Every step uses the shared mainForm.VXSerialPort: ComOpen opens it, sendBytes writes commands
' one byte at a time, and polling loops that call Application.DoEvents read it. Replies always go
' to TBAT_Reply for display. They also collect in RecString (list replies, which Timer2_Tick
' parses into CBFile) or in RecReply (command replies, checked by WaitForAck and the wizard).
' Loading is two-phase: UploadFile sends the size and starts Timer1, and Timer1_Tick streams the
' file only after a '>' byte sets ReceivedAck. Option Compare Text makes the = string tests in
' this file case-insensitive, but not String.Contains.
Option Compare Text
Imports System.IO
Imports System.Text
Imports System.ComponentModel
Imports System.Resources

Public Class UploadVoLTEFile
    ''' <summary>
    ''' Supplies the port names for ComRefresh; SetSerialPort sets its OnlineStatus to False when a
    ''' threshold change fails.
    ''' </summary>
    Dim tVXSerial As New VXSerial
    ''' <summary>
    ''' BuBrowse_Click accepts a chosen file only if this object's OpenDatFile returns True;
    ''' Timer1_Tick reads its GetListCount before the progress bar maximum is set again from the
    ''' file length.
    ''' </summary>
    Dim tFile As New VXdatFiles
    ''' <summary>
    ''' Set by the read loops when a '&gt;' byte arrives. UploadFile clears it before sending LOAD,
    ''' and Timer1_Tick waits for it to start streaming and clears it again.
    ''' </summary>
    Dim ReceivedAck As Boolean
    ''' <summary>
    ''' Countdown of Timer1 ticks, set to 5 by UploadFile; when it reaches 0, Timer1 stops and a
    ''' no-response message is shown.
    ''' </summary>
    Dim TimerCheck As Integer
    ''' <summary>
    ''' Holds the whole file being loaded, so Timer1_Tick can write it out one byte at a time.
    ''' </summary>
    Dim LfSend() As Byte
    ''' <summary>
    ''' When True, the read loops append each printable byte to RecString for later parsing by
    ''' Timer2_Tick.
    ''' </summary>
    Dim ReceiveList As Boolean = False
    ''' <summary>
    ''' Printable characters of a LIST reply, with CR and LF left out; Timer2_Tick splits it into
    ''' CBFile entries and then empties it.
    ''' </summary>
    Dim RecString As String = ""
    ''' <summary>
    ''' Printable characters of the latest command reply; WaitForAck and the wizard's AT probe read
    ''' it.
    ''' </summary>
    Dim RecReply As String = ""
    ''' <summary>
    ''' Set by the Next button and polled by the wizard's wait loop; the wizard resets both flags
    ''' before it waits.
    ''' </summary>
    Dim WizNextPressed As Boolean
    Dim WizCancelPressed As Boolean

    ''' <summary>
    ''' Lets SetSerialPort marshal a threshold change onto the form's UI thread with Invoke.
    ''' </summary>
    Public Delegate Sub DoSetSerialPortLocal()
    Public Delegate Sub DoSetSerialPortReset()


    ''' <summary>
    ''' Raises the threshold so the port's DataReceived event is raised only once 4500 bytes are
    ''' buffered; this form reads by polling BytesToRead instead.
    ''' </summary>
    Public Sub SetSerialPortThresholdLocal()
        mainForm.VXSerialPort.ReceivedBytesThreshold = 4500
    End Sub
    ''' <summary>
    ''' Restores the threshold to 1 byte, so DataReceived is raised for every received byte again.
    ''' </summary>
    Public Sub SetSerialPortThresholdReset()
        mainForm.VXSerialPort.ReceivedBytesThreshold = 1
    End Sub


    ''' <summary>
    ''' Only the names "LocalReceive" and "ResetReceive" do anything; any other string is ignored.
    ''' Any exception while setting the threshold is swallowed and marks tVXSerial offline instead.
    ''' </summary>
    Private Sub SetSerialPort(ByVal Setting As String)

        Try
            Select Case Setting
                Case "LocalReceive"
                    ' When called from a thread other than the form's, the change is run on the UI
                    ' thread through the delegate; otherwise the property is set directly.
                    If Me.InvokeRequired Then
                        Me.Invoke(New DoSetSerialPortLocal(AddressOf SetSerialPortThresholdLocal))
                    Else
                        mainForm.VXSerialPort.ReceivedBytesThreshold = 4500

                    End If


                Case "ResetReceive"
                    If Me.InvokeRequired Then
                        Me.Invoke(New DoSetSerialPortReset(AddressOf SetSerialPortThresholdReset))
                    Else
                        mainForm.VXSerialPort.ReceivedBytesThreshold = 1

                    End If

            End Select
        Catch ex As Exception
            tVXSerial.OnlineStatus = False
        End Try
    End Sub

    ''' <summary>
    ''' Each construction replaces mainForm.RM with a case-insensitive resource manager over
    ''' GardeRel.LangRes and then loads every caption for mainForm.culture.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mainForm.RM = New ResourceManager("GardeRel.LangRes", mainForm.GetType().Assembly) With {.IgnoreCase = True}
        ' Every caption below comes from the resource manager, so changing mainForm.culture before
        ' the form is created changes the language.
        Me.Text = mainForm.RM.GetString("VoLTEFiles", mainForm.culture)
        LaPrompt.Text = mainForm.RM.GetString("CommandModeContactVX", mainForm.culture)
        BuComRefresh.Text = mainForm.RM.GetString("REFRESH", mainForm.culture)
        BuComOpen.Text = mainForm.RM.GetString("Open", mainForm.culture)
        BuReboot.Text = mainForm.RM.GetString("REBOOT", mainForm.culture)
        BuBrowse.Text = mainForm.RM.GetString("BROWSE", mainForm.culture)
        BuUpload.Text = mainForm.RM.GetString("UPLOAD", mainForm.culture)
        BuUpdateVoLTEList.Text = mainForm.RM.GetString("UPDATE1", mainForm.culture)
        BuSelect.Text = mainForm.RM.GetString("SELECT1", mainForm.culture)
        BuActivateVoLTEFile.Text = mainForm.RM.GetString("ACTIVATE", mainForm.culture)
        BuRemoveVoLTEFile.Text = mainForm.RM.GetString("REMOVE", mainForm.culture)
        BuATSend.Text = mainForm.RM.GetString("SEND", mainForm.culture)
        BuClear.Text = mainForm.RM.GetString("CLEAR", mainForm.culture)
        BuWizCancel.Text = mainForm.RM.GetString("BuCancel", mainForm.culture)
        BuWizNext.Text = mainForm.RM.GetString("BuNext", mainForm.culture)
        BuVoLTEWizard.Text = mainForm.RM.GetString("VoLTEWizard", mainForm.culture)
        CBAdvanced.Text = mainForm.RM.GetString("OrShowAdvanced", mainForm.culture)


    End Sub


    ''' <summary>
    ''' Rebuilds the port list on demand; the wizard calls ComRefresh too, before it scans.
    ''' </summary>
    Private Sub BuComRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuComRefresh.Click
        ComRefresh()
    End Sub
    ''' <summary>
    ''' Adds tVXSerial.portsList in reverse order and selects the first item. For example, portsList
    ''' {COM1, COM3} gives items COM3, COM1 and Text COM3. With an empty list the Items(0) exception
    ''' is swallowed, so Text keeps its earlier value.
    ''' </summary>
    Private Sub ComRefresh()
        PortsComboBox.Items.Clear()

        Try
            Dim i As Integer
            For i = tVXSerial.portsList.Count - 1 To 0 Step -1
                PortsComboBox.Items.Add(tVXSerial.portsList(i))
            Next
            ' Setting Text picks the port that ComOpen will use.
            PortsComboBox.Text = PortsComboBox.Items(0)
        Catch ex As Exception
        End Try
    End Sub

    
    ''' <summary>
    ''' Restores the 1-byte threshold before closing, then closes the port if it is open. Errors are
    ''' swallowed so the form always closes.
    ''' </summary>
    Private Sub UploadVoLTEFile_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The threshold is set back first, so the rest of the program gets per-byte DataReceived
        ' events even if the close below fails.
        SetSerialPort("ResetReceive")

        Try
            If mainForm.VXSerialPort.IsOpen Then
                mainForm.VXSerialPort.DiscardInBuffer()
                mainForm.VXSerialPort.DiscardOutBuffer()
                mainForm.VXSerialPort.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Opens the selected port and then stays in a read loop until the port is closed. Because of
    ''' Application.DoEvents, every other button on the form runs while this handler is still on the
    ''' stack.
    ''' </summary>
    Private Sub BuComOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuComOpen.Click
        If ComOpen() = True Then
            MsgBox(mainForm.RM.GetString("portNowOpen", mainForm.culture), MsgBoxStyle.Information, "GSMSK")
            ' The threshold is raised only after a successful open; on failure the handler exits
            ' before the read loop.
            SetSerialPort("LocalReceive") 'set the serial port threshold
        Else : MsgBox(mainForm.RM.GetString("UnableOpenPort", mainForm.culture), MsgBoxStyle.Critical, "GSMSK") : Exit Sub
        End If
        ' lastByte lets a printable byte that follows a CR start a new display line.
        Dim ByteRead, lastByte As Byte
        Dim timecheck As Integer
        Dim ChrReceived As String
        Dim nulltimeout As Boolean

        ' Ends only when something closes the port: BuClose, RebootModule, FormClosing, or ComOpen
        ' closing it to reopen it for the wizard.
        Do While mainForm.VXSerialPort.IsOpen
            Application.DoEvents()

            Try
                ' Reads at most one byte per pass. Printable ASCII (32 to 126) is shown as is; CR
                ' is shown as <CR> and LF as <LF> plus a line break; all other bytes are dropped
                ' from the display.
                If mainForm.VXSerialPort.BytesToRead > 0 Then
                    ByteRead = mainForm.VXSerialPort.ReadByte()
                    ' Worked case: the bytes "OK", CR, LF display as "OK<CR><LF>" followed by a
                    ' new line.
                    If ByteRead >= 32 And ByteRead <= 126 Then
                        If lastByte = 13 Then TBAT_Reply.AppendText(vbCrLf)
                        TBAT_Reply.AppendText(ChrW(ByteRead))
                        ' While a LIST request is pending, the same printable characters also
                        ' collect in RecString.
                        If ReceiveList = True Then
                            RecString = RecString & ChrW(ByteRead)
                        End If
                    Else
                        If ByteRead = 13 Then
                            TBAT_Reply.AppendText("<CR>")
                        ElseIf ByteRead = 10 Then
                            TBAT_Reply.AppendText("<LF>" & vbCrLf)
                        End If

                    End If
                    lastByte = ByteRead
                    ' Byte 62 is '>', the prompt Timer1_Tick waits for before streaming the file;
                    ' this loop never clears ReceivedAck.
                    If ByteRead = 62 Then
                        ReceivedAck = True
                    End If
                End If

            Catch ex As Exception

            End Try

        Loop
    End Sub

    ''' <summary>
    ''' Returns False without touching the port when the name is blank, and False if anything in the
    ''' close, configure or open sequence throws; otherwise returns True with the port open.
    ''' </summary>
    Private Function ComOpen() As Boolean
        If Trim(PortsComboBox.Text) = "" Then Return False
        Try
            'close port if open already
            Try
                mainForm.VXSerialPort.DiscardInBuffer()
                mainForm.VXSerialPort.DiscardOutBuffer()
                mainForm.VXSerialPort.Close()
            Catch ex As Exception

            End Try
            
            ' Device type VXR gets 19200 baud; every other type, including unknown ones, gets
            ' 115200.
            If mainForm.fVXSerial.DeviceType = "VXR" Then
                mainForm.VXSerialPort.BaudRate = 19200
            Else
                mainForm.VXSerialPort.BaudRate = 115200
            End If
            mainForm.VXSerialPort.PortName = PortsComboBox.Text
            mainForm.VXSerialPort.Open()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Guided update. It shows wiring steps for mainForm.fVXSerial.DeviceType and waits for Next or
    ''' Cancel. It then probes each port in turn; on the first port that answers AT with OK, it
    ''' optionally cleans the existing entries, loads the chosen mbn file, selects and activates the
    ''' VF_UK_VoLTE entry, removes several other named entries and reboots the module. The UI stays
    ''' alive only through DoEvents in its loops; each Thread.Sleep freezes the form for its whole
    ''' length.
    ''' </summary>
    Private Sub BuVoLTEWizard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuVoLTEWizard.Click

        ' Shows the Next and Cancel buttons and locks the advanced and wizard controls until the
        ' wizard ends on any path.
        BuWizCancel.Visible = True
        BuWizNext.Visible = True
        CBAdvanced.Enabled = False
        BuVoLTEWizard.Enabled = False

        ' Both flags are cleared so an earlier click cannot end the new wait.
        WizCancelPressed = False
        WizNextPressed = False
        ' Matched case-insensitively under Option Compare Text; a device type not listed here
        ' leaves the instruction text unchanged, but the wizard still waits for Next or Cancel.
        Select Case mainForm.fVXSerial.DeviceType
            Case "VXE", "VXL"
                LaWizardProgress.Text = vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("ChooseMBN", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("PowerDownIntercom", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("MakeShort3g", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("PowerOnIntercom", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("WaitForSpeakBusyFlash", mainForm.culture)
            Case "VXF"
                LaWizardProgress.Text = vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("ChooseMBN", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("PowerDownIntercom", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("MakeLinkPTE0V", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("Link6d", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("PowerOnIntercom", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("WaitForSpeakBusyFlash", mainForm.culture)
            Case "VXG", "VXI", "VXJ", "VXN", "VXO"
                LaWizardProgress.Text = vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("ChooseMBN", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("PowerDownIntercom", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("MakeLinkPTE0V", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("PowerOnWith7", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("WaitCommandMode", mainForm.culture)
            Case "VXH"
                LaWizardProgress.Text = vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("ChooseMBN", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("PowerDownIntercom", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("LinkAI30V", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("PowerOnIntercom", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("WaitGreenred", mainForm.culture)
            Case "VXK", "VXM"
                LaWizardProgress.Text = vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("ChooseMBN", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("PowerDownIntercom", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("LinkAI20V", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("PowerOnIntercom", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("WaitGreenred", mainForm.culture)
            Case "VXR"
                LaWizardProgress.Text = vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("ChooseMBN", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("PowerDownIntercom", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("LinkAI1AI2", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("PowerOnWith8", mainForm.culture) & vbCrLf
                LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("WaitBacklight", mainForm.culture)

        End Select


        BuWizNext.Focus()
        ' Busy-waits while pumping messages; only a click on Next or Cancel ends it.
        Do While WizCancelPressed = False And WizNextPressed = False
            Application.DoEvents()
        Loop

        ' Cancel restores the starting state of the controls and ends the wizard before any port
        ' is touched.
        If WizCancelPressed = True Then
            BuWizCancel.Visible = False
            BuWizNext.Visible = False
            LaWizardProgress.Text = ""
            BuVoLTEWizard.Enabled = True
            CBAdvanced.Enabled = True
            Exit Sub
        End If

        ' From here on the user cannot cancel; every exit path below turns these buttons back on.
        BuWizNext.Enabled = False
        BuWizCancel.Enabled = False
        LaPleaseWait.Text = mainForm.RM.GetString("PleaseWait", mainForm.culture)
        LaPleaseWait.Visible = True
        LaWizardProgress.Text = vbCrLf
        LaWizardProgress.Text = LaWizardProgress.Text & vbCrLf
        LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("CheckingModuleConnection", mainForm.culture)


        ' Carrier index 1 selects the AUS_Telstra file. Any other index, including -1 for no
        ' selection, uses the file at the base of the VoLTE folder. Both paths are appended to
        ' Application.StartupPath.
        Dim CountryCarrier As Integer = CBCountryCarrier.SelectedIndex
        Dim MbnPath As String
        If CountryCarrier = 1 Then
            MbnPath = "\VoLTE\AUS_Telstra\mcfg_sw.mbn"
        Else
            MbnPath = "\VoLTE\mcfg_sw.mbn"
        End If

        ' The carrier choice is locked for the whole scan; every exit path below turns it back on.
        CBCountryCarrier.Enabled = False
        ' Rebuilds the port list so the scan covers the ports known at this moment.
        ComRefresh()
        Dim i As Integer
        Dim count As Integer
        Dim Item As String
        Dim row As Integer
        Dim ByteRead, lastByte As Byte
        Dim timecheck As Integer
        ' Every port that opens is probed and ports that fail to open are skipped. A port that
        ' opens but gives no OK is closed and the search goes on to the next port.
        For i = 0 To PortsComboBox.Items.Count - 1
            ' Selects port i for ComOpen.
            PortsComboBox.Text = PortsComboBox.Items(i)
            'attempt to open the serial ports
            If ComOpen() = True Then
                ' Raises the threshold so the polling loops below read the bytes.
                SetSerialPort("LocalReceive") 'set the serial port threshold
                ' ATE0 turns echo off and ATV1 asks for word replies. Each gets 500 ms, then the
                ' input buffer is discarded and RecReply cleared, so neither their replies nor an
                ' earlier port's or run's are taken as the answer to AT.
                Me.sendBytes("ATE0") '01
                Threading.Thread.Sleep(500)
                Me.sendBytes("ATV1") '02
                Threading.Thread.Sleep(500)
                mainForm.VXSerialPort.DiscardInBuffer()
                RecReply = ""
                Me.sendBytes("AT")
                ' Waits up to about 5 s for at least two printable characters of the reply to AT.
                WaitForAck()
                ' "OK" is the word reply and "0" the numeric one. Because Option Compare Text is
                ' on, "ok" also passes. RecReply never holds CR or LF, and Trim only removes
                ' spaces.
                If Trim(RecReply) = "OK" Or Trim(RecReply) = "0" Then
                    LaWizardProgress.Text = vbCrLf
                    LaWizardProgress.Text = LaWizardProgress.Text & vbCrLf
                    LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("ModuleFoundUpdateVoLTE", mainForm.culture) & vbCrLf
                    LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("Wait", mainForm.culture)

                    ' Carrier index 0, or no selection, runs the clean-up of existing entries
                    ' first; index 1 goes straight to loading the file.
                    If CBCountryCarrier.SelectedIndex < 1 Then
                        ' Repaints the form so the new progress text appears before the blocking
                        ' sleep.
                        Refresh()
                        Threading.Thread.Sleep(2000)
                        'Refresh list to check if there are existing VoLTE files saved in module
                        UpdateVoLTEList()

                        ' Timer2 was enabled by UpdateVoLTEList. Until its tick fires, this loop
                        ' reads the port itself so the LIST reply reaches RecString; the tick then
                        ' disables the timer and fills CBFile.
                        Do While Timer2.Enabled = True
                            Application.DoEvents()
                            Try
                                If mainForm.VXSerialPort.BytesToRead > 0 Then
                                    ByteRead = mainForm.VXSerialPort.ReadByte()
                                    If ByteRead >= 32 And ByteRead <= 126 Then
                                        If lastByte = 13 Then TBAT_Reply.AppendText(vbCrLf)
                                        TBAT_Reply.AppendText(ChrW(ByteRead))
                                        If ReceiveList = True Then
                                            RecString = RecString & ChrW(ByteRead)
                                        End If
                                    Else
                                        If ByteRead = 13 Then
                                            TBAT_Reply.AppendText("<CR>")
                                        ElseIf ByteRead = 10 Then
                                            TBAT_Reply.AppendText("<LF>" & vbCrLf)
                                        End If

                                    End If
                                    lastByte = ByteRead
                                    If ByteRead = 62 Then
                                        ReceivedAck = True
                                    End If
                                End If

                            Catch ex As Exception

                            End Try
                        Loop
                        ' Fixed pause with the UI frozen before the entries in CBFile are
                        ' searched.
                        Threading.Thread.Sleep(5000)

                        '5 - Select VF_UK_VoLTE
                        row = 999
                        ' The row value 999 means not found. The first item whose text contains
                        ' the name wins, and the match is case-sensitive because Contains ignores
                        ' Option Compare Text.
                        For count = 0 To CBFile.Items.Count - 1
                            Item = CBFile.Items(count)
                            If Item.Contains("VF_UK_VoLTE") Then
                                row = count
                                Exit For
                            End If
                        Next
                        ' When no entry matches, nothing is selected or activated.
                        If row <> 999 Then
                            ' Selecting the row sets CBFile.Text, which SelectVoLTEFile and
                            ' ActivateVoLTEFile parse for the name.
                            CBFile.SelectedIndex = row
                            SelectVoLTEFile()
                            ' Each command is followed by WaitForAck, so the next command goes out
                            ' only after a reply or about 5 s.
                            WaitForAck()

                            '6 - Activate VoLTE File
                            ActivateVoLTEFile()
                            WaitForAck()
                        End If

                        '7 remove  ROW_Gen_VoLTE file from location 0 - default is VF_UK_VoLTE
                        row = 999
                        ' RemoveVoLTEFile does not change CBFile.Items, so this search still runs
                        ' over the list read before the select and activate.
                        For count = 0 To CBFile.Items.Count - 1
                            Item = CBFile.Items(count)
                            If Item.Contains("ROW_Gen_VoLTE") Then
                                row = count
                                Exit For
                            End If
                        Next
                        ' When the name is absent, nothing is removed and the wizard carries on.
                        If row <> 999 Then
                            CBFile.SelectedIndex = row
                            RemoveVoLTEFile()
                            WaitForAck()
                        End If
                        'This seems to stop the error? requires long delay after file removed.
                        Threading.Thread.Sleep(3000)


                        '11 Refresh List
                        LaWizardProgress.Text = vbCrLf
                        LaWizardProgress.Text = LaWizardProgress.Text & vbCrLf
                        LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("RefreshingList", mainForm.culture)
                        ' Repaints before the 5 s sleep, then asks for a fresh list and collects
                        ' it as before.
                        Refresh()
                        Threading.Thread.Sleep(5000)
                        UpdateVoLTEList()
                        ' Same collection loop as after the first list request; it ends when
                        ' Timer2_Tick has rebuilt CBFile.
                        Do While Timer2.Enabled = True
                            Application.DoEvents()
                            Try
                                If mainForm.VXSerialPort.BytesToRead > 0 Then
                                    ByteRead = mainForm.VXSerialPort.ReadByte()
                                    If ByteRead >= 32 And ByteRead <= 126 Then
                                        If lastByte = 13 Then TBAT_Reply.AppendText(vbCrLf)
                                        TBAT_Reply.AppendText(ChrW(ByteRead))
                                        If ReceiveList = True Then
                                            RecString = RecString & ChrW(ByteRead)
                                        End If
                                    Else
                                        If ByteRead = 13 Then
                                            TBAT_Reply.AppendText("<CR>")
                                        ElseIf ByteRead = 10 Then
                                            TBAT_Reply.AppendText("<LF>" & vbCrLf)
                                        End If

                                    End If
                                    lastByte = ByteRead
                                    If ByteRead = 62 Then
                                        ReceivedAck = True
                                    End If
                                End If

                            Catch ex As Exception

                            End Try
                        Loop
                        Threading.Thread.Sleep(3000)
                    End If

                    ' Cleared so the loop after the upload collects only the module's answer to
                    ' LOAD and to the file data.
                    RecReply = ""
                    ' UploadFile reads its path from TBFIle, so the wizard puts the chosen mbn
                    ' path there.
                    TBFIle.Text = Application.StartupPath & MbnPath
                    'Upload mbn file
                    UploadFile()


                    ' At most 100 passes of 50 ms, about 5 s, and fewer if Timer1 stops sooner.
                    ' This loop must read the port, because its '>' byte sets ReceivedAck.
                    ' Timer1_Tick then runs inside DoEvents here and streams the whole file before
                    ' this loop resumes.
                    timecheck = 100

                    Do While timecheck > 0 And Timer1.Enabled = True
                        Threading.Thread.Sleep(50)
                        Application.DoEvents()
                        Try
                            If mainForm.VXSerialPort.BytesToRead > 0 Then
                                ByteRead = mainForm.VXSerialPort.ReadByte()
                                If ByteRead >= 32 And ByteRead <= 126 Then
                                    If lastByte = 13 Then TBAT_Reply.AppendText(vbCrLf)
                                    TBAT_Reply.AppendText(ChrW(ByteRead))
                                    ' Unlike the list loops, this loop collects printable bytes
                                    ' into RecReply rather than RecString.
                                    RecReply = RecReply & ChrW(ByteRead)
                                Else
                                    If ByteRead = 13 Then
                                        TBAT_Reply.AppendText("<CR>")
                                    ElseIf ByteRead = 10 Then
                                        TBAT_Reply.AppendText("<LF>" & vbCrLf)
                                    End If
                                End If
                                lastByte = ByteRead
                                If ByteRead = 62 Then
                                    ReceivedAck = True
                                End If
                            End If

                        Catch ex As Exception

                        End Try

                        ' When the count runs out and Timer1 is still enabled, Timer1 keeps
                        ' ticking on its own TimerCheck countdown after the wizard moves on.
                        timecheck -= 1
                    Loop

                    '10 Add New VoLTE File
                    LaWizardProgress.Text = vbCrLf
                    LaWizardProgress.Text = LaWizardProgress.Text & vbCrLf
                    LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("NewVoLTEAdded", mainForm.culture)
                    Refresh()
                    ' A 10 s frozen pause before the list is requested again.
                    Threading.Thread.Sleep(10000)
                    UpdateVoLTEList()
                    ' Collects the LIST reply until Timer2_Tick fires and rebuilds CBFile.
                    Do While Timer2.Enabled = True
                        Application.DoEvents()
                        Try
                            If mainForm.VXSerialPort.BytesToRead > 0 Then
                                ByteRead = mainForm.VXSerialPort.ReadByte()
                                If ByteRead >= 32 And ByteRead <= 126 Then
                                    If lastByte = 13 Then TBAT_Reply.AppendText(vbCrLf)
                                    TBAT_Reply.AppendText(ChrW(ByteRead))
                                    If ReceiveList = True Then
                                        RecString = RecString & ChrW(ByteRead)
                                    End If
                                Else
                                    If ByteRead = 13 Then
                                        TBAT_Reply.AppendText("<CR>")
                                    ElseIf ByteRead = 10 Then
                                        TBAT_Reply.AppendText("<LF>" & vbCrLf)
                                    End If

                                End If
                                lastByte = ByteRead
                                If ByteRead = 62 Then
                                    ReceivedAck = True
                                End If
                            End If

                        Catch ex As Exception

                        End Try
                    Loop
                    Threading.Thread.Sleep(5000)

                    ' An empty list after loading stops the wizard with the call-technician
                    ' message. The controls are restored and the port is left open.
                    If CBFile.Items.Count = 0 Then
                        LaWizardProgress.Text = vbCrLf
                        LaWizardProgress.Text = LaWizardProgress.Text & vbCrLf
                        LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("NoRefreshCallTech", mainForm.culture)
                        BuWizCancel.Visible = False
                        BuWizNext.Visible = False
                        CBAdvanced.Enabled = True
                        BuVoLTEWizard.Enabled = True
                        BuWizNext.Enabled = True
                        BuWizCancel.Enabled = True
                        CBCountryCarrier.Enabled = True
                        Exit Sub
                    Else
                        '14 Select VF_UK_VoLTE
                        row = 999
                        ' Selects and activates the VF_UK_VoLTE entry again on the new list; if no
                        ' entry contains that name, both commands are skipped.
                        For count = 0 To CBFile.Items.Count - 1
                            Item = CBFile.Items(count)
                            If Item.Contains("VF_UK_VoLTE") Then
                                row = count
                                Exit For
                            End If
                        Next
                        If row <> 999 Then
                            CBFile.SelectedIndex = row
                            SelectVoLTEFile()
                            WaitForAck()

                            '16 Activate VoLTE File
                            ActivateVoLTEFile()
                            WaitForAck()
                        End If

                        '11 remove  ROW_Generic_3GPP file from location 0 - default is VF_UK_VoLTE
                        row = 999
                        ' The three removals below work like this one. Each searches the same
                        ' CBFile.Items, unchanged since the last list, removes the first match,
                        ' waits for a reply, and skips the name if it is absent.
                        For count = 0 To CBFile.Items.Count - 1
                            Item = CBFile.Items(count)
                            If Item.Contains("ROW_Generic_3GPP") Then
                                row = count
                                Exit For
                            End If
                        Next
                        If row <> 999 Then
                            CBFile.SelectedIndex = row
                            RemoveVoLTEFile()
                            WaitForAck()
                        End If

                        'remove  ROW_Gen_NonVoLTE 
                        row = 999
                        For count = 0 To CBFile.Items.Count - 1
                            Item = CBFile.Items(count)
                            If Item.Contains("ROW_Gen_NonVoLTE") Then
                                row = count
                                Exit For
                            End If
                        Next
                        If row <> 999 Then
                            CBFile.SelectedIndex = row
                            RemoveVoLTEFile()
                            WaitForAck()
                        End If
                        'remove TF_UK_VoLTE 
                        row = 999
                        For count = 0 To CBFile.Items.Count - 1
                            Item = CBFile.Items(count)
                            If Item.Contains("TF_UK_VoLTE") Then
                                row = count
                                Exit For
                            End If
                        Next
                        If row <> 999 Then
                            CBFile.SelectedIndex = row
                            RemoveVoLTEFile()
                            WaitForAck()
                        End If
                        'remove ROW_EUR_VoLTE 
                        row = 999
                        For count = 0 To CBFile.Items.Count - 1
                            Item = CBFile.Items(count)
                            If Item.Contains("ROW_EUR_VoLTE") Then
                                row = count
                                Exit For
                            End If
                        Next
                        If row <> 999 Then
                            CBFile.SelectedIndex = row
                            RemoveVoLTEFile()
                            WaitForAck()
                        End If

                        '18 Refresh List
                        LaWizardProgress.Text = vbCrLf
                        LaWizardProgress.Text = LaWizardProgress.Text & vbCrLf
                        LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("RefreshingList", mainForm.culture)
                        ' Repaints, pauses 5 s, then requests the final list so CBFile shows what
                        ' the module now holds.
                        Refresh()
                        Threading.Thread.Sleep(5000)
                        UpdateVoLTEList()
                        Do While Timer2.Enabled = True
                            Application.DoEvents()
                            Try
                                If mainForm.VXSerialPort.BytesToRead > 0 Then
                                    ByteRead = mainForm.VXSerialPort.ReadByte()
                                    If ByteRead >= 32 And ByteRead <= 126 Then
                                        If lastByte = 13 Then TBAT_Reply.AppendText(vbCrLf)
                                        TBAT_Reply.AppendText(ChrW(ByteRead))
                                        If ReceiveList = True Then
                                            RecString = RecString & ChrW(ByteRead)
                                        End If
                                    Else
                                        If ByteRead = 13 Then
                                            TBAT_Reply.AppendText("<CR>")
                                        ElseIf ByteRead = 10 Then
                                            TBAT_Reply.AppendText("<LF>" & vbCrLf)
                                        End If

                                    End If
                                    lastByte = ByteRead
                                    If ByteRead = 62 Then
                                        ReceivedAck = True
                                    End If
                                End If

                            Catch ex As Exception

                            End Try
                        Loop
                        Threading.Thread.Sleep(1000)

                    End If


                    '19 - 22 Power Cycle
                    LaWizardProgress.Text = vbCrLf
                    LaWizardProgress.Text = LaWizardProgress.Text & vbCrLf
                    LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("RebootingModule", mainForm.culture)
                    Refresh()
                    ' Sends AT+CPOF, blocks for 20 s and closes the port, so nothing more can be
                    ' read here.
                    RebootModule()

                    LaWizardProgress.Text = vbCrLf
                    LaWizardProgress.Text = LaWizardProgress.Text & vbCrLf
                    LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("VoLTEUpdated", mainForm.culture) & vbCrLf
                    LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("PowerDownRemoveLinks", mainForm.culture) & vbCrLf
                    LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("PowerOnTest", mainForm.culture) & vbCrLf
                    LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("ContactTech", mainForm.culture)
                    ' After success the wizard buttons are hidden and re-enabled, so a later run
                    ' starts from the same state as the first.
                    BuWizCancel.Visible = False
                    BuWizNext.Visible = False

                    BuWizNext.Enabled = True
                    BuWizCancel.Enabled = True
                    CBAdvanced.Enabled = True
                    BuVoLTEWizard.Enabled = True
                    LaPleaseWait.Visible = False
                    CBCountryCarrier.Enabled = True
                    MsgBox(mainForm.RM.GetString("VoLTESuccess", mainForm.culture) & vbCrLf & mainForm.RM.GetString("FollowInstructions", mainForm.culture), MsgBoxStyle.Information)
                    ' Ends the port scan at the first port that answered AT; later ports are never
                    ' tried.
                    Exit Sub
                Else
                    ' No OK on this port: it is closed so ComOpen can try the next one with a
                    ' clean state.
                    Try
                        mainForm.VXSerialPort.DiscardInBuffer()
                        mainForm.VXSerialPort.DiscardOutBuffer()
                        mainForm.VXSerialPort.Close()
                        mainForm.VXSerialPort.DiscardNull = False
                    Catch
                    End Try
                End If
            End If


        Next
        ' Reached when no port that opened gave OK.
        LaWizardProgress.Text = vbCrLf
        LaWizardProgress.Text = LaWizardProgress.Text & vbCrLf
        LaWizardProgress.Text = LaWizardProgress.Text & mainForm.RM.GetString("UnableToFindModule", mainForm.culture)
        BuWizCancel.Visible = False
        BuWizNext.Visible = False
        CBAdvanced.Enabled = True
        BuVoLTEWizard.Enabled = True

        BuWizNext.Enabled = True
        BuWizCancel.Enabled = True
        LaPleaseWait.Visible = False
        CBCountryCarrier.Enabled = True

    End Sub

    ''' <summary>
    ''' Used by the wizard after each command. It shows bytes with the same display rules as the
    ''' other read loops, and lastByte starts at 0 on each call.
    ''' </summary>
    Private Sub WaitForAck()
        'wait for ack
        Dim timecheck As Integer = 100
        Dim lastByte, ByteRead As Byte

        ' Waits up to 100 passes of about 50 ms each, roughly 5 s, until RecReply holds at least
        ' two printable characters. RecReply is cleared first, so only the reply to the command
        ' just sent ends the wait. Unlike the other read loops it never sets ReceivedAck.
        RecReply = ""
        ' Example: CR, LF, 'O', 'K', CR, LF. The CR and LF are shown but not collected; 'O' then
        ' 'K' bring the length to 2 and the wait ends, leaving the trailing CR and LF in the
        ' buffer for the next reader.
        Do While timecheck > 0 And RecReply.Length < 2
            Threading.Thread.Sleep(50)
            Application.DoEvents()
            Try
                If mainForm.VXSerialPort.BytesToRead > 0 Then
                    ByteRead = mainForm.VXSerialPort.ReadByte()
                    If ByteRead >= 32 And ByteRead <= 126 Then
                        If lastByte = 13 Then TBAT_Reply.AppendText(vbCrLf)
                        TBAT_Reply.AppendText(ChrW(ByteRead))
                        RecReply = RecReply & ChrW(ByteRead)
                    Else
                        If ByteRead = 13 Then
                            TBAT_Reply.AppendText("<CR>")
                        ElseIf ByteRead = 10 Then
                            TBAT_Reply.AppendText("<LF>" & vbCrLf)
                        End If
                    End If
                    lastByte = ByteRead
                End If

            Catch ex As Exception

            End Try

            timecheck -= 1
        Loop

    End Sub

    ''' <summary>
    ''' Echoes the command to TBAT_Reply, converts each character with Asc, appends a CR and writes
    ''' one byte at a time with a 10 ms gap. For example, "AT" goes out as 65, 84, 13 over about 30
    ''' ms. Returns False if anything throws and True otherwise.
    ''' </summary>
    Private Function sendBytes(ByRef AT_Command As String) As Boolean

        Dim loopCtr As Integer
        Dim SendByte() As Byte
        Try
            TBAT_Reply.AppendText(vbCrLf & mainForm.RM.GetString("Sending", mainForm.culture) & " : " & AT_Command & vbCrLf)
            ' An upper bound of Length gives Length+1 slots; the extra last slot holds the CR.
            ReDim SendByte(AT_Command.Length)
            For loopCtr = 1 To AT_Command.Length
                SendByte(loopCtr - 1) = Asc(Convert.ToChar(Mid(AT_Command, loopCtr, 1))) 'send next byte
            Next
            SendByte(AT_Command.Length) = 13 'add <cr>
            For loopCtr = 0 To SendByte.Count - 1
                ' Bytes are written one at a time with a pause between them rather than as a
                ' single Write call.
                mainForm.VXSerialPort.Write(SendByte, loopCtr, 1)
                Threading.Thread.Sleep(10)
            Next
        Catch ex As Exception
            Return False
        End Try
        Return True

    End Function

    Private Sub BuUpdateVoLTEList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuUpdateVoLTEList.Click
        UpdateVoLTEList()

    End Sub
    ''' <summary>
    ''' Starts a LIST request. It turns on collection into an empty RecString and enables Timer2,
    ''' whose tick parses whatever has been collected by then. Some read loop must be running so the
    ''' reply arrives before that tick.
    ''' </summary>
    Private Sub UpdateVoLTEList()
        ReceiveList = True
        RecString = ""
        Timer2.Enabled = True
        Cursor = Cursors.WaitCursor
        Me.sendBytes("AT+CMCFG=" & Chr(34) & "LIST" & Chr(34))
    End Sub

    Private Sub BuClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuClear.Click
        TBAT_Reply.Text = ""
    End Sub

    Private Sub BuBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuBrowse.Click
        ' The dialog opens in the VoLTE folder under the program's start-up path.
        OpenFileDialog1.InitialDirectory = Application.StartupPath & "\VoLTE"

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            tFile.DataFileName = OpenFileDialog1.FileName
            ' TBFIle is updated only when OpenDatFile accepts the file; otherwise the previous
            ' path stays.
            If tFile.OpenDatFile() = True Then
                TBFIle.Text = OpenFileDialog1.FileName
            End If
        End If
    End Sub

    Private Sub BuUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuUpload.Click
        UploadFile()
    End Sub
    ''' <summary>
    ''' Opens the file only to read its length, then sends the LOAD command with that byte count.
    ''' For example, a 12345-byte file sends AT+CMCFG="LOAD",12345. It then starts Timer1 with 5
    ''' ticks to see the '&gt;' prompt. A blank path sends nothing.
    ''' </summary>
    Private Sub UploadFile()

        If Trim(TBFIle.Text) = "" Then Exit Sub

        Dim FileLength As Integer = 0
        Dim fs As New FileStream(TBFIle.Text, FileMode.Open, FileAccess.Read)
        Dim read As New BinaryReader(fs)
        fs.Position = 0
        FileLength = fs.Length
        read.Close()
        fs.Dispose()
        TBAT_Reply.AppendText(vbCrLf & mainForm.RM.GetString("FileSize", mainForm.culture) & FileLength.ToString & vbCrLf)
        ' Cleared before sending, so only a '>' that arrives after the LOAD command can start the
        ' transfer.
        ReceivedAck = False
        Cursor = Cursors.WaitCursor
        Me.sendBytes("AT+CMCFG=" & Chr(34) & "LOAD" & Chr(34) & "," & FileLength.ToString) 'send next byte
        TimerCheck = 5
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Each tick counts down TimerCheck. Once ReceivedAck is seen, the timer stops and the whole
    ''' file is read into LfSend and written one byte at a time with a 3 ms sleep, so a 10000-byte
    ''' file blocks the UI for at least 30 s. If no ack comes, the fifth tick brings TimerCheck to 0
    ''' and reports no response.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim LfSendCounter As Integer
        Dim fs As FileStream
        Dim read As BinaryReader
        If TimerCheck > 0 Then TimerCheck = TimerCheck - 1
        If ReceivedAck = True Then
            Timer1.Enabled = False
            ReceivedAck = False
            TBAT_Reply.AppendText(vbCrLf & mainForm.RM.GetString("SendingFile", mainForm.culture) & vbCrLf)
            ProgressBar1.Maximum = tFile.GetListCount
            ProgressBar1.Value = 0
            fs = New FileStream(TBFIle.Text, FileMode.Open, FileAccess.Read)
            read = New BinaryReader(fs)
            fs.Position = 0
            ' An upper bound of Length-1 gives exactly one slot per file byte.
            ReDim LfSend(fs.Length - 1)
            ' The progress bar maximum is reset to the byte count so ProgressBar1.Value reaches
            ' Maximum on the last byte.
            ProgressBar1.Maximum = fs.Length
            For LfSendCounter = 0 To fs.Length - 1
                LfSend(LfSendCounter) = read.ReadByte
            Next
            read.Close()
            fs.Dispose()


            For LfSendCounter = 0 To LfSend.Length - 1
                mainForm.VXSerialPort.Write(LfSend, LfSendCounter, 1)
                ProgressBar1.Value += 1
                Threading.Thread.Sleep(3)
            Next

        End If
        ' The bar is cleared on every tick, including the one that finished streaming.
        ProgressBar1.Value = 0
        ' The wait cursor set by UploadFile is removed only once the timer has stopped.
        If Timer1.Enabled = False Then Me.Cursor = Cursors.Default
        If TimerCheck = 0 Then
            Timer1.Enabled = False
            MsgBox(mainForm.RM.GetString("NoResponse", mainForm.culture), MsgBoxStyle.Critical, "GSMSK")
        End If
    End Sub
    ''' <summary>
    ''' Splits RecString into entries. A ':' starts capturing; the ':' itself is not kept. A capture
    ''' ends at the next '+' or '0', or when its last two characters are "OK" (any case), which are
    ''' dropped. Example: "+X: ABC,1+X: DEF,2OK" gives "ABC,1" and "DEF,2".
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim ReadLine As String = ""
        Dim i As Integer
        Dim UCString As String
        Dim validstring As Boolean = False
        ' Disabled first, so this parse runs once per UpdateVoLTEList; the wizard's collection
        ' loops also end on this change.
        Timer2.Enabled = False
        CBFile.Items.Clear()
        For i = 1 To RecString.Length
            UCString = Mid(RecString, i, 1)
            If validstring = True And (UCString = "+" Or UCString = "0") Then
                validstring = False
                CBFile.Items.Add(Trim(ReadLine))
                ReadLine = ""
            End If

            ' The "OK" check starts only once ReadLine is longer than two characters.
            If validstring = True Then ReadLine = ReadLine & UCString : If ReadLine.Length > 2 Then If Mid(ReadLine, ReadLine.Length - 1, 2) = "OK" Then validstring = False : CBFile.Items.Add(Trim(Mid(ReadLine, 1, ReadLine.Length - 2))) : ReadLine = ""

            If UCString = ":" Then validstring = True
        Next i
        ' Selecting the first entry gives Select, Activate and Remove a name to work with.
        If CBFile.Items.Count > 0 Then CBFile.SelectedIndex = 0
        TBAT_Reply.AppendText(vbCrLf & mainForm.RM.GetString("ListUpdated", mainForm.culture) & vbCrLf)
        Cursor = Cursors.Default
        ' RecString is emptied for the next list, but ReceiveList stays True, so printable bytes
        ' keep collecting until the next UpdateVoLTEList clears them.
        ReceiveList = True
        RecString = ""
    End Sub

    ''' <summary>
    ''' Manual reboot; the message is shown after the port has been closed.
    ''' </summary>
    Private Sub BuReboot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuReboot.Click
        RebootModule()
        MsgBox(mainForm.RM.GetString("PowerCycle", mainForm.culture), MsgBoxStyle.Information, "GSMSK")
    End Sub
    ''' <summary>
    ''' Sends AT+CPOF, blocks the UI for 20 s, then discards both buffers and closes the port. That
    ''' close also ends BuComOpen's read loop, so the port must be opened again before further
    ''' commands.
    ''' </summary>
    Private Sub RebootModule()
        Cursor = Cursors.WaitCursor

        Me.sendBytes("AT+CPOF")
        Threading.Thread.Sleep(20000)
        Try
            mainForm.VXSerialPort.DiscardInBuffer()
            mainForm.VXSerialPort.DiscardOutBuffer()
            mainForm.VXSerialPort.Close()
        Catch ex As Exception

        End Try
        Cursor = Cursors.Default
    End Sub

    Private Sub BuSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuSelect.Click
        SelectVoLTEFile()
    End Sub
    ''' <summary>
    ''' The name is the text before the first comma, trimmed, or the whole text when there is no
    ''' comma. For example, "ABC , 3" sends AT+CMCFG="SELECT","ABC". A blank selection sends
    ''' nothing.
    ''' </summary>
    Private Sub SelectVoLTEFile()

        Dim Filename As String = ""
        Dim buText As String = CBFile.Text
        If Trim(buText) = "" Then Exit Sub
        Dim i As Integer
        For i = 1 To buText.Length
            If Mid(buText, i, 1) = "," Then Exit For
            Filename = Filename & Mid(buText, i, 1)
        Next

        Filename = Trim(Filename)

        Me.sendBytes("AT+CMCFG=" & Chr(34) & "SELECT" & Chr(34) & "," & Chr(34) & Filename & Chr(34))
    End Sub

    Private Sub BuActivateVoLTEFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuActivateVoLTEFile.Click
        ActivateVoLTEFile()
    End Sub
    ''' <summary>
    ''' Parses the name the same way as SelectVoLTEFile and sends the ACTIVE form of the command.
    ''' </summary>
    Private Sub ActivateVoLTEFile()
        Dim Filename As String = ""
        Dim buText As String = CBFile.Text
        If Trim(buText) = "" Then Exit Sub
        Dim i As Integer
        For i = 1 To buText.Length
            If Mid(buText, i, 1) = "," Then Exit For
            Filename = Filename & Mid(buText, i, 1)
        Next

        Filename = Trim(Filename)
        Me.sendBytes("AT+CMCFG=" & Chr(34) & "ACTIVE" & Chr(34) & "," & Chr(34) & Filename & Chr(34))


    End Sub

    Private Sub BuATSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuATSend.Click
        ATSend()
    End Sub
    ''' <summary>
    ''' Sends only text whose first two characters compare equal to "AT". Under Option Compare Text
    ''' this also accepts "At". The test uses the untrimmed text, so a leading space blocks sending,
    ''' while the text that is sent is trimmed.
    ''' </summary>
    Private Sub ATSend()
        If Trim(TBATSend.Text) = "" Then Exit Sub
        If Mid(TBATSend.Text, 1, 2) = "AT" Or Mid(TBATSend.Text, 1, 2) = "at" Then
            Me.sendBytes(Trim(TBATSend.Text))
        End If
    End Sub

    Private Sub BuRemoveVoLTEFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuRemoveVoLTEFile.Click
        RemoveVoLTEFile()
    End Sub
    ''' <summary>
    ''' Parses the name the same way as SelectVoLTEFile and sends the REMOVE form. CBFile is not
    ''' updated until the list is requested again.
    ''' </summary>
    Private Sub RemoveVoLTEFile()
        Dim Filename As String = ""
        Dim buText As String = CBFile.Text
        If Trim(buText) = "" Then Exit Sub
        Dim i As Integer
        For i = 1 To buText.Length
            If Mid(buText, i, 1) = "," Then Exit For
            Filename = Filename & Mid(buText, i, 1)
        Next

        Filename = Trim(Filename)
        Me.sendBytes("AT+CMCFG=" & Chr(34) & "REMOVE" & Chr(34) & "," & Chr(34) & Filename & Chr(34))
    End Sub

    ''' <summary>
    ''' This and the query buttons below send fixed commands; their replies are shown only if a read
    ''' loop such as the one in BuComOpen_Click is running.
    ''' </summary>
    Private Sub Bucgpaddr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bucgpaddr.Click
        Me.sendBytes("AT+CGPADDR")
    End Sub

    Private Sub Bucpsi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bucpsi.Click
        Me.sendBytes("AT+CPSI?")
    End Sub

    Private Sub Bucsq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bucsq.Click
        Me.sendBytes("AT+CSQ")
    End Sub

    Private Sub Bucdgcont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bucdgcont.Click
        Me.sendBytes("AT+CGDCONT?")
    End Sub

    Private Sub Buqcpdpimscfge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buqcpdpimscfge.Click
        Me.sendBytes("AT$QCPDPIMSCFGE?")
    End Sub

    Private Sub Busimcomati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Busimcomati.Click
        Me.sendBytes("AT+SIMCOMATI")
    End Sub

    Private Sub Bucqcnv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bucqcnv.Click
        Me.sendBytes("AT+CQCNV")
    End Sub

    ''' <summary>
    ''' Closing the port ends the BuComOpen_Click read loop. The message is shown even when the
    ''' close failed.
    ''' </summary>
    Private Sub BuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuClose.Click
        Try
            mainForm.VXSerialPort.DiscardInBuffer()
            mainForm.VXSerialPort.DiscardOutBuffer()
            mainForm.VXSerialPort.Close()
        Catch ex As Exception

        End Try
        MsgBox("Port Now Closed", MsgBoxStyle.Information, "GSMSK")
    End Sub

    ''' <summary>
    ''' Advanced mode hides the wizard text, its buttons and the carrier choice and disables the
    ''' wizard; clearing the box shows them again, but Next and Cancel stay hidden until the wizard
    ''' runs.
    ''' </summary>
    Private Sub CBAdvanced_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBAdvanced.CheckedChanged
        If CBAdvanced.Checked = True Then
            LaWizardProgress.Visible = False
            BuVoLTEWizard.Enabled = False
            BuWizCancel.Visible = False
            BuWizNext.Visible = False
            CBCountryCarrier.Visible = False
        Else
            LaWizardProgress.Visible = True
            BuVoLTEWizard.Enabled = True
            CBCountryCarrier.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Only sets the flag; the wizard's busy-wait loop acts on it.
    ''' </summary>
    Private Sub BuWizNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuWizNext.Click
        WizNextPressed = True
    End Sub

    ''' <summary>
    ''' Only sets the flag; the wizard checks it after its wait loop and restores the controls.
    ''' </summary>
    Private Sub BuWizCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuWizCancel.Click
        WizCancelPressed = True
    End Sub
End Class
