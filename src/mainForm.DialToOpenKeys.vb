' Moves keyboard focus through two ten-row columns of text boxes with the Up and Down arrows, and
' scrolls the dial-to-open list through its vertical scroll bar when the caret is already on the
' last or first row. Each arrow press, whether it moves focus or scrolls, ends by calling
' updatedatList and then updateView, so any change in dialToOpenVScrollBar.Value is redrawn. Other
' keys fall through and nothing happens.
Partial Public Class mainForm
    Inherits System.Windows.Forms.Form


#Region " Dial to open keys "

    ''' <summary>
    ''' One handler serves all twenty boxes. It finds which box raised the event by comparing the
    ''' sender's Name against literal strings, so renaming a box in the designer makes that box stop
    ''' responding without any error.
    ''' </summary>
    Private Sub openTeleNoTextBox0_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles openTeleNoTextBox0.KeyDown, openTeleNoTextBox1.KeyDown, openTeleNoTextBox2.KeyDown, openTeleNoTextBox3.KeyDown, openTeleNoTextBox4.KeyDown, openTeleNoTextBox5.KeyDown, openTeleNoTextBox6.KeyDown, openTeleNoTextBox7.KeyDown, openTeleNoTextBox8.KeyDown, openTeleNoTextBox9.KeyDown, openNameTextBox0.KeyDown, openNameTextBox1.KeyDown, openNameTextBox2.KeyDown, openNameTextBox3.KeyDown, openNameTextBox4.KeyDown, openNameTextBox5.KeyDown, openNameTextBox6.KeyDown, openNameTextBox7.KeyDown, openNameTextBox8.KeyDown, openNameTextBox9.KeyDown



        ' Down moves to the box one row lower in the same column. Phone-number boxes stay among
        ' phone-number boxes and name boxes stay among name boxes.
        If e.KeyCode = Keys.Down Then
            ' The cast assumes every sender is a TextBox, which holds for the controls listed in
            ' Handles.
            Dim Name As String = CType(sender, System.Windows.Forms.TextBox).Name

            If Name = "openTeleNoTextBox0" Then
                openTeleNoTextBox1.Focus()
            ElseIf Name = "openTeleNoTextBox1" Then
                openTeleNoTextBox2.Focus()
            ElseIf Name = "openTeleNoTextBox2" Then
                openTeleNoTextBox3.Focus()
            ElseIf Name = "openTeleNoTextBox3" Then
                openTeleNoTextBox4.Focus()
            ElseIf Name = "openTeleNoTextBox4" Then
                openTeleNoTextBox5.Focus()
            ElseIf Name = "openTeleNoTextBox5" Then
                openTeleNoTextBox6.Focus()
            ElseIf Name = "openTeleNoTextBox6" Then
                openTeleNoTextBox7.Focus()
            ElseIf Name = "openTeleNoTextBox7" Then
                openTeleNoTextBox8.Focus()
            ElseIf Name = "openTeleNoTextBox8" Then
                openTeleNoTextBox9.Focus()
            ElseIf Name = "openTeleNoTextBox9" Then
                ' Row 9 is the bottom box, so the list scrolls instead. The test lets Value reach
                ' at most Maximum minus 9. For example, with Maximum 20, Value 10 passes because
                ' 19 < 20 and becomes 11. At 11 the test fails because 20 is not < 20.
                If dialToOpenVScrollBar.Value + 9 < dialToOpenVScrollBar.Maximum Then
                    dialToOpenVScrollBar.Value += 1
                End If

            ElseIf Name = "openNameTextBox0" Then
                openNameTextBox1.Focus()
            ElseIf Name = "openNameTextBox1" Then
                openNameTextBox2.Focus()
            ElseIf Name = "openNameTextBox2" Then
                openNameTextBox3.Focus()
            ElseIf Name = "openNameTextBox3" Then
                openNameTextBox4.Focus()
            ElseIf Name = "openNameTextBox4" Then
                openNameTextBox5.Focus()
            ElseIf Name = "openNameTextBox5" Then
                openNameTextBox6.Focus()
            ElseIf Name = "openNameTextBox6" Then
                openNameTextBox7.Focus()
            ElseIf Name = "openNameTextBox7" Then
                openNameTextBox8.Focus()
            ElseIf Name = "openNameTextBox8" Then
                openNameTextBox9.Focus()
            ElseIf Name = "openNameTextBox9" Then
                If dialToOpenVScrollBar.Value + 9 < dialToOpenVScrollBar.Maximum Then
                    dialToOpenVScrollBar.Value += 1
                End If
            End If
            ' These run after every Down press, even when focus only moved or the scroll bar was
            ' already at its limit.
            updatedatList()
            updateView()


        ElseIf e.KeyCode = Keys.Up Then
            ' Up mirrors Down. Rows 1–9 move focus one row higher, and row 0 scrolls the list
            ' back.
            Dim Name As String = CType(sender, System.Windows.Forms.TextBox).Name
            If Name = "openTeleNoTextBox0" Then
                ' Decrementing only while Value differs from Minimum keeps Value inside the scroll
                ' bar's range. If Value is already at Minimum, nothing changes.
                If dialToOpenVScrollBar.Value <> dialToOpenVScrollBar.Minimum Then
                    dialToOpenVScrollBar.Value -= 1
                End If


            ElseIf Name = "openTeleNoTextBox1" Then
                openTeleNoTextBox0.Focus()
            ElseIf Name = "openTeleNoTextBox2" Then
                openTeleNoTextBox1.Focus()
            ElseIf Name = "openTeleNoTextBox3" Then
                openTeleNoTextBox2.Focus()
            ElseIf Name = "openTeleNoTextBox4" Then
                openTeleNoTextBox3.Focus()
            ElseIf Name = "openTeleNoTextBox5" Then
                openTeleNoTextBox4.Focus()
            ElseIf Name = "openTeleNoTextBox6" Then
                openTeleNoTextBox5.Focus()
            ElseIf Name = "openTeleNoTextBox7" Then
                openTeleNoTextBox6.Focus()
            ElseIf Name = "openTeleNoTextBox8" Then
                openTeleNoTextBox7.Focus()
            ElseIf Name = "openTeleNoTextBox9" Then
                openTeleNoTextBox8.Focus()


            ElseIf Name = "openNameTextBox0" Then
                If dialToOpenVScrollBar.Value <> dialToOpenVScrollBar.Minimum Then
                    dialToOpenVScrollBar.Value -= 1
                End If
            ElseIf Name = "openNameTextBox1" Then
                openNameTextBox0.Focus()
            ElseIf Name = "openNameTextBox2" Then
                openNameTextBox1.Focus()
            ElseIf Name = "openNameTextBox3" Then
                openNameTextBox2.Focus()
            ElseIf Name = "openNameTextBox4" Then
                openNameTextBox3.Focus()
            ElseIf Name = "openNameTextBox5" Then
                openNameTextBox4.Focus()
            ElseIf Name = "openNameTextBox6" Then
                openNameTextBox5.Focus()
            ElseIf Name = "openNameTextBox7" Then
                openNameTextBox6.Focus()
            ElseIf Name = "openNameTextBox8" Then
                openNameTextBox7.Focus()
            ElseIf Name = "openNameTextBox9" Then
                openNameTextBox8.Focus()

            End If

            ' These refresh calls run for every Up press, matching the Down branch.
            updatedatList()
            updateView()
        End If


    End Sub
#End Region

End Class
