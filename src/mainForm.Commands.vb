' Handles the main form's commands: buttons that query the connected unit over the serial port,
' the reply timer that waits for an answer, a background link check, menu actions including
' sorting the stored call listings, and arrow-key movement through the ten-row call setup grid.
' Each request handler first checks fVXSerial.OnlineStatus. It then empties the serial input and
' receive state, sets DataReceivedWait, starts updateTimer, sends a one-letter command through
' Send20BytesWithHeader and disables the buttons. updateTimer_Tick then either sees
' DataReceivedWait cleared and restores the screen, or counts ticks and resends once or gives up.
' Sorting and key navigation read and rewrite the records held in fVXDatFiles and redraw through
' updateView.
Imports System.IO
Imports System.IO.Ports
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

#Region " Balance and firmware requests "

    ''' <summary>
    ''' Requests the balance with command "B". Unlike the firmware and signal requests, it sets
    ''' neither CharacterToSendAgain nor UpdateMainScreenTryAgain, so any resend depends on the flag
    ''' left behind. updateTimer_Tick sets that flag to False whenever a request ends or a resend is
    ''' made, so normally no resend happens here.
    ''' </summary>
    Private Sub BalanceButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BalanceButton.Click

        ' With no online link nothing is sent and the timer is not started, so the buttons stay
        ' enabled.
        If Not fVXSerial.OnlineStatus Then
            MessageBox.Show(RM.GetString("GoOnline", culture))
            Exit Sub
        End If

        ' Clearing old bytes and the receive state before sending keeps an earlier message from
        ' being taken as this reply. If the port throws here (DiscardInBuffer raises
        ' InvalidOperationException on a closed port), the exception is swallowed and the request
        ' is still sent.
        Try
            'Get rid of any previous messages from the Fenmenex that were sent before we were listening to the serial port
            VXSerialPort.DiscardInBuffer()
            fVXSerial.ClearSerialRec()
            fVXSerial.SerialTimeout = 0
        Catch ex As Exception
        End Try

        ' DataReceivedWait stays True until something clears it; meanwhile updateTimer_Tick polls
        ' it on each tick and counts toward the 30-tick limit.
        DataReceivedWait = True
        updateTimer.Enabled = True

        Send20BytesWithHeader("B")
        BalanceLabel.Text = RM.GetString("Retrieving", culture)

        ' The buttons stay disabled until updateTimer_Tick calls EnableButtons, either when a
        ' reply ends the wait or after the final timeout.
        DisableButtons()

    End Sub

    ''' <summary>
    ''' Requests the firmware version with "V" and arms a single resend. CharacterToSendAgain holds
    ''' the letter and UpdateMainScreenTryAgain allows one retry after 30 ticks without a reply.
    ''' </summary>
    Private Sub firmwareButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles firmwareButton.Click

        If Not fVXSerial.OnlineStatus Then
            MessageBox.Show(RM.GetString("GoOnline", culture))
            Exit Sub
        End If

        Try
            'Get rid of any previous messages from the Fenmenex that were sent before we were listening to the serial port
            VXSerialPort.DiscardInBuffer()
            fVXSerial.ClearSerialRec()
            fVXSerial.SerialTimeout = 0
        Catch ex As Exception
        End Try

        DataReceivedWait = True
        updateTimer.Enabled = True

        ' The letter is stored right after sending so the timer resends exactly the same command.
        Send20BytesWithHeader("V")
        CharacterToSendAgain = "V"
        UpdateMainScreenTryAgain = True
        FirmwareLabel.Text = RM.GetString("Checking", culture)

        DisableButtons()

    End Sub

#End Region

#Region " Reply timer, signal request and link check "

    ''' <summary>
    ''' Polled while a request is outstanding. Each tick either ends the request because
    ''' DataReceivedWait is False, or adds one to RetrieveTimeout. Example: after 30 ticks with no
    ''' reply and the retry flag set, the stored letter is resent and counting restarts at zero. A
    ''' firmware or signal request can therefore wait up to 60 ticks before the failure message
    ''' appears.
    ''' </summary>
    Private Sub updateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updateTimer.Tick

        'Check that we haven't already received an ok message from the Unit.
        If Not DataReceivedWait Then
            ' Reply case: the timer stops and both the counter and the retry flag are cleared, so
            ' the next request starts fresh. Then the buttons are re-enabled and the screen
            ' redrawn.
            updateTimer.Enabled = False
            RetrieveTimeout = 0
            UpdateMainScreenTryAgain = False
            EnableButtons()
            updateView()
        Else
            RetrieveTimeout = RetrieveTimeout + 1
        End If

        ' Only the waiting branch can reach 30, since the reply branch has just set the counter to
        ' zero.
        If RetrieveTimeout >= 30 Then
            If UpdateMainScreenTryAgain Then
                ' The resend reuses the stored letter. Clearing the flag means a second run of 30
                ' ticks ends in the failure branch instead.
                Send20BytesWithHeader(CharacterToSendAgain)
                UpdateMainScreenTryAgain = False
                RetrieveTimeout = 0
            Else
                ' The timer is disabled before the modal message box, so ticks that fire while the
                ' box is open cannot enter this branch again. BalanceLevel and FirmwareVer are
                ' emptied whatever the request was, and the counter is reset for the next request.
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
    ''' Requests the signal reading with "S", with the same single resend as the firmware request.
    ''' </summary>
    Private Sub SigButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SigButton.Click

        If Not fVXSerial.OnlineStatus Then
            MessageBox.Show(RM.GetString("GoOnline", culture))
            Exit Sub
        End If

        Try
            'Get rid of any previous messages from the Fenmenex that were sent before we were listening to the serial port
            VXSerialPort.DiscardInBuffer()
            fVXSerial.ClearSerialRec()
            fVXSerial.SerialTimeout = 0
        Catch ex As Exception
        End Try

        DataReceivedWait = True
        updateTimer.Enabled = True

        Send20BytesWithHeader("S")

        CharacterToSendAgain = "S"
        UpdateMainScreenTryAgain = True

        ' All six signal bars are greyed while the request is outstanding, so bars from an earlier
        ' reading are not shown.
        SigRec1.FillColor = Color.LightGray
        SigRec2.FillColor = Color.LightGray
        SigRec3.FillColor = Color.LightGray
        SigRec4.FillColor = Color.LightGray
        SigRec5.FillColor = Color.LightGray
        SigRec6.FillColor = Color.LightGray

        DisableButtons()

    End Sub

    ''' <summary>
    ''' Periodic link check. If the port has closed while the form still counts itself online, the
    ''' online status is dropped and the screen redrawn. Any exception from the check is handled the
    ''' same way.
    ''' </summary>
    Private Sub backgroundTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles backgroundTimer.Tick
        Try
            ' AndAlso limits the change to the move from online to closed, so the view is not
            ' redrawn on every tick while offline.
            If Not VXSerialPort.IsOpen AndAlso fVXSerial.OnlineStatus Then
                fVXSerial.OnlineStatus = False
                updateView()
            End If
        Catch ex As Exception
            fVXSerial.OnlineStatus = False
            updateView()
        End Try
    End Sub

#End Region

#Region " Menu Strip Handlers "

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' The version number comes from the assembly information at run time.
        MessageBox.Show("Fenmenex Security Ltd GSM Intercom Programming software Version " & My.Application.Info.Version.ToString)
    End Sub

    Private Sub StartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartToolStripMenuItem.Click

        ' Named arguments pick the upload-and-reset mode and switch the other two modes off.
        UploadWhat(bRetrieveOnly:=False, bUploadAndReset:=True, bUploadButKeepRemote:=False)

    End Sub

    Private Sub SortListings(ByVal SortType As String)

        Dim i, j As Integer
        Dim AnswerNoArray(999) As String
        Dim datstring As String
        Dim datbase As Integer = 50

        Dim TeleNoArray(999) As String
        Dim AptNoArray(999) As String
        Dim NameArray(999) As String
        Dim DivertNoArray(999) As String
        Dim AccessCodeArray(999) As String
        Dim OpenIDArray(999) As String
        Dim TBArray(999) As String

        Dim swapstrings As String

        Try
            'first store all the elements of the datstring in their own arrays
            'then sort all the arrays together
            'then reassemble the full list again when done

            'the arrays are indexed from 0 to 999, so by adding on datbase we get the matching line in the dat file

            For i = 0 To 999
                ' Each record is fixed width, 98 characters in total: answer number 1–4, telephone
                ' 5–36, divert number 37–68, apartment 69–74, name 75–90, access code 91–96, then
                ' one-character fields at 97 and 98. On a shorter record, Mid returns a shorter or
                ' empty piece rather than failing.
                datstring = fVXDatFiles(i + datbase)
                ' The answer number is split off but never swapped below. Each slot therefore
                ' keeps its own first four characters while the other fields move between slots.
                AnswerNoArray(i) = Mid(datstring, 1, 4)
                TeleNoArray(i) = Mid(datstring, 5, 32)
                DivertNoArray(i) = Mid(datstring, 37, 32)
                AptNoArray(i) = Mid(datstring, 69, 6)
                NameArray(i) = Mid(datstring, 75, 16)
                AccessCodeArray(i) = Mid(datstring, 91, 6)
                OpenIDArray(i) = Mid(datstring, 97, 1)
                TBArray(i) = Mid(datstring, 98, 1)
            Next


            For i = 0 To 999
                ' Blank names and apartment numbers get placeholders so empty records sort last.
                ' In binary (character-code) comparison "}" follows letters and digits, and 999999
                ' is the largest six-digit number. The placeholders keep the widths of 16 and 6,
                ' so column positions hold when the record is rebuilt.
                If Trim(NameArray(i)) = "" Then NameArray(i) = "}}}}}}}}}}}}}}}}"
                If Trim(AptNoArray(i)) = "" Then AptNoArray(i) = "999999"
            Next

            ' Exchange sort: for each position i, every record j from i onward is compared and
            ' swapped in if it orders first. After pass i, position i holds the smallest remaining
            ' record. For 1000 records that is about 500,000 comparisons. j starts at i, so each
            ' pass first compares a record with itself, which never swaps.
            For i = 0 To 998
                For j = i To 999
                    If SortType = "USERNAME" Then
                        ' Upper-casing applies only to the comparison, so stored names keep their
                        ' case and sorting ignores letter case.
                        If UCase(NameArray(i)) > UCase(NameArray(j)) Then
                            ' Every field except the answer number moves with the name, so the
                            ' rest of each record stays together.
                            swapstrings = NameArray(j)
                            NameArray(j) = NameArray(i)
                            NameArray(i) = swapstrings

                            swapstrings = TeleNoArray(j)
                            TeleNoArray(j) = TeleNoArray(i)
                            TeleNoArray(i) = swapstrings

                            swapstrings = DivertNoArray(j)
                            DivertNoArray(j) = DivertNoArray(i)
                            DivertNoArray(i) = swapstrings

                            swapstrings = AptNoArray(j)
                            AptNoArray(j) = AptNoArray(i)
                            AptNoArray(i) = swapstrings

                            swapstrings = AccessCodeArray(j)
                            AccessCodeArray(j) = AccessCodeArray(i)
                            AccessCodeArray(i) = swapstrings

                            swapstrings = OpenIDArray(j)
                            OpenIDArray(j) = OpenIDArray(i)
                            OpenIDArray(i) = swapstrings

                            swapstrings = TBArray(j)
                            TBArray(j) = TBArray(i)
                            TBArray(i) = swapstrings
                        End If
                    ElseIf SortType = "FLATNUMBER" Then
                        ' CInt converts the six-character apartment field. Non-numeric text
                        ' throws, which is caught below and reported as a sort error with nothing
                        ' written back.
                        If CInt(AptNoArray(i)) > CInt(AptNoArray(j)) Then
                            swapstrings = NameArray(j)
                            NameArray(j) = NameArray(i)
                            NameArray(i) = swapstrings

                            swapstrings = TeleNoArray(j)
                            TeleNoArray(j) = TeleNoArray(i)
                            TeleNoArray(i) = swapstrings

                            swapstrings = DivertNoArray(j)
                            DivertNoArray(j) = DivertNoArray(i)
                            DivertNoArray(i) = swapstrings

                            swapstrings = AptNoArray(j)
                            AptNoArray(j) = AptNoArray(i)
                            AptNoArray(i) = swapstrings

                            swapstrings = AccessCodeArray(j)
                            AccessCodeArray(j) = AccessCodeArray(i)
                            AccessCodeArray(i) = swapstrings

                            swapstrings = OpenIDArray(j)
                            OpenIDArray(j) = OpenIDArray(i)
                            OpenIDArray(i) = swapstrings

                            swapstrings = TBArray(j)
                            TBArray(j) = TBArray(i)
                            TBArray(i) = swapstrings
                        End If
                    End If
                Next
            Next

            'Replace default values with blank values as if it initially loaded from an empty device
            For i = 0 To 999
                ' The placeholders turn back into blanks of the same widths, 16 and 6 spaces,
                ' before writing.
                If NameArray(i) = "}}}}}}}}}}}}}}}}" Then NameArray(i) = "                "
                If AptNoArray(i) = "999999" Then AptNoArray(i) = "      "
            Next


            For i = 0 To 999
                datstring = AnswerNoArray(i) & TeleNoArray(i) & DivertNoArray(i) & AptNoArray(i) & NameArray(i) & AccessCodeArray(i) & OpenIDArray(i) & TBArray(i)
                fVXDatFiles.UpdateListLine(datstring, i + datbase)
            Next

            ' The scroll bar returns to the top so the first sorted records are on screen when
            ' updateView redraws.
            callSetupVScrollBar.Value = 0
            updateView()

        Catch ex As Exception

            ' A failed apartment-number sort shows an exclamation box; any other failure shows a
            ' critical box.
            If SortType = "FLATNUMBER" Then
                MsgBox(RM.GetString("SortError", culture), MsgBoxStyle.Exclamation, RM.GetString("Information", culture))
            Else
                MsgBox(RM.GetString("SortError1", culture), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "LaError")
            End If

        End Try
    End Sub

    ''' <summary>
    ''' The list and view refresh calls run first, then SortListings rewrites the stored records and
    ''' redraws.
    ''' </summary>
    Private Sub ByApartmentNoMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByApartmentNoMenuItem.Click
        updatedatList()
        updateView()

        'Sort and update list
        SortListings("FLATNUMBER")

    End Sub

    ''' <summary>
    ''' Same sequence as the apartment sort, ordered by name instead.
    ''' </summary>
    Private Sub ByNameMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByNameMenuItem.Click
        updatedatList()
        updateView()

        'Sort and update list
        SortListings("USERNAME")

    End Sub

    ''' <summary>
    ''' Language change is handed to adjustCulture; nothing else happens here.
    ''' </summary>
    Private Sub EnglishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishToolStripMenuItem.Click
        adjustCulture()
    End Sub

#End Region

    ''' <summary>
    ''' Refreshes the list and view, then opens the print dialog modally. The dialog receives the
    ''' settings, the record store and the device type reported by the serial link.
    ''' </summary>
    Private Sub PrintMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintMenuItem.Click
        updatedatList()
        updateView()
        Dim VXPrintBox As New VXPrint(fVXSettings, fVXDatFiles, fVXSerial.DeviceType)
        VXPrintBox.ShowDialog()
    End Sub

    'Code for up and down arrow keys in the call setup
    Private Sub teleNoTextBox0_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
                accessCodeTextBox0.KeyDown, _
                nameTextBox0.KeyDown, _
                aptNoTextBox0.KeyDown, _
                divertNoTextBox0.KeyDown, _
                teleNoTextBox0.KeyDown, _
                accessCodeTextBox3.KeyDown, _
                nameTextBox3.KeyDown, _
                aptNoTextBox3.KeyDown, _
                divertNoTextBox3.KeyDown, _
                teleNoTextBox3.KeyDown, _
                accessCodeTextBox2.KeyDown, _
                nameTextBox2.KeyDown, _
                aptNoTextBox2.KeyDown, _
                divertNoTextBox2.KeyDown, _
                teleNoTextBox2.KeyDown, _
                accessCodeTextBox1.KeyDown, _
                nameTextBox1.KeyDown, _
                aptNoTextBox1.KeyDown, _
                divertNoTextBox1.KeyDown, _
                teleNoTextBox1.KeyDown, _
                accessCodeTextBox9.KeyDown, _
                nameTextBox9.KeyDown, _
                aptNoTextBox9.KeyDown, _
                divertNoTextBox9.KeyDown, _
                teleNoTextBox9.KeyDown, _
                accessCodeTextBox8.KeyDown, _
                nameTextBox8.KeyDown, _
                aptNoTextBox8.KeyDown, _
                divertNoTextBox8.KeyDown, _
                teleNoTextBox8.KeyDown, _
                accessCodeTextBox7.KeyDown, _
                nameTextBox7.KeyDown, _
                aptNoTextBox7.KeyDown, _
                divertNoTextBox7.KeyDown, _
                teleNoTextBox7.KeyDown, _
                accessCodeTextBox6.KeyDown, _
                nameTextBox6.KeyDown, _
                aptNoTextBox6.KeyDown, _
                divertNoTextBox6.KeyDown, _
                teleNoTextBox6.KeyDown, _
                accessCodeTextBox5.KeyDown, _
                nameTextBox5.KeyDown, _
                aptNoTextBox5.KeyDown, _
                divertNoTextBox5.KeyDown, _
                teleNoTextBox5.KeyDown, _
                accessCodeTextBox4.KeyDown, _
                nameTextBox4.KeyDown, _
                aptNoTextBox4.KeyDown, _
                divertNoTextBox4.KeyDown, _
                teleNoTextBox4.KeyDown

        ' One handler serves the 50 text boxes of the grid: five columns, rows 0 to 9. Down moves
        ' focus to the same column one row lower. On row 9 it scrolls the grid one record instead,
        ' but only while Value + 9 is below Maximum. Example: with Maximum 999, Value 989 scrolls
        ' to 990; at 990 the test 999 < 999 fails and scrolling stops.
        If e.KeyCode = Keys.Down Then

            ' Every handled sender is a TextBox, so its Name picks out the row and column.
            Select Case CType(sender, TextBox).Name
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
                Case "teleNoTextBox9"
                    If CallSetupVScrollBar.Value + 9 < CallSetupVScrollBar.Maximum Then CallSetupVScrollBar.Value += 1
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
                    If CallSetupVScrollBar.Value + 9 < CallSetupVScrollBar.Maximum Then CallSetupVScrollBar.Value += 1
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
                    If CallSetupVScrollBar.Value + 9 < CallSetupVScrollBar.Maximum Then CallSetupVScrollBar.Value += 1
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
                    If CallSetupVScrollBar.Value + 9 < CallSetupVScrollBar.Maximum Then CallSetupVScrollBar.Value += 1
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
                Case "accessCodeTextBox9"
                    If CallSetupVScrollBar.Value + 9 < CallSetupVScrollBar.Maximum Then CallSetupVScrollBar.Value += 1
            End Select

            ' Both refresh calls run after every Down key, whether focus moved or the grid
            ' scrolled.
            updatedatList()
            updateView()

        ElseIf e.KeyCode = Keys.Up Then
            ' Up mirrors Down. On row 0 it scrolls back one record unless the scroll bar is
            ' already at Minimum; on other rows focus moves up one row in the same column.
            Select Case CType(sender, TextBox).Name
                Case "teleNoTextBox0"
                    If CallSetupVScrollBar.Value <> CallSetupVScrollBar.Minimum Then CallSetupVScrollBar.Value -= 1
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
                Case "divertNoTextBox0"
                    If CallSetupVScrollBar.Value <> CallSetupVScrollBar.Minimum Then CallSetupVScrollBar.Value -= 1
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
                Case "aptNoTextBox0"
                    If CallSetupVScrollBar.Value <> CallSetupVScrollBar.Minimum Then CallSetupVScrollBar.Value -= 1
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
                Case "nameTextBox0"
                    If CallSetupVScrollBar.Value <> CallSetupVScrollBar.Minimum Then CallSetupVScrollBar.Value -= 1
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
                Case "accessCodeTextBox0"
                    If CallSetupVScrollBar.Value <> CallSetupVScrollBar.Minimum Then CallSetupVScrollBar.Value -= 1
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
                Case "accessCodeTextBox9"
                    accessCodeTextBox8.Focus()
            End Select

            ' As with Down, the list and view refresh after each Up key; other keys fall through
            ' with no action here.
            updatedatList()
            updateView()

        End If
    End Sub

End Class
