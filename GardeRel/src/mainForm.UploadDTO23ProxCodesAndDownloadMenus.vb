' Uploads dial-to-open, proximity-key and code tables from fVXDatFiles to the terminal over the
' serial port. It also runs a phone keypad that sends dial and hang-up packets, and sends each
' download menu item down either the serial path or the server path. Each upload method walks a
' range of row indices. For every row it asks fDataRdWr to build a packet for that row and a
' device address, sends the packet through SendTries, and moves the address on by a fixed step.
' The upload methods share the UpdateLineFail field: one failed packet shows a message, and a
' second failure in a row ends the method. Option Compare Text makes every DeviceType, digit and
' Select Case string comparison in this file case-insensitive.
Option Compare Text

Imports System.IO.Ports
Imports System.Text
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Runtime.InteropServices
Imports System.Resources
Imports System.Globalization

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

#Region "Global variables"

    ''' <summary>
    ''' True once SendString accepts a dial packet. While True, the D key does nothing and the E key
    ''' may send a hang-up. Both C and E set it back to False.
    ''' </summary>
    Dim PhoneDisabled As Boolean
    ''' <summary>
    ''' Its Count becomes the progress bar maximum in updateprogressbar, so it must be assigned
    ''' before that method runs.
    ''' </summary>
    Public pendingRequests As List(Of String)


#End Region 'Global variables

#Region "Upload from Vx (Terminal)"


    ''' <summary>
    ''' Sends rows 1900 to 2899 as 1000 packets to device addresses 1550 to 2549, one address per
    ''' row. For VXK and VXM it then makes a second pass over event parameter rows 3836 to 3899,
    ''' using an address stride of 16. UploadDialToOpen3 continues the main range at address 2550,
    ''' so the two methods together cover addresses 1550 to 3549.
    ''' </summary>
    Private Sub UploadDialToOpen2()
        Dim progressIncrement As Double
        Dim Response4 As Boolean
        Dim TriesFlag As Boolean
        Dim bytesPacket() As Byte
        Dim Lcd As Int32
        Dim Hcd As Int32
        Dim ErrorMessage As String
        Dim ErrorLine As String
        Dim Indx As Int32
        Dim EventidIndex As Int32
        Dim DTOAddress As Int32
        Dim EventidMaxValue As Int32
        Dim SendSuccessful As Boolean
        Dim AbortedOnFail As Boolean

        SendSuccessful = False
        AbortedOnFail = False


        ReDim bytesPacket(19)
        Response4 = False
        ErrorMessage = ""
        ErrorLine = ""
        EventidIndex = 0

        ' The address rises by one per row, so row 1900 goes to 1550 and row 2899 goes to 2549.
        DTOAddress = 1550
        ' Used only as the address stride of the VXK/VXM parameter pass below.
        EventidMaxValue = 16
        ReDim bytesPacket(19)
        '-------------------------------------------------------------------




        ToolStripProgressBar1.Maximum = 1000


        Lcd = 1900 '1900 to 2899
        Hcd = 2899

        ' The shown percentage is (Indx - Lcd) / 10. Row 2400 shows 50, and the last row gives
        ' 99.9, which the F0 format rounds to 100.
        progressIncrement = 10

        ' The "(2)" prefix tells this pass apart from UploadDialToOpen3, which shows "(3)".
        fVXSerial.InfoStatus = "(2) " & RM.GetString("UploadingDTO", culture)
        updateView()

        For Indx = Lcd To Hcd
            ' Drops any bytes already received, so leftovers from earlier traffic cannot mix into
            ' the reply to this packet.
            VXSerialPort.DiscardInBuffer()

            ToolStripProgressBar1.Value += 1
            ToolStripStatusLabel1.Text = " " & ((Indx - Lcd) / progressIncrement).ToString("F0", System.Globalization.CultureInfo.InvariantCulture) & "%"
            ' The loop runs on the UI thread without returning to the message loop, so the strip
            ' is repainted by hand on each row.
            StatusStrip1.Refresh()


            bytesPacket = fDataRdWr.Write_DTO2_3_Location(fVXSerial, fVXDatFiles, DTOAddress, Indx)

            ' Both flags are cleared before each send and tested after it, so a success left over
            ' from the previous row cannot count for this one.
            Response4 = False
            TriesFlag = False


            SendTries(Response4, TriesFlag, bytesPacket)

            If Response4 = False Or TriesFlag = False Then
                ErrorLine = RM.GetString("UploadDTOFailed", culture)
                ' The localized message carries an "xxxx" placeholder, which is replaced with the
                ' failing row index.
                ErrorLine = ErrorLine.Replace("xxxx", CStr(Indx))

                ' If the previous packet also failed, the method exits at once without a second
                ' message and skips the status cleanup at its end.
                If UpdateLineFail = True Then Exit Sub

                MessageBox.Show(ErrorLine)
                UpdateLineFail = True


            Else
                ' A success clears the flag, so only two failures in a row stop the upload; a
                ' single failure just shows a message and the loop goes on.
                UpdateLineFail = False
            End If

            DTOAddress = DTOAddress + 1
        Next

        '-------------------------------VXM ar VXK - papildomi Eventid parametrai---------------------------------
        If fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then


            ' Only VXK and VXM get this extra pass. The bar is reset and resized for its 64 rows.
            ToolStripProgressBar1.Value = 0
            ToolStripProgressBar1.Maximum = 64

            ' With 0.64, the 64 rows map to 0 to 98 percent: the last row gives 63 / 0.64 = 98.4,
            ' shown as "98".
            progressIncrement = 0.64


            Lcd = 3836 '3836 to 3899
            Hcd = 3899
            ' The address restarts at 1550 but now steps by EventidMaxValue (16) per row, giving
            ' 1550, 1566 and so on up to 2558.
            DTOAddress = 1550

            For Indx = Lcd To Hcd
                VXSerialPort.DiscardInBuffer()

                ToolStripProgressBar1.Value += 1
                ToolStripStatusLabel1.Text = " " & ((Indx - Lcd) / progressIncrement).ToString("F0", System.Globalization.CultureInfo.InvariantCulture) & "%"
                StatusStrip1.Refresh()


                bytesPacket = fDataRdWr.Write_DTOAccessLevels_Location(fVXSerial, fVXDatFiles, DTOAddress, Indx)

                Response4 = False
                TriesFlag = False

                ' A row is sent only while its address is at most 2549. Since 1550 + 16k <= 2549
                ' holds for k = 0 to 62, 63 of the 64 rows go out. Row 3899, at address 2558, is
                ' skipped, though its progress step still counts.
                If DTOAddress <= 2549 Then
                    SendTries(Response4, TriesFlag, bytesPacket)

                    If Response4 = False Or TriesFlag = False Then
                        ErrorLine = RM.GetString("UploadDTOFailed", culture)
                        ErrorLine = ErrorLine.Replace("xxxx", CStr(Indx))
                        If UpdateLineFail = True Then Exit Sub

                        MessageBox.Show(ErrorLine)
                        UpdateLineFail = True
                    Else
                        UpdateLineFail = False
                    End If

                End If

                DTOAddress = DTOAddress + EventidMaxValue
            Next

        End If
        '-------------------------------pabaiga---------------------------------

        ToolStripProgressBar1.Value = 0
        ' Clears the progress text and status so the view no longer shows an upload in progress.
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()
    End Sub

    ''' <summary>
    ''' Uses the same per-row scheme as the main loop of UploadDialToOpen2, sending rows 2900 to
    ''' 3899 to addresses 2550 to 3549. It has no extra device-specific pass.
    ''' </summary>
    Private Sub UploadDialToOpen3()
        Dim progressIncrement As Double
        Dim Response4 As Boolean
        Dim TriesFlag As Boolean
        Dim bytesPacket() As Byte
        Dim Lcd As Int32
        Dim Hcd As Int32
        Dim ErrorMessage As String
        Dim ErrorLine As String
        Dim Indx As Int32
        Dim EventidIndex As Int32
        Dim DTOAddress As Int32
        Dim EventidMaxValue As Int32
        Dim SendSuccessful As Boolean
        Dim AbortedOnFail As Boolean

        SendSuccessful = False
        AbortedOnFail = False


        ReDim bytesPacket(19)
        Response4 = False
        ErrorMessage = ""
        ErrorLine = ""
        EventidIndex = 0

        ' Address is 2550 + (Indx - 2900), so row 3899 lands on 3549, just after the 2549 where
        ' UploadDialToOpen2 stops.
        DTOAddress = 2550
        EventidMaxValue = 16
        ReDim bytesPacket(19)
        '-------------------------------------------------------------------




        ToolStripProgressBar1.Maximum = 1000


        Lcd = 2900 '2900 to 3899
        Hcd = 3899

        progressIncrement = 10

        fVXSerial.InfoStatus = "(3) " & RM.GetString("UploadingDTO", culture)
        updateView()

        For Indx = Lcd To Hcd
            VXSerialPort.DiscardInBuffer()

            ToolStripProgressBar1.Value += 1
            ToolStripStatusLabel1.Text = " " & ((Indx - Lcd) / progressIncrement).ToString("F0", System.Globalization.CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()


            bytesPacket = fDataRdWr.Write_DTO2_3_Location(fVXSerial, fVXDatFiles, DTOAddress, Indx)

            Response4 = False
            TriesFlag = False


            SendTries(Response4, TriesFlag, bytesPacket)

            If Response4 = False Or TriesFlag = False Then
                ErrorLine = RM.GetString("UploadDTOFailed", culture)
                ErrorLine = ErrorLine.Replace("xxxx", CStr(Indx))
                If UpdateLineFail = True Then Exit Sub

                MessageBox.Show(ErrorLine)
                UpdateLineFail = True

            Else
                UpdateLineFail = False
            End If

            DTOAddress = DTOAddress + 1
        Next

        '-------------------------------pabaiga---------------------------------


        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()
    End Sub


    ''' <summary>
    ''' Sends proximity key rows four address units apart. The row range and start address depend on
    ''' DeviceType. For most types it then makes a second pass of access-level rows 16 address units
    ''' apart, skipping rows whose address falls outside a type-dependent limit. Failures follow the
    ''' shared UpdateLineFail rule.
    ''' </summary>
    Private Sub UploadProxKeys()
        Dim progressIncrement As Double
        Dim Response4 As Boolean
        Dim TriesFlag As Boolean
        Dim bytesPacket() As Byte
        Dim Lcd As Int32
        Dim Hcd As Int32
        Dim ErrorMessage As String
        Dim ErrorLine As String
        Dim Indx As Int32
        Dim EventidIndex As Int32
        Dim ProxAddress As Int32
        Dim EventidMaxValue As Int32
        Dim SendSuccessful As Boolean
        Dim AbortedOnFail As Boolean
        Dim CardKeyList As New List(Of Byte)
        Dim CardCount As Integer

        CardCount = 0
        SendSuccessful = False
        AbortedOnFail = False


        ReDim bytesPacket(19)
        Response4 = False
        ErrorMessage = ""
        ErrorLine = ""
        EventidIndex = 0

        EventidMaxValue = 16
        ReDim bytesPacket(19)
        '-------------------------------------------------------------------

        If fVXSerial.DeviceType = "VX5" Or fVXSerial.DeviceType = "VXC" Or
                                               fVXSerial.DeviceType = "VXG" Or fVXSerial.DeviceType = "VXI" Or
                                               fVXSerial.DeviceType = "VXJ" Or fVXSerial.DeviceType = "VXN" Or
                                               fVXSerial.DeviceType = "VXO" Then

            ' For these types, 500 rows 3000 to 3499 go to addresses 1550, 1554 and so on up to
            ' 3546.
            ToolStripProgressBar1.Maximum = 500

            ToolStripProgressBar1.Value = 0
            Lcd = 3000 '3000 to 3499
            Hcd = 3499

            progressIncrement = 5
            ProxAddress = 1550

        ElseIf fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            ToolStripProgressBar1.Maximum = 500

            ToolStripProgressBar1.Value = 0
            ' VXH reads rows 2400 to 2899, while VXK and VXM read rows 2900 to 3399. All three
            ' write addresses 6000 to 7996.
            If fVXSerial.DeviceType = "VXH" Then
                Lcd = 2400 '2400 to 2899
                Hcd = 2899
            Else
                Lcd = 2900 '2900 to 3399
                Hcd = 3399
            End If
            progressIncrement = 5
            ProxAddress = 6000    'icreiving 240 user cards
        ElseIf fVXSerial.DeviceType = "VXR" Then
            ToolStripProgressBar1.Maximum = 500

            ToolStripProgressBar1.Value = 0
            ' For VXR, 500 rows 1200 to 1699 go to addresses 1550 to 3546.
            Lcd = 1200 '1200 to 1699
            Hcd = 1699

            progressIncrement = 5
            ProxAddress = 1550
        Else

            ' Covers every type not named above, including VXA, VXB, VXE, VXF and VXL. The 250
            ' rows 1200 to 1449 go to addresses 1550 to 2546. A step of 2.5 makes the last row
            ' show 249 / 2.5 = 99.6, shown as "100".
            ToolStripProgressBar1.Maximum = 250

            ToolStripProgressBar1.Value = 0
            Lcd = 1200 '1200 to 1449
            Hcd = 1449

            progressIncrement = 2.5
            ProxAddress = 1550
        End If

        fVXSerial.InfoStatus = RM.GetString("UploadingProxKeys", culture)
        updateView()

        For Indx = Lcd To Hcd
            VXSerialPort.DiscardInBuffer()

            ToolStripProgressBar1.Value += 1
            ToolStripStatusLabel1.Text = " " & ((Indx - Lcd) / progressIncrement).ToString("F0", System.Globalization.CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()
            bytesPacket = fDataRdWr.Write_Prox_Location(fVXSerial, fVXDatFiles, ProxAddress, Indx)
            ' The address moves on right after the packet is built, so each packet carries the
            ' address from before the step.
            ProxAddress = ProxAddress + 4

            Response4 = False
            TriesFlag = False


            SendTries(Response4, TriesFlag, bytesPacket)

            If Response4 = False Or TriesFlag = False Then
                ErrorLine = RM.GetString("UploadProxFailed", culture)
                ' The message shows the row offset times four. For example, the fourth row (Indx =
                ' Lcd + 3) reports 12.
                ErrorLine = ErrorLine.Replace("xxxx", CStr((Indx - Lcd) * 4))
                If UpdateLineFail = True Then Exit Sub

                MessageBox.Show(ErrorLine)
                UpdateLineFail = True
            Else
                UpdateLineFail = False
            End If

        Next


        '--------------------------------------------------------------------------------
        '----------------------------for VXA VXB VXE  VXF VXH VXL  PROX KEY zone 1 -4 ACCESS LEVELS-----------------
        If fVXSerial.DeviceType = "VXA" Or fVXSerial.DeviceType = "VXB" Or
                                               fVXSerial.DeviceType = "VXE" Or fVXSerial.DeviceType = "VXF" Or fVXSerial.DeviceType = "VXH" Or
                                               fVXSerial.DeviceType = "VXL" Or fVXSerial.DeviceType = "VXK" Or
                                               fVXSerial.DeviceType = "VXM" Or fVXSerial.DeviceType = "VXN" Or
                                               fVXSerial.DeviceType = "VXO" Or fVXSerial.DeviceType = "VXR" Then
            ' Only the types listed just above get this access-level pass. The branches below
            ' choose the row range and start address: 128 rows for VXH, VXK, VXM, VXN, VXO and
            ' VXR, and 64 rows otherwise.
            If fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then

                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Maximum = 128  'Due to 240 cards maximum
                progressIncrement = 1.28

                ' 128 rows from 3400, with addresses 6000 stepping by 16 up to 8032.
                Lcd = 3400 '.10.16
                Hcd = 3527
                ProxAddress = 6000
            ElseIf fVXSerial.DeviceType = "VXN" Or
                                               fVXSerial.DeviceType = "VXO" Then
                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Maximum = 128  'Due to 250 cards maximum
                progressIncrement = 1.28

                ' VXN and VXO use 128 rows from 3674, with addresses 1550 stepping by 16 up to
                ' 3582.
                Lcd = 3674 '.12.0
                Hcd = 3801
                ProxAddress = 1550
            ElseIf fVXSerial.DeviceType = "VXR" Then
                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Maximum = 128
                progressIncrement = 1.28

                ' VXR uses 128 rows from 1880, starting at address 1550.
                Lcd = 1880 '15.10
                Hcd = 2007
                ProxAddress = 1550
            Else
                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Maximum = 64
                progressIncrement = 0.64

                ' The remaining listed types (VXA, VXB, VXE, VXF, VXL) use 64 rows from 1719, with
                ' addresses 1550 up to 2558.
                Lcd = 1719
                Hcd = 1782
                ProxAddress = 1550
            End If


            For Indx = Lcd To Hcd
                VXSerialPort.DiscardInBuffer()

                ToolStripProgressBar1.Value += 1
                ToolStripStatusLabel1.Text = " " & ((Indx - Lcd) / progressIncrement).ToString("F0", System.Globalization.CultureInfo.InvariantCulture) & "%"
                StatusStrip1.Refresh()


                bytesPacket = fDataRdWr.Write_ProxAccessLevels_Location(fVXSerial, fVXDatFiles, ProxAddress, Indx)

                Response4 = False
                TriesFlag = False


                Dim SendAccessLevels As Boolean = False
                ' The address window is tested before the type, so any address from 6000 to 7999
                ' is sent. For VXH, VXK and VXM that means k = 0 to 124, so 125 of 128 rows. Rows
                ' 3525 to 3527, at addresses 8000, 8016 and 8032, are skipped.
                If (ProxAddress >= 6000) And (ProxAddress <= 7999) Then
                    SendAccessLevels = True
                ElseIf (fVXSerial.DeviceType = "VXN") Or (fVXSerial.DeviceType = "VXO") Or (fVXSerial.DeviceType = "VXR") Then
                    ' Starting at 1550, the limit 3549 allows k = 0 to 124, so 125 of the 128 rows
                    ' are sent.
                    If ProxAddress <= 3549 Then
                        SendAccessLevels = True
                    End If
                Else           'VXA, VXB, VXE, VXF, VXH, VXL
                    ' Starting at 1550, the limit 2549 allows k = 0 to 62, so 63 of the 64 rows
                    ' are sent.
                    If ProxAddress <= 2549 Then
                        SendAccessLevels = True
                    End If
                End If

                If SendAccessLevels = True Then
                    SendTries(Response4, TriesFlag, bytesPacket)
                    If Response4 = False Or TriesFlag = False Then
                        ErrorLine = RM.GetString("UploadProxFailed", culture)
                        ' Reports the row offset times four here as well, even though the address
                        ' in this pass steps by 16.
                        ErrorLine = ErrorLine.Replace("xxxx", CStr((Indx - Lcd) * 4))
                        If UpdateLineFail = True Then Exit Sub

                        MessageBox.Show(ErrorLine)
                        UpdateLineFail = True
                    Else
                        UpdateLineFail = False
                    End If

                End If

                ' The address advances for skipped rows too, so it always tracks the row position.
                ProxAddress = ProxAddress + 16
            Next

            '-------------------------------pabaiga---------------------------------

        End If

        ' Resets the bar and clears the status once both passes finish.
        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()
    End Sub


    ''' <summary>
    ''' Uploads codes in three stages. Stage one sends 200 code rows to offsets 4000 to 4398,
    ''' stepping by 2. Stage two sends 16 temporary code rows to offsets 4900 to 4930. Stage three
    ''' sends two rows, each as a minute packet and an hour packet, at offsets 4900 and 4916. The
    ''' row ranges depend on DeviceType, and every packet uses the shared two-failures-in-a-row
    ''' rule.
    ''' </summary>
    Private Sub UploadCodes()
        Dim progressIncrement As Double
        Dim Response As Boolean
        Dim Response2 As Boolean
        Dim bytesPacket() As Byte
        Dim bytesPacket2() As Byte
        Dim ErrorMessage As String
        Dim ErrorLine As String
        Dim Indx As Int32
        Dim EventidIndex As Int32
        Dim EventidCodeParam As Int32
        Dim EventidMaxValue As Int32
        Dim SendSuccessful As Boolean


        Dim AddCode As Integer
        Dim AddCodeEnd As Integer
        Dim AddCodeOffset As Integer

        SendSuccessful = False

        ReDim bytesPacket(19)
        ReDim bytesPacket2(19)
        Response = False
        Response2 = False

        ErrorMessage = ""
        ErrorLine = ""
        EventidIndex = 0
        EventidCodeParam = 0

        EventidMaxValue = 16
        '-------------------------------------------------------------------
        fVXSerial.InfoStatus = RM.GetString("UploadingCodes", culture)
        updateView()

        ' Each branch gives exactly 200 rows: 3528 to 3727, 2014 to 2213, or 1817 to 2016.
        If fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            AddCode = 3528
            'codes 1 to 200
            AddCodeEnd = 3727
        ElseIf fVXSerial.DeviceType = "VXR" Then
            AddCode = 2014
            'codes 1 to 200
            AddCodeEnd = 2213
        Else

            AddCode = 1817
            'codes 1 to 200
            AddCodeEnd = 2016
        End If


        ' The maximum of 218 is 200 + 16 + 2 rows. Dividing the running row count by 2.18 gives
        ' the percentage across all three stages.
        ToolStripProgressBar1.Maximum = 218
        progressIncrement = 2.18
        'From Address 4000
        AddCodeOffset = 4000

        For Indx = AddCode To AddCodeEnd
            VXSerialPort.DiscardInBuffer()

            ToolStripProgressBar1.Value += 1
            ToolStripStatusLabel1.Text = " " & ((Indx - AddCode) / progressIncrement).ToString("F0", System.Globalization.CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()

            bytesPacket = fDataRdWr.Write_Codes_Location(fVXSerial, fVXDatFiles, AddCodeOffset, Indx)
            ' The offset steps by 2 after each packet, so code row k goes to offset 4000 + 2k.
            AddCodeOffset = AddCodeOffset + 2
            Response = False
            Response2 = False


            SendTries(Response, Response2, bytesPacket)
            If Response = False Or Response2 = False Then
                ErrorLine = RM.GetString("UploadCodeFailed", culture)
                ErrorLine = ErrorLine.Replace("xxxx", CStr(Indx))
                If UpdateLineFail = True Then Exit Sub

                MessageBox.Show(ErrorLine)
                UpdateLineFail = True
            Else
                UpdateLineFail = False
            End If

        Next

        ' Each branch gives exactly 16 rows, matching codes 201 to 216.
        If fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            AddCode = 3728
            'codes 201 to 216
            AddCodeEnd = 3743
        ElseIf fVXSerial.DeviceType = "VXR" Then
            AddCode = 1786
            'codes 201 to 216
            AddCodeEnd = 1801
        Else

            AddCode = 1625
            'codes 201 to 216
            AddCodeEnd = 1640
        End If

        ' Restarts at offset 4900, stepping by 2, so the 16 rows fill 4900 to 4930.
        AddCodeOffset = 4900
        For Indx = AddCode To AddCodeEnd
            VXSerialPort.DiscardInBuffer()
            ToolStripProgressBar1.Value += 1
            ' Adding 200 continues the percentage where stage one stopped. The first temporary row
            ' shows 200 / 2.18 = 91.7, shown as "92".
            ToolStripStatusLabel1.Text = " " & ((Indx - AddCode + 200) / progressIncrement).ToString("F0", System.Globalization.CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()
            ' Temporary codes use Write_TempCodes_Location rather than Write_Codes_Location.
            bytesPacket = fDataRdWr.Write_TempCodes_Location(fVXSerial, fVXDatFiles, AddCodeOffset, Indx)
            AddCodeOffset = AddCodeOffset + 2
            Response = False
            Response2 = False

            SendTries(Response, Response2, bytesPacket)
            If Response = False Or Response2 = False Then
                ErrorLine = RM.GetString("UploadCodeFailed", culture)
                ErrorLine = ErrorLine.Replace("xxxx", CStr(Indx))
                If UpdateLineFail = True Then Exit Sub

                MessageBox.Show(ErrorLine)
                UpdateLineFail = True
            Else
                UpdateLineFail = False
            End If

        Next
        'Upload hours

        If fVXSerial.DeviceType = "VXH" Or fVXSerial.DeviceType = "VXK" Or fVXSerial.DeviceType = "VXM" Then
            ' Each branch gives exactly two rows, matching codes 217 and 218.
            AddCode = 3744
            'codes 217 to 218
            AddCodeEnd = 3745
        ElseIf fVXSerial.DeviceType = "VXR" Then
            AddCode = 1802
            'codes 217 to 218
            AddCodeEnd = 1803
        Else

            AddCode = 1641
            'codes 217 to 218
            AddCodeEnd = 1642
        End If
        ' The offset restarts at 4900 but steps by 16, giving 4900 and 4916.
        AddCodeOffset = 4900
        For Indx = AddCode To AddCodeEnd
            ' Only the label advances in this stage; the bar value is not incremented. The label
            ' shows 216 / 2.18 = 99.1, shown as "99", then 217 / 2.18 = 99.5, shown as "100".
            ToolStripStatusLabel1.Text = " " & ((Indx - AddCode + 216) / progressIncrement).ToString("F0", System.Globalization.CultureInfo.InvariantCulture) & "%"
            StatusStrip1.Refresh()

            bytesPacket = fDataRdWr.Write_TempCodeMin_Location(fVXSerial, fVXDatFiles, AddCodeOffset, Indx)
            ' Both packets are built from the same row and offset before either one is sent.
            bytesPacket2 = fDataRdWr.Write_TempCodeHr_Location(fVXSerial, fVXDatFiles, AddCodeOffset, Indx)
            AddCodeOffset = AddCodeOffset + 16
            Response = False
            Response2 = False

            ' The minute packet is sent first and the hour packet second, each checked on its own.
            ' So a failed minute packet followed by a failed hour packet counts as two in a row
            ' and ends the method.
            SendTries(Response, Response2, bytesPacket)
            If Response = False Or Response2 = False Then
                ErrorLine = RM.GetString("UploadCodeFailed", culture)
                ErrorLine = ErrorLine.Replace("xxxx", CStr(Indx))
                If UpdateLineFail = True Then Exit Sub

                MessageBox.Show(ErrorLine)
                UpdateLineFail = True
            Else
                UpdateLineFail = False
            End If

            Response = False
            Response2 = False

            SendTries(Response, Response2, bytesPacket2)
            If Response = False Or Response2 = False Then
                ErrorLine = RM.GetString("UploadCodeFailed", culture)
                ErrorLine = ErrorLine.Replace("xxxx", CStr(Indx))
                If UpdateLineFail = True Then Exit Sub

                MessageBox.Show(ErrorLine)
                UpdateLineFail = True
            Else
                UpdateLineFail = False
            End If

        Next
        '-------------------------------pabaiga---------------------------------

        ToolStripProgressBar1.Value = 0
        fVXSerial.InfoStatus = ""
        ToolStripStatusLabel1.Text = ""
        updateView()
    End Sub

#End Region 'Upload from Vx (Terminal)
#Region "Mobile Phone"

    ''' <summary>
    ''' One handler serves all fifteen keypad labels. The key comes from the character after the
    ''' 14-character "mobileDigLabel" prefix: 0 to 9 append a digit, A appends a star, B a hash, C
    ''' clears, D dials and E hangs up.
    ''' </summary>
    Private Sub mobileDigLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles mobileDigLabel0.Click, mobileDigLabel1.Click, mobileDigLabel2.Click, mobileDigLabel3.Click, mobileDigLabel4.Click, _
        mobileDigLabel5.Click, mobileDigLabel6.Click, mobileDigLabel7.Click, mobileDigLabel8.Click, mobileDigLabel9.Click, _
        mobileDigLabelA.Click, mobileDigLabelB.Click, mobileDigLabelC.Click, mobileDigLabelD.Click, mobileDigLabelE.Click
        Dim digit As String
        Dim currentLabel As System.Windows.Forms.Label
        Dim digPressed As String
        Dim Response As Boolean
        Dim bytesPacket(19) As Byte
        Dim cksum As Byte
        Dim listBytes As List(Of Byte)
        Dim dipMode, dipIndex As Integer

        currentLabel = DirectCast(sender, Label)
        listBytes = New List(Of Byte)
        ' Position 15 of the name is the key suffix; for example, "mobileDigLabel7" yields "7".
        digit = Mid(currentLabel.Name, 15, 1)

        Select Case digit

            Case "A"

                mobileDisplayTextBox.Text = mobileDisplayTextBox.Text & "*"
            Case "B"
                mobileDisplayTextBox.Text = mobileDisplayTextBox.Text & "#"
            Case "C"
                ' Clearing also re-enables dialling, even though no hang-up packet is sent.
                mobileDisplayTextBox.Text = ""
                PhoneDisabled = False
            Case "D"
                digPressed = mobileDisplayTextBox.Text
                digPressed = Trim(digPressed)
                ' Dialling needs a non-blank number of at most 17 characters and no call already
                ' started.
                If digPressed.Length <> 0 And digPressed.Length <= 17 And PhoneDisabled = False Then

                    ' The packet layout is byte 0 'D', bytes 1 to n the number's characters, byte
                    ' n+1 a double quote, &HFE padding up to byte 18, and the checksum in byte 19.
                    ' For "123" that gives 'D', '1', '2', '3', '"', then &HFE in bytes 5 to 18.
                    ' With 17 characters the quote lands on byte 18 and the padding loop runs zero
                    ' times.
                    bytesPacket(0) = CByte(Asc("D"))
                    For dipMode = 1 To digPressed.Length
                        bytesPacket(dipMode) = CByte(AscW(Mid(digPressed, dipMode, 1)))
                    Next
                    bytesPacket(digPressed.Length + 1) = CByte(Asc(""""))
                    For dipIndex = digPressed.Length + 2 To 18
                        bytesPacket(dipIndex) = CByte(&HFE)
                    Next
                    ' The checksum is computed while byte 19 still holds the zero of this freshly
                    ' allocated array.
                    cksum = fVXSerial.CalcChecksum(bytesPacket)
                    bytesPacket(19) = cksum
                    Response = fVXSerial.SendString(bytesPacket)
                    ' Dialling is locked only when SendString returns True. The display switches
                    ' to the calling text either way, so a refused send still lets the user dial
                    ' again.
                    If Response = True Then
                        PhoneDisabled = True
                    End If

                    mobileDisplayTextBox.Text = RM.GetString("Calling", culture)
                End If
            Case "E"
                ' A hang-up is sent only after a dial packet was accepted.
                If PhoneDisabled = True Then
                    Send20BytesWithHeader("H", " ")
                    mobileDisplayTextBox.Text = ""
                    PhoneDisabled = False
                End If
            Case Else
                ' Keys 0 to 9 append their digit as typed.
                mobileDisplayTextBox.Text = mobileDisplayTextBox.Text & digit
        End Select
    End Sub

#End Region 'Mobile Phone 
    ''' <summary>
    ''' Sizes the progress bar to the number of pending requests, starts it at zero and disables the
    ''' buttons. Each server download path in this file calls it right after its server download
    ''' calls.
    ''' </summary>
    Public Sub updateprogressbar()
        ToolStripProgressBar1.Maximum = pendingRequests.Count
        ToolStripProgressBar1.Value = 0
        DisableButtons()

    End Sub
#Region "Menu item Settings (formerly Expert)"
    ''' <summary>
    ''' A serial connection takes precedence. When OnlineStatus is True, settings are read through
    ''' DownloadWhat with only the data flag set. Otherwise, if the server is online, the user is
    ''' offered a save of unsaved data before settings are requested from the server. When neither
    ''' link is up, the click only refreshes the list and view.
    ''' </summary>
    Private Sub DownloadSettingsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadSettingsMenuItem.Click

        Dim Response As DialogResult


        ' Refreshes the list and view on every click, before either link is checked.
        updatedatList()
        updateView()
        If fVXSerial.OnlineStatus = True Then

            Dim ShowDataFlag As Boolean = True
            Dim ShowCodesFlag As Boolean = False
            Dim ShowPassengerButtonsFlag As Boolean = False
            Dim ShowCodeLengthFlag As Boolean = False
            Dim ShowTempCodes1and2Flag As Boolean = False
            Dim ShowTempDay1Flag As Boolean = False
            Dim ShowTempDay2Flag As Boolean = False
            Dim ShowAccessZoneFlag As Boolean = False
            ' The arguments are positional, and ShowAccessZoneFlag is passed fourth, ahead of
            ' ShowCodeLengthFlag, unlike the order the flags are declared in. Keep this order when
            ' editing.
            DownloadWhat(ShowDataFlag,
                         ShowCodesFlag,
                         ShowPassengerButtonsFlag,
                         ShowAccessZoneFlag,
                         ShowCodeLengthFlag,
                         ShowTempCodes1and2Flag,
                         ShowTempDay1Flag,
                         ShowTempDay2Flag)


        ElseIf fVXSerial.ServerOnlineStatus = True Then
            ' Cancel abandons the download. Yes saves and then clears DataFileName. No just marks
            ' the data as not needing a save before the download goes ahead.
            If fVXDatFiles.FlagSaveRequired = True Then
                Response = MessageBox.Show(RM.GetString("FileNotSaved1", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If Response = DialogResult.Cancel Then
                    Exit Sub
                ElseIf Response = DialogResult.Yes Then
                    SaveProcess()
                    fVXDatFiles.DataFileName = ""
                Else
                    fVXDatFiles.FlagSaveRequired = False
                End If
            End If
            Server_DownloadSettings()
            updateprogressbar()

        End If

    End Sub
#End Region 'Menu item Settings
    '
#Region "Menu item Calls"

    ''' <summary>
    ''' Works like the settings item, but on the serial path only the codes flag is set, and on the
    ''' server path it requests calls.
    ''' </summary>
    Private Sub DownloadCallsMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadCallsMenuItem1.Click
        Dim Response As DialogResult

        updatedatList()
        updateView()
        If fVXSerial.OnlineStatus = True Then

            Dim ShowDataFlag As Boolean = False
            Dim ShowCodesFlag As Boolean = True
            Dim ShowPassengerButtonsFlag As Boolean = False
            Dim ShowCodeLengthFlag As Boolean = False
            Dim ShowTempCodes1and2Flag As Boolean = False
            Dim ShowTempDay1Flag As Boolean = False
            Dim ShowTempDay2Flag As Boolean = False
            Dim ShowAccessZoneFlag As Boolean = False
            DownloadWhat(ShowDataFlag,
                         ShowCodesFlag,
                         ShowPassengerButtonsFlag,
                         ShowAccessZoneFlag,
                         ShowCodeLengthFlag,
                         ShowTempCodes1and2Flag,
                         ShowTempDay1Flag,
                         ShowTempDay2Flag)


        ElseIf fVXSerial.ServerOnlineStatus = True Then
            If fVXDatFiles.FlagSaveRequired = True Then
                Response = MessageBox.Show(RM.GetString("FileNotSaved1", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If Response = DialogResult.Cancel Then
                    Exit Sub
                ElseIf Response = DialogResult.Yes Then
                    SaveProcess()
                    fVXDatFiles.DataFileName = ""
                Else
                    fVXDatFiles.FlagSaveRequired = False
                End If
            End If
            Server_DownloadCalls()
            updateprogressbar()

        End If

    End Sub
#End Region 'New menu item DownloadCallsMenuItem 
#Region "Menu item Downloa DTOs"

    ''' <summary>
    ''' Works like the settings item for dial-to-open entries. On the serial path, VXI and VXJ ask
    ''' for the access zone view instead of passenger buttons. On the server path, both regular and
    ''' temporary dial-to-open data are requested before the progress bar is reset.
    ''' </summary>
    Private Sub DownloadDialToOpensMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadDialToOpensMenuItem.Click
        Dim Response As DialogResult

        updatedatList()
        updateView()
        If fVXSerial.OnlineStatus = True Then

            Dim ShowDataFlag As Boolean = False
            Dim ShowCodesFlag As Boolean = False
            Dim ShowPassengerButtonsFlag As Boolean = True
            Dim ShowCodeLengthFlag As Boolean = False
            Dim ShowTempCodes1and2Flag As Boolean = False
            Dim ShowTempDay1Flag As Boolean = False
            Dim ShowTempDay2Flag As Boolean = False
            Dim ShowAccessZoneFlag As Boolean
            ' For VXI and VXJ, the access zone flag replaces the passenger buttons flag, so only
            ' one of the two is True.
            If (fVXSerial.DeviceType = "VXI") Or (fVXSerial.DeviceType = "VXJ") Then
                ShowAccessZoneFlag = True
                ShowPassengerButtonsFlag = False
            Else
                ShowAccessZoneFlag = False
            End If
            DownloadWhat(ShowDataFlag,
                         ShowCodesFlag,
                         ShowPassengerButtonsFlag,
                         ShowAccessZoneFlag,
                         ShowCodeLengthFlag,
                         ShowTempCodes1and2Flag,
                         ShowTempDay1Flag,
                         ShowTempDay2Flag)


        ElseIf fVXSerial.ServerOnlineStatus = True Then
            If fVXDatFiles.FlagSaveRequired = True Then
                Response = MessageBox.Show(RM.GetString("FileNotSaved1", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If Response = DialogResult.Cancel Then
                    Exit Sub
                ElseIf Response = DialogResult.Yes Then
                    SaveProcess()
                    fVXDatFiles.DataFileName = ""
                Else
                    fVXDatFiles.FlagSaveRequired = False
                End If
            End If
            Server_DownloadDTOs()
            ' Temporary entries are requested right after the regular ones, and both come before
            ' updateprogressbar reads the pending request count.
            Server_DownloadTempDTOs()
            updateprogressbar()

        End If

    End Sub

#End Region 'New menu item DownloadDialToOpensMenuItem

End Class 'mainForm
