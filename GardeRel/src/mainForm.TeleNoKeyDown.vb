' Moves keyboard focus up or down within columns of ten numbered text boxes (rows 0 to 9) when an
' arrow key is pressed, and moves the shared callSetupVScrollBar by one step instead when the key
' is pressed past the top or bottom row. The sender's Name string picks the action; Option Compare
' Text makes those Select Case string matches case-insensitive. Every column scrolls the same
' scroll bar, so an edge press in any column shifts the single shared Value. After any Up or Down
' press, updatedatList and then updateView run, whether or not focus or the scroll value changed.
Option Compare Text

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves all fifty boxes listed in Handles, fifty of the same shape, and tells
    ''' them apart only by sender.Name, so renaming a control in the designer without updating its
    ''' Case string leaves that box with no arrow navigation. DirectCast throws InvalidCastException
    ''' if a sender is not a TextBox.
    ''' </summary>
    Private Sub teleNoTextBox0_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles teleNoTextBox0.KeyDown, teleNoTextBox1.KeyDown, teleNoTextBox2.KeyDown, teleNoTextBox3.KeyDown, teleNoTextBox4.KeyDown, teleNoTextBox5.KeyDown, teleNoTextBox6.KeyDown, teleNoTextBox7.KeyDown, teleNoTextBox8.KeyDown, teleNoTextBox9.KeyDown, divertNoTextBox0.KeyDown, divertNoTextBox1.KeyDown, divertNoTextBox2.KeyDown, divertNoTextBox3.KeyDown, divertNoTextBox4.KeyDown, divertNoTextBox5.KeyDown, divertNoTextBox6.KeyDown, divertNoTextBox7.KeyDown, divertNoTextBox8.KeyDown, divertNoTextBox9.KeyDown, aptNoTextBox0.KeyDown, aptNoTextBox1.KeyDown, aptNoTextBox2.KeyDown, aptNoTextBox3.KeyDown, aptNoTextBox4.KeyDown, aptNoTextBox5.KeyDown, aptNoTextBox6.KeyDown, aptNoTextBox7.KeyDown, aptNoTextBox8.KeyDown, aptNoTextBox9.KeyDown, nameTextBox0.KeyDown, nameTextBox1.KeyDown, nameTextBox2.KeyDown, nameTextBox3.KeyDown, nameTextBox4.KeyDown, nameTextBox5.KeyDown, nameTextBox6.KeyDown, nameTextBox7.KeyDown, nameTextBox8.KeyDown, nameTextBox9.KeyDown, accessCodeTextBox0.KeyDown, accessCodeTextBox1.KeyDown, accessCodeTextBox2.KeyDown, accessCodeTextBox3.KeyDown, accessCodeTextBox4.KeyDown, accessCodeTextBox5.KeyDown, accessCodeTextBox6.KeyDown, accessCodeTextBox7.KeyDown, accessCodeTextBox8.KeyDown, accessCodeTextBox9.KeyDown
        ' Only Down and Up are acted on; any other key leaves this handler without moving focus,
        ' scrolling or calling the update methods.
        If e.KeyCode = Keys.Down Then
            ' The Name strings map each box to the box one row below it in the same column, so
            ' focus never crosses from one column to another.
            Select Case (DirectCast(sender, TextBox)).Name
                ' Rows 0 to 8 only move focus; the text box's content and the scroll bar are
                ' untouched here.
                Case "teleNoTextBox0"
                    teleNoTextBox1.Focus()
                Case "teleNoTextBox1"
                    teleNoTextBox2.Focus()
                Case "teleNoTextBox2"
                    teleNoTextBox3.Focus()
                Case "teleNoTextBox3"
                    teleNoTextBox4.Focus()
                Case "teleNoTextBox4"
                    teleNoTextBox5.Focus()
                Case "teleNoTextBox5"
                    teleNoTextBox6.Focus()
                Case "teleNoTextBox6"
                    teleNoTextBox7.Focus()
                Case "teleNoTextBox7"
                    teleNoTextBox8.Focus()
                Case "teleNoTextBox8"
                    teleNoTextBox9.Focus()
                ' Row 9 is the bottom edge, so instead of moving focus the rows are scrolled by
                ' one while focus stays in row 9.
                Case "teleNoTextBox9"
                    ' The guard keeps the new Value inside the scroll bar's range: with Maximum
                    ' 20, Value 10 gives 19 < 20 and Value becomes 11, while Value 11 gives 20 <
                    ' 20, false, so nothing changes and 11 (Maximum minus 9) is the highest Value
                    ' this key can reach.
                    If callSetupVScrollBar.Value + 9 < callSetupVScrollBar.Maximum Then
                        ' Setting Value in code raises the scroll bar's ValueChanged event but not
                        ' its Scroll event, and a Value outside Minimum to Maximum would throw
                        ' ArgumentOutOfRangeException, which the guard above prevents.
                        callSetupVScrollBar.Value += 1
                    End If
                ' The divert column repeats the teleNo pattern exactly, including the same
                ' bottom-row scroll test.
                Case "divertNoTextBox0"
                    divertNoTextBox1.Focus()
                Case "divertNoTextBox1"
                    divertNoTextBox2.Focus()
                Case "divertNoTextBox2"
                    divertNoTextBox3.Focus()
                Case "divertNoTextBox3"
                    divertNoTextBox4.Focus()
                Case "divertNoTextBox4"
                    divertNoTextBox5.Focus()
                Case "divertNoTextBox5"
                    divertNoTextBox6.Focus()
                Case "divertNoTextBox6"
                    divertNoTextBox7.Focus()
                Case "divertNoTextBox7"
                    divertNoTextBox8.Focus()
                Case "divertNoTextBox8"
                    divertNoTextBox9.Focus()
                Case "divertNoTextBox9"
                    If callSetupVScrollBar.Value + 9 < callSetupVScrollBar.Maximum Then
                        callSetupVScrollBar.Value += 1
                    End If
                ' These divert2 cases run only when the sender's Name equals one of their strings;
                ' a sender whose Name matches no case falls through with no focus or scroll
                ' change, though the update calls after the Select still run.
                Case "divert2NoTextBox0"
                    divert2NoTextBox1.Focus()
                Case "diver2tNoTextBox1"
                    divert2NoTextBox2.Focus()
                Case "divert2NoTextBox2"
                    divert2NoTextBox3.Focus()
                Case "divert2NoTextBox3"
                    divert2NoTextBox4.Focus()
                Case "divert2NoTextBox4"
                    divert2NoTextBox5.Focus()
                Case "divert2NoTextBox5"
                    divert2NoTextBox6.Focus()
                Case "divert2NoTextBox6"
                    divert2NoTextBox7.Focus()
                Case "divert2NoTextBox7"
                    divert2NoTextBox8.Focus()
                Case "divert2NoTextBox8"
                    divert2NoTextBox9.Focus()
                Case "divert2NoTextBox9"
                    If callSetupVScrollBar.Value + 9 < callSetupVScrollBar.Maximum Then
                        callSetupVScrollBar.Value += 1
                    End If
                ' Same pattern for the divert3 boxes: rows 0 to 8 step focus down and row 9
                ' scrolls under the same Value + 9 < Maximum test.
                Case "divert3NoTextBox0"
                    divert3NoTextBox1.Focus()
                Case "divert3NoTextBox1"
                    divert3NoTextBox2.Focus()
                Case "divert3NoTextBox2"
                    divert3NoTextBox3.Focus()
                Case "divert3NoTextBox3"
                    divert3NoTextBox4.Focus()
                Case "divert3NoTextBox4"
                    divert3NoTextBox5.Focus()
                Case "divert3NoTextBox5"
                    divert3NoTextBox6.Focus()
                Case "divert3NoTextBox6"
                    divert3NoTextBox7.Focus()
                Case "divert3NoTextBox7"
                    divert3NoTextBox8.Focus()
                Case "divert3NoTextBox8"
                    divert3NoTextBox9.Focus()
                Case "divert3NoTextBox9"
                    If callSetupVScrollBar.Value + 9 < callSetupVScrollBar.Maximum Then
                        callSetupVScrollBar.Value += 1
                    End If
                ' The aptNo column follows the same row-to-row focus chain and bottom-row scroll
                ' rule.
                Case "aptNoTextBox0"
                    aptNoTextBox1.Focus()
                Case "aptNoTextBox1"
                    aptNoTextBox2.Focus()
                Case "aptNoTextBox2"
                    aptNoTextBox3.Focus()
                Case "aptNoTextBox3"
                    aptNoTextBox4.Focus()
                Case "aptNoTextBox4"
                    aptNoTextBox5.Focus()
                Case "aptNoTextBox5"
                    aptNoTextBox6.Focus()
                Case "aptNoTextBox6"
                    aptNoTextBox7.Focus()
                Case "aptNoTextBox7"
                    aptNoTextBox8.Focus()
                Case "aptNoTextBox8"
                    aptNoTextBox9.Focus()
                Case "aptNoTextBox9"
                    If callSetupVScrollBar.Value + 9 < callSetupVScrollBar.Maximum Then
                        callSetupVScrollBar.Value += 1
                    End If
                ' The name column follows the same chain; its row 9 scrolls the same shared scroll
                ' bar as every other column.
                Case "nameTextBox0"
                    nameTextBox1.Focus()
                Case "nameTextBox1"
                    nameTextBox2.Focus()
                Case "nameTextBox2"
                    nameTextBox3.Focus()
                Case "nameTextBox3"
                    nameTextBox4.Focus()
                Case "nameTextBox4"
                    nameTextBox5.Focus()
                Case "nameTextBox5"
                    nameTextBox6.Focus()
                Case "nameTextBox6"
                    nameTextBox7.Focus()
                Case "nameTextBox7"
                    nameTextBox8.Focus()
                Case "nameTextBox8"
                    nameTextBox9.Focus()
                Case "nameTextBox9"
                    If callSetupVScrollBar.Value + 9 < callSetupVScrollBar.Maximum Then
                        callSetupVScrollBar.Value += 1
                    End If
                ' The accessCode column is the last in this Down branch and follows the same
                ' pattern.
                Case "accessCodeTextBox0"
                    accessCodeTextBox1.Focus()
                Case "accessCodeTextBox1"
                    accessCodeTextBox2.Focus()
                Case "accessCodeTextBox2"
                    accessCodeTextBox3.Focus()
                Case "accessCodeTextBox3"
                    accessCodeTextBox4.Focus()
                Case "accessCodeTextBox4"
                    accessCodeTextBox5.Focus()
                Case "accessCodeTextBox5"
                    accessCodeTextBox6.Focus()
                Case "accessCodeTextBox6"
                    accessCodeTextBox7.Focus()
                Case "accessCodeTextBox7"
                    accessCodeTextBox8.Focus()
                Case "accessCodeTextBox8"
                    accessCodeTextBox9.Focus()
                ' Because every column tests and changes the one callSetupVScrollBar, a bottom-row
                ' press anywhere advances all columns' rows together.
                Case "accessCodeTextBox9"
                    If callSetupVScrollBar.Value + 9 < callSetupVScrollBar.Maximum Then
                        callSetupVScrollBar.Value += 1
                    End If
            End Select

            ' Runs after every Down press, even at the bottom limit where neither focus nor the
            ' scroll value changed; updatedatList is always called before updateView.
            updatedatList()
            updateView()

        ElseIf e.KeyCode = Keys.Up Then
            ' Mirror of the Down branch: rows 1 to 9 move focus to the row above, and row 0
            ' scrolls back instead.
            Select Case (DirectCast(sender, TextBox)).Name
                Case "teleNoTextBox0"
                    ' Value is only decreased while it differs from Minimum, so with Minimum 0 and
                    ' Value 1 it drops to 0, and a further Up in row 0 leaves it at 0 rather than
                    ' setting a value below Minimum.
                    If Not (callSetupVScrollBar.Value = callSetupVScrollBar.Minimum) Then
                        ' Focus stays in row 0 while the rows shift by one, matching how row 9
                        ' behaves in the Down branch.
                        callSetupVScrollBar.Value -= 1
                    End If
                ' Rows 1 to 9 only move focus one row up within the same column.
                Case "teleNoTextBox1"
                    teleNoTextBox0.Focus()
                Case "teleNoTextBox2"
                    teleNoTextBox1.Focus()
                Case "teleNoTextBox3"
                    teleNoTextBox2.Focus()
                Case "teleNoTextBox4"
                    teleNoTextBox3.Focus()
                Case "teleNoTextBox5"
                    teleNoTextBox4.Focus()
                Case "teleNoTextBox6"
                    teleNoTextBox5.Focus()
                Case "teleNoTextBox7"
                    teleNoTextBox6.Focus()
                Case "teleNoTextBox8"
                    teleNoTextBox7.Focus()
                Case "teleNoTextBox9"
                    teleNoTextBox8.Focus()
                ' The divert column uses the same top-row test against Minimum as the teleNo
                ' column.
                Case "divertNoTextBox0"
                    If Not (callSetupVScrollBar.Value = callSetupVScrollBar.Minimum) Then
                        callSetupVScrollBar.Value -= 1
                    End If
                Case "divertNoTextBox1"
                    divertNoTextBox0.Focus()
                Case "divertNoTextBox2"
                    divertNoTextBox1.Focus()
                Case "divertNoTextBox3"
                    divertNoTextBox2.Focus()
                Case "divertNoTextBox4"
                    divertNoTextBox3.Focus()
                Case "divertNoTextBox5"
                    divertNoTextBox4.Focus()
                Case "divertNoTextBox6"
                    divertNoTextBox5.Focus()
                Case "divertNoTextBox7"
                    divertNoTextBox6.Focus()
                Case "divertNoTextBox8"
                    divertNoTextBox7.Focus()
                Case "divertNoTextBox9"
                    divertNoTextBox8.Focus()
                ' Same row-0 scroll-back and row-to-row focus chain for the divert2 boxes.
                Case "divert2NoTextBox0"
                    If Not (callSetupVScrollBar.Value = callSetupVScrollBar.Minimum) Then
                        callSetupVScrollBar.Value -= 1
                    End If
                Case "divert2NoTextBox1"
                    divert2NoTextBox0.Focus()
                Case "divert2NoTextBox2"
                    divert2NoTextBox1.Focus()
                Case "divert2NoTextBox3"
                    divert2NoTextBox2.Focus()
                Case "divert2NoTextBox4"
                    divert2NoTextBox3.Focus()
                Case "divert2NoTextBox5"
                    divert2NoTextBox4.Focus()
                Case "divert2NoTextBox6"
                    divert2NoTextBox5.Focus()
                Case "divert2NoTextBox7"
                    divert2NoTextBox6.Focus()
                Case "divert2NoTextBox8"
                    divert2NoTextBox7.Focus()
                Case "divert2NoTextBox9"
                    divert2NoTextBox8.Focus()
                ' The aptNo column repeats the Up pattern: row 0 scrolls back, the other rows step
                ' focus upward.
                Case "aptNoTextBox0"
                    If Not (callSetupVScrollBar.Value = callSetupVScrollBar.Minimum) Then
                        callSetupVScrollBar.Value -= 1
                    End If
                Case "aptNoTextBox1"
                    aptNoTextBox0.Focus()
                Case "aptNoTextBox2"
                    aptNoTextBox1.Focus()
                Case "aptNoTextBox3"
                    aptNoTextBox2.Focus()
                Case "aptNoTextBox4"
                    aptNoTextBox3.Focus()
                Case "aptNoTextBox5"
                    aptNoTextBox4.Focus()
                Case "aptNoTextBox6"
                    aptNoTextBox5.Focus()
                Case "aptNoTextBox7"
                    aptNoTextBox6.Focus()
                Case "aptNoTextBox8"
                    aptNoTextBox7.Focus()
                Case "aptNoTextBox9"
                    aptNoTextBox8.Focus()
                ' The name column follows the same Up pattern and shares the same scroll bar.
                Case "nameTextBox0"
                    If Not (callSetupVScrollBar.Value = callSetupVScrollBar.Minimum) Then
                        callSetupVScrollBar.Value -= 1
                    End If
                Case "nameTextBox1"
                    nameTextBox0.Focus()
                Case "nameTextBox2"
                    nameTextBox1.Focus()
                Case "nameTextBox3"
                    nameTextBox2.Focus()
                Case "nameTextBox4"
                    nameTextBox3.Focus()
                Case "nameTextBox5"
                    nameTextBox4.Focus()
                Case "nameTextBox6"
                    nameTextBox5.Focus()
                Case "nameTextBox7"
                    nameTextBox6.Focus()
                Case "nameTextBox8"
                    nameTextBox7.Focus()
                Case "nameTextBox9"
                    nameTextBox8.Focus()
                ' The accessCode column is the last one handled on Up; its row 0 decreases the
                ' shared Value under the same Minimum test.
                Case "accessCodeTextBox0"
                    If Not (callSetupVScrollBar.Value = callSetupVScrollBar.Minimum) Then
                        callSetupVScrollBar.Value -= 1
                    End If
                Case "accessCodeTextBox1"
                    accessCodeTextBox0.Focus()
                Case "accessCodeTextBox2"
                    accessCodeTextBox1.Focus()
                Case "accessCodeTextBox3"
                    accessCodeTextBox2.Focus()
                Case "accessCodeTextBox4"
                    accessCodeTextBox3.Focus()
                Case "accessCodeTextBox5"
                    accessCodeTextBox4.Focus()
                Case "accessCodeTextBox6"
                    accessCodeTextBox5.Focus()
                Case "accessCodeTextBox7"
                    accessCodeTextBox6.Focus()
                Case "accessCodeTextBox8"
                    accessCodeTextBox7.Focus()
                ' Row 9 moving to row 8 completes the chain; no Up case in any column moves focus
                ' downward or to another column.
                Case "accessCodeTextBox9"
                    accessCodeTextBox8.Focus()
            End Select

            ' As in the Down branch, both update calls run after every Up press, even when Value
            ' was already at Minimum and nothing moved.
            updatedatList()
            updateView()
        End If
    End Sub

End Class
