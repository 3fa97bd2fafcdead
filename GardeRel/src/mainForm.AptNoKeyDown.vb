' Keyboard navigation for two scrolling grids of text boxes. Each grid is ten rows deep, with a
' phone-number column and a name column. Up and Down move focus to the neighbouring row in the
' same column; pressing past the top or bottom row instead moves that grid's vertical scroll bar
' by one. Each grid has its own handler and its own scroll bar, so the two scroll offsets never
' affect each other. After every Up or Down press, updatedatList and then updateView run, in that
' order, whether focus moved, the bar moved, or nothing changed. Option Compare Text makes the
' Select Case name matches below case-insensitive.
Option Compare Text
Imports System.IO.Ports
Imports Microsoft.Win32
Imports System.Threading.Thread
Imports System.Environment
Imports System.Xml.Serialization
Imports Newtonsoft.Json
Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

#Region "Application View Control Key Events"

    ''' <summary>
    ''' Serves all twenty boxes of the first grid, rows 0 to 9 of both columns. Routing is by the
    ''' sender's Name, so a control whose Name matches no case is never moved, though it still
    ''' triggers the refresh calls.
    ''' </summary>
    Private Sub openTeleNoTextBox0_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles openTeleNoTextBox0.KeyDown, openTeleNoTextBox1.KeyDown, openTeleNoTextBox2.KeyDown, openTeleNoTextBox3.KeyDown, openTeleNoTextBox4.KeyDown, openTeleNoTextBox5.KeyDown, openTeleNoTextBox6.KeyDown, openTeleNoTextBox7.KeyDown, openTeleNoTextBox8.KeyDown, openTeleNoTextBox9.KeyDown, openNameTextBox0.KeyDown, openNameTextBox1.KeyDown, openNameTextBox2.KeyDown, openNameTextBox3.KeyDown, openNameTextBox4.KeyDown, openNameTextBox5.KeyDown, openNameTextBox6.KeyDown, openNameTextBox7.KeyDown, openNameTextBox8.KeyDown, openNameTextBox9.KeyDown
        ' Only Down and Up are acted on; every other key falls through with no effect, and
        ' e.Handled is left unset, so the key still reaches the text box.
        If e.KeyCode = Keys.Down Then
            ' DirectCast throws if a sender that is not a TextBox is ever wired to this handler,
            ' rather than yielding Nothing.
            Dim inputBox = DirectCast(sender, TextBox)
            ' Each case moves to the row below in the same column, never crossing from the phone
            ' column to the name column.
            Select Case inputBox.Name
                Case "openTeleNoTextBox0"
                    openTeleNoTextBox1.Focus()
                Case "openTeleNoTextBox1"
                    openTeleNoTextBox2.Focus()
                Case "openTeleNoTextBox2"
                    openTeleNoTextBox3.Focus()
                Case "openTeleNoTextBox3"
                    openTeleNoTextBox4.Focus()
                Case "openTeleNoTextBox4"
                    openTeleNoTextBox5.Focus()
                Case "openTeleNoTextBox5"
                    openTeleNoTextBox6.Focus()
                Case "openTeleNoTextBox6"
                    openTeleNoTextBox7.Focus()
                Case "openTeleNoTextBox7"
                    openTeleNoTextBox8.Focus()
                Case "openTeleNoTextBox8"
                    openTeleNoTextBox9.Focus()
                Case "openTeleNoTextBox9"
                    ' The bottom row sits at Value + 9, so this only scrolls while that row is
                    ' still below Maximum. With Maximum 20, Value 10 becomes 11, but at 11 the
                    ' test 20 < 20 fails, so this path stops at Maximum minus 9.
                    If dialToOpenVScrollBar.Value + 9 < dialToOpenVScrollBar.Maximum Then
                        ' Assigning Value in code raises ValueChanged but not Scroll, and focus
                        ' stays on this bottom box rather than moving.
                        dialToOpenVScrollBar.Value += 1
                    End If
                Case "openNameTextBox0"
                    openNameTextBox1.Focus()
                Case "openNameTextBox1"
                    openNameTextBox2.Focus()
                Case "openNameTextBox2"
                    openNameTextBox3.Focus()
                Case "openNameTextBox3"
                    openNameTextBox4.Focus()
                Case "openNameTextBox4"
                    openNameTextBox5.Focus()
                Case "openNameTextBox5"
                    openNameTextBox6.Focus()
                Case "openNameTextBox6"
                    openNameTextBox7.Focus()
                Case "openNameTextBox7"
                    openNameTextBox8.Focus()
                Case "openNameTextBox8"
                    openNameTextBox9.Focus()
                ' Same bottom-edge rule as the phone column on the same scroll bar, so both
                ' columns scroll together.
                Case "openNameTextBox9"
                    If dialToOpenVScrollBar.Value + 9 < dialToOpenVScrollBar.Maximum Then
                        dialToOpenVScrollBar.Value += 1
                    End If
            End Select
            ' Runs after every Down press, including one on the bottom row at the scroll limit, so
            ' these calls see no change in that case.
            updatedatList()
            updateView()
        ElseIf e.KeyCode = Keys.Up Then
            ' Up mirrors Down: rows 1 to 9 step up one box, and row 0 scrolls back instead.
            Dim inputBox = DirectCast(sender, TextBox)
            Select Case inputBox.Name
                Case "openTeleNoTextBox0"
                    ' Stops at Minimum, so Up on the top row when already at Minimum changes
                    ' nothing but still triggers the refresh below.
                    If Not dialToOpenVScrollBar.Value = dialToOpenVScrollBar.Minimum Then
                        dialToOpenVScrollBar.Value -= 1
                    End If
                Case "openTeleNoTextBox1"
                    openTeleNoTextBox0.Focus()
                Case "openTeleNoTextBox2"
                    openTeleNoTextBox1.Focus()
                Case "openTeleNoTextBox3"
                    openTeleNoTextBox2.Focus()
                Case "openTeleNoTextBox4"
                    openTeleNoTextBox3.Focus()
                Case "openTeleNoTextBox5"
                    openTeleNoTextBox4.Focus()
                Case "openTeleNoTextBox6"
                    openTeleNoTextBox5.Focus()
                Case "openTeleNoTextBox7"
                    openTeleNoTextBox6.Focus()
                Case "openTeleNoTextBox8"
                    openTeleNoTextBox7.Focus()
                Case "openTeleNoTextBox9"
                    openTeleNoTextBox8.Focus()
                ' The name column's top row shares the phone column's scroll-back rule and scroll
                ' bar.
                Case "openNameTextBox0"
                    If Not dialToOpenVScrollBar.Value = dialToOpenVScrollBar.Minimum Then
                        dialToOpenVScrollBar.Value -= 1
                    End If
                Case "openNameTextBox1"
                    openNameTextBox0.Focus()
                Case "openNameTextBox2"
                    openNameTextBox1.Focus()
                Case "openNameTextBox3"
                    openNameTextBox2.Focus()
                Case "openNameTextBox4"
                    openNameTextBox3.Focus()
                Case "openNameTextBox5"
                    openNameTextBox4.Focus()
                Case "openNameTextBox6"
                    openNameTextBox5.Focus()
                Case "openNameTextBox7"
                    openNameTextBox6.Focus()
                Case "openNameTextBox8"
                    openNameTextBox7.Focus()
                Case "openNameTextBox9"
                    openNameTextBox8.Focus()
            End Select
            ' Same refresh order as the Down branch: the list update comes before the view update.
            updatedatList()
            updateView()
        End If
    End Sub

    ''' <summary>
    ''' Same navigation for the second grid, whose controls carry a 2 in their names and scroll
    ''' dialToOpen2VScrollBar. Any change to the row count or edge rules must be made here as well
    ''' as in the first handler.
    ''' </summary>
    Private Sub openTeleNo2TextBox0_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles openTeleNo2TextBox0.KeyDown, openTeleNo2TextBox1.KeyDown, openTeleNo2TextBox2.KeyDown, openTeleNo2TextBox3.KeyDown, openTeleNo2TextBox4.KeyDown, openTeleNo2TextBox5.KeyDown, openTeleNo2TextBox6.KeyDown, openTeleNo2TextBox7.KeyDown, openTeleNo2TextBox8.KeyDown, openTeleNo2TextBox9.KeyDown, openName2TextBox0.KeyDown, openName2TextBox1.KeyDown, openName2TextBox2.KeyDown, openName2TextBox3.KeyDown, openName2TextBox4.KeyDown, openName2TextBox5.KeyDown, openName2TextBox6.KeyDown, openName2TextBox7.KeyDown, openName2TextBox8.KeyDown, openName2TextBox9.KeyDown
        If e.KeyCode = Keys.Down Then
            Dim inputBox = DirectCast(sender, TextBox)
            Select Case inputBox.Name
                Case "openTeleNo2TextBox0"
                    openTeleNo2TextBox1.Focus()
                Case "openTeleNo2TextBox1"
                    openTeleNo2TextBox2.Focus()
                Case "openTeleNo2TextBox2"
                    openTeleNo2TextBox3.Focus()
                Case "openTeleNo2TextBox3"
                    openTeleNo2TextBox4.Focus()
                Case "openTeleNo2TextBox4"
                    openTeleNo2TextBox5.Focus()
                Case "openTeleNo2TextBox5"
                    openTeleNo2TextBox6.Focus()
                Case "openTeleNo2TextBox6"
                    openTeleNo2TextBox7.Focus()
                Case "openTeleNo2TextBox7"
                    openTeleNo2TextBox8.Focus()
                Case "openTeleNo2TextBox8"
                    openTeleNo2TextBox9.Focus()
                Case "openTeleNo2TextBox9"
                    ' Same limit as the first grid: with Maximum 15, Value climbs from 5 to 6,
                    ' then 15 < 15 fails and it stays at 6.
                    If dialToOpen2VScrollBar.Value + 9 < dialToOpen2VScrollBar.Maximum Then
                        dialToOpen2VScrollBar.Value += 1
                    End If
                Case "openName2TextBox0"
                    openName2TextBox1.Focus()
                Case "openName2TextBox1"
                    openName2TextBox2.Focus()
                Case "openName2TextBox2"
                    openName2TextBox3.Focus()
                Case "openName2TextBox3"
                    openName2TextBox4.Focus()
                Case "openName2TextBox4"
                    openName2TextBox5.Focus()
                Case "openName2TextBox5"
                    openName2TextBox6.Focus()
                Case "openName2TextBox6"
                    openName2TextBox7.Focus()
                Case "openName2TextBox7"
                    openName2TextBox8.Focus()
                Case "openName2TextBox8"
                    openName2TextBox9.Focus()
                Case "openName2TextBox9"
                    ' The name column shares the second grid's bar, keeping both columns at the
                    ' same offset.
                    If dialToOpen2VScrollBar.Value + 9 < dialToOpen2VScrollBar.Maximum Then
                        dialToOpen2VScrollBar.Value += 1
                    End If
            End Select
            ' Refreshes through the same two methods as the first grid, so they run whichever grid
            ' received the key.
            updatedatList()
            updateView()
        ElseIf e.KeyCode = Keys.Up Then
            Dim inputBox = DirectCast(sender, TextBox)
            Select Case inputBox.Name
                Case "openTeleNo2TextBox0"
                    ' Never goes below Minimum; from Minimum + 1, one press returns the bar to
                    ' Minimum and the next does nothing.
                    If Not dialToOpen2VScrollBar.Value = dialToOpen2VScrollBar.Minimum Then
                        dialToOpen2VScrollBar.Value -= 1
                    End If
                Case "openTeleNo2TextBox1"
                    openTeleNo2TextBox0.Focus()
                Case "openTeleNo2TextBox2"
                    openTeleNo2TextBox1.Focus()
                Case "openTeleNo2TextBox3"
                    openTeleNo2TextBox2.Focus()
                Case "openTeleNo2TextBox4"
                    openTeleNo2TextBox3.Focus()
                Case "openTeleNo2TextBox5"
                    openTeleNo2TextBox4.Focus()
                Case "openTeleNo2TextBox6"
                    openTeleNo2TextBox5.Focus()
                Case "openTeleNo2TextBox7"
                    openTeleNo2TextBox6.Focus()
                Case "openTeleNo2TextBox8"
                    openTeleNo2TextBox7.Focus()
                Case "openTeleNo2TextBox9"
                    openTeleNo2TextBox8.Focus()
                Case "openName2TextBox0"
                    If Not dialToOpen2VScrollBar.Value = dialToOpen2VScrollBar.Minimum Then
                        dialToOpen2VScrollBar.Value -= 1
                    End If
                Case "openName2TextBox1"
                    openName2TextBox0.Focus()
                Case "openName2TextBox2"
                    openName2TextBox1.Focus()
                Case "openName2TextBox3"
                    openName2TextBox2.Focus()
                Case "openName2TextBox4"
                    openName2TextBox3.Focus()
                Case "openName2TextBox5"
                    openName2TextBox4.Focus()
                Case "openName2TextBox6"
                    openName2TextBox5.Focus()
                Case "openName2TextBox7"
                    openName2TextBox6.Focus()
                Case "openName2TextBox8"
                    openName2TextBox7.Focus()
                Case "openName2TextBox9"
                    openName2TextBox8.Focus()
            End Select
            ' Runs after Up even when the top row is already at Minimum and nothing moved.
            updatedatList()
            updateView()
        End If
    End Sub

#End Region

End Class
