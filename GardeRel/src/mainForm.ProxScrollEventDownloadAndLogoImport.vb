' Keeps three columns of ten proximity text boxes in step with a scroll bar, moves proximity keys
' and event records between the program and a device over a local serial link or through a server,
' and builds a 128 by 64 monochrome logo in the shared Logo1Pixels array. Arrow keys, focus loss
' and the end of a scroll all lead to updatedatList followed by updateView. Each transfer handler
' checks fVXSerial.OnlineStatus first, then ServerOnlineStatus, and takes only the first path that
' is true. The logo is filled either from an image file by UpdatePixels or from font glyphs by
' LogoTextPixelUpdate, and both write the same row-major index, x plus 128 times y.
Option Compare Text

Imports System.IO.Ports
Imports System.Text
Imports System.Threading.Thread
Imports System.Media
Imports System.Resources
Imports HIDLibrary

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    Private Logo1Image As Bitmap
    Private LogoFilePath As String

    ''' <summary>
    ''' Up and Down move focus between the ten boxes of the same column. At the bottom or top box
    ''' the handler shifts the scroll bar by one instead, so focus stays on the box while the scroll
    ''' position changes. Option Compare Text makes the name tests below case-insensitive.
    ''' </summary>
    Private Sub TBProxCodeU0_KeyDown(sender As Object, e As KeyEventArgs) Handles TBProxCodeU0.KeyDown, TBProxCodeU1.KeyDown, TBProxCodeU2.KeyDown, TBProxCodeU3.KeyDown, TBProxCodeU4.KeyDown, TBProxCodeU5.KeyDown, TBProxCodeU6.KeyDown, TBProxCodeU7.KeyDown, TBProxCodeU8.KeyDown, TBProxCodeU9.KeyDown,
            TBProxCodeL0.KeyDown, TBProxCodeL1.KeyDown, TBProxCodeL2.KeyDown, TBProxCodeL3.KeyDown, TBProxCodeL4.KeyDown, TBProxCodeL5.KeyDown, TBProxCodeL6.KeyDown, TBProxCodeL7.KeyDown, TBProxCodeL8.KeyDown, TBProxCodeL9.KeyDown,
            TBProxName0.KeyDown, TBProxName1.KeyDown, TBProxName2.KeyDown, TBProxName3.KeyDown, TBProxName4.KeyDown, TBProxName5.KeyDown, TBProxName6.KeyDown, TBProxName7.KeyDown, TBProxName8.KeyDown, TBProxName9.KeyDown

        Dim TBName As String


        ' Down from row 9 scrolls only while Value + 9 stays below Maximum. With Maximum 100 the
        ' value climbs to 91 and then stops, because 91 + 9 = 100 is not below 100.
        If e.KeyCode = Keys.Down Then
            TBName = CType(sender, TextBox).Name
            If TBName = "TBProxCodeU0" Then
                TBProxCodeU1.Focus()
            ElseIf TBName = "TBProxCodeU1" Then
                TBProxCodeU2.Focus()
            ElseIf TBName = "TBProxCodeU2" Then
                TBProxCodeU3.Focus()
            ElseIf TBName = "TBProxCodeU3" Then
                TBProxCodeU4.Focus()
            ElseIf TBName = "TBProxCodeU4" Then
                TBProxCodeU5.Focus()
            ElseIf TBName = "TBProxCodeU5" Then
                TBProxCodeU6.Focus()
            ElseIf TBName = "TBProxCodeU6" Then
                TBProxCodeU7.Focus()
            ElseIf TBName = "TBProxCodeU7" Then
                TBProxCodeU8.Focus()
            ElseIf TBName = "TBProxCodeU8" Then
                TBProxCodeU9.Focus()
            ElseIf TBName = "TBProxCodeU9" Then
                If VScrollBarProx.Value + 9 < VScrollBarProx.Maximum Then
                    VScrollBarProx.Value += 1
                End If
            ElseIf TBName = "TBProxCodeL0" Then
                TBProxCodeL1.Focus()
            ElseIf TBName = "TBProxCodeL1" Then
                TBProxCodeL2.Focus()
            ElseIf TBName = "TBProxCodeL2" Then
                TBProxCodeL3.Focus()
            ElseIf TBName = "TBProxCodeL3" Then
                TBProxCodeL4.Focus()
            ElseIf TBName = "TBProxCodeL4" Then
                TBProxCodeL5.Focus()
            ElseIf TBName = "TBProxCodeL5" Then
                TBProxCodeL6.Focus()
            ElseIf TBName = "TBProxCodeL6" Then
                TBProxCodeL7.Focus()
            ElseIf TBName = "TBProxCodeL7" Then
                TBProxCodeL8.Focus()
            ElseIf TBName = "TBProxCodeL8" Then
                TBProxCodeL9.Focus()
            ElseIf TBName = "TBProxCodeL9" Then
                If VScrollBarProx.Value + 9 < VScrollBarProx.Maximum Then
                    VScrollBarProx.Value += 1
                End If
            ElseIf TBName = "TBProxName0" Then
                TBProxName1.Focus()
            ElseIf TBName = "TBProxName1" Then
                TBProxName2.Focus()
            ElseIf TBName = "TBProxName2" Then
                TBProxName3.Focus()
            ElseIf TBName = "TBProxName3" Then
                TBProxName4.Focus()
            ElseIf TBName = "TBProxName4" Then
                TBProxName5.Focus()
            ElseIf TBName = "TBProxName5" Then
                TBProxName6.Focus()
            ElseIf TBName = "TBProxName6" Then
                TBProxName7.Focus()
            ElseIf TBName = "TBProxName7" Then
                TBProxName8.Focus()
            ElseIf TBName = "TBProxName8" Then
                TBProxName9.Focus()
            ElseIf TBName = "TBProxName9" Then
                If VScrollBarProx.Value + 9 < VScrollBarProx.Maximum Then
                    VScrollBarProx.Value += 1
                End If
            End If

            ' This runs for every Down key in any box, even when nothing moved. Setting Value from
            ' code does not raise the Scroll event, so the refresh after a row-9 scroll has to
            ' happen here.
            updatedatList()
            updateView()

        ElseIf e.KeyCode = Keys.Up Then
            TBName = CType(sender, TextBox).Name
            If TBName = "TBProxCodeU0" Then
                If Not (VScrollBarProx.Value = VScrollBarProx.Minimum) Then
                    VScrollBarProx.Value -= 1
                End If
            ElseIf TBName = "TBProxCodeU1" Then
                TBProxCodeU0.Focus()
            ElseIf TBName = "TBProxCodeU2" Then
                TBProxCodeU1.Focus()
            ElseIf TBName = "TBProxCodeU3" Then
                TBProxCodeU2.Focus()
            ElseIf TBName = "TBProxCodeU4" Then
                TBProxCodeU3.Focus()
            ElseIf TBName = "TBProxCodeU5" Then
                TBProxCodeU4.Focus()
            ElseIf TBName = "TBProxCodeU6" Then
                TBProxCodeU5.Focus()
            ElseIf TBName = "TBProxCodeU7" Then
                TBProxCodeU6.Focus()
            ElseIf TBName = "TBProxCodeU8" Then
                TBProxCodeU7.Focus()
            ElseIf TBName = "TBProxCodeU9" Then
                TBProxCodeU8.Focus()
            ElseIf TBName = "TBProxCodeL0" Then
                If Not (VScrollBarProx.Value = VScrollBarProx.Minimum) Then
                    VScrollBarProx.Value -= 1
                End If
            ElseIf TBName = "TBProxCodeL1" Then
                TBProxCodeL0.Focus()
            ElseIf TBName = "TBProxCodeL2" Then
                TBProxCodeL1.Focus()
            ElseIf TBName = "TBProxCodeL3" Then
                TBProxCodeL2.Focus()
            ElseIf TBName = "TBProxCodeL4" Then
                TBProxCodeL3.Focus()
            ElseIf TBName = "TBProxCodeL5" Then
                TBProxCodeL4.Focus()
            ElseIf TBName = "TBProxCodeL6" Then
                TBProxCodeL5.Focus()
            ElseIf TBName = "TBProxCodeL7" Then
                TBProxCodeL6.Focus()
            ElseIf TBName = "TBProxCodeL8" Then
                TBProxCodeL7.Focus()
            ElseIf TBName = "TBProxCodeL9" Then
                TBProxCodeL8.Focus()
            ElseIf TBName = "TBProxName0" Then
                If Not (VScrollBarProx.Value = VScrollBarProx.Minimum) Then
                    VScrollBarProx.Value -= 1
                End If
            ElseIf TBName = "TBProxName1" Then
                TBProxName0.Focus()
            ElseIf TBName = "TBProxName2" Then
                TBProxName1.Focus()
            ElseIf TBName = "TBProxName3" Then
                TBProxName2.Focus()
            ElseIf TBName = "TBProxName4" Then
                TBProxName3.Focus()
            ElseIf TBName = "TBProxName5" Then
                TBProxName4.Focus()
            ElseIf TBName = "TBProxName6" Then
                TBProxName5.Focus()
            ElseIf TBName = "TBProxName7" Then
                TBProxName6.Focus()
            ElseIf TBName = "TBProxName8" Then
                TBProxName7.Focus()
            ElseIf TBName = "TBProxName9" Then
                TBProxName8.Focus()
            End If


            ' This is the same refresh as for Down. Keys other than Up and Down skip both branches
            ' and trigger no refresh.
            updatedatList()
            updateView()
        End If

    End Sub

    ''' <summary>
    ''' Resyncs after the user leaves any of the thirty boxes. A focus move made by the arrow-key
    ''' handler also raises this event on the box being left, so one arrow press can refresh twice.
    ''' </summary>
    Private Sub TBProxCodeL0_LostFocus(sender As Object, e As EventArgs) Handles TBProxCodeU0.LostFocus, TBProxCodeU1.LostFocus, TBProxCodeU2.LostFocus, TBProxCodeU3.LostFocus, TBProxCodeU4.LostFocus, TBProxCodeU5.LostFocus, TBProxCodeU6.LostFocus, TBProxCodeU7.LostFocus, TBProxCodeU8.LostFocus, TBProxCodeU9.LostFocus,
            TBProxCodeL0.LostFocus, TBProxCodeL1.LostFocus, TBProxCodeL2.LostFocus, TBProxCodeL3.LostFocus, TBProxCodeL4.LostFocus, TBProxCodeL5.LostFocus, TBProxCodeL6.LostFocus, TBProxCodeL7.LostFocus, TBProxCodeL8.LostFocus, TBProxCodeL9.LostFocus,
            TBProxName0.LostFocus, TBProxName1.LostFocus, TBProxName2.LostFocus, TBProxName3.LostFocus, TBProxName4.LostFocus, TBProxName5.LostFocus, TBProxName6.LostFocus, TBProxName7.LostFocus, TBProxName8.LostFocus, TBProxName9.LostFocus

        Me.Cursor = Cursors.WaitCursor

        updatedatList()
        updateView()

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub VScrollBarProx_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBarProx.Scroll

        ' Only EndScroll triggers the refresh, so dragging the thumb gives one update on release
        ' rather than one per intermediate position.
        If e.Type = ScrollEventType.EndScroll Then
            ScrollProx()
        End If

    End Sub

    ''' <summary>
    ''' The scroll handler uses this refresh. The wait cursor is restored only after both
    ''' updatedatList and updateView return.
    ''' </summary>
    Private Sub ScrollProx()
        Me.Cursor = Cursors.WaitCursor

        updatedatList()

        updateView()

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Uploads proximity keys only. Over the local link it calls UploadWhat with every flag False
    ''' except the proximity one. The arguments are positional, and the relay flag goes fourth,
    ''' before the proximity flag. Over the server it first runs updatedatList, asks for
    ''' confirmation when FlagSaveRequired is set, and aborts on No. When neither status is true,
    ''' nothing happens and no message is shown.
    ''' </summary>
    Private Sub UploadProximityKeysToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UploadProximityKeysToolStripMenuItem.Click
        Dim FL_UploadCodes As Boolean
        Dim FL_UploadCustMode As Boolean
        Dim FL_UploadGSMNumbers As Boolean
        Dim FL_UploadProx As Boolean
        Dim FL_UploadKeypad As Boolean
        Dim FL_UploadName As Boolean
        Dim FL_UploadXML As Boolean
        Dim FL_UploadRelay As Boolean

        If fVXSerial.OnlineStatus Then
            FL_UploadCodes = False
            FL_UploadCustMode = False
            FL_UploadGSMNumbers = False
            FL_UploadProx = True
            FL_UploadKeypad = False
            FL_UploadName = False
            FL_UploadXML = False
            FL_UploadRelay = False

            UploadWhat(FL_UploadCodes, FL_UploadCustMode, FL_UploadGSMNumbers, FL_UploadRelay, FL_UploadProx, FL_UploadKeypad, FL_UploadName, FL_UploadXML, 0, 0)

            ' The button colour is reset to LightGray only when UpdateLineFail is False after the
            ' upload; otherwise it keeps its current colour.
            If Not UpdateLineFail Then
                BuUploadProx.BackColor = Color.LightGray
            End If

        ElseIf fVXSerial.ServerOnlineStatus Then

            updatedatList()

            If fVXDatFiles.FlagSaveRequired Then
                Dim reply As DialogResult = MessageBox.Show(RM.GetString("UploadWarning", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If reply = DialogResult.No Then
                    Exit Sub
                End If
            End If

            Server_UploadProx()

            updateprogressbar()

        End If

    End Sub

    ''' <summary>
    ''' Refreshes the grid first, then downloads proximity keys only. The local path exits right
    ''' after DownloadWhat, so the server check is never reached on the same click.
    ''' </summary>
    Private Sub DownloadProximityKeysToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DownloadProximityKeysToolStripMenuItem.Click
        updatedatList()
        updateView()

        Dim FL_DownloadCodes As Boolean
        Dim FL_DownloadCustMode As Boolean
        Dim FL_DownloadGSMNumbers As Boolean
        Dim FL_DownloadAlarmMode As Boolean
        Dim FL_DownloadProx As Boolean
        Dim FL_DownloadKeypad As Boolean
        Dim FL_DownloadName As Boolean
        Dim FL_DownloadXML As Boolean

        If fVXSerial.OnlineStatus Then
            FL_DownloadCodes = False
            FL_DownloadCustMode = False
            FL_DownloadGSMNumbers = False
            FL_DownloadProx = True
            FL_DownloadKeypad = False
            FL_DownloadName = False
            FL_DownloadXML = False
            FL_DownloadAlarmMode = False

            DownloadWhat(FL_DownloadCodes, FL_DownloadCustMode, FL_DownloadGSMNumbers, FL_DownloadAlarmMode, FL_DownloadProx, FL_DownloadKeypad, FL_DownloadName, FL_DownloadXML)

            Exit Sub
        End If

        If fVXSerial.ServerOnlineStatus Then

            ' If there are unsaved changes, Yes saves through SaveProcess and then clears
            ' DataFileName. No clears FlagSaveRequired and continues. Cancel, or closing the box,
            ' aborts before anything is requested from the server.
            If fVXDatFiles.FlagSaveRequired Then
                Dim reply As DialogResult = MessageBox.Show(RM.GetString("FileNotSaved1", culture), RM.GetString("FenmenexGSMIntercom", culture), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If reply = DialogResult.Yes Then
                    SaveProcess()
                    fVXDatFiles.DataFileName = ""
                ElseIf reply = DialogResult.No Then
                    fVXDatFiles.FlagSaveRequired = False
                Else
                    Exit Sub
                End If
            End If

            Server_DownloadProx()

            updateprogressbar()

        End If
    End Sub

    ''' <summary>
    ''' On the local link the port is set to LocalReceive and the buttons are disabled before
    ''' DownloadEvents_USB runs; afterwards the cursors, port mode and buttons are restored. The
    ''' server path calls Server_DownloadEvents_Range without a following updateprogressbar. With no
    ''' connection, the GoOnline message is shown.
    ''' </summary>
    Private Sub mnuDownloadEvents_Click(sender As Object, e As EventArgs) Handles mnuDownloadEvents.Click

        If fVXSerial.OnlineStatus Then

            SetSerialPort("LocalReceive")
            Me.Cursor = Cursors.WaitCursor
            DisableButtons()

            DownloadEvents_USB()

            Me.Cursor = Cursors.Default
            DataGridView1.Cursor = Cursors.Default
            SetSerialPort("ResetReceive")
            EnableButtons()

        ElseIf fVXSerial.ServerOnlineStatus Then
            Server_DownloadEvents_Range()

        Else
            MessageBox.Show(RM.GetString("GoOnline", culture))
        End If

    End Sub

    ''' <summary>
    ''' Shows events from an XML file the user picks. The start and end dates are both the current
    ''' time, and the filter holds the single value 888; UpdateEventView decides how they apply.
    ''' Cancelling the dialog leaves TempXMLFileName unchanged and shows nothing.
    ''' </summary>
    Private Sub BuLoadEventXML_Click(sender As Object, e As EventArgs) Handles BuLoadEventXML.Click
        Dim FL_XMLLOad As Boolean = False
        Dim StartDate As Date = DateTime.Now
        Dim EndDate As Date = DateTime.Now
        Dim ActivityFilter As List(Of Integer) = New List(Of Integer)()

        ActivityFilter.Add(888)


        If xmlOpenDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

            TempXMLFileName = xmlOpenDialog.FileName

            UpdateEventView(StartDate, EndDate, ActivityFilter)

        End If

    End Sub

    ''' <summary>
    ''' Follows the same flow as mnuDownloadEvents_Click, except that updateprogressbar is called
    ''' after the server range download.
    ''' </summary>
    Private Sub BuEventDownload_Click(sender As Object, e As EventArgs) Handles BuEventDownload.Click

        If fVXSerial.OnlineStatus Then

            SetSerialPort("LocalReceive")
            Me.Cursor = Cursors.WaitCursor
            DisableButtons()

            DownloadEvents_USB()

            Me.Cursor = Cursors.Default
            DataGridView1.Cursor = Cursors.Default
            SetSerialPort("ResetReceive")
            EnableButtons()

        ElseIf fVXSerial.ServerOnlineStatus Then
            Server_DownloadEvents_Range()
            updateprogressbar()

        Else
            MessageBox.Show(RM.GetString("GoOnline", culture))
        End If
    End Sub

    ''' <summary>
    ''' LogoFilePath is replaced only on OK, so cancelling keeps the previous path and the current
    ''' Logo1Pixels.
    ''' </summary>
    Private Sub BuLogo1Import_Click(sender As Object, e As EventArgs) Handles BuLogo1Import.Click

        If ImageOpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            LogoFilePath = ImageOpenFileDialog.FileName
            UpdatePixels()
        End If

    End Sub

    ''' <summary>
    ''' Loads LogoFilePath and scales it to fit a 128 by 64 canvas while keeping its aspect ratio.
    ''' It then shows a copy in PictureBox2 and turns each canvas pixel into one Logo1Pixels entry,
    ''' where True means set.
    ''' </summary>
    Private Sub UpdatePixels()
        Dim i As Integer
        Dim g1 As Graphics
        Dim newheight As Integer
        Dim ratio As Single
        Dim pixelcolor As Color
        Dim NewImage As Bitmap
        Dim Xu As Integer
        Dim Yu As Integer
        Dim XI As Integer
        Dim YI As Integer

        Try
            Logo1Image = New Bitmap(LogoFilePath)

            ' Width is tried first, with ratio = 128 / source width; if the resulting height
            ' exceeds 64, the ratio is recomputed from the height. A 256x64 source gives ratio 0.5
            ' and is drawn 128x32. A 100x200 source first gives 128x256, so the ratio becomes 0.32
            ' and it is drawn 32x64.
            XI = 128
            newheight = 64
            ' The canvas is always 128x64 whatever the scaled size. Its undrawn area stays fully
            ' transparent and is later read as unset by the alpha test.
            NewImage = New Bitmap(XI, newheight)
            ratio = CSng(XI / Logo1Image.Width)
            newheight = CInt(Logo1Image.Height * ratio)
            XI = CInt(Logo1Image.Width * ratio)

            If newheight > 64 Then
                newheight = 64
                ratio = CSng(newheight / Logo1Image.Height)
                newheight = CInt(Logo1Image.Height * ratio)
                XI = CInt(Logo1Image.Width * ratio)
            End If

            g1 = Graphics.FromImage(NewImage)
            g1.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            ' The image is drawn at the top-left corner, not centred, and is scaled from the full
            ' source rectangle.
            g1.DrawImage(Logo1Image, New Rectangle(0, 0, XI, newheight), New Rectangle(0, 0, Logo1Image.Width, Logo1Image.Height), GraphicsUnit.Pixel)
            g1.Dispose()
            ' The preview gets a copy because NewImage is disposed further down.
            PictureBox2.Image = New Bitmap(NewImage)

            i = 0
            ' The loops walk rows, then columns, so i always equals YI * 128 + XI and reaches 8192
            ' after the last pixel. XI is reused here as the column counter, since the scaled
            ' width is no longer needed.
            Xu = NewImage.Width - 1
            Yu = NewImage.Height - 1
            For YI = 0 To Yu
                For XI = 0 To Xu
                    pixelcolor = NewImage.GetPixel(XI, YI)

                    ' A pixel is unset when all three colour channels are above the TrackBar1
                    ' threshold, or when alpha is below 30; any other pixel is set. With the
                    ' threshold at 128, an opaque (200, 200, 100) is set because blue fails the
                    ' test, while (200, 200, 200) is unset.
                    If pixelcolor.R > TrackBar1.Value And pixelcolor.G > TrackBar1.Value And pixelcolor.B > TrackBar1.Value Then
                        Logo1Pixels(i) = False
                    ElseIf pixelcolor.A < 30 Then
                        Logo1Pixels(i) = False
                    Else
                        Logo1Pixels(i) = True
                    End If
                    i = i + 1
                Next
            Next

            ' Disposing the source releases the lock that a file-loaded Bitmap keeps on its file.
            Logo1Image.Dispose()

            NewImage.Dispose()

            TabScreens.Refresh()
        Catch ex As Exception
            MsgBox(RM.GetString("ImageError", culture))
        End Try
    End Sub

    ''' <summary>
    ''' Draws a string into Logo1Pixels from glyph column bytes, using Font_Arial8x6 when SmallText
    ''' is set and Font_Tahoma16x18 otherwise. Drawing starts at the pixel matching the given
    ''' position.
    ''' </summary>
    Private Sub LogoTextPixelUpdate(ByVal StringPix As String, ByVal ShowPositionX As Integer, ShowPositionY As Integer, ByVal SmallText As Boolean)
        Dim X As Char
        Dim i As Integer
        Dim int32ScreenPosition As Integer = 0
        Dim j As Integer
        Dim k As Integer
        Dim Temp As BitArray
        Dim CharData As List(Of Byte)
        Dim CharData2 As List(Of Byte)
        Dim bytes(0) As Byte
        Dim FirstValue As Integer


        CharData = New List(Of Byte)
        CharData2 = New List(Of Byte)

        ' Positions are in units of 5 with an offset of 5: the column is (X - 5) \ 5, the row is
        ' (Y - 5) \ 5, and the index is column + 128 * row. X = 55, Y = 30 gives column 10, row 5,
        ' index 650. The \ operator truncates toward zero, so X from 1 to 9 all land on column 0.
        int32ScreenPosition = (ShowPositionY - 5) \ 5
        int32ScreenPosition = ((ShowPositionX - 5) \ 5) + 128 * (int32ScreenPosition)

        ' A start position outside 0 to 8192 is ignored and nothing is drawn.
        If int32ScreenPosition > 8192 Then
            Exit Sub
        ElseIf int32ScreenPosition < 0 Then
            Exit Sub
        End If

        If SmallText Then
            For i = 1 To StringPix.Length
                ' Mid is 1-based, which is why i runs from 1 to Length.
                X = Mid(StringPix, i, 1)

                Font_Arial8x6(X, CharData)

                FirstValue = 0
                ' Each byte is one glyph column, and a byte of 170 ends the glyph. Bit k of the
                ' byte, where bit 0 is the least significant in a BitArray, sets the pixel k rows
                ' down, 128 entries apart. A byte of 3 turns on the top two rows of that column
                ' and clears the other six.
                For j = 0 To CharData.Count - 1
                    If CharData(j) = 170 Then
                        Exit For
                    Else
                        bytes(0) = CharData(j)
                        Temp = New BitArray(bytes)

                        For k = 0 To 7
                            If Temp(k) Then
                                Logo1Pixels(int32ScreenPosition + j + k * 128) = True
                            Else
                                Logo1Pixels(int32ScreenPosition + j + k * 128) = False
                            End If
                        Next

                        ' FirstValue counts the columns drawn and becomes the advance to the next
                        ' character. Glyphs are therefore packed with no spacing beyond their own
                        ' columns.
                        FirstValue += 1
                    End If

                Next

                ' After advancing, drawing stops once the position passes 8192, and the remaining
                ' characters are dropped.
                int32ScreenPosition = int32ScreenPosition + FirstValue

                If int32ScreenPosition > 8192 Then
                    Exit Sub
                End If


                ' Cleared so the next Font_Arial8x6 call starts from an empty list.
                CharData.Clear()

            Next
        Else
            For i = 1 To StringPix.Length
                X = Mid(StringPix, i, 1)

                ' Large glyphs come as two parallel lists: CharData for the top 8 rows and
                ' CharData2 for the next 8. Only CharData is checked for the 170 end marker, so
                ' CharData2 must hold an entry for every column that CharData draws.
                Font_Tahoma16x18(X, CharData, CharData2)

                FirstValue = 0
                For j = 0 To CharData.Count - 1
                    If CharData(j) = 170 Then
                        Exit For
                    Else
                        bytes(0) = CharData(j)
                        Temp = New BitArray(bytes)

                        For k = 0 To 7
                            If Temp(k) Then
                                Logo1Pixels(int32ScreenPosition + j + k * 128) = True
                            Else
                                Logo1Pixels(int32ScreenPosition + j + k * 128) = False
                            End If
                        Next


                        ' The second byte of each column is written 1024 entries further on, which
                        ' is 8 rows of 128. It therefore continues directly beneath the first
                        ' byte's rows to form a 16-row column.
                        bytes(0) = CharData2(j)
                        Temp = New BitArray(bytes)
                        For k = 0 To 7
                            If Temp(k) Then
                                Logo1Pixels(int32ScreenPosition + j + (k * 128 + 1024)) = True
                            Else
                                Logo1Pixels(int32ScreenPosition + j + (k * 128 + 1024)) = False
                            End If
                        Next

                        FirstValue += 1
                    End If
                Next

                ' The advance and bound check work the same way as for the small font.
                int32ScreenPosition = int32ScreenPosition + FirstValue

                If int32ScreenPosition > 8192 Then
                    Exit Sub
                End If


                ' Both lists are cleared so the next character's lookup starts empty.
                CharData.Clear()
                CharData2.Clear()
            Next
        End If

    End Sub

End Class
