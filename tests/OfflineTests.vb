Imports System.Windows.Forms

''' <summary>What the program does with no panel, run through the main form as a user does it.</summary>
Public Class OfflineTests

    Private Shared ReadOnly Property List As ElleRa.VXdatFiles
        Get
            Return Ui.Hidden(Of ElleRa.VXdatFiles)("fVXDatFiles")
        End Get
    End Property

    <Fact>
    Public Sub SettingsAreWrittenBackSavedAndShownAgainWithABadMasterCodeReplaced()
        Dim File As String = IO.Path.GetTempFileName()
        Ui.Run(Sub()
                   Dim Form As ElleRa.mainForm = Ui.Form
                   ' The answer No starts a new list with the layout that keeps the dial-to-open
                   ' tab. Its call time is 40, which the reload check further down relies on.
                   Ui.NewList(DialogResult.No)
                   Form.callTimeNumericUpDown.Value = 100
                   Form.auxModeComboBox.SelectedIndex = 1
                   Form.CheckBoxSilentDialling.Checked = True
                   Form.balanceCheckTextBox.Text = " *100# "
                   ' "12a4" is not all digits. The save must refuse it, show one box naming it,
                   ' and write "1111" in its place.
                   Form.masterCodeTextBox.Text = "12a4"
                   Assert.True(List.FlagSaveRequired)
                   Using Boxes As New Dialogs()
                       Form.SaveDataFile(File)
                       Assert.Contains("12a4", Boxes.Texts.Single())
                   End Using
                   Assert.False(List.FlagSaveRequired)
                   Dim Saved() As String = IO.File.ReadAllLines(File)
                   Assert.Equal(1050, Saved.Length)
                   Assert.Equal("100" & Space(95), Saved(0))
                   Assert.Equal("1", Trim(Saved(7)))
                   Assert.Equal("1111", Trim(Saved(8)))
                   Assert.Equal("*100#", Trim(Saved(10)))
                   Assert.Equal("0", Trim(Saved(24)))

                   ' Resetting to a new list first puts the call time back to 40. The open is then
                   ' what brings back 100, not a value left over from before.
                   Ui.NewList(DialogResult.No)
                   Assert.Equal(40D, Form.callTimeNumericUpDown.Value)
                   Form.OpenDataFile(File)
                   Assert.Equal(100D, Form.callTimeNumericUpDown.Value)
                   Assert.Equal(1, Form.auxModeComboBox.SelectedIndex)
                   Assert.True(Form.CheckBoxSilentDialling.Checked)
                   Assert.Equal("1111", Form.masterCodeTextBox.Text)
                   Assert.False(List.FlagSaveRequired)
               End Sub)
        IO.File.Delete(File)
    End Sub

    <Fact>
    Public Sub CallRowsKeepTheirEditsWhenScrolledByBarAndKeys()
        Ui.Run(Sub()
                   Dim Form As ElleRa.mainForm = Ui.Form
                   Ui.NewList(DialogResult.No)
                   ' With the No layout the bar runs up to 50. Ten rows are shown, so a top ID of
                   ' 41 puts ID 50 on the last row.
                   Assert.Equal(50, Form.callSetupVScrollBar.Maximum)
                   Form.teleNoTextBox0.Text = "0123456"
                   Form.divertNoTextBox9.Text = "0777"
                   Ui.Raise(Form.callSetupVScrollBar, "OnScroll", New ScrollEventArgs(ScrollEventType.SmallIncrement, 1, 2))
                   Assert.Equal("2", Form.IDTextBox0.Text)
                   Assert.Equal("0777", Form.divertNoTextBox8.Text)
                   Assert.StartsWith("1   0123456 ", List(50))
                   ' Down on the last row moves the rows on by one, Up on the first row back.
                   Form.teleNoTextBox8.Text = "55"
                   ' Down on the last row scrolls by one, so the edit on row 8 must move to row 7
                   ' along with its ID.
                   Ui.Raise(Form.teleNoTextBox9, "OnKeyDown", New KeyEventArgs(Keys.Down))
                   Assert.Equal("3", Form.IDTextBox0.Text)
                   Assert.Equal("55", Form.teleNoTextBox7.Text)
                   Ui.Raise(Form.teleNoTextBox0, "OnKeyDown", New KeyEventArgs(Keys.Up))
                   Ui.Raise(Form.teleNoTextBox0, "OnKeyDown", New KeyEventArgs(Keys.Up))
                   Assert.Equal("1", Form.IDTextBox0.Text)
                   Assert.Equal("0123456", Form.teleNoTextBox0.Text)
                   ' The bar stops with the last button on the last row.
                   Ui.Raise(Form.callSetupVScrollBar, "OnScroll", New ScrollEventArgs(ScrollEventType.Last, 1, 41))
                   ' At the bottom, with IDs 41 to 50 shown, Down on the last row must not move
                   ' the rows past ID 50.
                   Ui.Raise(Form.teleNoTextBox9, "OnKeyDown", New KeyEventArgs(Keys.Down))
                   Assert.Equal("50", Form.IDTextBox9.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub LeavingANumberWithALetterGivesItsMessageAndStoresItBlank()
        Ui.Run(Sub()
                   Dim Form As ElleRa.mainForm = Ui.Form
                   Ui.NewList(DialogResult.No)
                   Form.teleNoTextBox1.Text = "12a"
                   Form.teleNoTextBox2.Text = "999"
                   Using Boxes As New Dialogs()
                       ' The message counts rows by ID: screen row 1 shows ID 2 here, so it says
                       ' "row 2". Only the row that was left is checked; row 2's "999" is left as
                       ' typed.
                       Ui.Raise(Form.teleNoTextBox1, "OnLeave", EventArgs.Empty)
                       Assert.Contains("The telephone number 12a in row 2", Boxes.Texts.Single())
                   End Using
                   Assert.Equal("", Form.teleNoTextBox1.Text)
                   Assert.Equal("999", Form.teleNoTextBox2.Text)
                   Assert.Equal("2   " & Space(32), List(51).Substring(0, 36))
               End Sub)
    End Sub

    <Fact>
    Public Sub DialToOpenRowsScrollKeepTheirEditsAndRefuseLetters()
        Ui.Run(Sub()
                   Dim Form As ElleRa.mainForm = Ui.Form
                   Ui.NewList(DialogResult.OK)
                   Assert.True(Form.TabControl1.TabPages.Contains(Form.dialToOpenTabPage))
                   Form.openTeleNoTextBox0.Text = "0201"
                   Form.openNameTextBox0.Text = "Gate"
                   Ui.Raise(Form.dialToOpenVScrollBar, "OnScroll", New ScrollEventArgs(ScrollEventType.SmallIncrement, 1, 2))
                   Assert.Equal("2", Form.openIDTextBox0.Text)
                   Assert.Equal("1   0201" & Space(28) & "Gate", List(550).Substring(0, 40))
                   Form.openTeleNoTextBox9.Text = "x1"
                   Using Boxes As New Dialogs()
                       ' Down on the last row with a bad number shows one message, still scrolls
                       ' by one, and stores that row blank. This is why row 8, which now shows the
                       ' old row 9, is empty.
                       Ui.Raise(Form.openTeleNoTextBox9, "OnKeyDown", New KeyEventArgs(Keys.Down))
                       Assert.Contains("x1", Boxes.Texts.Single())
                   End Using
                   Assert.Equal("3", Form.openIDTextBox0.Text)
                   Assert.Equal("", Form.openTeleNoTextBox8.Text)
                   Ui.Raise(Form.openNameTextBox0, "OnKeyDown", New KeyEventArgs(Keys.Up))
                   Ui.Raise(Form.openNameTextBox0, "OnKeyDown", New KeyEventArgs(Keys.Up))
                   Assert.Equal("Gate", Form.openNameTextBox0.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub NewAsksAboutUnsavedEditsAndOpenRefusesAShortFile()
        Dim File As String = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(File, {"40", "5"})
        Ui.Run(Sub()
                   Dim Form As ElleRa.mainForm = Ui.Form
                   Ui.NewList(DialogResult.No)
                   Form.teleNoTextBox0.Text = "0123"
                   ' Every box is answered Cancel here. New and Exit each ask once about the
                   ' unsaved edit, and cancelling keeps both the edit and the window.
                   Using Boxes As New Dialogs(DialogResult.Cancel)
                       Form.NewMenuItem.PerformClick()
                       Form.ExitMenuItem.PerformClick()
                       Assert.Equal(2, Boxes.Texts.Count)
                       Assert.Contains("not been saved", Boxes.Texts(0))
                   End Using
                   Assert.Equal("0123", Form.teleNoTextBox0.Text)
                   Assert.True(Form.Visible)
                   Using Boxes As New Dialogs()
                       ' The file has only two lines, so opening it is refused. The assertions
                       ' below show the form is then left with a blank list of all 1050 lines, and
                       ' the earlier edit is gone.
                       Form.OpenDataFile(File)
                       Assert.Contains("not a valid", Boxes.Texts.Single())
                   End Using
                   Assert.Equal("", Form.teleNoTextBox0.Text)
                   Assert.Equal(1050, Enumerable.Range(0, 1050).Count(Function(LineNo) List(LineNo).Length > 0))
                   Using Boxes As New Dialogs()
                       Form.OpenDataFile(File & ".missing")
                       Assert.Contains("Unable to open", Boxes.Texts.Single())
                   End Using
               End Sub)
        IO.File.Delete(File)
    End Sub

    <Fact>
    Public Sub NewAnsweredDigitalWithTheFocusInADialToOpenRowLaysTheWindowOutForVX2()
        Ui.Run(Sub()
                   Dim Form As ElleRa.mainForm = Ui.Form
                   Ui.NewList(DialogResult.No)
                   Form.TabControl1.SelectedTab = Form.dialToOpenTabPage
                   ' The focus is put inside a row on the tab that the next new list removes, to
                   ' check that this layout change copes with it.
                   Form.openNameTextBox3.Focus()
                   Application.DoEvents()
                   Assert.True(Form.openNameTextBox3.Focused)
                   ' The answer Yes gives the digital layout: no dial-to-open tab, IDs counted
                   ' from 0, and an apartment-number column that is shown.
                   Ui.NewList(DialogResult.Yes)
                   Assert.False(Form.TabControl1.TabPages.Contains(Form.dialToOpenTabPage))
                   Form.TabControl1.SelectedTab = Form.callSetupTabPage
                   Assert.Equal({"0", "9"}, {Form.IDTextBox0.Text, Form.IDTextBox9.Text})
                   Assert.True(Form.aptNoTextBox0.Visible)
                   ' Back on MAIN, whose buttons the later tests press.
                   Form.TabControl1.SelectedTab = Form.mainTabPage
                   ' Answering No again must put the dial-to-open tab back for the tests that
                   ' follow.
                   Ui.NewList(DialogResult.No)
                   Assert.True(Form.TabControl1.TabPages.Contains(Form.dialToOpenTabPage))
               End Sub)
    End Sub

    <Fact>
    Public Sub DigitalPanelSortsApartmentsByNumberAndByName()
        Ui.Run(Sub()
                   Dim Form As ElleRa.mainForm = Ui.Form
                   ' In the digital layout the call rows run from ID 0 to 999, which is what the
                   ' bar's range shows.
                   Ui.NewList(DialogResult.Yes)
                   Assert.Equal(0, Form.callSetupVScrollBar.Minimum)
                   Assert.Equal(999, Form.callSetupVScrollBar.Maximum)
                   Assert.False(Form.TabControl1.TabPages.Contains(Form.dialToOpenTabPage))
                   Dim Rows() As String = {"30", "Carol", "10", "Bob", "20", "Alice"}
                   For Row As Integer = 0 To 2
                       ' The row boxes are found by name through their shared parent, so rows 0 to
                       ' 2 can be filled in a loop.
                       Form.teleNoTextBox0.Parent.Controls("teleNoTextBox" & Row).Text = "0" & Row
                       Form.teleNoTextBox0.Parent.Controls("aptNoTextBox" & Row).Text = Rows(Row * 2)
                       Form.teleNoTextBox0.Parent.Controls("nameTextBox" & Row).Text = Rows(Row * 2 + 1)
                   Next
                   ' Sorting by apartment number moves each row's phone number with it: apartment
                   ' 10 was in row 1 with "01". The IDs stay in place, so row 0 still shows ID 0.
                   Form.ByApartmentNoMenuItem.PerformClick()
                   Assert.Equal({"10", "20", "30"}, {Form.aptNoTextBox0.Text, Form.aptNoTextBox1.Text, Form.aptNoTextBox2.Text})
                   Assert.Equal({"01", "02", "00"}, {Form.teleNoTextBox0.Text, Form.teleNoTextBox1.Text, Form.teleNoTextBox2.Text})
                   Assert.Equal("0", Form.IDTextBox0.Text)
                   Form.ByNameMenuItem.PerformClick()
                   Assert.Equal({"Alice", "Bob", "Carol"}, {Form.nameTextBox0.Text, Form.nameTextBox1.Text, Form.nameTextBox2.Text})
                   ' The three named rows sort to the top, and the empty rows stay below them
                   ' rather than sorting ahead as empty names.
                   Assert.Equal("", Form.nameTextBox3.Text)
                   ' An apartment "number" that is not a number cannot be sorted by number.
                   Form.aptNoTextBox3.Text = "A1"
                   Using Boxes As New Dialogs()
                       ' One non-numeric apartment is enough to refuse the whole sort. The earlier
                       ' order by name is left as it was.
                       Form.ByApartmentNoMenuItem.PerformClick()
                       Assert.Contains("must be numbers", Boxes.Texts.Single())
                   End Using
                   Assert.Equal("Alice", Form.nameTextBox0.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintPreviewPagesThroughTheDataAndPrints()
        Ui.Run(Sub()
                   Dim Form As ElleRa.mainForm = Ui.Form
                   Ui.NewList(DialogResult.No)
                   Form.teleNoTextBox0.Text = "0123"
                   Dim Pages As New List(Of String)
                   ' Each box shown is handed to this routine. Only the print preview is driven;
                   ' every other box gets the default answer OK.
                   Using New Dialogs(DialogResult.OK,
                                     Sub(Box)
                                         Dim Preview As ElleRa.VXPrint = TryCast(Box, ElleRa.VXPrint)
                                         If Preview Is Nothing Then Exit Sub
                                         ' The page label is polled, with 5000 as the limit, until
                                         ' it stops reading "1 of 1". Only then is the page count
                                         ' taken as known.
                                         Ui.Wait(5000, Function() Preview.LaPageNo.Text <> "1 of 1")
                                         Pages.Add(Preview.LaPageNo.Text)
                                         ' One filled row gives two pages, and this button steps
                                         ' from page 1 to page 2.
                                         Preview.BuPageUp.PerformClick()
                                         Pages.Add(Preview.LaPageNo.Text)
                                         Preview.TSCZoom.Text = "50%"
                                         Assert.Equal(0.5, Preview.PrintPreviewControl1.Zoom)
                                         ' After printing, the preview is back on page 1. The
                                         ' third label read must therefore be "1 of 2".
                                         Preview.TSBPrint.PerformClick()
                                         Pages.Add(Preview.LaPageNo.Text)
                                     End Sub)
                       Form.PrintMenuItem.PerformClick()
                   End Using
                   Assert.Equal({"1 of 2", "2 of 2", "1 of 2"}, Pages)
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintingAPageRangePrintsJustThosePagesAndCancelKeepsThePreviewPage()
        Ui.Run(Sub()
                   Dim Form As ElleRa.mainForm = Ui.Form
                   Ui.NewList(DialogResult.Yes)
                   ' 80 apartments fill three pages.
                   For ID As Integer = 0 To 79
                       ' Each row line is rebuilt as the ID padded to 4 characters and a number
                       ' such as "0201005" padded to 32. The rest is copied from column 37 of the
                       ' existing line, so names and other fields are kept.
                       List.UpdateListLine(ID.ToString.PadRight(4) & ("0201" & ID.ToString("000")).PadRight(32) & Mid(List(ID + 50), 37), ID + 50)
                   Next
                   Form.updateView()
                   Dim Preview As ElleRa.VXPrint = Nothing
                   Dim Choice As String = ""
                   Dim Pages As New List(Of String)
                   Dim FullEnds As New List(Of Integer)
                   Dim RangeEnds As New List(Of Integer)
                   ' The PrintPage handler adds to whatever list Ends holds at the time the event
                   ' fires. Switching Ends to RangeEnds before the range print sends those pages
                   ' to a separate list.
                   Dim Ends As List(Of Integer) = FullEnds
                   Using New Dialogs(DialogResult.OK,
                                     Sub(Box)
                                         If Preview IsNot Nothing Then
                                             ' The print dialog, answered as a user does (All is answered OK).
                                             If Choice = "Cancel" Then Ui.Hidden(Of Button)(Preview.APrintDialog, "cancel_button").PerformClick()
                                             If Choice = "2 to 2" Then
                                                 Ui.Hidden(Of RadioButton)(Preview.APrintDialog, "radio_pages").Checked = True
                                                 Ui.Hidden(Of TextBox)(Preview.APrintDialog, "txtFrom").Text = "2"
                                                 Ui.Hidden(Of TextBox)(Preview.APrintDialog, "txtTo").Text = "2"
                                                 Ui.Hidden(Of Button)(Preview.APrintDialog, "accept_button").PerformClick()
                                             End If
                                             Exit Sub
                                         End If
                                         Preview = CType(Box, ElleRa.VXPrint)
                                         Ui.Wait(5000, Function() Preview.LaPageNo.Text <> "1 of 1")
                                         ' Where the table stands after each printed page.
                                         AddHandler Preview.aPrintDocument.PrintPage, Sub() Ends.Add(Ui.Hidden(Of Integer)(Preview, "TempAptIndex"))
                                         Preview.BuPageUp.PerformClick()
                                         Choice = "Cancel"
                                         ' The print is cancelled on page 2. The next step up then
                                         ' reaches 3 of 3, which shows the cancel kept the preview
                                         ' page.
                                         Preview.TSBPrint.PerformClick()
                                         Preview.BuPageUp.PerformClick()
                                         Pages.Add(Preview.LaPageNo.Text)
                                         Choice = "All"
                                         Preview.TSBPrint.PerformClick()
                                         ' A full print of all pages leaves the preview on page 1,
                                         ' so "1 of 3" is expected here.
                                         Pages.Add(Preview.LaPageNo.Text)
                                         Ends = RangeEnds
                                         Choice = "2 to 2"
                                         Preview.TSBPrint.PerformClick()
                                     End Sub)
                       Form.PrintMenuItem.PerformClick()
                   End Using
                   ' FullEnds holds one entry for each of the three pages. The range print of page
                   ' 2 alone must record exactly the value the full print recorded after its own
                   ' page 2.
                   Assert.Equal({"3 of 3", "1 of 3"}, Pages)
                   Assert.Equal(3, FullEnds.Count)
                   ' Page 2 alone, ending where the full print's page 2 ended.
                   Assert.Equal({FullEnds(1)}, RangeEnds)
               End Sub)
    End Sub

    <Fact>
    Public Sub EnglishRelabelsTheWindowAndAboutShowsTheVersion()
        Ui.Run(Sub()
                   Dim Form As ElleRa.mainForm = Ui.Form
                   Form.callTimeLabel.Text = "?"
                   Form.SaveMenuItem.Text = "?"
                   ' Both texts are spoiled first, so the check shows that English writes them
                   ' again, rather than passing on text that was already there.
                   Form.EnglishToolStripMenuItem.PerformClick()
                   Assert.Equal("Call Time", Form.callTimeLabel.Text)
                   Assert.Equal("Save", Form.SaveMenuItem.Text)
                   Using Boxes As New Dialogs()
                       Form.AboutToolStripMenuItem.PerformClick()
                       Assert.Contains("Version 1.0.0.0", Boxes.Texts.Single())
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub PhoneKeysDialClearCallAndEnd()
        Ui.Run(Sub()
                   Dim Form As ElleRa.mainForm = Ui.Form
                   ' Keys A and B enter "*" and "#", so clicking 0, 7, 9, A and B gives "079*#".
                   For Each Key As Label In {Form.mobileDigLabel0, Form.mobileDigLabel7, Form.mobileDigLabel9, Form.mobileDigLabelA, Form.mobileDigLabelB}
                       Ui.Raise(Key, "OnClick", EventArgs.Empty)
                   Next
                   Assert.Equal("079*#", Form.mobileDisplayTextBox.Text)
                   ' Key C removes only the last character.
                   Ui.Raise(Form.mobileDigLabelC, "OnClick", EventArgs.Empty)
                   Assert.Equal("079*", Form.mobileDisplayTextBox.Text)
                   ' Key D puts "Calling..." on its own line above the number that was entered.
                   Ui.Raise(Form.mobileDigLabelD, "OnClick", EventArgs.Empty)
                   Assert.Equal("Calling..." & vbCrLf & "079*", Form.mobileDisplayTextBox.Text)
                   ' Key E ends the call and shows the prompt in place of the number.
                   Ui.Raise(Form.mobileDigLabelE, "OnClick", EventArgs.Empty)
                   Assert.Equal("ENTER NUMBER", Form.mobileDisplayTextBox.Text)
               End Sub)
    End Sub

End Class
