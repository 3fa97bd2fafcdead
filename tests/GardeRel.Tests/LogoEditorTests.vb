Imports System.Drawing
Imports System.Reflection
Imports GardeRel

' The SCREENS tab's logo editor, driven through its controls' own events. A form of its own, so
' the start test still finds My.Forms' instance unmade.
Public Class LogoEditorTests
    ''' <summary>
    ''' Drives the logo editor of one mainForm by calling its controls' protected On… methods
    ''' through reflection, then checks the 128 by 64 pixel array Logo1Pixels. Raise sends each
    ''' event, At turns a logo pixel into a canvas point, Drag sends a press, moves and a release,
    ''' and Px and SetCount read the pixels back. The form is Shared, so pixels, mode boxes, device
    ''' type and trackbar values carry over between tests. The constructor, run before each test,
    ''' clears the pixels and selects paint mode. Tests that switch the home view, threshold path or
    ''' file name set them back.
    ''' </summary>
    Private Shared ReadOnly form As New mainForm()

    ''' <summary>
    ''' Clearing and then clicking CBPaint only when it is unchecked matters because clicking a
    ''' checked mode box keeps it checked, so every test starts from an empty logo in paint mode.
    ''' </summary>
    Public Sub New()
        Raise(form.BuClear, "OnClick", EventArgs.Empty)
        If Not form.CBPaint.Checked Then Raise(form.CBPaint, "OnClick", EventArgs.Empty)
    End Sub

    ' Raises a control's event the way a user action does (OnClick of a CheckBox also toggles it).
    Private Shared Sub Raise(control As Object, method As String, e As EventArgs)
        ' GetMethod looks for the exact runtime type of e, so a MouseEventArgs finds
        ' OnMouseDown(MouseEventArgs). With no match it returns Nothing, and the Invoke call then
        ' fails.
        control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
    End Sub

    ' The canvas point in the middle of logo pixel (x, y): cells are 5 wide, offset by 5.
    Private Shared Function At(x As Integer, y As Integer) As MouseEventArgs
        ' Pixel (2, 3), for example, becomes canvas point (17, 22): 3*5+2 and 4*5+2.
        Return New MouseEventArgs(MouseButtons.Left, 1, (x + 1) * 5 + 2, (y + 1) * 5 + 2, 0)
    End Function

    Private Sub Drag(ParamArray points As Point())
        Raise(form.PictureBox1, "OnMouseDown", At(points(0).X, points(0).Y))
        For Each p In points.Skip(1)
            Raise(form.PictureBox1, "OnMouseMove", At(p.X, p.Y))
        Next
        Raise(form.PictureBox1, "OnMouseUp", At(points.Last().X, points.Last().Y))
    End Sub

    Private Function Px(x As Integer, y As Integer) As Boolean
        ' The array is row-major and 128 wide, so (5, 8) is entry 8*128+5 = 1029.
        Return form.Logo1Pixels(y * 128 + x)
    End Function

    Private Function SetCount() As Integer
        ' Only the first 8192 entries, the 128 × 64 logo pixels, are counted.
        Return form.Logo1Pixels.Take(8192).Count(Function(b) b)
    End Function

    <Fact>
    Public Sub DrawAndEraseSetThePixelsUnderTheDragWithinTheSelection()
        ' The flag is cleared first, so the assert below shows that the drag itself marked the
        ' data file as needing a save.
        form.fVXDatFiles.FlagSaveRequired = False
        ' A press, one move and a release each set the pixel under them, giving three pixels on
        ' row 3.
        Drag(New Point(2, 3), New Point(3, 3), New Point(4, 3))
        Assert.True(form.fVXDatFiles.FlagSaveRequired)
        Assert.True(Px(2, 3) And Px(3, 3) And Px(4, 3))
        Assert.Equal(3, SetCount())
        Raise(form.CBErase, "OnClick", EventArgs.Empty)
        Drag(New Point(3, 3))
        Assert.False(Px(3, 3))
        Assert.True(Px(2, 3))
        ' A column taken out of the top strip's selection is left alone.
        Raise(form.CBPaint, "OnClick", EventArgs.Empty)
        ' The x of 52 is the canvas x that At gives logo column 9. This press and release toggles
        ' that column of the top strip out of the selection, and the pair below toggles it back in
        ' for later tests.
        Raise(form.PBSelectHorizontal, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10 * 5 + 2, 5, 0))
        Raise(form.PBSelectHorizontal, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 10 * 5 + 2, 5, 0))
        Drag(New Point(9, 0), New Point(8, 0))
        Raise(form.PBSelectHorizontal, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10 * 5 + 2, 5, 0))
        Raise(form.PBSelectHorizontal, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 10 * 5 + 2, 5, 0))
        Assert.False(Px(9, 0))
        Assert.True(Px(8, 0))
    End Sub

    <Fact>
    Public Sub BlockToolsFillTheRectangleFromPressToRelease()
        ' In box mode the press fixes one corner and each move or release redraws the filled
        ' rectangle to the pointer.
        Raise(form.CBBox, "OnClick", EventArgs.Empty)
        ' The block follows the pointer: the larger block of the first move is undone.
        Drag(New Point(1, 1), New Point(10, 10), New Point(4, 3))
        ' The release at (4, 3) leaves columns 1 to 4 and rows 1 to 3: 4 × 3 = 12 pixels. Nothing
        ' is left of the 10 × 10 block.
        Assert.Equal(4 * 3, SetCount())
        Assert.True(Px(1, 1) And Px(4, 3) And Px(1, 3) And Px(4, 1))
        Raise(form.CBEBox, "OnClick", EventArgs.Empty)
        Drag(New Point(2, 2), New Point(3, 3))
        ' The erase box from (2, 2) to (3, 3) clears a 2 × 2 square out of the 12 pixels, leaving
        ' 8.
        Assert.Equal(12 - 4, SetCount())
        Assert.False(Px(2, 2) Or Px(3, 3))
    End Sub

    <Fact>
    Public Sub ModeBoxesAreOneOfAKind()
        Raise(form.CBEBox, "OnClick", EventArgs.Empty)
        Assert.True(form.CBEBox.Checked)
        Assert.False(form.CBPaint.Checked Or form.CBErase.Checked Or form.CBBox.Checked Or form.CBLogoText.Checked Or form.CBLogoTextSmall.Checked)
        ' Clicking the chosen box again keeps it chosen.
        Raise(form.CBEBox, "OnClick", EventArgs.Empty)
        Assert.True(form.CBEBox.Checked)
        Raise(form.CBLogoTextSmall, "OnClick", EventArgs.Empty)
        Assert.False(form.CBEBox.Checked)
    End Sub

    <Fact>
    Public Sub InvertTwiceRestoresAndClearBlanks()
        ' There is no move between the press and the release, so only the two end pixels are set,
        ' not the row between them.
        Drag(New Point(0, 0), New Point(127, 0))
        Raise(form.BuLogoInvert, "OnClick", EventArgs.Empty)
        ' Inverting 8192 pixels with 2 set leaves 8190 set.
        Assert.Equal(8192 - 2, SetCount())
        Assert.False(Px(0, 0))
        Raise(form.BuLogoInvert, "OnClick", EventArgs.Empty)
        Assert.Equal(2, SetCount())
        Assert.True(Px(0, 0) And Px(127, 0))
        Raise(form.BuClear, "OnClick", EventArgs.Empty)
        Assert.Equal(0, SetCount())
    End Sub

    <Fact>
    Public Sub MovesShiftByOneRowOrColumnAndDropWhatLeavesTheEdge()
        ' The release at (0, 0) sets a corner pixel on row 0. The move up pushes it off the top
        ' edge, so one pixel is left.
        Drag(New Point(10, 20), New Point(0, 0))
        Raise(form.BuImageUp, "OnClick", EventArgs.Empty)
        Assert.True(Px(10, 19))
        Assert.Equal(1, SetCount())
        ' Down and then left take the pixel from (10, 19) back to row 20 and over to column 9. Two
        ' moves right then bring it to column 11.
        Raise(form.BuImageDown, "OnClick", EventArgs.Empty)
        Raise(form.BuImageLeft, "OnClick", EventArgs.Empty)
        Assert.True(Px(9, 20))
        Raise(form.BuImageRight, "OnClick", EventArgs.Empty)
        Raise(form.BuImageRight, "OnClick", EventArgs.Empty)
        Assert.True(Px(11, 20))
        Assert.Equal(1, SetCount())
    End Sub

    ' Answers the text tool's prompt with the given text once it shows.
    Private Sub TypeText(text As String, box As CheckBox, x As Integer, y As Integer)
        ' This is a Windows Forms timer, so Tick runs on the UI thread while the prompt's modal
        ' loop pumps messages. That is how it can answer a prompt that blocks the mouse-down call.
        Dim answer As New Timer With {.Interval = 50}
        AddHandler answer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms
                                        ' The prompt is recognised as any open form other than the
                                        ' editor that has an AcceptButton. The text goes into its
                                        ' first TextBox.
                                        If f IsNot form AndAlso f.AcceptButton IsNot Nothing Then
                                            answer.Stop()
                                            f.Controls.OfType(Of TextBox)().First().Text = text
                                            f.AcceptButton.PerformClick()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        If Not box.Checked Then Raise(box, "OnClick", EventArgs.Empty)
        answer.Start()
        Raise(form.PictureBox1, "OnMouseDown", At(x, y))
        Raise(form.PictureBox1, "OnMouseUp", At(x, y))
        ' The timer is disposed only after the mouse-up returns, and the tick has stopped it by
        ' then.
        answer.Dispose()
    End Sub

    <Fact>
    Public Sub TextToolsWriteGlyphsAtThePointer()
        ' Large H: two 10-row stems 6 columns apart joined in the middle, 16 rows of cell.
        TypeText("H", form.CBLogoText, 10, 5)
        ' Pressing at (10, 5) puts the H's stems on columns 10–11 and 16–17, rows 7 to 16. The
        ' crossbar is on row 11, and the pressed cell itself stays clear.
        Assert.True(Enumerable.Range(7, 10).All(Function(y) Px(10, y) And Px(11, y) And Px(16, y) And Px(17, y)))
        Assert.True(Px(13, 11))
        Assert.False(Px(13, 10) Or Px(10, 5) Or Px(18, 10))
        ' Small text follows one character after another, six columns each.
        Raise(form.BuClear, "OnClick", EventArgs.Empty)
        TypeText("II", form.CBLogoTextSmall, 0, 50)
        ' The two I's have stems in columns 3 and 9, running from row 50 to row 56.
        Assert.True(Px(3, 50) And Px(3, 56) And Px(9, 50) And Px(9, 56))
        Assert.False(Px(3, 57) Or Px(6, 53))
        ' Text running past the bottom stops there.
        TypeText("HOME", form.CBLogoText, 0, 60)
        ' Starting at row 60, only rows 60 to 63 of the glyphs fit, and the bottom row 63 is still
        ' drawn.
        Assert.True(Px(0, 62) And Px(0, 63))
    End Sub

    <Fact>
    Public Sub HexOutThenInRoundTrips()
        ' The press, both moves and the release set one pixel each: 4 pixels.
        Drag(New Point(0, 0), New Point(0, 7), New Point(127, 63), New Point(5, 8))
        Raise(form.Button1, "OnClick", EventArgs.Empty)
        Dim hex = form.TBLogoBytes.Text
        ' Column bytes, bit 0 the top row: page 0 column 0 has rows 0 and 7, page 1 column 5 row 8.
        Assert.StartsWith("0x81,0x00,", hex)
        ' The hex text is 8 pages of 128 column bytes. Entry 133 is page 1, column 5, and row 8 is
        ' bit 0 of that page.
        Assert.Equal("0x01", hex.Split(","c)(128 + 5))
        ' Entry 1023 is page 7, column 127, and row 63 is bit 7 there.
        Assert.Equal("0x80", hex.Split(","c)(1023))
        Raise(form.BuClear, "OnClick", EventArgs.Empty)
        Raise(form.Button2, "OnClick", EventArgs.Empty)
        ' Button2 reads TBLogoBytes back into the cleared pixels.
        Assert.Equal(4, SetCount())
        Assert.True(Px(0, 0) And Px(0, 7) And Px(127, 63) And Px(5, 8))
    End Sub

    <Fact>
    Public Sub ThresholdScrollConvertsTheImportedImageAgain()
        Dim file = Path.Combine(Path.GetTempPath(), "logo-" & Guid.NewGuid().ToString("N") & ".png")
        Using bmp As New Bitmap(128, 64), g = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            ' The left 64 × 64 half is gray 150 and the right half white. The gray lies between
            ' the two thresholds tried below.
            g.FillRectangle(New SolidBrush(Color.FromArgb(150, 150, 150)), 0, 0, 64, 64)
            bmp.Save(file, Imaging.ImageFormat.Png)
        End Using
        Try
            ' What BuLogo1Import keeps of the file chosen in its dialog.
            GetType(mainForm).GetField("LogoFilePath", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, file)
            form.TrackBar1.Value = 200
            Raise(form.TrackBar1, "OnScroll", EventArgs.Empty)
            ' At threshold 200 the gray counts as set, so 4096 pixels are set and none of the
            ' white are.
            Assert.Equal(64 * 64, SetCount())
            Assert.True(Px(0, 0) And Px(63, 63))
            form.TrackBar1.Value = 100
            Raise(form.TrackBar1, "OnScroll", EventArgs.Empty)
            ' At 100 the same gray is left clear, which shows the file is converted again on each
            ' scroll.
            Assert.Equal(0, SetCount())
        Finally
            ' The threshold and the stored path are restored for later tests, because the form is
            ' shared.
            form.TrackBar1.Value = 240
            GetType(mainForm).GetField("LogoFilePath", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, Nothing)
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub HomeKeepsTheHomeScreenAndTheFullScreenApart()
        ' The home screen is set on a VXC. The device type stays on the shared form.
        form.fVXSerial.DeviceType = "VXC"
        Drag(New Point(5, 2), New Point(5, 20))
        Raise(form.CBHome, "OnClick", EventArgs.Empty)
        ' The home screen is rows 8 to 55 only.
        Assert.False(Px(5, 2))
        ' Clear acts on the home screen only: after it, the full screen still has its two pixels.
        Raise(form.BuClear, "OnClick", EventArgs.Empty)
        Drag(New Point(6, 30))
        Raise(form.CBHome, "OnClick", EventArgs.Empty)
        Assert.False(form.CBHome.Checked)
        ' Leaving home shows the full screen again, without the pixel drawn in home view.
        Assert.True(Px(5, 2) And Px(5, 20))
        Assert.False(Px(6, 30))
        Raise(form.CBHome, "OnClick", EventArgs.Empty)
        Assert.True(Px(6, 30))
        Assert.Equal(1, SetCount())
        ' This leaves the editor off the home screen, as it was before the test.
        Raise(form.CBHome, "OnClick", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub LogoSurvivesSaveAndReopenOfTheDatFile()
        Dim file = Path.Combine(Path.GetTempPath(), "logo-" & Guid.NewGuid().ToString("N") & ".dat")
        form.fVXSerial.DeviceType = "VXC"
        Raise(form.CBBox, "OnClick", EventArgs.Empty)
        ' The box covers columns 100–127 and rows 40–63: 28 × 24 pixels.
        Drag(New Point(100, 40), New Point(127, 63))
        ' A one-point box in box mode sets the single pixel (0, 0).
        Drag(New Point(0, 0))
        Try
            form.fVXDatFiles.DataFileName = file
            Raise(form.SaveMenuItem, "OnClick", EventArgs.Empty)
            Raise(form.BuClear, "OnClick", EventArgs.Empty)
            Assert.True(form.fVXDatFiles.OpenDatFile())
            ' updateView is private, so it is called by reflection to rebuild Logo1Pixels from the
            ' reopened file.
            GetType(mainForm).GetMethod("updateView", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, Nothing)
            Assert.Equal(28 * 24 + 1, SetCount())
            Assert.True(Px(0, 0) And Px(100, 40) And Px(127, 63))
        Finally
            ' The file name is reset so the shared form points at no data file after the test.
            form.fVXDatFiles.DataFileName = ""
            IO.File.Delete(file)
        End Try
    End Sub
End Class
