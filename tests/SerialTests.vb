Imports System.Drawing
Imports System.Windows.Forms

''' <summary>The serial link, run by the program's own code against the panel stand-in over a pty.</summary>
Public Class SerialTests

    ''' <summary>
    ''' Clicks Detect while every modal box, including the panel-type question, is answered with
    ''' Choice, so OK picks VX3, Yes picks VX2 and No picks VX1 when the type is asked.
    ''' </summary>
    Private Shared Sub Detect(Optional ByVal Choice As DialogResult = DialogResult.OK)
        Using New Dialogs(Choice)
            Ui.Form.commDetectButton.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub AutoDetectFindsThePanelAndAsksForTheTypeWhenNoneAnswers()
        Ui.Run(Sub()
                   Dim Form As ElleRa.mainForm = Ui.Form
                   Using New PanelStandIn("VX2")
                       Form.commRefreshButton.PerformClick()
                       Assert.Contains(PanelStandIn.Port, Form.portsComboBox.Items.Cast(Of String)())
                       Detect()
                       Assert.Equal("ON LINE", Form.ToolStripStatusLabel.Text)
                       Assert.True(Form.onlinePictureBox.Visible)
                       Assert.Equal("Digital GSM (VX2)", Form.PanelTypeLabel.Text)
                       ' A VX2 raises the call-setup scroll bar's limit to 999 and drops the
                       ' dial-to-open tab, while the VX1 checks below expect 50 and the tab back.
                       Assert.Equal(999, Form.callSetupVScrollBar.Maximum)
                       Assert.False(Form.TabControl1.TabPages.Contains(Form.dialToOpenTabPage))
                   End Using
                   Detect(DialogResult.No)
                   Assert.Equal("OFF LINE", Form.ToolStripStatusLabel.Text)
                   Assert.Equal("Functional GSM (VX1)", Form.PanelTypeLabel.Text)
                   Assert.Equal(50, Form.callSetupVScrollBar.Maximum)
                   Assert.True(Form.TabControl1.TabPages.Contains(Form.dialToOpenTabPage))
               End Sub)
    End Sub

    <Fact>
    Public Sub BalanceFirmwareAndSignalShowThePanelsAnswers()
        Ui.Run(Sub()
                   Dim Form As ElleRa.mainForm = Ui.Form
                   Using New PanelStandIn("VX3", "7.25 GBP", "1.04", 12)
                       Detect()
                       Assert.Equal("Functional GSM (VX3)", Form.PanelTypeLabel.Text)
                       Form.BalanceButton.PerformClick()
                       ' The button stays disabled while its request is pending and is enabled
                       ' again when the request ends, which the waits below poll for, up to 8
                       ' seconds each.
                       Assert.False(Form.BalanceButton.Enabled)
                       Ui.Wait(8000, Function() Form.BalanceButton.Enabled)
                       Assert.Equal("7.25 GBP", Form.BalanceLabel.Text)
                       Form.firmwareButton.PerformClick()
                       Ui.Wait(8000, Function() Form.firmwareButton.Enabled)
                       Assert.Equal("1.04", Form.FirmwareLabel.Text)
                       Form.SigButton.PerformClick()
                       Ui.Wait(8000, Function() Form.SigButton.Enabled)
                       ' With a signal value of 12, the form shows Good, colours the third bar
                       ' orange and leaves the fourth grey.
                       Assert.Equal("Good", Form.SignalLabel.Text)
                       Assert.Equal(Color.Orange, Form.SigRec3.FillColor)
                       Assert.Equal(Color.LightGray, Form.SigRec4.FillColor)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub RequestsAskToGoOnLineFirstAndGiveUpWhenThePanelIsSilent()
        Ui.Run(Sub()
                   Dim Form As ElleRa.mainForm = Ui.Form
                   Detect(DialogResult.No)
                   Using Boxes As New Dialogs()
                       Form.SigButton.PerformClick()
                       ' Off line, the request stops at a single message box.
                       Assert.Contains("not on line", Boxes.Texts.Single())
                   End Using
                   Using New PanelStandIn("VX1")
                       Detect()
                   End Using
                   ' A short timer interval makes the silent request give up quickly, and the
                   ' Finally restores 1000 because the same form serves every later test.
                   Form.updateTimer.Interval = 50
                   Try
                       Using Boxes As New Dialogs()
                           Form.firmwareButton.PerformClick()
                           Ui.Wait(10000, Function() Form.firmwareButton.Enabled)
                           Assert.Contains("Unable to retrieve", Boxes.Texts.Single())
                       End Using
                   Finally
                       Form.updateTimer.Interval = 1000
                   End Try
                   Assert.Equal("", Form.FirmwareLabel.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub BackgroundCheckShowsOffLineOnceThePortIsClosed()
        Ui.Run(Sub()
                   Dim Form As ElleRa.mainForm = Ui.Form
                   Using New PanelStandIn("VX1")
                       Detect()
                       Assert.Equal("ON LINE", Form.ToolStripStatusLabel.Text)
                       ' The port is closed behind the form's back, so only its periodic check can
                       ' notice and switch to OFF LINE.
                       Form.VXSerialPort.Close()
                       Ui.Wait(8000, Function() Form.ToolStripStatusLabel.Text = "OFF LINE")
                       Assert.Equal("OFF LINE", Form.ToolStripStatusLabel.Text)
                       Assert.True(Form.offlinePictureBox.Visible)
                   End Using
               End Sub)
    End Sub

End Class
