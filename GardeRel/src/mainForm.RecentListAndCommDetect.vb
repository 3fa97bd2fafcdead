' Keeps a five-entry recent-files list in settings slots 10 to 14 and mirrors it onto the Open
' Recent menu, lays out the settings group boxes, and finds a serial port with a panel on it. The
' layout pass hides every control whose Enabled is False. It then stacks the enabled rows
' top-down, so switched-off options leave no gaps. Detection shares the fVXSerial object, the
' VXSerialPort port and the bypassSearch flag with the click handlers. It probes at 115200 and
' then 19200 baud, and if no panel answers it lets the user pick a panel type. Both the port
' refresh and the detection end by calling ChangeView and then updateView. Option Compare Text
' makes every string comparison here ignore case, including recent-file matching and the
' DeviceType checks.
Option Compare Text
Imports VB = Microsoft.VisualBasic
Imports Newtonsoft.Json
Imports System
Imports System.Threading
Imports HIDLibrary
Imports System.IO.Ports
Imports System.Collections.Generic
Imports System.Text

Imports System.Xml.Serialization
Imports System.IO

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form


#Region "Form Helper Subs"

    ''' <summary>
    ''' Moves LatestOpen to the top if it is already listed, or pushes it on top and drops the
    ''' oldest entry otherwise. An empty LatestOpen changes no order and only rebuilds the menu from
    ''' the stored list. Example: with A,B,C,D,E stored, opening D gives D,A,B,C,E, and opening F
    ''' gives F,A,B,C,D. The list is then written back, mirrored to the menu and saved.
    ''' </summary>
    Private Sub UpdateRecentList(ByVal LatestOpen As String)
        Dim fileCreated As Boolean
        Dim Recent(4) As String
        Dim JC As Integer
        Dim NotDone As Boolean

        ' Read file recent list
        NotDone = False
        For JC = 0 To 4
            Recent(JC) = Trim(fVXSettings(JC + 10))
        Next
        ' Check for specific clear message
        If LatestOpen <> "" Then
            ' Check whether LatestOpen is fifth on list, if so move it to the top
            If Recent(4) = LatestOpen Then
                ' Each move-to-top block shifts only the entries above the match down by one, so
                ' entries below the matched slot keep their places. NotDone stops the push-on-top
                ' step from adding a second copy.
                Recent(4) = Recent(3)
                Recent(3) = Recent(2)
                Recent(2) = Recent(1)
                Recent(1) = Recent(0)
                Recent(0) = LatestOpen
                NotDone = True
            End If
            ' Check whether LatestOpen is fourth on list, if so move it to the top
            If Recent(3) = LatestOpen Then
                Recent(3) = Recent(2)
                Recent(2) = Recent(1)
                Recent(1) = Recent(0)
                Recent(0) = LatestOpen
                NotDone = True
            End If
            ' Check whether LatestOpen is third on list, if so move it to the top
            If Recent(2) = LatestOpen Then
                Recent(2) = Recent(1)
                Recent(1) = Recent(0)
                Recent(0) = LatestOpen
                NotDone = True
            End If
            ' Check whether LatestOpen is second on list, if so move it to the top
            If Recent(1) = LatestOpen Then
                Recent(1) = Recent(0)
                Recent(0) = LatestOpen
                NotDone = True
            End If
            ' Check whether LatestOpen is already at the top of the list
            If Recent(0) = LatestOpen Then
                ' Because the comparison ignores case, a path that differs only in letter case
                ' counts as already present and is not added again.
                NotDone = True
            End If
        End If
        ' Pop last 
        If LatestOpen <> "" And NotDone = False Then
            ' A new file goes in at the top, and the oldest entry in Recent(4) is overwritten and
            ' lost.
            Recent(4) = Recent(3)
            Recent(3) = Recent(2)
            Recent(2) = Recent(1)
            Recent(1) = Recent(0)
            Recent(0) = LatestOpen
        End If
        ' Copy recent to settings array
        For JC = 0 To 4
            If Trim(Recent(JC)) = "" Then
                ' A blank slot is stored as 20 spaces rather than an empty line; the Trim on read
                ' restores it to "".
                fVXSettings.UpdateListLine(Space(20), JC + 10)
            Else
                fVXSettings.UpdateListLine(Recent(JC), JC + 10)
            End If
        Next

        ' Update menu items
        If Recent(4) = "" Then
            ' Menu items mnuOR1 to mnuOR5 show Recent(0) to Recent(4), and a blank entry hides its
            ' item instead of showing an empty one.
            mnuOR5.Visible = False
        Else
            mnuOR5.Visible = True
            mnuOR5.Text = Recent(4)
        End If

        If Recent(3) = "" Then
            mnuOR4.Visible = False
        Else
            mnuOR4.Visible = True
            mnuOR4.Text = Recent(3)
        End If

        If Recent(2) = "" Then
            mnuOR3.Visible = False
        Else
            mnuOR3.Visible = True
            mnuOR3.Text = Recent(2)
        End If

        If Recent(1) = "" Then
            mnuOR2.Visible = False
        Else
            mnuOR2.Visible = True
            mnuOR2.Text = Recent(1)
        End If

        If Recent(0) = "" Then
            mnuOR1.Visible = False
        Else
            mnuOR1.Visible = True
            mnuOR1.Text = Recent(0)
        End If

        If Recent(0) = "" Then
            ' Only the top slot decides whether the Open Recent parent menu is enabled.
            OpenRecentToolStripMenuItem.Enabled = False
        Else
            OpenRecentToolStripMenuItem.Enabled = True
        End If

        ' Writes the settings, including the updated slots 10 to 14, to file so the list survives
        ' a restart.
        fileCreated = fVXSettings.CreateFile()

    End Sub

    ''' <summary>
    ''' First makes each listed control type visible only when it is enabled, in all four group
    ''' boxes. It then places the enabled label and input pairs as rows with a fixed pitch, so
    ''' hidden rows take no space. A control's Enabled flag, set elsewhere, is the only switch that
    ''' decides whether its row is shown.
    ''' </summary>
    Private Sub PositionGeneralSettings()
        ' X is the label column, xpos the input column and DeltaY the row pitch. yImage tracks the
        ' right-hand checkbox column used in the modes group.
        Dim X As Integer = 5
        Dim Y As Integer = 15
        Dim DeltaY As Integer = 24
        Dim xpos As Integer = 265
        Dim yImage As Integer = 15
        Dim myPoint As Point

        ' ctl is typed as Object, so Enabled and Visible are reached by late binding. Control
        ' types missing from the list, such as a PictureBox, keep the visibility they had.
        For Each ctl As Object In TBGroupBox.Controls
            If TypeOf (ctl) Is Button Or _
             TypeOf (ctl) Is ComboBox Or _
             TypeOf (ctl) Is TextBox Or _
             TypeOf (ctl) Is CheckBox Or _
             TypeOf (ctl) Is DateTimePicker Or _
             TypeOf (ctl) Is Label Or _
             TypeOf (ctl) Is NumericUpDown Then
                If ctl.Enabled = False Then
                    ctl.Visible = False
                Else
                    ctl.Visible = True
                End If
            End If
        Next

        For Each ctl As Object In generalSettingsGroupBox.Controls
            If TypeOf (ctl) Is Button Or _
             TypeOf (ctl) Is ComboBox Or _
             TypeOf (ctl) Is TextBox Or _
             TypeOf (ctl) Is CheckBox Or _
             TypeOf (ctl) Is DateTimePicker Or _
             TypeOf (ctl) Is Label Or _
             TypeOf (ctl) Is NumericUpDown Then
                If ctl.Enabled = False Then
                    ctl.Visible = False
                Else
                    ctl.Visible = True
                End If
            End If
        Next

        For Each ctl As Object In modesGroupBox.Controls
            If TypeOf (ctl) Is Button Or _
             TypeOf (ctl) Is ComboBox Or _
             TypeOf (ctl) Is TextBox Or _
             TypeOf (ctl) Is CheckBox Or _
             TypeOf (ctl) Is DateTimePicker Or _
             TypeOf (ctl) Is Label Or _
             TypeOf (ctl) Is NumericUpDown Then
                If ctl.Enabled = False Then
                    ctl.Visible = False
                Else
                    ctl.Visible = True
                End If
            End If
        Next

        For Each ctl As Object In timesGroupBox.Controls
            If TypeOf (ctl) Is Button Or _
             TypeOf (ctl) Is ComboBox Or _
             TypeOf (ctl) Is TextBox Or _
             TypeOf (ctl) Is CheckBox Or _
             TypeOf (ctl) Is DateTimePicker Or _
             TypeOf (ctl) Is Label Or _
             TypeOf (ctl) Is NumericUpDown Then
                If ctl.Enabled = False Then
                    ctl.Visible = False
                Else
                    ctl.Visible = True
                End If
            End If
        Next

        ' Only the label's Enabled flag is checked, and its paired input is placed on the same row
        ' whether or not it is enabled. Example: if the master and admin rows are disabled, the
        ' trade row lands at Y=15 and the balance row at Y=39.
        If masterCodeLabel.Enabled = True Then
            myPoint = New Point(X, Y)
            masterCodeLabel.Location = myPoint
            myPoint = New Point(xpos, Y)
            masterCodeTextBox.Location = myPoint
            Y = Y + DeltaY
        End If
        If adminCodeLabel.Enabled = True Then
            myPoint = New Point(X, Y)
            adminCodeLabel.Location = myPoint
            myPoint = New Point(xpos, Y)
            adminCodeTextBox.Location = myPoint
            Y = Y + DeltaY
        End If
        If tradeCodeLabel.Enabled = True Then
            myPoint = New Point(X, Y)
            tradeCodeLabel.Location = myPoint
            myPoint = New Point(xpos, Y)
            tradeCodeTextBox.Location = myPoint
            Y = Y + DeltaY
        End If
        If balanceCheckLabel.Enabled = True Then
            myPoint = New Point(X, Y)
            balanceCheckLabel.Location = myPoint
            myPoint = New Point(xpos, Y)
            balanceCheckTextBox.Location = myPoint
            Y = Y + DeltaY
        End If
        If masterNumberLabel.Enabled = True Then
            myPoint = New Point(X, Y)
            masterNumberLabel.Location = myPoint
            myPoint = New Point(xpos, Y)
            masterNumberTextBox.Location = myPoint
            Y = Y + DeltaY
        End If
        ' A lone checkbox takes a whole row at the label column and has no partner at xpos.
        If CBFWDSMS.Enabled = True Then
            myPoint = New Point(X, Y)
            CBFWDSMS.Location = myPoint
            Y = Y + DeltaY
        End If
        If aux1MessageLabel.Enabled = True Then
            myPoint = New Point(X, Y)
            aux1MessageLabel.Location = myPoint
            myPoint = New Point(xpos, Y)
            aux1MessageTextBox.Location = myPoint
            Y = Y + DeltaY
        End If
        If aux2MessageLabel.Enabled = True Then
            myPoint = New Point(X, Y)
            aux2MessageLabel.Location = myPoint
            myPoint = New Point(xpos, Y)
            aux2MessageTextBox.Location = myPoint
            Y = Y + DeltaY
        End If
        If aux3MessageLabel.Enabled = True Then
            myPoint = New Point(X, Y)
            aux3MessageLabel.Location = myPoint
            myPoint = New Point(xpos, Y)
            aux3MessageTextBox.Location = myPoint
            Y = Y + DeltaY
        End If
        If SpeechBoardVolumeLabel.Enabled = True Then
            myPoint = New Point(X, Y)
            SpeechBoardVolumeLabel.Location = myPoint
            myPoint = New Point(xpos, Y)
            SpeechBoardVolumeNumericUpDown.Location = myPoint
            Y = Y + DeltaY
        End If
        If SpeechBoardModeLabel.Enabled = True Then
            myPoint = New Point(X, Y)
            SpeechBoardModeLabel.Location = myPoint
            myPoint = New Point(xpos, Y)
            SpeechBoardModeComboBox.Location = myPoint
            Y = Y + DeltaY
        End If

        ' Rows are placed in this fixed order, so moving a block here changes the on-screen order
        ' of the settings.
        If LaSpkDoorGateBarrier.Enabled = True Then
            myPoint = New Point(X, Y)
            LaSpkDoorGateBarrier.Location = myPoint
            myPoint = New Point(xpos, Y)
            CBSPKDoorGateBarrier.Location = myPoint
            Y = Y + DeltaY
        End If
        If SpeakerVolumeLabel.Enabled = True Then
            myPoint = New Point(X, Y)
            SpeakerVolumeLabel.Location = myPoint
            myPoint = New Point(xpos, Y)
            SpeakerNumericUpDown.Location = myPoint
            Y = Y + DeltaY
        End If

        If MicVolumeLabel.Enabled = True Then
            myPoint = New Point(X, Y)
            MicVolumeLabel.Location = myPoint
            myPoint = New Point(xpos, Y)
            MicNumericUpDown.Location = myPoint
            Y = Y + DeltaY
        End If

        If CBLockSpeechVol.Enabled = True Then
            myPoint = New Point(X, Y)
            CBLockSpeechVol.Location = myPoint
            Y = Y + DeltaY
        End If

        If LaDTMFP1.Enabled = True Then
            myPoint = New Point(X, Y)
            LaDTMFP1.Location = myPoint
            myPoint = New Point(xpos, Y)
            CBDTMFP1.Location = myPoint
            Y = Y + DeltaY
        End If
        If LaDTMFD1.Enabled = True Then
            myPoint = New Point(X, Y)
            LaDTMFD1.Location = myPoint
            myPoint = New Point(xpos, Y)
            CBDTMFD1.Location = myPoint
            Y = Y + DeltaY
        End If
        If LaDTMFTime.Enabled = True Then
            myPoint = New Point(X, Y)
            LaDTMFTime.Location = myPoint
            myPoint = New Point(xpos, Y)
            NUDDTMFTime.Location = myPoint
            Y = Y + DeltaY
        End If
        If LaLanguage.Enabled = True Then
            myPoint = New Point(X, Y)
            LaLanguage.Location = myPoint
            myPoint = New Point(xpos, Y)
            CBLanguage.Location = myPoint
            Y = Y + DeltaY
        End If
        If LaDisplay.Enabled = True Then
            myPoint = New Point(X, Y)
            LaDisplay.Location = myPoint
            myPoint = New Point(xpos, Y)
            TBDisplay.Location = myPoint
            Y = Y + DeltaY
        End If
        If LaSwitchedDisplay.Enabled = True Then
            myPoint = New Point(X, Y)
            LaSwitchedDisplay.Location = myPoint
            myPoint = New Point(xpos, Y)
            TBSwitchedDisplay.Location = myPoint
            Y = Y + DeltaY
        End If
        If LaProxBytes.Enabled = True Then
            myPoint = New Point(X, Y)
            LaProxBytes.Location = myPoint
            myPoint = New Point(xpos, Y)
            CBProxBytes.Location = myPoint
            Y = Y + DeltaY
        End If
        If LaDisplaySwitch.Enabled = True Then
            myPoint = New Point(X, Y)
            LaDisplaySwitch.Location = myPoint
            myPoint = New Point(xpos, Y)
            NUDDisplaySwitch.Location = myPoint
            Y = Y + DeltaY
        End If
        If CBEnableProx.Enabled = True Then
            myPoint = New Point(X, Y)
            CBEnableProx.Location = myPoint
            Y = Y + DeltaY
        End If
        If LaSID.Enabled = True Then
            myPoint = New Point(X, Y)
            LaSID.Location = myPoint
            myPoint = New Point(xpos, Y)
            NUDSID.Location = myPoint
            Y = Y + DeltaY
        End If

        If LaEID.Enabled = True Then
            myPoint = New Point(X, Y)
            LaEID.Location = myPoint
            myPoint = New Point(xpos, Y)
            NUDEID.Location = myPoint
            Y = Y + DeltaY
        End If

        If LaDoorID.Enabled = True Then
            myPoint = New Point(X, Y)
            LaDoorID.Location = myPoint
            myPoint = New Point(xpos, Y)
            NUDDoorID.Location = myPoint
            Y = Y + DeltaY
        End If

        If LaBackLight.Enabled = True Then
            myPoint = New Point(X, Y)
            LaBackLight.Location = myPoint
            myPoint = New Point(xpos, Y)
            CBBackLight.Location = myPoint
            Y = Y + DeltaY
        End If

        ' Positions for modes group
        X = 5
        ' The modes group starts its own grid: the origin returns to (5,15), the input column
        ' moves to 165 and the pitch narrows to 22.
        xpos = 165
        Y = 15
        yImage = 15
        DeltaY = 22
        If auxModeLabel.Enabled = True Then
            myPoint = New Point(X, Y)
            auxModeLabel.Location = myPoint
            myPoint = New Point(xpos, Y)
            auxModeComboBox.Location = myPoint
            Y = Y + DeltaY
            ' yImage moves down with Y for the three aux mode rows, so the right-hand checkbox
            ' column starts below them. With all three rows enabled, both Y and yImage reach 81.
            yImage = yImage + DeltaY
        End If
        If aux2ModeLabel.Enabled = True Then
            myPoint = New Point(X, Y)
            aux2ModeLabel.Location = myPoint
            myPoint = New Point(xpos, Y)
            aux2ModeComboBox.Location = myPoint
            Y = Y + DeltaY
            yImage = yImage + DeltaY
        End If
        If aux3ModeLabel.Enabled = True Then
            myPoint = New Point(X, Y)
            aux3ModeLabel.Location = myPoint
            myPoint = New Point(xpos, Y)
            aux3ModeComboBox.Location = myPoint
            Y = Y + DeltaY
            yImage = yImage + DeltaY
        End If

        ' The checkboxes below use a 20-pixel pitch. CBD0 to CB2200Isolation continue the left
        ' column from Y, while the remaining four form a column at x=205 starting from yImage.
        DeltaY = 20
        If CBD0.Enabled = True Then
            myPoint = New Point(X, Y)
            CBD0.Location = myPoint
            Y = Y + DeltaY
        End If
        If CBDSHARP.Enabled = True Then
            myPoint = New Point(X, Y)
            CBDSHARP.Location = myPoint
            Y = Y + DeltaY
        End If
        If CheckBoxSilentDialling.Enabled = True Then
            myPoint = New Point(X, Y)
            CheckBoxSilentDialling.Location = myPoint
            Y = Y + DeltaY
        End If
        If CBDisableLatchDuringCall.Enabled = True Then
            myPoint = New Point(X, Y)
            CBDisableLatchDuringCall.Location = myPoint
            Y = Y + DeltaY
        End If
        If CB2200Isolation.Enabled = True Then
            myPoint = New Point(X, Y)
            CB2200Isolation.Location = myPoint
            Y = Y + DeltaY
        End If
        If CBEndOnDivert.Enabled = True Then
            ' Example: with all three aux rows enabled, CBEndOnDivert sits at (205,81), level with
            ' CBD0 at (5,81).
            myPoint = New Point(xpos + 40, yImage)
            CBEndOnDivert.Location = myPoint
            yImage = yImage + DeltaY
        End If
        If CBSpkDoor.Enabled = True Then
            myPoint = New Point(xpos + 40, yImage)
            CBSpkDoor.Location = myPoint
            yImage = yImage + DeltaY
        End If
        If CBSpkGate.Enabled = True Then
            myPoint = New Point(xpos + 40, yImage)
            CBSpkGate.Location = myPoint
            yImage = yImage + DeltaY
        End If
        If CBUnlatchProtection.Enabled = True Then
            myPoint = New Point(xpos + 40, yImage)
            CBUnlatchProtection.Location = myPoint
            yImage = yImage + DeltaY
        End If

    End Sub

    Private Sub commRefreshButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles commRefreshButton.Click
        CommRefresh()

    End Sub


    ''' <summary>
    ''' Rebuilds the port drop-down from fVXSerial.portsList and selects the first item. Errors show
    ''' a message instead of throwing, and the view is always refreshed afterwards.
    ''' </summary>
    Private Sub CommRefresh()

        portsComboBox.Items.Clear()

        Try
            ' The list is filled in reverse, so the last entry of portsList appears first and is
            ' the one preselected.
            For i As Integer = fVXSerial.portsList.Count - 1 To 0 Step -1
                portsComboBox.Items.Add(fVXSerial.portsList(i))
            Next
            ' With no ports, Items(0) throws, and the Catch shows the no-port message instead of
            ' the updated status.
            portsComboBox.Text = portsComboBox.Items(0)
            fVXSerial.InfoStatus = RM.GetString("PortListUpdated", culture)
        Catch ex As Exception
            MessageBox.Show(RM.GetString("NoCommFound", culture))
        Finally

            ' Finally makes ChangeView and updateView run on success and on failure alike.
            ChangeView()
            updateView()

        End Try

    End Sub

    Private Sub commDetectButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles commDetectButton.Click
        ' Clearing bypassSearch lets commDetect make up to two full passes over both baud rates,
        ' with pauses between them.
        bypassSearch = False
        commDetect()
    End Sub

    Private Sub ToolStripStatusLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel.Click

        ' The label stays disabled while the refresh and detection run, so clicks made during that
        ' time are ignored. It is enabled again once both finish.
        ToolStripStatusLabel.Enabled = False
        CommRefresh()
        bypassSearch = False
        commDetect()
        ToolStripStatusLabel.Enabled = True
    End Sub


    ''' <summary>
    ''' Closes the current port, tries the port selected in the combo box, and then scans every port
    ''' at 115200 and 19200 baud. It reports what it found, or asks the user for the panel type, and
    ''' refreshes the view.
    ''' </summary>
    Private Sub commDetect()
        ' BaudCount bounds the retries. Starting at 2, a search that keeps failing makes two
        ' passes, each followed by a 3-second sleep. When bypassSearch is True, BaudCount is set
        ' to 0 inside the first pass, so that pass still tries both rates but then ends with no
        ' sleep.
        Dim BaudCount As Integer = 2

        ' Clearing OnlineStatus first makes the result depend only on this run's probes; fVXSerial
        ' sets it to True when a panel answers.
        fVXSerial.OnlineStatus = False

        ' Buffers are discarded and the port closed before probing, and any error during the close
        ' is swallowed so detection still goes ahead.
        If VXSerialPort.IsOpen Then
            Try
                VXSerialPort.DiscardInBuffer()
                VXSerialPort.DiscardOutBuffer()
                VXSerialPort.Close()
            Catch ex As Exception
            End Try
        End If

        ' SetSerialPort is switched to "LocalReceive" for the whole probe and restored with
        ' "ResetReceive" after the loop. Any new early exit must keep that pairing.
        SetSerialPort("LocalReceive")

        If portsComboBox.Text <> "" Then
            ' When the selected port answers, OnlineStatus is already True, so the loop below is
            ' skipped and the port keeps its current baud rate.
            fVXSerial.checkSelectedPort(portsComboBox.Text, False)
        End If

        ' The loop ends as soon as a panel is found or BaudCount reaches 0.
        Do While fVXSerial.OnlineStatus = False And BaudCount > 0


            If bypassSearch Then BaudCount = 0

            'Check for ports with a baud rate of 115200
            VXSerialPort.BaudRate = 115200
            If fVXSerial.OnlineStatus = False Then

                ' If a VX Panel isn't detected on the selected Comm port, run the whole comm port check routine
                ' Our procedure will loop through all available ports until it finds a VX Panel
                fVXSerial.CheckPorts()
                ' If we've found one, end the loop and the program will just continue to run
                If fVXSerial.OnlineStatus = True Then
                    BaudCount = 0
                End If
            Else ' If we find a panel disable loop to check for other speeds
                BaudCount = 0
            End If
            If bypassSearch Then BaudCount = 0

            'Check for ports with a baud rate of 19200
            If (fVXSerial.OnlineStatus = False) Then
                ' 19200 baud is tried only when the 115200 scan found nothing. The port is left at
                ' whichever rate succeeded, and that rate is shown in LaBaud.
                VXSerialPort.BaudRate = 19200

                ' Run the comm port check routine again!
                If fVXSerial.OnlineStatus = False Then
                    fVXSerial.CheckPorts()

                    ' If we've found one, end the loop and the program will just continue to run
                    If fVXSerial.OnlineStatus = True Then
                        BaudCount = 0
                    End If
                Else ' If we find a panel disable loop to check for other speeds
                    BaudCount = 0
                End If
            End If

            If BaudCount > 0 Then
                BaudCount = BaudCount - 1
                ' The calling thread sleeps 3 seconds before the next pass, so a search that fails
                ' twice spends about 6 seconds sleeping on top of the probe time.
                System.Threading.Thread.Sleep(3000)
            End If
        Loop

        SetSerialPort("ResetReceive")

        If fVXSerial.OnlineStatus = True Then
            ' LaBaud shows the rate the panel answered at, for example "115200bps".
            LaBaud.Text = VXSerialPort.BaudRate().ToString + "bps"
            fVXSerial.InfoStatus = RM.GetString("FenmenexFound", culture)

            ' Each DeviceType code is mapped to its family label. Because of Option Compare Text,
            ' "vx1" would match too, and a code not listed here leaves PanelTypeLabel as it was.
            If (fVXSerial.DeviceType = "VX1") Or (fVXSerial.DeviceType = "VX3") Or (fVXSerial.DeviceType = "VX4") Or (fVXSerial.DeviceType = "VXA") Or (fVXSerial.DeviceType = "VXE") Or (fVXSerial.DeviceType = "VXL") Then
                PanelTypeLabel.Text = RM.GetString("GSMFunctional", culture)
            ElseIf (fVXSerial.DeviceType = "VX2") Or (fVXSerial.DeviceType = "VX5") Or (fVXSerial.DeviceType = "VXC") Or (fVXSerial.DeviceType = "VXG") Or (fVXSerial.DeviceType = "VXI") Or (fVXSerial.DeviceType = "VXJ") Or (fVXSerial.DeviceType = "VXN") Or (fVXSerial.DeviceType = "VXO") Then
                PanelTypeLabel.Text = RM.GetString("GSMDigital", culture)
            ElseIf (fVXSerial.DeviceType = "VX6") Or (fVXSerial.DeviceType = "VXB") Or (fVXSerial.DeviceType = "VXF") Then
                PanelTypeLabel.Text = RM.GetString("zGSMVR", culture)
            ElseIf (fVXSerial.DeviceType = "VX7") Or (fVXSerial.DeviceType = "VXD") Or (fVXSerial.DeviceType = "VXH") Then
                PanelTypeLabel.Text = RM.GetString("GSMVX2200", culture)
            ElseIf (fVXSerial.DeviceType = "VXK") Then
                PanelTypeLabel.Text = RM.GetString("GSM2870_2200", culture)
            ElseIf (fVXSerial.DeviceType = "VXM") Then
                PanelTypeLabel.Text = RM.GetString("GSM2870_2300", culture)
            ElseIf (fVXSerial.DeviceType = "VXR") Then
                PanelTypeLabel.Text = RM.GetString("Era", culture)
            End If
        Else
            LaBaud.Text = ""
            fVXSerial.InfoStatus = RM.GetString("FenmenexNotFound", culture)
            ' With no panel found, the user picks a type in a dialog, and returnResult 1 to 10
            ' selects a DeviceType code and its label. Any other value leaves both unchanged.
            PanelTypeDialog.ShowDialog()

            Select Case PanelTypeDialog.returnResult
                Case 1
                    fVXSerial.DeviceType = "VXC"
                    PanelTypeLabel.Text = RM.GetString("GSMDigital", culture)
                Case 2
                    fVXSerial.DeviceType = "VXF"
                    PanelTypeLabel.Text = RM.GetString("zGSMVR", culture)
                Case 3
                    fVXSerial.DeviceType = "VXH"
                    PanelTypeLabel.Text = RM.GetString("GSMVX2200", culture)
                Case 4
                    fVXSerial.DeviceType = "VXL"
                    PanelTypeLabel.Text = RM.GetString("GSMFunctional", culture)
                Case 5
                    fVXSerial.DeviceType = "VXN"
                    PanelTypeLabel.Text = RM.GetString("GSMDigital", culture)
                Case 6
                    fVXSerial.DeviceType = "VXO"
                    PanelTypeLabel.Text = RM.GetString("GSMDigital", culture)
                Case 7
                    fVXSerial.DeviceType = "VXD"
                    PanelTypeLabel.Text = RM.GetString("GSMVX2200", culture)
                Case 8
                    fVXSerial.DeviceType = "VXK"
                    PanelTypeLabel.Text = RM.GetString("GSM2870_2200", culture)
                Case 9
                    fVXSerial.DeviceType = "VXM"
                    PanelTypeLabel.Text = RM.GetString("GSM2870_2300", culture)
                Case 10
                    fVXSerial.DeviceType = "VXR"
                    PanelTypeLabel.Text = "Era"

            End Select
            ' The dialog is disposed only after its returnResult has been read.
            PanelTypeDialog.Dispose()
        End If

        If fVXSerial.OnlineStatus = True Then
            ' The combo box is set to the port where the panel answered, which may differ from the
            ' one selected before the scan.
            portsComboBox.Text = VXSerialPort.PortName
        End If

        ' As in CommRefresh, ChangeView runs before updateView so the view is rebuilt for the
        ' current DeviceType and connection state.
        ChangeView()
        updateView()

    End Sub

#End Region

End Class
