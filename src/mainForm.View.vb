Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read and changed only by mobileDigLabel_Click; while it is empty the display shows the
    ''' EnterNumber prompt instead.
    ''' </summary>
    Dim PhoneNumber As String = ""  'number typed on the phone picture of the MAIN tab
    ''' <summary>
    ''' Row_Leave sets it before its work and clears it in a Finally block, so an exception inside
    ''' that work cannot leave later Leave events blocked.
    ''' </summary>
    Dim LeaveBusy As Boolean = False 'stops a Leave raised by a message box from checking the rows again

#Region " View "

    ''' <summary>
    ''' Shows the list lines on the controls: general settings from lines 0 to 31, ten call rows
    ''' from the scroll bar's value (line = ID + 49, or ID + 50 for VX2), ten dial-to-open rows
    ''' (line = ID + 549), and the link state. Showing data is not an edit, so the save flag is
    ''' left as it was.
    ''' </summary>
    Friend Sub updateView()
        ' Setting the controls below raises Data_Changed, which sets FlagSaveRequired to True; the
        ' flag is kept here and put back at the end, so refreshing the view never marks the data
        ' as edited.
        Dim SaveRequired As Boolean = fVXDatFiles.FlagSaveRequired
        Dim TBOn() As DateTimePicker = {TBTimeON0, TBTimeON1, TBTimeON2, TBTimeON3, TBTimeON4, TBTimeON5, TBTimeON6, TBTimeON7, TBTimeON8, TBTimeON9}
        Dim TBOff() As DateTimePicker = {TBTimeOFF0, TBTimeOFF1, TBTimeOFF2, TBTimeOFF3, TBTimeOFF4, TBTimeOFF5, TBTimeOFF6, TBTimeOFF7, TBTimeOFF8, TBTimeOFF9}
        Dim CurrentLine As String
        Dim ID As Integer
        Dim y As Integer

        ShowNumber(callTimeNumericUpDown, 0)
        ShowNumber(relayTimeNumericUpDown, 1)
        ShowNumber(auxTimeNumericUpDown, 2)
        ShowNumber(SpeakerNumericUpDown, 3)
        ShowNumber(MicNumericUpDown, 4)
        ShowNumber(autoDialNumericUpDown, 5)
        ShowNumber(divertTimeNumericUpDown, 6)
        ShowIndex(auxModeComboBox, Val(fVXDatFiles(7)))
        masterCodeTextBox.Text = RTrim(fVXDatFiles(8))
        aux2MessageTextBox.Text = RTrim(fVXDatFiles(9))
        balanceCheckTextBox.Text = RTrim(fVXDatFiles(10))
        masterNumberTextBox.Text = RTrim(fVXDatFiles(11))
        ShowNumber(SpeechBoardVolumeNumericUpDown, 12)
        ShowIndex(SpeechBoardModeComboBox, Val(fVXDatFiles(13)) - 1)

        For y = 0 To 9
            ' Each time band line is HHMMHHMM, on time then off time; for example "07301800" gives
            ' on 07:30 and off 18:00. A line that is not exactly eight digits leaves both pickers
            ' as they were.
            CurrentLine = Trim(fVXDatFiles(14 + y))
            If CurrentLine.Length = 8 AndAlso IsNumeric(CurrentLine) Then
                ' Value.Date keeps each picker's date and drops its old time, so only the hours
                ' and minutes come from the line.
                TBOn(y).Value = TBOn(y).Value.Date.AddHours(Val(Mid(CurrentLine, 1, 2))).AddMinutes(Val(Mid(CurrentLine, 3, 2)))
                TBOff(y).Value = TBOff(y).Value.Date.AddHours(Val(Mid(CurrentLine, 5, 2))).AddMinutes(Val(Mid(CurrentLine, 7, 2)))
            End If
        Next y

        ' Both boxes are checked only when their line holds "0"; the default "1" written by
        ' PopulateListWithDefaults leaves them unchecked.
        CheckBoxSilentDialling.Checked = (Trim(fVXDatFiles(24)) = "0")
        CheckBoxExtendedDivert.Checked = (Trim(fVXDatFiles(25)) = "0")
        ShowDTMF(CBDTMFP1, 26)
        ShowDTMF(CBDTMFD1, 27)
        ShowNumber(NUDDTMFTime, 28)
        ShowIndex(CBLanguage, Val(fVXDatFiles(29)))
        TBDisplay.Text = RTrim(fVXDatFiles(30))
        TBSwitchedDisplay.Text = RTrim(fVXDatFiles(31))

        For y = 0 To 9
            ID = callSetupVScrollBar.Value + y
            CurrentLine = fVXDatFiles(ID + CallLineOffset())
            IDTextBox(y).Text = ID.ToString
            TeleNoTextBox(y).Text = Trim(Mid(CurrentLine, 5, 32))
            DivertNoTextBox(y).Text = Trim(Mid(CurrentLine, 37, 32))
            AptNoTextBox(y).Text = Trim(Mid(CurrentLine, 69, 6))
            NameTextBox(y).Text = RTrim(Mid(CurrentLine, 75, 16))
            AccessCodeTextBox(y).Text = Trim(Mid(CurrentLine, 91, 6))
            ' Only "1" ticks the box; the "2" of a new record leaves it clear.
            OpenIDCheck(y).Checked = (Mid(CurrentLine, 97, 1) = "1")
            ' Val of a blank column gives 0; larger values are cut down to the box's maximum,
            ' which a NumericUpDown would otherwise refuse with an exception.
            TBNumericUpdown(y).Value = Math.Min(Val(Mid(CurrentLine, 98, 1)), TBNumericUpdown(y).Maximum)
        Next y

        If fVXSerial.DeviceType <> "VX2" Then
            For y = 0 To 9
                ID = dialToOpenVScrollBar.Value + y
                CurrentLine = fVXDatFiles(ID + 549)
                OpenIDTextBox(y).Text = ID.ToString
                OpenTeleNoTextBox(y).Text = Trim(Mid(CurrentLine, 5, 32))
                OpenNameTextBox(y).Text = RTrim(Mid(CurrentLine, 37, 16))
            Next y
        End If

        If fVXSerial.OnlineStatus Then
            onlinePictureBox.Visible = True
            offlinePictureBox.Visible = False
            ToolStripStatusLabel.Text = RM.GetString("OnLine", culture)
            ToolStripStatusLabel.Image = My.Resources.Green
        Else
            onlinePictureBox.Visible = False
            offlinePictureBox.Visible = True
            ToolStripStatusLabel.Text = RM.GetString("OffLine", culture)
            ToolStripStatusLabel.Image = My.Resources.Red
        End If
        ' An empty InfoStatus leaves the last status text on the label.
        If fVXSerial.InfoStatus <> "" Then commStatusLabel.Text = fVXSerial.InfoStatus
        If fVXSerial.DeviceType = "VX2" Then
            PanelTypeLabel.Text = RM.GetString("GSMDigital", culture) & " (VX2)"
        Else
            PanelTypeLabel.Text = RM.GetString("GSMFunctional", culture) & " (" & fVXSerial.DeviceType & ")"
        End If

        BalanceLabel.Text = BalanceLevel
        FirmwareLabel.Text = FirmwareVer
        ShowSignal()

        ' Restores the flag saved at the start; callers that want the data marked unmodified set
        ' it to False themselves.
        fVXDatFiles.FlagSaveRequired = SaveRequired
    End Sub

    Private Function CallLineOffset() As Integer
        If fVXSerial.DeviceType = "VX2" Then
            Return 50
        Else
            Return 49
        End If
    End Function

    ''' <summary>
    ''' Val returns 0 for text with no leading number. The result is then clamped to [Minimum,
    ''' Maximum], so a stored value above the box's maximum shows as that maximum instead of
    ''' throwing.
    ''' </summary>
    Private Sub ShowNumber(ByVal Box As NumericUpDown, ByVal LineNo As Integer)
        Dim Number As Decimal = Val(Trim(fVXDatFiles(LineNo)))
        Box.Value = Math.Max(Box.Minimum, Math.Min(Box.Maximum, Number))
    End Sub

    ''' <summary>
    ''' -1 is accepted and clears the selection; any other index outside the list is ignored, so a
    ''' bad line cannot raise an exception here.
    ''' </summary>
    Private Sub ShowIndex(ByVal Box As ComboBox, ByVal Index As Integer)
        If Index >= -1 And Index < Box.Items.Count Then Box.SelectedIndex = Index
    End Sub

    ' The DTMF lines hold the character code of the choice; "X" (88) stands for None.
    Private Sub ShowDTMF(ByVal Box As ComboBox, ByVal LineNo As Integer)
        ' Codes 48 to 57 are the characters "0" to "9"; for example "53" selects the item "5".
        ' When that item is not in the list, IndexOf gives -1 and the selection is cleared. Any
        ' other code leaves the box unchanged.
        Dim Code As Integer = Val(Trim(fVXDatFiles(LineNo)))
        If Code = 88 Then
            Box.SelectedIndex = 0
        ElseIf Code >= 48 And Code <= 57 Then
            Box.SelectedIndex = Box.Items.IndexOf(ChrW(Code).ToString)
        End If
    End Sub

    ' SigStrength is the panel's signal quality, 0 to 31; each bar stands for five steps.
    Private Sub ShowSignal()
        ' Bar k is lit when SigStrength is above 5 * k. A value of 17 lights bars 0 to 3 in
        ' orange, 31 lights all six in green, and 0 lights none.
        Dim Bars() As Microsoft.VisualBasic.PowerPacks.RectangleShape = {SigRec1, SigRec2, SigRec3, SigRec4, SigRec5, SigRec6}
        Dim BarColor As Color
        If SigStrength >= 20 Then
            BarColor = Color.Green
            SignalLabel.Text = RM.GetString("Excellent", culture)
        ElseIf SigStrength >= 10 Then
            BarColor = Color.Orange
            SignalLabel.Text = RM.GetString("Good", culture)
        Else
            BarColor = Color.Red
            ' At 0 the label stays blank instead of reading Poor, since no bar is lit either.
            SignalLabel.Text = If(SigStrength > 0, RM.GetString("Poor", culture), "")
        End If
        For Bar As Integer = 0 To 5
            If SigStrength > Bar * 5 Then
                Bars(Bar).FillColor = BarColor
            Else
                Bars(Bar).FillColor = Color.LightGray
            End If
        Next
    End Sub

    ''' <summary>
    ''' Lays the window out for the panel type: VX2 (digital) has apartments 0 to 999 with
    ''' apartment number, name, code, dial-to-open and time band, and no dial-to-open list; VX1
    ''' and VX3 (functional) have buttons 1 to 50 and dial-to-open records 1 to 250.
    ''' </summary>
    Friend Sub ChangeView()
        ' VX1 and VX3 share one layout here; they differ only in the DTMF controls further down.
        Dim Digital As Boolean = (fVXSerial.DeviceType = "VX2")

        If Digital Then
            ' The bounds are set in this order so that Minimum never rises above Maximum at any
            ' step, whichever way the type changes.
            callSetupVScrollBar.Minimum = 0
            callSetupVScrollBar.Maximum = 999
            IDLabel.Text = RM.GetString("Memory", culture)
        Else
            callSetupVScrollBar.Maximum = 50
            callSetupVScrollBar.Minimum = 1
            IDLabel.Text = RM.GetString("Button", culture)
        End If
        ' Going back to the first row puts the value inside the new range and shows ID 0 or 1
        ' first.
        callSetupVScrollBar.Value = callSetupVScrollBar.Minimum
        ' The bar sits right of the last column shown.
        If Digital Then
            callSetupVScrollBar.Left = TBNumericUpdown(0).Right + 6
        Else
            callSetupVScrollBar.Left = DivertNoTextBox(0).Right + 4
        End If

        ' The five extra columns exist for VX2 only; for other types their text boxes are still
        ' filled by updateView but stay hidden.
        For y As Integer = 0 To 9
            AptNoTextBox(y).Visible = Digital
            NameTextBox(y).Visible = Digital
            AccessCodeTextBox(y).Visible = Digital
            OpenIDCheck(y).Visible = Digital
            TBNumericUpdown(y).Visible = Digital
        Next
        aptNoLabel.Visible = Digital
        nameLabel.Visible = Digital
        accessCodeLabel.Visible = Digital
        DTOLabel.Visible = Digital
        TBLabel.Visible = Digital

        If Digital Then
            ' Mono leaves the tab control past its last page when the selected page goes while a box on it has the focus.
            If TabControl1.SelectedTab Is dialToOpenTabPage Then TabControl1.SelectedTab = callSetupTabPage
            ' Removing the page also hides its scroll bar and rows. TabPages.Add puts the page
            ' back at the end, and the Contains test keeps it from being added twice.
            TabControl1.TabPages.Remove(dialToOpenTabPage)
        ElseIf Not TabControl1.TabPages.Contains(dialToOpenTabPage) Then
            TabControl1.TabPages.Add(dialToOpenTabPage)
        End If
        ' With no dial-to-open page, the DTO menu items are turned off as well. Upload and
        ' Download also skip DTOs for VX2, so Upload All or Download All still work.
        UploadDialToOpenMenuItem.Enabled = Not Digital
        DownloadDialToOpensMenuItem.Enabled = Not Digital

        ' Settings that only one kind of panel has, as the print layouts list them.
        For Each DigitalOnly As Control In New Control() {LaLanguage, CBLanguage, LaDisplay, TBDisplay, LaSwitchedDisplay, TBSwitchedDisplay, SpeechBoardModeLabel, SpeechBoardModeComboBox, SpeechBoardVolumeLabel, SpeechBoardVolumeNumericUpDown}
            DigitalOnly.Visible = Digital
        Next
        For Each FunctionalOnly As Control In New Control() {autoDialLabel, autoDialNumericUpDown, aux2MessageLabel, aux2MessageTextBox, masterNumberLabel, masterNumberTextBox, CheckBoxSilentDialling, CheckBoxExtendedDivert}
            FunctionalOnly.Visible = Not Digital
        Next
        ' The DTMF settings are shown only for VX3, not for VX1.
        For Each FirmwareVX3 As Control In New Control() {LaDTMFP1, CBDTMFP1, LaDTMFD1, CBDTMFD1, LaDTMFTime, NUDDTMFTime}
            FirmwareVX3.Visible = (fVXSerial.DeviceType = "VX3")
        Next

        ' The range lists hold every ID of the current type, 1000 entries for VX2 or 50 otherwise.
        ' UploadWhat reads the chosen text back with CInt.
        ToolStripComboBoxFromRange.Items.Clear()
        ToolStripComboBoxToRange.Items.Clear()
        For ID As Integer = callSetupVScrollBar.Minimum To callSetupVScrollBar.Maximum
            ToolStripComboBoxFromRange.Items.Add(ID.ToString)
            ToolStripComboBoxToRange.Items.Add(ID.ToString)
        Next
    End Sub

    ''' <summary>
    ''' Takes the language from the first line of the settings file (EN, IT or ES, as VXPrint
    ''' reads it) and labels the window with the LangRes strings of that culture.
    ''' </summary>
    Friend Sub adjustCulture()
        ' culture must be set before any GetString below, because every label is read in that
        ' culture.
        culture = VXPrint.LanguageCulture(fVXSettings(0))
        RM = New System.Resources.ResourceManager("ElleRa.LangRes", GetType(mainForm).Assembly)

        ' Keys are typed Object, so .Text in the loop below is resolved at run time: every control
        ' added here needs a Text property. A resource name may serve several controls, as "LaON"
        ' and "TeleNo" do, but a control may appear only once, since a duplicate key makes the
        ' initializer throw.
        Dim Labels As New Dictionary(Of Object, String) From {
            {FileMenuItem, "mnuFile"}, {NewMenuItem, "mnuNew"}, {OpenMenuItem, "mnuOpen"}, {SaveMenuItem, "mnuSave"},
            {SaveAsMenuItem, "mnuSaveAs"}, {PrintMenuItem, "mnuPrint"}, {ExitMenuItem, "mnuExit"}, {DataMenuItem, "mnuData"},
            {UploadMenuItem, "mnuUpload"}, {UploadAllMenuItem, "mnuUploadAll"}, {UploadSettingsMenuItem, "mnuUploadSettings"},
            {UploadCallsMenuItem, "mnuUploadCalls"}, {UploadCallInRangeToolStripMenuItem, "mnuUploadCallsRange"},
            {FromToolStripMenuItem, "mnuFrom"}, {ToToolStripMenuItem, "mnuTo"}, {StartToolStripMenuItem, "mnuStart"},
            {UploadDialToOpenMenuItem, "mnuUploadDTO"}, {DownloadMenuItem, "mnuDownload"}, {DownloadAllMenuItem, "mnuDownloadAll"},
            {DownloadSettingsMenuItem, "mnuDownloadSettings"}, {DownloadCallsMenuItem, "mnuDownloadCalls"},
            {DownloadDialToOpensMenuItem, "mnuDownloadDTO"}, {SortMenuItem, "mnuSort"}, {ByApartmentNoMenuItem, "mnuByAptNo"},
            {ByNameMenuItem, "mnuByName"}, {LanguageToolStripMenuItem, "Language"}, {EnglishToolStripMenuItem, "English"},
            {AboutToolStripMenuItem, "mnuAbout"}, {mainTabPage, "Main"}, {settingsTabPage, "Settings"},
            {callSetupTabPage, "CallSetup"}, {dialToOpenTabPage, "DialToOpen"}, {commGroupBox, "CommunicationPortSetup"},
            {commStatusLabel, "Status"}, {commDetectButton, "AutoDetect"}, {commRefreshButton, "RefreshList"},
            {BalanceButton, "CheckBalance"}, {firmwareButton, "CheckFirmware"}, {signalStrengthGroupBox, "SignalStrength"},
            {SigButton, "Update"}, {generalSettingsGroupBox, "GeneralSettings"}, {modesGroupBox, "Modes"},
            {timesGroupBox, "Times"}, {TBGroupBox, "TimeBands"}, {callTimeLabel, "CallTime"}, {relayTimeLabel, "RelayTime"},
            {auxTimeLabel, "AuxOutTime"}, {divertTimeLabel, "DivertTime"}, {autoDialLabel, "AutoDial"}, {auxModeLabel, "AuxMode"},
            {masterCodeLabel, "MasterCode"}, {masterNumberLabel, "MasterTelNo"}, {balanceCheckLabel, "BalCheckString"},
            {aux2MessageLabel, "Aux2Mes"}, {SpeakerVolumeLabel, "SpeakerVol"}, {MicVolumeLabel, "MicVol"},
            {SpeechBoardVolumeLabel, "SpeechBoardVol"}, {SpeechBoardModeLabel, "SpeechBoardMode"},
            {CheckBoxSilentDialling, "EnableSilentDialling"}, {CheckBoxExtendedDivert, "EnableExtDiverts"},
            {LaDTMFP1, "DTMFPrim"}, {LaDTMFD1, "DTMFDiv"}, {LaDTMFTime, "DTMFDelay"}, {LaDisplay, "DisplayLine1"},
            {LaSwitchedDisplay, "SwitchedDisplay"}, {LaLanguage, "Language"}, {TBONLabel0, "LaON"}, {TBONLabel1, "LaON"},
            {TBOFFLabel0, "LaOFF"}, {TBOFFLabel1, "LaOFF"}, {teleNoLabel, "TeleNo"}, {divertNoLabel, "DivTeleNo"},
            {aptNoLabel, "AptNo"}, {nameLabel, "AptName"}, {accessCodeLabel, "AccessCode"}, {DTOLabel, "DTO"}, {TBLabel, "TB"},
            {openIDLabel, "Location"}, {openTeleNoLabel, "TeleNo"}, {openNameLabel, "Name"}, {LaNameNote, "NoteName"}}
        For Each Item As KeyValuePair(Of Object, String) In Labels
            Item.Key.Text = RM.GetString(Item.Value, culture)
        Next
        ' IDLabel depends on the panel type, so it is set here rather than through the dictionary,
        ' matching ChangeView.
        If fVXSerial.DeviceType = "VX2" Then
            IDLabel.Text = RM.GetString("Memory", culture)
        Else
            IDLabel.Text = RM.GetString("Button", culture)
        End If
        If fVXSerial.OnlineStatus Then
            ToolStripStatusLabel.Text = RM.GetString("OnLine", culture)
        Else
            ToolStripStatusLabel.Text = RM.GetString("OffLine", culture)
        End If

        ' Replacing the items can change the combo's selection, so the index is kept and set back,
        ' and the chosen aux mode survives the relabelling.
        Dim AuxMode As Integer = auxModeComboBox.SelectedIndex
        auxModeComboBox.Items(0) = RM.GetString("OnDuringCall", culture)
        auxModeComboBox.Items(1) = RM.GetString("OnWhenTriggered", culture)
        auxModeComboBox.SelectedIndex = AuxMode
        ToolTip1.SetToolTip(masterNumberTextBox, RM.GetString("UsedDivertMaster", culture))
        ToolTip1.SetToolTip(aux2MessageTextBox, RM.GetString("UsedForStatus", culture))
        ToolTip1.SetToolTip(DTOLabel, RM.GetString("UsedDTOEnableDisable", culture))
        ' Each of the ten dial-to-open boxes and time band boxes gets the same tooltip.
        For y As Integer = 0 To 9
            ToolTip1.SetToolTip(OpenIDCheck(y), RM.GetString("UsedDTOEnableDisable", culture))
            ToolTip1.SetToolTip(TBNumericUpdown(y), RM.GetString("TimeBands", culture))
        Next
    End Sub

    ''' <summary>
    ''' Fills the list with a new panel's memory for the current panel type: the general settings
    ''' at the window's defaults (lines 0 to 31), an empty record for every call (ID padded to 4,
    ''' blank fields, "2" for no dial-to-open and time band 0) and, for VX1/VX3, every
    ''' dial-to-open location. The list always holds lines 0 to 1049, as SortListings reads them.
    ''' </summary>
    Friend Sub PopulateListWithDefaults()
        Dim Defaults() As String = {"40", "5", "5", "7", "7", "30", "15", "0", "1111", RM.GetString("AuxTriggered", culture), "", "", "5", "1"}
        Dim LineNo As Integer
        Dim ID As Integer

        fVXDatFiles.clearListForDatFile()
        ' Every line from 0 to 1049 is first made 98 spaces, so that UpdateListLine below has a
        ' line to replace at each index. Lines that get no default, such as 32 to 49, stay blank.
        For LineNo = 0 To 1049
            fVXDatFiles.AddToListFordatFile(Space(98))
        Next
        For LineNo = 0 To 13
            fVXDatFiles.UpdateListLine(Defaults(LineNo) & Space(98 - Defaults(LineNo).Length), LineNo)
        Next
        For LineNo = 14 To 23
            ' Each time band starts at 00:00 and ends at 23:59, in the HHMMHHMM form that
            ' updateView parses.
            fVXDatFiles.UpdateListLine("00002359" & Space(90), LineNo)
        Next
        ' "1" leaves silent dialling and extended divert unchecked, since updateView ticks them
        ' only for "0".
        fVXDatFiles.UpdateListLine("1" & Space(97), 24)
        fVXDatFiles.UpdateListLine("1" & Space(97), 25)
        ' 88 is the code that ShowDTMF shows as None.
        fVXDatFiles.UpdateListLine("88" & Space(96), 26)
        fVXDatFiles.UpdateListLine("88" & Space(96), 27)
        fVXDatFiles.UpdateListLine("3" & Space(97), 28)
        fVXDatFiles.UpdateListLine("0" & Space(97), 29)
        fVXDatFiles.UpdateListLine("  ENTER NUMBER" & Space(84), 30)

        If fVXSerial.DeviceType = "VX2" Then
            For ID = 0 To 999
                fVXDatFiles.UpdateListLine(ID.ToString.PadRight(4) & Space(92) & "20", ID + CallLineOffset())
            Next
        Else
            For ID = 1 To 50
                fVXDatFiles.UpdateListLine(ID.ToString.PadRight(4) & Space(92) & "20", ID + CallLineOffset())
            Next
            For ID = 1 To 250
                ' Dial-to-open lines are only 52 characters: ID, a 32-character number and a
                ' 16-character name. Mid simply returns less for the shorter line.
                fVXDatFiles.UpdateListLine(ID.ToString.PadRight(4) & Space(48), ID + 549)
            Next
        End If
        ' With no file name, Save goes through Save As, so a new list is never written over the
        ' file last used.
        fVXDatFiles.DataFileName = ""
        ' updateView keeps the save flag, so callers clear it after this call.
        updateView()
    End Sub

#End Region

#Region " Form and control events "

    Private Sub mainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ChangeView must run first: it sets the scroll range and columns that updateView uses to
        ' choose which lines to show.
        ChangeView()
        updateView()
        RefreshPortList()
        mobileDisplayTextBox.Text = RM.GetString("EnterNumber", culture)
        ' Filling the controls for the first time starts the data as unmodified.
        fVXDatFiles.FlagSaveRequired = False
    End Sub

    ' Any edit of a setting or a row marks the data as changed, so it is asked about before it is lost.
    Private Sub Data_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            callTimeNumericUpDown.ValueChanged, relayTimeNumericUpDown.ValueChanged, auxTimeNumericUpDown.ValueChanged,
            autoDialNumericUpDown.ValueChanged, divertTimeNumericUpDown.ValueChanged, MicNumericUpDown.ValueChanged,
            SpeakerNumericUpDown.ValueChanged, SpeechBoardVolumeNumericUpDown.ValueChanged, NUDDTMFTime.ValueChanged,
            auxModeComboBox.TextChanged, SpeechBoardModeComboBox.TextChanged, CBDTMFP1.TextChanged, CBDTMFD1.TextChanged,
            CBLanguage.TextChanged, masterCodeTextBox.TextChanged, masterNumberTextBox.TextChanged,
            balanceCheckTextBox.TextChanged, aux2MessageTextBox.TextChanged, TBDisplay.TextChanged, TBSwitchedDisplay.TextChanged,
            CheckBoxSilentDialling.CheckedChanged, CheckBoxExtendedDivert.CheckedChanged,
            TBTimeON0.ValueChanged, TBTimeON1.ValueChanged, TBTimeON2.ValueChanged, TBTimeON3.ValueChanged, TBTimeON4.ValueChanged,
            TBTimeON5.ValueChanged, TBTimeON6.ValueChanged, TBTimeON7.ValueChanged, TBTimeON8.ValueChanged, TBTimeON9.ValueChanged,
            TBTimeOFF0.ValueChanged, TBTimeOFF1.ValueChanged, TBTimeOFF2.ValueChanged, TBTimeOFF3.ValueChanged, TBTimeOFF4.ValueChanged,
            TBTimeOFF5.ValueChanged, TBTimeOFF6.ValueChanged, TBTimeOFF7.ValueChanged, TBTimeOFF8.ValueChanged, TBTimeOFF9.ValueChanged,
            teleNoTextBox0.TextChanged, teleNoTextBox1.TextChanged, teleNoTextBox2.TextChanged, teleNoTextBox3.TextChanged, teleNoTextBox4.TextChanged,
            teleNoTextBox5.TextChanged, teleNoTextBox6.TextChanged, teleNoTextBox7.TextChanged, teleNoTextBox8.TextChanged, teleNoTextBox9.TextChanged,
            divertNoTextBox0.TextChanged, divertNoTextBox1.TextChanged, divertNoTextBox2.TextChanged, divertNoTextBox3.TextChanged, divertNoTextBox4.TextChanged,
            divertNoTextBox5.TextChanged, divertNoTextBox6.TextChanged, divertNoTextBox7.TextChanged, divertNoTextBox8.TextChanged, divertNoTextBox9.TextChanged,
            aptNoTextBox0.TextChanged, aptNoTextBox1.TextChanged, aptNoTextBox2.TextChanged, aptNoTextBox3.TextChanged, aptNoTextBox4.TextChanged,
            aptNoTextBox5.TextChanged, aptNoTextBox6.TextChanged, aptNoTextBox7.TextChanged, aptNoTextBox8.TextChanged, aptNoTextBox9.TextChanged,
            nameTextBox0.TextChanged, nameTextBox1.TextChanged, nameTextBox2.TextChanged, nameTextBox3.TextChanged, nameTextBox4.TextChanged,
            nameTextBox5.TextChanged, nameTextBox6.TextChanged, nameTextBox7.TextChanged, nameTextBox8.TextChanged, nameTextBox9.TextChanged,
            accessCodeTextBox0.TextChanged, accessCodeTextBox1.TextChanged, accessCodeTextBox2.TextChanged, accessCodeTextBox3.TextChanged, accessCodeTextBox4.TextChanged,
            accessCodeTextBox5.TextChanged, accessCodeTextBox6.TextChanged, accessCodeTextBox7.TextChanged, accessCodeTextBox8.TextChanged, accessCodeTextBox9.TextChanged,
            OpenIDCheck0.CheckedChanged, OpenIDCheck1.CheckedChanged, OpenIDCheck2.CheckedChanged, OpenIDCheck3.CheckedChanged, OpenIDCheck4.CheckedChanged,
            OpenIDCheck5.CheckedChanged, OpenIDCheck6.CheckedChanged, OpenIDCheck7.CheckedChanged, OpenIDCheck8.CheckedChanged, OpenIDCheck9.CheckedChanged,
            TBNumericUpDown0.ValueChanged, TBNumericUpDown1.ValueChanged, TBNumericUpDown2.ValueChanged, TBNumericUpDown3.ValueChanged, TBNumericUpDown4.ValueChanged,
            TBNumericUpDown5.ValueChanged, TBNumericUpDown6.ValueChanged, TBNumericUpDown7.ValueChanged, TBNumericUpDown8.ValueChanged, TBNumericUpDown9.ValueChanged,
            openTeleNoTextBox0.TextChanged, openTeleNoTextBox1.TextChanged, openTeleNoTextBox2.TextChanged, openTeleNoTextBox3.TextChanged, openTeleNoTextBox4.TextChanged,
            openTeleNoTextBox5.TextChanged, openTeleNoTextBox6.TextChanged, openTeleNoTextBox7.TextChanged, openTeleNoTextBox8.TextChanged, openTeleNoTextBox9.TextChanged,
            openNameTextBox0.TextChanged, openNameTextBox1.TextChanged, openNameTextBox2.TextChanged, openNameTextBox3.TextChanged, openNameTextBox4.TextChanged,
            openNameTextBox5.TextChanged, openNameTextBox6.TextChanged, openNameTextBox7.TextChanged, openNameTextBox8.TextChanged, openNameTextBox9.TextChanged
        ' Only the flag is set here; the edited value reaches the list later, through
        ' updatedatList.
        fVXDatFiles.FlagSaveRequired = True
    End Sub

    ' Leaving a number or apartment box stores the rows (updatedatList checks the numbers and
    ' gives their messages) and shows back what was stored.
    Private Sub Row_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            teleNoTextBox0.Leave, teleNoTextBox1.Leave, teleNoTextBox2.Leave, teleNoTextBox3.Leave, teleNoTextBox4.Leave,
            teleNoTextBox5.Leave, teleNoTextBox6.Leave, teleNoTextBox7.Leave, teleNoTextBox8.Leave, teleNoTextBox9.Leave,
            divertNoTextBox0.Leave, divertNoTextBox1.Leave, divertNoTextBox2.Leave, divertNoTextBox3.Leave, divertNoTextBox4.Leave,
            divertNoTextBox5.Leave, divertNoTextBox6.Leave, divertNoTextBox7.Leave, divertNoTextBox8.Leave, divertNoTextBox9.Leave,
            aptNoTextBox0.Leave, aptNoTextBox1.Leave, aptNoTextBox2.Leave, aptNoTextBox3.Leave, aptNoTextBox4.Leave,
            aptNoTextBox5.Leave, aptNoTextBox6.Leave, aptNoTextBox7.Leave, aptNoTextBox8.Leave, aptNoTextBox9.Leave,
            openTeleNoTextBox0.Leave, openTeleNoTextBox1.Leave, openTeleNoTextBox2.Leave, openTeleNoTextBox3.Leave, openTeleNoTextBox4.Leave,
            openTeleNoTextBox5.Leave, openTeleNoTextBox6.Leave, openTeleNoTextBox7.Leave, openTeleNoTextBox8.Leave, openTeleNoTextBox9.Leave
        ' updatedatList can show a message box, whose focus change raises Leave again. That second
        ' call returns at once instead of checking the rows twice.
        If LeaveBusy Then Exit Sub
        LeaveBusy = True
        Try
            ' Storing before showing makes the boxes display the values as the list now holds
            ' them.
            updatedatList()
            updateView()
        Finally
            LeaveBusy = False
        End Try
    End Sub

    ' The rows are stored under the IDs they show before the bar moves them to the new position.
    Private Sub callSetupVScrollBar_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles callSetupVScrollBar.Scroll
        ' While Scroll is raised the bar still holds its old Value, so updatedatList files the
        ' rows under the IDs they show. Value is then set by hand before updateView reads the new
        ' rows.
        updatedatList()
        callSetupVScrollBar.Value = e.NewValue
        updateView()
    End Sub

    Private Sub dialToOpenVScrollBar_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles dialToOpenVScrollBar.Scroll
        ' Same order as the call bar, for the dial-to-open rows.
        updatedatList()
        dialToOpenVScrollBar.Value = e.NewValue
        updateView()
    End Sub

    ''' <summary>
    ''' The phone picture: digits, * and # are added to the number, C takes the last one off, the
    ''' left soft key (D) calls the number and the right one (E) ends it.
    ''' </summary>
    Private Sub mobileDigLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            mobileDigLabel0.Click, mobileDigLabel1.Click, mobileDigLabel2.Click, mobileDigLabel3.Click, mobileDigLabel4.Click,
            mobileDigLabel5.Click, mobileDigLabel6.Click, mobileDigLabel7.Click, mobileDigLabel8.Click, mobileDigLabel9.Click,
            mobileDigLabelA.Click, mobileDigLabelB.Click, mobileDigLabelC.Click, mobileDigLabelD.Click, mobileDigLabelE.Click
        ' SetButtons sets PhoneDisabled while a request or transfer runs, so the keys do nothing
        ' then.
        If PhoneDisabled Then Exit Sub
        ' Keys are told apart by control name; every key not named below adds its own Text to the
        ' number.
        Select Case CType(sender, Label).Name
            Case "mobileDigLabelC"
                ' C on an empty number changes nothing, and the prompt is shown again.
                If PhoneNumber.Length > 0 Then PhoneNumber = PhoneNumber.Substring(0, PhoneNumber.Length - 1)
            Case "mobileDigLabelD"
                ' D with a number shows the calling text and returns at once, so that text stays
                ' on the display. Only the display changes here; with no number, D falls through
                ' and shows the prompt.
                If PhoneNumber <> "" Then
                    mobileDisplayTextBox.Text = RM.GetString("Calling", culture) & vbCrLf & PhoneNumber
                    Exit Sub
                End If
            Case "mobileDigLabelE"
                PhoneNumber = ""
            Case Else
                PhoneNumber = PhoneNumber & CType(sender, Label).Text
        End Select
        If PhoneNumber = "" Then
            mobileDisplayTextBox.Text = RM.GetString("EnterNumber", culture)
        Else
            mobileDisplayTextBox.Text = PhoneNumber
        End If
    End Sub

#End Region

#Region " File menu "

    ''' <summary>
    ''' Asks whether unsaved changes are to be saved first. Returns False when the user cancels.
    ''' </summary>
    Private Function SaveChangesFirst() As Boolean
        ' With nothing changed there is nothing to ask, and the caller goes on.
        If Not fVXDatFiles.FlagSaveRequired Then Return True
        Select Case MessageBox.Show(RM.GetString("FileNotSaved", culture), RM.GetString("FileNotSaved1", culture), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Case Windows.Forms.DialogResult.Yes
                ' Save may open Save As. When that dialog is cancelled or the write fails, the
                ' flag stays set and False is returned, so the caller stops.
                SaveMenuItem_Click(SaveMenuItem, EventArgs.Empty)
                Return Not fVXDatFiles.FlagSaveRequired
            Case Windows.Forms.DialogResult.No
                Return True
            ' Cancel, or closing the box, stops the caller.
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Off line, the panel type comes from PanelTypeDialog: Yes is VX2, No VX1 and OK VX3; any
    ''' other answer keeps the type.
    ''' </summary>
    Private Sub ChoosePanelType()
        ' The dialog's buttons return Yes, No and OK for the three types. Any other result returns
        ' before ChangeView, so the layout stays as it was.
        Select Case New PanelTypeDialog().ShowDialog(Me)
            Case Windows.Forms.DialogResult.Yes
                fVXSerial.DeviceType = "VX2"
            Case Windows.Forms.DialogResult.No
                fVXSerial.DeviceType = "VX1"
            Case Windows.Forms.DialogResult.OK
                fVXSerial.DeviceType = "VX3"
            Case Else
                Exit Sub
        End Select
        ' The layout is redone only when the type has really been chosen.
        ChangeView()
    End Sub

    Private Sub NewMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewMenuItem.Click
        If Not SaveChangesFirst() Then Exit Sub
        ' Online, the detected type is kept. Offline, the type is chosen first, because the
        ' defaults and the line offset depend on it.
        If Not fVXSerial.OnlineStatus Then ChoosePanelType()
        PopulateListWithDefaults()
        ' The defaults count as unmodified data.
        fVXDatFiles.FlagSaveRequired = False
        infoToolStripStatusLabel.Text = RM.GetString("CreatedSuccessfully", culture)
    End Sub

    Private Sub OpenMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenMenuItem.Click
        If Not SaveChangesFirst() Then Exit Sub
        If datOpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The type is chosen before the file is read, since it sets which lines updateView
            ' shows as calls.
            If Not fVXSerial.OnlineStatus Then ChoosePanelType()
            OpenDataFile(datOpenFileDialog.FileName)
        End If
    End Sub

    Friend Sub OpenDataFile(ByVal FileName As String)
        ' The old name is kept so that a failed open leaves Save pointing at the previous file.
        Dim OldFileName As String = fVXDatFiles.DataFileName
        fVXDatFiles.DataFileName = FileName
        If Not fVXDatFiles.OpenDatFile() Then
            fVXDatFiles.DataFileName = OldFileName
            MessageBox.Show(RM.GetString("UnableToOpen", culture))
            Exit Sub
        End If
        Try
            ' Reading index 1049 serves as the size check: the indexer throws for a list shorter
            ' than 1050 lines, and the value itself is not used.
            Dim LastLine As String = fVXDatFiles(1049)
        Catch ex As Exception
            ' A file of fewer lines than a panel's memory is not a data file: start a new list.
            PopulateListWithDefaults()
            ' PopulateListWithDefaults has cleared the file name, so a later Save asks for a name
            ' instead of writing to the rejected file.
            fVXDatFiles.FlagSaveRequired = False
            MessageBox.Show(RM.GetString("FileCorrupt", culture))
            Exit Sub
        End Try
        ' A newly opened file starts at the first call and the first dial-to-open row.
        callSetupVScrollBar.Value = callSetupVScrollBar.Minimum
        dialToOpenVScrollBar.Value = dialToOpenVScrollBar.Minimum
        updateView()
        ' Set after updateView, so the freshly loaded data counts as saved.
        fVXDatFiles.FlagSaveRequired = False
        infoToolStripStatusLabel.Text = RM.GetString("OpenedSuccessfully", culture) & " " & FileName
    End Sub

    Private Sub SaveMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        ' A list with no file name yet, such as one made by New, is saved through Save As.
        If fVXDatFiles.DataFileName = "" Then
            SaveAsMenuItem_Click(sender, e)
        Else
            SaveDataFile(fVXDatFiles.DataFileName)
        End If
    End Sub

    Private Sub SaveAsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsMenuItem.Click
        If datSaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SaveDataFile(datSaveFileDialog.FileName)
        End If
    End Sub

    Friend Sub SaveDataFile(ByVal FileName As String)
        ' Edits still in the row boxes are stored into the list first, so they are written too.
        updatedatList()
        fVXDatFiles.DataFileName = FileName
        If fVXDatFiles.CreateFile() Then
            ' The flag is cleared only when CreateFile reports success; otherwise it stays set,
            ' and SaveChangesFirst sees the save as not done.
            fVXDatFiles.FlagSaveRequired = False
            infoToolStripStatusLabel.Text = RM.GetString("SavedSuccessfully", culture) & " " & FileName
        Else
            MessageBox.Show(RM.GetString("UnableToSave", culture))
        End If
    End Sub

    Private Sub ExitMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitMenuItem.Click
        ' The window closes only when the user has not cancelled the save question.
        If SaveChangesFirst() Then Me.Close()
    End Sub

#End Region

End Class
