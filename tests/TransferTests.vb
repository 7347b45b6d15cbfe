Imports System.Reflection
Imports System.Windows.Forms

''' <summary>Upload and download between the program and the panel stand-in.</summary>
Public Class TransferTests

    ''' <summary>
    ''' This helper always answers OK, so VX3 is chosen if the type is asked, and it fails at once
    ''' unless the form is on line.
    ''' </summary>
    Private Shared Sub Detect()
        Using New Dialogs()
            Ui.Form.commDetectButton.PerformClick()
        End Using
        Assert.Equal("ON LINE", Ui.Form.ToolStripStatusLabel.Text)
    End Sub

    ''' <summary>
    ''' NewList with None clears the data but keeps the link and panel type, so only these typed
    ''' values differ from an empty list; row 9 gets a 32-digit number.
    ''' </summary>
    Private Shared Sub TypeData(ByVal Form As ElleRa.mainForm)
        Ui.NewList(DialogResult.None)
        Form.callTimeNumericUpDown.Value = 60
        Form.masterNumberTextBox.Text = "00441234567"
        Form.balanceCheckTextBox.Text = "*100#"
        Form.aux2MessageTextBox.Text = "Gate open"
        Form.teleNoTextBox0.Text = "0201234"
        Form.divertNoTextBox0.Text = "0309"
        Form.teleNoTextBox9.Text = "01234567890123456789012345678901"
        Form.openTeleNoTextBox1.Text = "0777"
        Form.openNameTextBox1.Text = "Gate"
    End Sub

    ''' <summary>
    ''' Checks what survives a round trip through the panel: the typed values come back, and the
    ''' untouched row 1 is still empty.
    ''' </summary>
    Private Shared Sub AssertData(ByVal Form As ElleRa.mainForm)
        Assert.Equal(60D, Form.callTimeNumericUpDown.Value)
        Assert.Equal("00441234567", Form.masterNumberTextBox.Text)
        Assert.Equal("*100#", Form.balanceCheckTextBox.Text)
        Assert.Equal("Gate open", Form.aux2MessageTextBox.Text)
        Assert.Equal("0201234", Form.teleNoTextBox0.Text)
        Assert.Equal("0309", Form.divertNoTextBox0.Text)
        Assert.Equal("01234567890123456789012345678901", Form.teleNoTextBox9.Text)
        Assert.Equal("", Form.teleNoTextBox1.Text)
        Assert.Equal("0777", Form.openTeleNoTextBox1.Text)
        ' The dial-to-open names stay on the PC.
        Assert.Equal("", Form.openNameTextBox1.Text)
    End Sub

    <Fact>
    Public Sub UploadAllThenDownloadEachPartBringsTheDataBack()
        Ui.Run(Sub()
                   Dim Form As ElleRa.mainForm = Ui.Form
                   Using New PanelStandIn("VX1")
                       Detect()
                       TypeData(Form)
                       Form.UploadAllMenuItem.PerformClick()
                       Assert.Equal("Upload complete", Form.infoToolStripStatusLabel.Text)
                       ' The list is cleared here, so every value checked afterwards must have
                       ' come back from the panel.
                       Ui.NewList(DialogResult.None)
                       Form.DownloadSettingsMenuItem.PerformClick()
                       Form.DownloadCallsMenuItem.PerformClick()
                       Form.DownloadDialToOpensMenuItem.PerformClick()
                       Assert.Equal("Download complete", Form.infoToolStripStatusLabel.Text)
                       AssertData(Form)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub UploadEachPartThenDownloadAllBringsTheDataBack()
        Ui.Run(Sub()
                   Dim Form As ElleRa.mainForm = Ui.Form
                   Using New PanelStandIn("VX3")
                       Detect()
                       TypeData(Form)
                       ' Runs the reverse split: three partial uploads on a VX3, followed by one
                       ' full download.
                       Form.UploadSettingsMenuItem.PerformClick()
                       Form.UploadCallsMenuItem.PerformClick()
                       Form.UploadDialToOpenMenuItem.PerformClick()
                       Assert.Equal("Upload complete", Form.infoToolStripStatusLabel.Text)
                       Ui.NewList(DialogResult.None)
                       Form.DownloadAllMenuItem.PerformClick()
                       Assert.Equal("Download complete", Form.infoToolStripStatusLabel.Text)
                       AssertData(Form)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub UploadCallInRangeSendsOnlyThoseApartmentsAndRestartsThePanel()
        Ui.Run(Sub()
                   Dim Form As ElleRa.mainForm = Ui.Form
                   Using Panel As New PanelStandIn("VX2")
                       Detect()
                       Ui.NewList(DialogResult.None)
                       Form.teleNoTextBox0.Text = "0100"
                       For Row As Integer = 1 To 3
                           ' Rows 1 to 3 are reached by control name through the row 0 box's
                           ' parent, and each row n gets phone 020n, apartment 10n, name Flat n
                           ' and code n234.
                           Form.teleNoTextBox0.Parent.Controls("teleNoTextBox" & Row).Text = "020" & Row
                           Form.teleNoTextBox0.Parent.Controls("aptNoTextBox" & Row).Text = (10 * Row).ToString
                           Form.teleNoTextBox0.Parent.Controls("nameTextBox" & Row).Text = "Flat " & Row
                           Form.teleNoTextBox0.Parent.Controls("accessCodeTextBox" & Row).Text = Row & "234"
                       Next
                       ' OpenIDCheck2 is turned on and TBNumericUpDown3 is set to 4 so that the
                       ' read-back can show they travel with the range, while OpenIDCheck1 stays
                       ' off.
                       Form.OpenIDCheck2.Checked = True
                       Form.TBNumericUpDown3.Value = 4
                       Using Boxes As New Dialogs()
                           ' With no range chosen, Start only raises a box asking for the first
                           ' call and sends no W frame.
                           Form.StartToolStripMenuItem.PerformClick()
                           Assert.Contains("first call", Boxes.Texts.Single())
                       End Using
                       ' The range is picked backwards, from 3 to 1, yet the frames below cover
                       ' apartments 1 to 3 in ascending order.
                       Form.ToolStripComboBoxFromRange.SelectedItem = "3"
                       Form.ToolStripComboBoxToRange.SelectedItem = "1"
                       Form.StartToolStripMenuItem.PerformClick()
                       Assert.Equal("Upload complete", Form.infoToolStripStatusLabel.Text)
                       ' Apartments 1 to 3, 64 bytes each from 1024 + 16 * 64, then the restart.
                       Ui.Wait(2000, Function() Panel.Frames.Last().StartsWith("X"))
                       ' Frames before the first W are skipped, so only the range writes and the
                       ' restart are compared.
                       Dim Sent As List(Of String) = Panel.Frames.SkipWhile(Function(Frame) Not Frame.StartsWith("W")).ToList()
                       ' Twelve 16-byte writes cover three 64-byte apartments, at addresses 17 *
                       ' 64 = 1088, then 1104, and so on up to 1088 + 11 * 16 = 1264, followed by
                       ' the X frame.
                       Assert.Equal(Enumerable.Range(0, 12).Select(Function(Chunk) "W " & (17 * 64 + Chunk * 16)).Concat({"X 49344"}), Sent)

                       Ui.NewList(DialogResult.None)
                       ' The private UploadWhat is called by reflection with only its first flag
                       ' set, and on this cleared list it ends in "Download complete" with the
                       ' panel's data read back into the form.
                       GetType(ElleRa.mainForm).GetMethod("UploadWhat", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Form, New Object() {True, False, False})
                       Assert.Equal("Download complete", Form.infoToolStripStatusLabel.Text)
                       ' Row 0 was never sent, so it comes back empty, while the sent rows return
                       ' with their values and settings.
                       Assert.Equal("", Form.teleNoTextBox0.Text)
                       Assert.Equal({"0202", "20", "Flat 2", "2234"}, {Form.teleNoTextBox2.Text, Form.aptNoTextBox2.Text, Form.nameTextBox2.Text, Form.accessCodeTextBox2.Text})
                       Assert.True(Form.OpenIDCheck2.Checked)
                       Assert.False(Form.OpenIDCheck1.Checked)
                       Assert.Equal(4D, Form.TBNumericUpDown3.Value)
                       Assert.Equal("Flat 1", Form.nameTextBox1.Text)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub TransfersNeedThePanelOnLineAndEndInTheirMessageWhenItIsSilent()
        Ui.Run(Sub()
                   Dim Form As ElleRa.mainForm = Ui.Form
                   ' Refresh takes the form off line, No answers any box it raises, and the one
                   ' box from DownloadAll must say the panel is not on line.
                   Using Boxes As New Dialogs(DialogResult.No)
                       Form.commRefreshButton.PerformClick()
                       Form.DownloadAllMenuItem.PerformClick()
                       Assert.Contains("not on line", Boxes.Texts.Single())
                   End Using
                   Using New PanelStandIn("VX1")
                       Detect()
                   End Using
                   Using Boxes As New Dialogs()
                       Form.UploadCallsMenuItem.PerformClick()
                       Assert.Equal("Uploading calls failed", Boxes.Texts.Single().Trim())
                       ' Each failure adds one box, so the download's message is the second text
                       ' in the same list.
                       Form.DownloadSettingsMenuItem.PerformClick()
                       Assert.Contains("Unable to download", Boxes.Texts(1))
                   End Using
                   Assert.True(Form.DataMenuItem.Enabled)
                   ' The port goes away while the upload waits for the (paused) panel's acknowledgement.
                   Using Panel As New PanelStandIn("VX1"), Unplug As New Timer With {.Interval = 500}
                       Detect()
                       Panel.Pause()
                       ' This Windows Forms timer ticks on the UI thread, so it closes the port
                       ' only while the waiting upload keeps processing messages, and Stop limits
                       ' it to one close.
                       AddHandler Unplug.Tick, Sub()
                                                   Unplug.Stop()
                                                   Form.VXSerialPort.Close()
                                               End Sub
                       Using Boxes As New Dialogs()
                           Unplug.Start()
                           Form.UploadCallsMenuItem.PerformClick()
                           ' The lost connection is reported first, followed by the same failure
                           ' message as in the silent case.
                           Assert.Contains("Connection lost", Boxes.Texts(0))
                           Assert.Equal("Uploading calls failed", Boxes.Texts(1).Trim())
                       End Using
                   End Using
                   ' After the lost connection, the form's serial timer must be left off.
                   Assert.False(Form.serialTimer.Enabled)
               End Sub)
    End Sub

End Class
