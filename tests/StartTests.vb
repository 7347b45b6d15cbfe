''' <summary>
''' Restarts the program so that the main form starts over after its settings file is deleted, then
''' checks what it writes and shows: EN as the file's first line, the data list's rows 0 and 50,
''' English labels, OFF LINE and the MAIN tab.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainFormStartsWithNewSettingsFileDefaultsAndEnglishLabels()
        Ui.Run(Sub()
                   Ui.Restart()
                   Dim Form As ElleRa.mainForm = Ui.Form
                   Assert.Equal("EN", IO.File.ReadAllLines(Ui.SettingsFile)(0))
                   Dim List As ElleRa.VXdatFiles = Ui.Hidden(Of ElleRa.VXdatFiles)("fVXDatFiles")
                   Assert.StartsWith("40 ", List(0))
                   Assert.Equal(98, List(0).Length)
                   Assert.StartsWith("1   ", List(50))
                   Assert.Equal("File", Form.FileMenuItem.Text.Replace("&", ""))
                   Assert.Equal("Call Time", Form.callTimeLabel.Text)
                   Assert.Equal("OFF LINE", Form.ToolStripStatusLabel.Text)
                   Assert.Equal("MAIN", Form.TabControl1.SelectedTab.Text)
               End Sub)
    End Sub
End Class
