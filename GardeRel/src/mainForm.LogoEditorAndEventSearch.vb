' Edits a 128 by 64 one-bit logo held in Logo1Pixels as a flat Boolean array indexed row * 128 +
' column, converts it to and from comma-separated hex page bytes, sends it to or reads it from a
' device, and runs the event history search. Mouse handlers on the logo picture box go through
' Logo1PixelUpdate, and each pixel write is allowed only where both the horizontal and the
' vertical selection strip are set. The box tools restore a backup taken at mouse-down before each
' redraw, so the rectangle follows the drag. Serial transfers raise the port's receive threshold
' before polling for replies and reset it afterwards. The last search dates and event filters stay
' in fields, so the search dialog reopens with them.
Option Compare Text

Imports GardeRel.VXdatFiles
Imports System.IO
Imports System.Threading
Imports Newtonsoft

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form
    '===============================Screens memory============================
    Dim PBMouseStartX_H As Integer
    ''' <summary>
    ''' Pointer positions stored when a press starts on the horizontal selection strip; the vertical
    ''' strip has its own set below.
    ''' </summary>
    Dim PBMouseStartY_H As Integer
    Dim PBMouseLastX_H As Integer
    Dim PBMouseLastY_H As Integer
    'Selecting pixels
    Dim PBMouseStartX_V As Integer
    Dim PBMouseStartY_V As Integer
    Dim PBMouseLastX_V As Integer
    Dim PBMouseLastY_V As Integer
    '============================Events screen=================================
    Dim EventDateFrom As Date = Now
    ''' <summary>
    ''' Both dates start at the time the form is created and are replaced after each accepted
    ''' search, so EventSearch reopens with the previous range.
    ''' </summary>
    Dim EventDateTo As Date = Now
    ''' <summary>
    ''' There are 33 slots: 0 to 31 mirror the dialog's EventsList checks and 32 mirrors CBEvent99.
    ''' </summary>
    Dim TempCheckedEvents(32) As Boolean
    ''' <summary>
    ''' Handed as-is to the VXPrint dialog by BuEventPrint_Click.
    ''' </summary>
    Dim EventList As List(Of String())



#Region "Screens Tools commands"
    ''' <summary>
    ''' Parses TBLogoBytes into Logo1Pixels page by page, with TBColumns bytes per page, and then
    ''' writes each logo row to fVXDatFiles as a text line.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        'Convert hexadecimal bytes to Logo1Pixels
        Dim Logo1Paginas As New List(Of Byte)
        Dim Logo1PaginasCmp As New List(Of Byte)
        Dim X, Z As Integer
        Dim Paginas, Columnas, ByteValue As Integer
        Dim Logo1PixelsT(8192) As Boolean
        Dim R As String = ""
        Dim S As String
        Dim NumByteInicio As Integer = 1
        Dim H As Integer
        Dim J, K, L As Integer
        Dim BLength As Integer
        Dim BytesTotales As Integer

        'Get total number of bytes in window
        BLength = TBLogoBytes.Text.Length
        'Loop to eliminate "," from comma and transform each charary to decimal values
        For X = NumByteInicio To BLength
            ' Characters collect in R until a comma arrives. R then includes the comma: for
            ' "0x3F," Mid(R, 3, 2) gives "3F", which is 63. Text after the last comma is never
            ' parsed, so each value needs a trailing comma, as Button1 writes them.
            R = R + Mid(TBLogoBytes.Text, X, 1)
            If Mid(TBLogoBytes.Text, X, 1) = "," Then
                R = Mid(R, R.Length - 2, 2) 'Just take the last 2 characters (2bytes per page)
                ByteValue = CInt("&H" & R)
                Logo1PaginasCmp.Add(ByteValue)
                R = ""
            End If
        Next
        'Transform decimal values to 8-bit binary numbers
        Paginas = TBPages.Text
        Columnas = TBColumns.Text
        R = ""
        For X = 0 To Logo1PaginasCmp.Count - 1
            If Hex(Logo1PaginasCmp(X)).ToString.Length = 1 Then
                R = R + "0x0" + Hex(Logo1PaginasCmp(X)).ToString + "," 'Input of 2 bytes per page but first digit = 0
            Else
                R = R + "0x" + Hex(Logo1PaginasCmp(X)).ToString + "," 'Input of 2 bytes per page
            End If
        Next X
        For Z = 0 To Logo1PaginasCmp.Count - 1
            ' Each byte is spelled out most significant bit first. For example 63 becomes
            ' "00111111", so Logo1PixelsT(Z * 8) and Logo1PixelsT(Z * 8 + 1) are False and the
            ' next six are True. The array has 8193 slots, so more than 1024 bytes overflows it.
            BytesTotales = Logo1PaginasCmp(Z)
            R = ""
            If BytesTotales >= 128 Then
                R = R + "1" : BytesTotales = BytesTotales - 128
            Else : R = R + "0"
            End If
            If BytesTotales >= 64 Then
                R = R + "1" : BytesTotales = BytesTotales - 64
            Else : R = R + "0"
            End If
            If BytesTotales >= 32 Then
                R = R + "1" : BytesTotales = BytesTotales - 32
            Else : R = R + "0"
            End If
            If BytesTotales >= 16 Then
                R = R + "1" : BytesTotales = BytesTotales - 16
            Else : R = R + "0"
            End If
            If BytesTotales >= 8 Then
                R = R + "1" : BytesTotales = BytesTotales - 8
            Else : R = R + "0"
            End If
            If BytesTotales >= 4 Then
                R = R + "1" : BytesTotales = BytesTotales - 4
            Else : R = R + "0"
            End If
            If BytesTotales >= 2 Then
                R = R + "1" : BytesTotales = BytesTotales - 2
            Else : R = R + "0"
            End If
            If BytesTotales = 1 Then
                R = R + "1"
            Else
                R = R + "0"
            End If
            For T As Integer = 0 To 7
                If Mid(R, T + 1, 1) = "1" Then
                    Logo1PixelsT(Z * 8 + T) = True
                Else : Logo1PixelsT(Z * 8 + T) = False
                End If
            Next
        Next Z
        'Copy Logo1PixelsT to Logo1Pixels
        J = 0
        ' J is the first byte of the current page and 8 * K is its first pixel, which is 1024
        ' pixels, or 8 rows, further on each pass. Block n, starting at L = 128 * n, fills row n
        ' of the page from bit n counted from the least significant end. For example, with 128
        ' columns, page 1 row 8 column c comes from the lowest bit of byte 128 + c. This is the
        ' same bit order Button1 writes.
        K = 0
        For H = 1 To 8
            For L = 0 To Columnas - 1
                Logo1Pixels(8 * K + L) = Logo1PixelsT(((J + L + 1) * 8) - 1)
            Next L
            For L = 128 To 128 + Columnas - 1
                Logo1Pixels(8 * K + L) = Logo1PixelsT((((J + L - 127) * 8) - 2))
            Next L
            For L = 256 To 256 + Columnas - 1
                Logo1Pixels(8 * K + L) = Logo1PixelsT((((J + L - 255) * 8) - 3))
            Next L
            For L = 384 To 384 + Columnas - 1
                Logo1Pixels(8 * K + L) = Logo1PixelsT((((J + L - 383) * 8) - 4))
            Next L
            For L = 512 To 512 + Columnas - 1
                Logo1Pixels(8 * K + L) = Logo1PixelsT((((J + L - 511) * 8) - 5))
            Next L
            For L = 640 To 640 + Columnas - 1
                Logo1Pixels(8 * K + L) = Logo1PixelsT((((J + L - 639) * 8) - 6))
            Next L
            For L = 768 To 768 + Columnas - 1
                Logo1Pixels(8 * K + L) = Logo1PixelsT((((J + L - 767) * 8) - 7))
            Next L
            For L = 896 To 896 + Columnas - 1
                Logo1Pixels(8 * K + L) = Logo1PixelsT((((J + L - 895) * 8) - 8))
            Next L
            J = J + Columnas
            K = K + 128
        Next H
        For J = 0 To 63
            S = ""
            For K = 0 To 127
                If Logo1Pixels(J * 128 + K) Then
                    R = "1"
                Else : R = "0"
                End If
                S = S + R
            Next
            fVXDatFiles.UpdateListLine(S, (1099 + J))
        Next
    End Sub

    ''' <summary>
    ''' Writes 1024 values, page by page and column by column, each with a trailing comma, so
    ''' Button2 and Button3 can read the text back.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'Convert Logo1Pixels to hexadecimal bytes: 8 pages of 128 columns, bit 0 the top row
        Dim S As String = ""
        Dim ByteValue As Integer
        For Page As Integer = 0 To 7
            For Column As Integer = 0 To 127
                ByteValue = 0
                For K As Integer = 0 To 7
                    ' Bit K of a byte is row Page * 8 + K. For example, column 5 of page 0 with
                    ' rows 0 and 2 set gives 1 + 4 = 5, written as "0x05,".
                    If Logo1Pixels((Page * 8 + K) * 128 + Column) Then ByteValue += 1 << K
                Next
                ' Prefixing "0" and keeping the right two characters pads single-digit values, so
                ' 5 becomes "05".
                S = S + "0x" + Strings.Right("0" + Hex(ByteValue), 2) + ","
            Next
        Next
        TBLogoBytes.Text = S
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        'Convert hexadecimal bytes, in the order Button1 writes them, back to Logo1Pixels
        Dim Bytes() As String = TBLogoBytes.Text.Split(","c)
        Dim ByteValue As Integer
        ' N counts every piece of the split, blank ones included. A blank piece therefore still
        ' uses up a pixel position, and the empty piece after the final comma is skipped. Pieces
        ' past 1024 are ignored.
        For N As Integer = 0 To Math.Min(Bytes.Length, 1024) - 1
            If Trim(Bytes(N)) <> "" Then
                ' Only the last two characters are used, so "0x3F", "3F" and "F" all parse. Text
                ' that is not hex makes CInt throw.
                ByteValue = CInt("&H" & Strings.Right(Trim(Bytes(N)), 2))
                For K As Integer = 0 To 7
                    ' Value N lands on page N \ 128 and column N Mod 128. For example, N = 130
                    ' with value 1 sets row 8, column 2.
                    Logo1Pixels(((N \ 128) * 8 + K) * 128 + N Mod 128) = (ByteValue >> K And 1) = 1
                Next
            End If
        Next
        Me.fVXDatFiles.FlagSaveRequired = True
        TabScreens.Refresh()
    End Sub

    Private Sub PictureBox1_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox1.Paint
        'Generate the 128 x 64 pixel grid of the logo, cell i of a row at (i + 1) * 5
        For Y As Integer = 0 To 63
            ' Cell X, Y is drawn at ((X + 1) * 5, (Y + 1) * 5), leaving a 5-pixel margin that
            ' Logo1PixelAt subtracts back out. Set pixels are filled black and clear ones are
            ' outlined.
            For X As Integer = 0 To 127
                If Logo1Pixels(Y * 128 + X) Then
                    e.Graphics.FillRectangle(Brushes.Black, (X + 1) * 5, (Y + 1) * 5, 5, 5)
                Else
                    e.Graphics.DrawRectangle(Pens.LightGray, (X + 1) * 5, (Y + 1) * 5, 5, 5)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Index y * 128 + x of the logo pixel under the pointer, by the (X - 5) \ 5 rule of the
    ''' selection strips, or -1 off the logo.
    ''' </summary>
    Private Function Logo1PixelAt(ByVal e As MouseEventArgs) As Integer
        ' Because \ truncates toward zero, pointer positions 1 to 4 also give column 0. Only 0 and
        ' below give -1.
        Dim X As Integer = (e.X - 5) \ 5
        Dim Y As Integer = (e.Y - 5) \ 5
        If X < 0 Or X > 127 Or Y < 0 Or Y > 63 Then Return -1
        Return Y * 128 + X
    End Function

    Private Sub PictureBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDown
        ' The text modes place text at the click and return before the drag state is touched, so
        ' no backup is taken and MouseDownNow keeps its value.
        If CBLogoText.Checked Or CBLogoTextSmall.Checked Then
            Dim Text As String = InputBox("Enter text")
            Try
                LogoTextPixelUpdate(Text, e.X, e.Y, CBLogoTextSmall.Checked)
            Catch ex As IndexOutOfRangeException
                ' Text running past the last row of the logo stops there.
            End Try
            ' The save flag and repaint come after the Try, so text that overran the logo still
            ' keeps the part drawn before the exception.
            Me.fVXDatFiles.FlagSaveRequired = True
            TabScreens.Refresh()
            Exit Sub
        End If
        If MouseDownNow = False Then
            ' Backup is taken at the start of a drag: the block tools draw their block over it.
            Array.Copy(Logo1Pixels, Logo1PixelsBackup, Logo1Pixels.Length)
        End If
        MouseDownNow = True
        ' For the block tools LastPixelWas is the pixel where the drag began.
        LastPixelWas = Logo1PixelAt(e)
        ' Drawing at once means a single click paints one pixel, or a one-pixel box for the box
        ' tools.
        Logo1PixelUpdate(e)
    End Sub

    Private Sub PictureBox1_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseMove
        ' Movement with no button held does nothing, so drawing only happens between MouseDown and
        ' MouseUp.
        If MouseDownNow = True Then
            Logo1PixelUpdate(e)
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseUp
        MouseDownNow = False
    End Sub

    Private Sub Logo1PixelUpdate(ByVal e As MouseEventArgs)
        Dim Pixel As Integer = Logo1PixelAt(e)
        ' Nothing is drawn while the pointer is off the logo, or for the whole drag if it began
        ' off the logo, since LastPixelWas is then -1.
        If Pixel < 0 Or LastPixelWas < 0 Then Exit Sub
        If CBBox.Checked Or CBEBox.Checked Then
            ' Restoring the mouse-down backup first erases the rectangle drawn on the previous
            ' move. The new rectangle then covers only the start pixel to the current pixel.
            Array.Copy(Logo1PixelsBackup, Logo1Pixels, Logo1Pixels.Length)
            ' Min and Max let the drag go in any direction. For example, start pixel 130 (row 1,
            ' column 2) and current pixel 387 (row 3, column 3) give rows 1 to 3 and columns 2 to
            ' 3, six pixels. CBBox sets them and CBEBox clears them.
            For Y As Integer = Math.Min(Pixel \ 128, LastPixelWas \ 128) To Math.Max(Pixel \ 128, LastPixelWas \ 128)
                For X As Integer = Math.Min(Pixel Mod 128, LastPixelWas Mod 128) To Math.Max(Pixel Mod 128, LastPixelWas Mod 128)
                    Logo1PixelSet(Y * 128 + X, CBBox.Checked)
                Next
            Next
        ElseIf CBPaint.Checked Or CBErase.Checked Then
            ' Paint sets the pixel under the pointer and Erase clears it. A fast drag can skip
            ' pixels between two mouse events.
            Logo1PixelSet(Pixel, CBPaint.Checked)
        End If
        ' The flag is set on every accepted move, even when no pixel changed.
        Me.fVXDatFiles.FlagSaveRequired = True
        PictureBox1.Refresh()
    End Sub

    ''' <summary>
    ''' Sets one pixel when its column and row are both selected in the strips.
    ''' </summary>
    Private Sub Logo1PixelSet(ByVal Pixel As Integer, ByVal Value As Boolean)
        ' For example, pixel 130 needs column 2 set in the horizontal strip and row 1 set in the
        ' vertical strip.
        If Logo1HorizontalPixels(Pixel Mod 128) And Logo1VerticalPixels(Pixel \ 128) Then
            Logo1Pixels(Pixel) = Value
        End If
    End Sub

    ''' <summary>
    ''' With AutoCheck the box has already toggled when Click runs. A checked sender clears the
    ''' other five modes. An unchecked sender means the user clicked the active mode, so it is
    ''' checked again and one mode always stays on. sender.Checked resolves by late binding.
    ''' </summary>
    Private Sub CBPaint_Click(sender As Object, e As EventArgs) Handles CBPaint.Click, CBErase.Click, CBBox.Click, CBEBox.Click, CBLogoText.Click
        '------------ Only one Send picture mode at a time -------------------
        If sender.Checked = True Then
            For Each Mode As CheckBox In {CBPaint, CBErase, CBBox, CBEBox, CBLogoText, CBLogoTextSmall}
                If Mode IsNot sender Then Mode.Checked = False
            Next
        Else : sender.Checked = True
        End If
    End Sub

    Private Sub BuClear_Click(sender As Object, e As EventArgs) Handles BuClear.Click
        ' Clears every pixel regardless of the selection strips, unlike the drawing tools.
        Array.Clear(Logo1Pixels, 0, Logo1Pixels.Length)
        Me.fVXDatFiles.FlagSaveRequired = True
        TabScreens.Refresh()
    End Sub

    Private Sub BuLogoInvert_Click(sender As Object, e As EventArgs) Handles BuLogoInvert.Click
        ' 0 to 8191 covers all 128 * 64 pixels. The selection strips are ignored here too.
        For I As Integer = 0 To 8191
            Logo1Pixels(I) = Not Logo1Pixels(I)
        Next
        Me.fVXDatFiles.FlagSaveRequired = True
        TabScreens.Refresh()
    End Sub

    Private Sub BuImageUp_Click(sender As Object, e As EventArgs) Handles BuImageUp.Click, BuImageDown.Click, BuImageLeft.Click, BuImageRight.Click
        ' Each pixel takes the one a row or column behind it in the move; pixels moved past the
        ' edge are lost and the row or column coming in is blank.
        Dim Old() As Boolean = Logo1Pixels.Clone()
        ' The copy is needed because pixels are read from their neighbours while Logo1Pixels is
        ' being overwritten.
        Dim DX As Integer = 0
        Dim DY As Integer = 0
        ' DY = 1 means row Y takes row Y + 1, so the picture moves up one row and row 63 comes in
        ' blank. For example, a pixel at row 10 ends at row 9. DX works the same way for columns.
        If sender Is BuImageUp Then DY = 1
        If sender Is BuImageDown Then DY = -1
        If sender Is BuImageLeft Then DX = 1
        If sender Is BuImageRight Then DX = -1
        For Y As Integer = 0 To 63
            For X As Integer = 0 To 127
                ' A source outside 0 to 127 or 0 to 63 gives a blank pixel, so nothing wraps
                ' around the edges.
                If X + DX >= 0 And X + DX <= 127 And Y + DY >= 0 And Y + DY <= 63 Then
                    Logo1Pixels(Y * 128 + X) = Old((Y + DY) * 128 + X + DX)
                Else
                    Logo1Pixels(Y * 128 + X) = False
                End If
            Next
        Next
        Me.fVXDatFiles.FlagSaveRequired = True
        TabScreens.Refresh()
    End Sub

    Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs) Handles TrackBar1.Scroll
        ' Converts the imported image again at the new threshold.
        If LogoFilePath <> "" Then
            ' Only runs after an image file has been chosen, since LogoFilePath is tested first.
            UpdatePixels()
            Me.fVXDatFiles.FlagSaveRequired = True
        End If
    End Sub

    Private Sub PBSelectHorizontal_Paint(sender As Object, e As PaintEventArgs) Handles PBSelectHorizontal.Paint
        Dim X, Y As Integer
        ' Y is the strip index and X the drawing position, one step ahead. Cell i therefore sits
        ' at (i + 1) * 5, lining up with logo column i.
        Y = 0 : X = 1
        'Generate the 128-bit pixel grid horizontal
        For X1 As Integer = 1 To 128
            If (Logo1HorizontalPixels(Y) = True) Then
                e.Graphics.FillRectangle(Brushes.DarkGray, X * 5, 5, 5, 15)
            Else
                e.Graphics.DrawRectangle(Pens.DarkGray, X * 5, 5, 5, 15)
            End If
            Y = Y + 1
            X = X + 1
        Next
    End Sub

    Private Sub PBSelectHorizontal_MouseDown(sender As Object, e As MouseEventArgs) Handles PBSelectHorizontal.MouseDown
        ' The strip backup is taken only when a press starts, like the logo backup.
        If MouseDownNow_H = False Then
            Logo1PixelsBackup_H = Logo1HorizontalPixels.Clone()
        End If
        MouseDownNow_H = True
        ' These stored positions are only written here.
        PBMouseStartX_H = e.X
        PBMouseStartY_H = e.Y
        PBMouseLastX_H = e.X
        PBMouseLastY_H = e.Y
        ' The cell under the press is toggled once. Dragging after that goes through the MouseMove
        ' handler.
        Logo1PixelUpdate_H(e)
    End Sub

    Private Sub Logo1PixelUpdate_H(ByVal e As MouseEventArgs)
        Dim X, Y, PB3X As Integer
        X = e.X
        Y = e.Y
        ' The same (X - 5) \ 5 rule as the logo maps the pointer to a strip cell. Positions left
        ' of the first cell exit.
        PB3X = (X - 5) \ 5
        If PB3X > 128 Then
            Exit Sub
        ElseIf PB3X < 0 Then
            Exit Sub
        End If
        ' A press flips the cell's state, so the same click both selects and deselects.
        If Logo1HorizontalPixels(PB3X) = True Then
            Logo1HorizontalPixels(PB3X) = False
        Else
            Logo1HorizontalPixels(PB3X) = True
        End If
        TabScreens.Refresh()
    End Sub
    Private Sub PBSelectHorizontal_MouseMove(sender As Object, e As MouseEventArgs) Handles PBSelectHorizontal.MouseMove
        ' While dragging, entering a higher cell selects it and entering a lower cell clears it.
        ' For example, moving from 10 into 11 sets 11, and moving back from 11 into 10 clears 10.
        If MouseDownNow_H = True Then
            Dim X, Y, PB3X As Integer
            X = e.X
            Y = e.Y
            PB3X = (X - 5) \ 5
            If PB3X > 128 Then
                Exit Sub
            ElseIf PB3X < 0 Then
                Exit Sub
            End If
            ' LastPixelWas_H is only updated here. The first move of a drag therefore compares
            ' against the cell where the previous drag ended.
            If PB3X <> LastPixelWas_H Then
                If PB3X > LastPixelWas_H Then
                    Logo1HorizontalPixels(PB3X) = True
                Else
                    Logo1HorizontalPixels(PB3X) = False
                End If
            End If
            LastPixelWas_H = PB3X
        End If
        ' The repaint runs on every move over the strip, pressed or not.
        TabScreens.Refresh()
    End Sub
    Private Sub PBSelectHorizontal_MouseUp(sender As Object, e As MouseEventArgs) Handles PBSelectHorizontal.MouseUp
        MouseDownNow_H = False
    End Sub

    Private Sub PBSelectVertical_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PBSelectVertical.Paint
        Dim X, Y As Integer
        ' Y is the row index and X places row i at (i + 1) * 5, level with logo row i.
        Y = 0 : X = 1
        'Generate the 64-bit pixel grid vertical
        For X1 As Integer = 1 To 64
            If (Logo1VerticalPixels(Y) = True) Then
                e.Graphics.FillRectangle(Brushes.DarkGray, 5, X * 5, 15, 5)
            Else
                e.Graphics.DrawRectangle(Pens.DarkGray, 5, X * 5, 15, 5)
            End If
            Y = Y + 1
            X = X + 1
        Next
    End Sub

    Private Sub PBSelectVertical_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PBSelectVertical.MouseDown
        ' The vertical strip follows the horizontal one, but uses e.Y and rows 0 to 63.
        If MouseDownNow_V = False Then
            Logo1PixelsBackup_V = Logo1VerticalPixels.Clone()
        End If
        MouseDownNow_V = True
        PBMouseStartX_V = e.X
        PBMouseStartY_V = e.Y
        PBMouseLastX_V = e.X
        PBMouseLastY_V = e.Y
        Logo1PixelUpdate_V(e)
    End Sub

    Private Sub Logo1PixelUpdate_V(ByVal e As MouseEventArgs)
        Dim X, Y, PB3X As Integer
        X = e.X
        Y = e.Y
        ' Uses e.Y with the same offset and cell size as the logo, so row i of the strip covers
        ' logo row i.
        PB3X = (Y - 5) \ 5
        If PB3X > 64 Then
            Exit Sub
        ElseIf PB3X < 0 Then
            Exit Sub
        End If
        If Logo1VerticalPixels(PB3X) = True Then
            Logo1VerticalPixels(PB3X) = False
        Else
            Logo1VerticalPixels(PB3X) = True
        End If
        TabScreens.Refresh()
    End Sub

    Private Sub PBSelectVertical_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PBSelectVertical.MouseMove
        If MouseDownNow_V = True Then
            Dim X, Y, PB3X As Integer
            X = e.X
            Y = e.Y
            ' Moving down into a lower row selects it and moving up clears it, compared with
            ' LastPixelWas_V as for the horizontal strip.
            PB3X = (Y - 5) \ 5
            If PB3X > 64 Then
                Exit Sub
            ElseIf PB3X < 0 Then
                Exit Sub
            End If
            If PB3X <> LastPixelWas_V Then
                If PB3X > LastPixelWas_V Then
                    Logo1VerticalPixels(PB3X) = True
                Else
                    Logo1VerticalPixels(PB3X) = False
                End If
            End If
            LastPixelWas_V = PB3X
        End If
        ' The repaint runs on every move over the strip, pressed or not.
        TabScreens.Refresh()
    End Sub

    Private Sub PBSelectVertical_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PBSelectVertical.MouseUp
        MouseDownNow_V = False
    End Sub

    Private Sub CBLogoTextSmall_Click(sender As Object, e As EventArgs) Handles CBLogoTextSmall.Click
        '------------ Only one Send picture mode at a time -------------------
        If CBLogoTextSmall.Checked = True Then
            ' The small text mode has its own handler but keeps the same one-mode-at-a-time rule
            ' as CBPaint_Click.
            CBPaint.Checked = False
            CBErase.Checked = False
            CBBox.Checked = False
            CBEBox.Checked = False
            CBLogoText.Checked = False
        Else : CBLogoTextSmall.Checked = True
        End If
    End Sub
    Private Sub CBHome_CheckedChanged(sender As Object, e As EventArgs) Handles CBHome.Click
        ' The click has already toggled CBHome. Flipping it back lets updatedatList run with the
        ' state before the click.
        CBHome.Checked = Not CBHome.Checked
        ' The new state is then restored before the tab is redrawn and the view is updated.
        updatedatList()
        CBHome.Checked = Not CBHome.Checked
        TabScreens.Refresh()
        updateView()
    End Sub
    Private Sub BuUploadLogo_Click(sender As Object, e As EventArgs) Handles BuUploadLogo.Click
        ' The server path is chosen first. The serial path is used only when the server is offline
        ' and the serial link is online.
        If fVXSerial.ServerOnlineStatus = True Then
            updatedatList()
            If CBHome.Checked = True Then
                Server_UploadScreen_Home()
            Else
                Server_UploadScreen_Switch()
            End If
            updateprogressbar()
        Else
            If fVXSerial.OnlineStatus = True Then
                ' While the threshold is 4500 bytes, the port's DataReceived event is not raised
                ' for the short replies that UploadHomeLogo reads by polling. ResetReceive sets it
                ' back to 1 afterwards.
                SetSerialPort("LocalReceive")
                UploadHomeLogo()
                ProgBarLogo.Value = 0
                SetSerialPort("ResetReceive")
                TabScreens.Refresh()
            Else
                MessageBox.Show(RM.GetString("GoOnline", culture))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sends the logo one page packet at a time and waits for a one-byte reply after each packet.
    ''' It stops at the first page that fails three attempts.
    ''' </summary>
    Private Sub UploadHomeLogo()
        Dim BufferEx(19) As Byte
        Dim NumPagina As Integer
        Dim NumByteInicio As Integer = 1
        Dim MemLocation1 As Integer
        Dim GSMBitReceived As List(Of Byte)
        Dim TimeWait As Double
        Dim swatch As New Stopwatch
        Dim GSMDigit As Byte
        Dim ACKReceived As Boolean
        Dim HomeScrFile(8191) As Boolean
        Dim StartNumberPage As Integer
        Dim FinalNumberPage As Integer

        GSMBitReceived = New List(Of Byte)
        GSMBitReceived.Clear()
        StartNumberPage = 0
        FinalNumberPage = 63
        MemLocation1 = 0
        ProgBarLogo.Value = 0
        If CBHome.Checked = True Then
            '---------------------------Upload Home screen--------------------------------
            ProgBarLogo.Maximum = 48
            ' With CBHome checked, pages 8 to 55 go to 48 locations from 3550. Otherwise pages 0
            ' to 63 go to 64 locations from 3599. The progress maximum matches the packet count.
            MemLocation1 = 3550
            StartNumberPage = 8
            FinalNumberPage = 55    '64-9
            '----------------------------------------------------------------------------
        Else
            ProgBarLogo.Maximum = 64
            MemLocation1 = 3599
            StartNumberPage = 0
            FinalNumberPage = 63
        End If
        ' HomeScrFile starts as 8192 False values and is replaced by what Write_HomeScreen
        ' returns. Every page packet is then built from that array.
        HomeScrFile = fDataRdWr.Write_HomeScreen(HomeScrFile)
        For NumPagina = StartNumberPage To FinalNumberPage
            BufferEx = fDataRdWr.Write_HomeScreenSend(fVXSerial, fVXDatFiles, HomeScrFile, MemLocation1, NumPagina)
            For X As Integer = 1 To 3 'X=Number of attempts
                ' Clearing the input first makes sure the reply read below belongs to this packet.
                VXSerialPort.DiscardInBuffer()
                'Send data 20 bytes to GSM module. 1 byte each time
                For Y As Integer = 0 To 19
                    ' Each byte is followed by a busy wait of NumByteInicio * 2 ms. With
                    ' NumByteInicio at 1 that is Stopwatch.Frequency * 0.002 ticks, so a 20-byte
                    ' packet takes about 40 ms. DoEvents keeps the form responsive during the
                    ' wait.
                    VXSerialPort.Write(BufferEx, Y, 1)
                    TimeWait = (Stopwatch.Frequency * 0.001) * (NumByteInicio * 2)
                    swatch.Restart()
                    Do Until swatch.ElapsedTicks >= TimeWait
                        My.Application.DoEvents()
                    Loop
                    swatch.Stop()
                Next
                ' The wait ends when a byte arrives or when SerialTimeout reaches zero while
                ' serialTimer runs.
                fVXSerial.SerialTimeout = 20
                serialTimer.Enabled = True
                Do While (fVXSerial.SerialTimeout > 0) And (VXSerialPort.BytesToRead = 0)
                    My.Application.DoEvents()
                Loop
                serialTimer.Enabled = False
                ' A non-zero timeout means the loop ended because a byte arrived.
                If fVXSerial.SerialTimeout <> 0 Then
                    GSMDigit = VXSerialPort.ReadByte()
                    ' 0x50 is taken as success and ends the retries. 0x46 waits a second and
                    ' retries. Any other byte ends the retries as a failure, and silence waits a
                    ' second and retries.
                    If GSMDigit = &H50 Then 'OK
                        ACKReceived = True
                        Exit For
                    ElseIf GSMDigit = &H46 Then 'Error
                        ACKReceived = False
                        System.Threading.Thread.Sleep(1000)
                    Else : ACKReceived = False
                        Exit For
                    End If
                Else : ACKReceived = False
                    System.Threading.Thread.Sleep(1000)
                End If
            Next
            ' The location advances even after a failure. The check below stops the upload before
            ' it is used.
            MemLocation1 = MemLocation1 + 1
            ' 100 ms pause, that is Frequency * 0.1 ticks, between packets.
            TimeWait = (Stopwatch.Frequency * 0.001) * (100)  '100ms wait between data packets
            swatch.Restart()
            Do Until swatch.ElapsedTicks >= TimeWait
                My.Application.DoEvents()
            Loop
            swatch.Stop()
            ' After three failed attempts, the message names the page number and the upload ends.
            ' Pages already sent are not rolled back.
            If ACKReceived = False Then
                MsgBox(RM.GetString("UploadError", culture) + "(" + NumPagina.ToString + ")" + "[Graphic]")
                updateView()
                Exit Sub
            Else : ProgBarLogo.Value += 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same routing as the upload: server first, then serial with the raised receive threshold,
    ''' otherwise a go-online message.
    ''' </summary>
    Private Sub BuDowloadLogo_Click(sender As Object, e As EventArgs) Handles BuDowloadLogo.Click
        If fVXSerial.ServerOnlineStatus = True Then
            If CBHome.Checked = True Then
                Server_DownloadScreens_Home()
            Else
                Server_DownloadScreens_Switch()
            End If
            updateprogressbar()
        Else
            If fVXSerial.OnlineStatus = True Then
                SetSerialPort("LocalReceive")
                DownloadHomeLogo()
                ProgBarLogo.Value = 0
                SetSerialPort("ResetReceive")
                TabScreens.Refresh()
            Else
                MessageBox.Show(RM.GetString("GoOnline", culture))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Requests one 20-byte packet per memory location, merges each reply into HomeScrFile, and
    ''' saves the result once all locations have answered.
    ''' </summary>
    Private Sub DownloadHomeLogo()
        Dim ArrayEx(1) As Byte
        Dim LArray As String = ""
        Dim StrGSM As String = ""
        Dim ACKReceived As Boolean = False
        Dim I As Integer = 0
        Dim NumEx As Integer = 16
        Dim BufferEx(19) As Byte
        Dim MemLocation1 As Integer
        Dim MemLocation2 As Integer
        Dim MultRange As Boolean = False
        Dim Ind As Integer
        Dim VerifByte As Byte
        Dim Bytes2 As List(Of Byte)
        Dim HomeScrFile(8191) As Boolean
        Dim StartPage As Integer
        Dim TempEndPage As Integer
        Dim MemLocation3 As Integer
        TempEndPage = 0
        StartPage = 0
        Bytes2 = New List(Of Byte)
        '------------------------------------------------------------------------------------
        ProgBarLogo.Value = 0
        ' Home reads 48 locations, 3550 to 3597, with offset 1024. The other screen reads 64
        ' locations, 3599 to 3662, with offset 0.
        If CBHome.Checked = True Then
            MemLocation1 = 3550
            MemLocation2 = MemLocation1 + 47
            MemLocation3 = 1024
            StartPage = 3550
            ProgBarLogo.Maximum = 48
        Else
            MemLocation1 = 3599
            MemLocation2 = MemLocation1 + 63
            MemLocation3 = 0
            StartPage = 3598 'Before because counter starts at 1
            ProgBarLogo.Maximum = 64
        End If
        ' An exception from DiscardInBuffer marks the link offline and stops the download before
        ' any request is sent.
        Try
            VXSerialPort.DiscardInBuffer()
        Catch ex As Exception
            fVXSerial.OnlineStatus = False
            updateView()
            MessageBox.Show(RM.GetString("GoOnline", culture))
            Exit Sub
        End Try
        For Ind = MemLocation1 To MemLocation2
            ' The request is command byte 0x65, two address bytes from CalcMemLocation, sixteen
            ' 0xFE fillers and a checksum in byte 19.
            BufferEx(0) = &H65
            Bytes2 = fVXSerial.CalcMemLocation(Ind, NumEx)
            BufferEx(1) = Bytes2(0)
            BufferEx(2) = Bytes2(1)
            For Y As Integer = 3 To 18
                BufferEx(Y) = &HFE
            Next
            VerifByte = fVXSerial.CalcChecksum(BufferEx)
            BufferEx(19) = VerifByte
            ' Bytes2 is emptied once its two address bytes are copied, and is then reused to
            ' collect the reply.
            Bytes2.Clear()
            ACKReceived = fVXSerial.SendString(BufferEx)
            If ACKReceived = True Then
                ' The loop waits for a full 20-byte reply, for SerialTimeout to reach zero, or for
                ' the timer to be switched off.
                fVXSerial.SerialTimeout = 3
                serialTimer.Enabled = True
                Do While (serialTimer.Enabled = True) And (fVXSerial.SerialTimeout > 0) And (VXSerialPort.BytesToRead < 20)
                    My.Application.DoEvents()
                Loop
                serialTimer.Enabled = False
                ' Whatever has arrived is read, even if it is fewer than 20 bytes. If nothing
                ' arrived, the download ends without a message and without saving.
                If VXSerialPort.BytesToRead > 0 Then
                    ACKReceived = False
                    Do While (VXSerialPort.BytesToRead > 0)
                        Bytes2.Add(VXSerialPort.ReadByte())
                    Loop
                Else : Exit Sub
                End If
                '-------------------------------------------------------------
                HomeScrFile = fDataRdWr.Update_received_HomeScreen(Ind, MemLocation1, MemLocation3, HomeScrFile, Bytes2)
                '-------------------------------------------------------------
            Else
                ' A failed send resets the status bar, clears the status text and stops the
                ' download.
                MsgBox(RM.GetString("UnableToDownload", culture))
                ToolStripProgressBar1.Value = 0
                fVXSerial.InfoStatus = ""
                ToolStripStatusLabel1.Text = ""
                updateView()
                Exit Sub
            End If
            ' The progress bar advances once per location. After the last location, the assembled
            ' HomeScrFile is saved from StartPage.
            ProgBarLogo.Value += 1
        Next
        '---------------------------------------------------------------------------------
        fDataRdWr.Update_received_HomeScreenSave(fVXSerial, fVXDatFiles, StartPage, HomeScrFile)
    End Sub

    ''' <summary>
    ''' Used through Invoke so that the threshold is set on the form's thread.
    ''' </summary>
    Sub SetSerialPortThresholdLocal()
        VXSerialPort.ReceivedBytesThreshold = 4500
    End Sub

    Sub SetSerialPortThresholdReset()
        VXSerialPort.ReceivedBytesThreshold = 1
    End Sub

    ''' <summary>
    ''' Only "LocalReceive" (4500 bytes) and "ResetReceive" (1 byte) change anything. Any other text
    ''' does nothing.
    ''' </summary>
    Sub SetSerialPort(ByVal [Setting] As String)
        Try
            Select Case [Setting]
                Case "LocalReceive"
                    ' A call from another thread is marshalled onto the form's thread, and a
                    ' direct call sets the value in place.
                    If InvokeRequired Then
                        Invoke(New DoSetSerialPortLocal(AddressOf SetSerialPortThresholdLocal))
                    Else : VXSerialPort.ReceivedBytesThreshold = 4500
                    End If
                Case "ResetReceive"
                    If InvokeRequired Then
                        Invoke(New DoSetSerialPortReset(AddressOf SetSerialPortThresholdReset))
                    Else : VXSerialPort.ReceivedBytesThreshold = 1
                    End If
            End Select
        Catch ex As Exception
            ' Any failure, such as a closed port, marks the serial link offline.
            fVXSerial.OnlineStatus = False
        End Try
    End Sub
#End Region
#Region "History----------------------------"
    Private Sub BuEventSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuEventSearch.Click
        ' Searching needs an existing history file named by TempXMLFileName.
        If Trim(TempXMLFileName) = "" Then Exit Sub
        If File.Exists(TempXMLFileName) = False Then Exit Sub
        Dim Events As List(Of Integer), tempform As EventSearch, I As Integer
        tempform = New EventSearch(EventDateFrom, EventDateTo, TempCheckedEvents)
        ' The dialog is disposed when Using ends, and its results are read from it afterwards.
        Using tempform
            tempform.ShowDialog()
        End Using
        Events = tempform.EventsToShow
        ' A first entry of 999 ends the handler without keeping the dialog's dates or checks.
        If Events(0) = 999 Then Exit Sub
        EventDateFrom = tempform.DateTimePickerFrom.Value
        EventDateTo = tempform.DateTimePickerTo.Value
        ' Copies the 32 list checks into slots 0 to 31, and CBEvent99 into slot 32 below, for the
        ' next search.
        For I = 0 To 31
            If tempform.EventsList(I).Checked = True Then
                TempCheckedEvents(I) = True
            Else
                TempCheckedEvents(I) = False
            End If
        Next
        If tempform.CBEvent99.Checked = True Then
            TempCheckedEvents(32) = True
        Else
            TempCheckedEvents(32) = False
        End If
        ' The shown history is rebuilt from the kept range and the event list returned by the
        ' dialog.
        UpdateEventView(EventDateFrom, EventDateTo, Events)
    End Sub

    Private Sub BuEventPrint_Click(sender As Object, e As EventArgs) Handles BuEventPrint.Click
        If Trim(TempXMLFileName) = "" Then Exit Sub
        If File.Exists(TempXMLFileName) = False Then Exit Sub
        Dim PrintBox As VXPrint
        ' The dialog gets the settings, the current EventList rows and the device type.
        PrintBox = New VXPrint(fVXSettings, EventList, fVXSerial.DeviceType)
        Using PrintBox
            PrintBox.ShowDialog()
        End Using
    End Sub

    Private Sub BuClearSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuClearSearch.Click
        If Trim(TempXMLFileName) = "" Then Exit Sub
        If File.Exists(TempXMLFileName) = False Then Exit Sub
        Dim Events As List(Of Integer)
        Dim DateFrom As Date = Date.Now
        Dim DateTo As Date = Date.Now
        Events = New List(Of Integer)
        ' The view is refreshed with a list holding only 888 and today as both dates. The kept
        ' dates and filters are not reset, so the next search dialog still opens with them.
        Events.Add(888)
        UpdateEventView(DateFrom, DateTo, Events)
    End Sub
#End Region

End Class
