' Main window of a device settings tool. It gathers the designer's per-entry controls into indexed
' arrays, makes sure a settings file exists under the common application data folder, and turns
' the form's current values into fixed-width text lines in the line list held by fVXDatFiles.
' updatedatList writes the general settings at fixed slots, the ten time bands as HHMMHHMM
' strings, and one record per entry at a slot taken from that entry's ID plus an offset that
' depends on fVXSerial.DeviceType. Digit-only fields are screened by numberDataEnteredException. A
' field that fails is reported with a localized message and replaced by a fallback before it is
' stored.
Option Explicit On

Imports System
Imports System.IO.Ports
Imports System.Text
Imports System.Windows.Forms
Imports System.IO
Imports Microsoft.Win32
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports System.Globalization
Imports System.Resources

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

#Region "Information Variables"
    'checks for incoming data

    Dim DataReceivedWait As Boolean 'flags that new data has been received
    Dim RetrieveTimeout As Integer 'timer used in check balance waiting for data

#End Region

    ''' <summary>
    ''' Every user message in this file is fetched through RM, using culture as the lookup culture.
    ''' </summary>
    Public Property RM As ResourceManager
    Public Property culture As CultureInfo

    ''' <summary>
    ''' Each control array is declared with upper bound 10, so it has 11 slots. The constructor
    ''' fills only slots 0 to 9 and every loop here stops at 9, so slot 10 stays Nothing.
    ''' </summary>
    Dim IDTextBox(10) As TextBox
    Dim TeleNoTextBox(10) As TextBox
    Dim DivertNoTextBox(10) As TextBox
    Dim AptNoTextBox(10) As TextBox
    Dim NameTextBox(10) As TextBox
    Dim AccessCodeTextBox(10) As TextBox
    Dim OpenIDCheck(10) As CheckBox
    Dim TBNumericUpdown(10) As NumericUpDown
    Dim OpenIDTextBox(10) As TextBox
    Dim OpenTeleNoTextBox(10) As TextBox
    Dim OpenNameTextBox(10) As TextBox
    ''' <summary>
    ''' Hour and minute caches for the ten time bands. They are read from the TBTimeON/TBTimeOFF
    ''' pickers in the constructor and read again in updatedatList just before formatting, so values
    ''' from start-up are never the ones written.
    ''' </summary>
    Dim TBTimeOnHr(10) As Integer
    Dim TBTimeOffHr(10) As Integer
    Dim TBTimeOnMin(10) As Integer
    Dim TBTimeOffMin(10) As Integer
    Dim FirmwareVer As String = ""
    Dim BalanceLevel As String = ""
    Dim SigStrength As Integer = 0
    Dim PhoneDisabled As Boolean = False
    Dim UpdateMainScreenTryAgain As Boolean = False
    Dim CharacterToSendAgain As String = ""
    ''' <summary>
    ''' fVXSettings holds the settings file prepared in the constructor, while fVXDatFiles holds the
    ''' line list that updatedatList fills; they are separate VXdatFiles instances.
    ''' </summary>
    Dim fVXSerial As New VXSerial
    Dim fVXDatFiles As New VXdatFiles
    Dim fVXSettings As New VXdatFiles

    ''' <summary>
    ''' Wires the designer controls into the arrays, then opens or creates the settings file and
    ''' applies its culture, and finally loads defaults into the line list.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        IDTextBox(0) = IDTextBox0
        ' Slot i of every array points at the designer control with suffix i, so updatedatList
        ' reads one UI entry from the same index across all arrays.
        IDTextBox(1) = IDTextBox1
        IDTextBox(2) = IDTextBox2
        IDTextBox(3) = IDTextBox3
        IDTextBox(4) = IDTextBox4
        IDTextBox(5) = IDTextBox5
        IDTextBox(6) = IDTextBox6
        IDTextBox(7) = IDTextBox7
        IDTextBox(8) = IDTextBox8
        IDTextBox(9) = IDTextBox9

        TeleNoTextBox(0) = teleNoTextBox0

        TeleNoTextBox(1) = teleNoTextBox1
        TeleNoTextBox(2) = teleNoTextBox2
        TeleNoTextBox(3) = teleNoTextBox3
        TeleNoTextBox(4) = teleNoTextBox4
        TeleNoTextBox(5) = teleNoTextBox5
        TeleNoTextBox(6) = teleNoTextBox6
        TeleNoTextBox(7) = teleNoTextBox7
        TeleNoTextBox(8) = teleNoTextBox8
        TeleNoTextBox(9) = teleNoTextBox9

        DivertNoTextBox(0) = divertNoTextBox0
        DivertNoTextBox(1) = divertNoTextBox1
        DivertNoTextBox(2) = divertNoTextBox2
        DivertNoTextBox(3) = divertNoTextBox3
        DivertNoTextBox(4) = divertNoTextBox4
        DivertNoTextBox(5) = divertNoTextBox5
        DivertNoTextBox(6) = divertNoTextBox6
        DivertNoTextBox(7) = divertNoTextBox7
        DivertNoTextBox(8) = divertNoTextBox8
        DivertNoTextBox(9) = divertNoTextBox9


        AptNoTextBox(0) = aptNoTextBox0

        AptNoTextBox(1) = aptNoTextBox1
        AptNoTextBox(2) = aptNoTextBox2
        AptNoTextBox(3) = aptNoTextBox3
        AptNoTextBox(4) = aptNoTextBox4
        AptNoTextBox(5) = aptNoTextBox5
        AptNoTextBox(6) = aptNoTextBox6
        AptNoTextBox(7) = aptNoTextBox7
        AptNoTextBox(8) = aptNoTextBox8
        AptNoTextBox(9) = aptNoTextBox9

        NameTextBox(0) = nameTextBox0
        NameTextBox(1) = nameTextBox1
        NameTextBox(2) = nameTextBox2
        NameTextBox(3) = nameTextBox3
        NameTextBox(4) = nameTextBox4
        NameTextBox(5) = nameTextBox5
        NameTextBox(6) = nameTextBox6
        NameTextBox(7) = nameTextBox7
        NameTextBox(8) = nameTextBox8
        NameTextBox(9) = nameTextBox9


        AccessCodeTextBox(0) = accessCodeTextBox0

        AccessCodeTextBox(1) = accessCodeTextBox1
        AccessCodeTextBox(2) = accessCodeTextBox2
        AccessCodeTextBox(3) = accessCodeTextBox3
        AccessCodeTextBox(4) = accessCodeTextBox4
        AccessCodeTextBox(5) = accessCodeTextBox5
        AccessCodeTextBox(6) = accessCodeTextBox6
        AccessCodeTextBox(7) = accessCodeTextBox7
        AccessCodeTextBox(8) = accessCodeTextBox8
        AccessCodeTextBox(9) = accessCodeTextBox9

        OpenIDCheck(0) = OpenIDCheck0
        OpenIDCheck(1) = OpenIDCheck1
        OpenIDCheck(2) = OpenIDCheck2
        OpenIDCheck(3) = OpenIDCheck3
        OpenIDCheck(4) = OpenIDCheck4
        OpenIDCheck(5) = OpenIDCheck5
        OpenIDCheck(6) = OpenIDCheck6
        OpenIDCheck(7) = OpenIDCheck7
        OpenIDCheck(8) = OpenIDCheck8
        OpenIDCheck(9) = OpenIDCheck9

        TBNumericUpdown(0) = TBNumericUpDown0
        TBNumericUpdown(1) = TBNumericUpDown1
        TBNumericUpdown(2) = TBNumericUpDown2
        TBNumericUpdown(3) = TBNumericUpDown3
        TBNumericUpdown(4) = TBNumericUpDown4
        TBNumericUpdown(5) = TBNumericUpDown5
        TBNumericUpdown(6) = TBNumericUpDown6
        TBNumericUpdown(7) = TBNumericUpDown7
        TBNumericUpdown(8) = TBNumericUpDown8
        TBNumericUpdown(9) = TBNumericUpDown9

        OpenIDTextBox(0) = openIDTextBox0
        OpenIDTextBox(1) = openIDTextBox1
        OpenIDTextBox(2) = openIDTextBox2
        OpenIDTextBox(3) = openIDTextBox3
        OpenIDTextBox(4) = openIDTextBox4
        OpenIDTextBox(5) = openIDTextBox5
        OpenIDTextBox(6) = openIDTextBox6
        OpenIDTextBox(7) = openIDTextBox7
        OpenIDTextBox(8) = openIDTextBox8
        OpenIDTextBox(9) = openIDTextBox9

        OpenTeleNoTextBox(0) = openTeleNoTextBox0
        OpenTeleNoTextBox(1) = openTeleNoTextBox1
        OpenTeleNoTextBox(2) = openTeleNoTextBox2
        OpenTeleNoTextBox(3) = openTeleNoTextBox3
        OpenTeleNoTextBox(4) = openTeleNoTextBox4
        OpenTeleNoTextBox(5) = openTeleNoTextBox5
        OpenTeleNoTextBox(6) = openTeleNoTextBox6
        OpenTeleNoTextBox(7) = openTeleNoTextBox7
        OpenTeleNoTextBox(8) = openTeleNoTextBox8
        OpenTeleNoTextBox(9) = openTeleNoTextBox9


        OpenNameTextBox(0) = openNameTextBox0
        OpenNameTextBox(1) = openNameTextBox1
        OpenNameTextBox(2) = openNameTextBox2
        OpenNameTextBox(3) = openNameTextBox3
        OpenNameTextBox(4) = openNameTextBox4
        OpenNameTextBox(5) = openNameTextBox5
        OpenNameTextBox(6) = openNameTextBox6
        OpenNameTextBox(7) = openNameTextBox7
        OpenNameTextBox(8) = openNameTextBox8
        OpenNameTextBox(9) = openNameTextBox9

        ' The pickers only exist after InitializeComponent, so this snapshot has to come after
        ' that call.
        TBTimeOnHr(0) = TBTimeON0.Value.Hour
        TBTimeOnHr(1) = TBTimeON1.Value.Hour
        TBTimeOnHr(2) = TBTimeON2.Value.Hour
        TBTimeOnHr(3) = TBTimeON3.Value.Hour
        TBTimeOnHr(4) = TBTimeON4.Value.Hour
        TBTimeOnHr(5) = TBTimeON5.Value.Hour
        TBTimeOnHr(6) = TBTimeON6.Value.Hour
        TBTimeOnHr(7) = TBTimeON7.Value.Hour
        TBTimeOnHr(8) = TBTimeON8.Value.Hour
        TBTimeOnHr(9) = TBTimeON9.Value.Hour

        TBTimeOnMin(0) = TBTimeON0.Value.Minute
        TBTimeOnMin(1) = TBTimeON1.Value.Minute
        TBTimeOnMin(2) = TBTimeON2.Value.Minute
        TBTimeOnMin(3) = TBTimeON3.Value.Minute
        TBTimeOnMin(4) = TBTimeON4.Value.Minute
        TBTimeOnMin(5) = TBTimeON5.Value.Minute
        TBTimeOnMin(6) = TBTimeON6.Value.Minute
        TBTimeOnMin(7) = TBTimeON7.Value.Minute
        TBTimeOnMin(8) = TBTimeON8.Value.Minute
        TBTimeOnMin(9) = TBTimeON9.Value.Minute

        TBTimeOffHr(0) = TBTimeOFF0.Value.Hour
        TBTimeOffHr(1) = TBTimeOFF1.Value.Hour
        TBTimeOffHr(2) = TBTimeOFF2.Value.Hour
        TBTimeOffHr(3) = TBTimeOFF3.Value.Hour
        TBTimeOffHr(4) = TBTimeOFF4.Value.Hour
        TBTimeOffHr(5) = TBTimeOFF5.Value.Hour
        TBTimeOffHr(6) = TBTimeOFF6.Value.Hour
        TBTimeOffHr(7) = TBTimeOFF7.Value.Hour
        TBTimeOffHr(8) = TBTimeOFF8.Value.Hour
        TBTimeOffHr(9) = TBTimeOFF9.Value.Hour

        TBTimeOffMin(0) = TBTimeOFF0.Value.Minute
        TBTimeOffMin(1) = TBTimeOFF1.Value.Minute
        TBTimeOffMin(2) = TBTimeOFF2.Value.Minute
        TBTimeOffMin(3) = TBTimeOFF3.Value.Minute
        TBTimeOffMin(4) = TBTimeOFF4.Value.Minute
        TBTimeOffMin(5) = TBTimeOFF5.Value.Minute
        TBTimeOffMin(6) = TBTimeOFF6.Value.Minute
        TBTimeOffMin(7) = TBTimeOFF7.Value.Minute
        TBTimeOffMin(8) = TBTimeOFF8.Value.Minute
        TBTimeOffMin(9) = TBTimeOFF9.Value.Minute

        Dim FileExists As Boolean = False
        Dim FileCreated As Boolean = False

        ' The settings file sits in a fixed subfolder of the machine-wide application data folder,
        ' so it is shared by all users of the machine.
        fVXSettings.DataFileName = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\VIDEXGSM\ZENNONIASettings.dat"
        ' OpenDatFile reports whether the file could be opened. False sends control to the branch
        ' that builds a new file.
        FileExists = fVXSettings.OpenDatFile



        If FileExists = False Then
            Dim Count As Integer = 0


            Try
                ' CreateDirectory does nothing when the folder already exists, so calling it
                ' whenever the file is missing does no harm.
                System.IO.Directory.CreateDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\VIDEXGSM")
                fVXSettings.DataFileName = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\VIDEXGSM\ZENNONIASettings.dat"

                ' A new file starts with the language code "EN" followed by 20 entries of 20
                ' spaces, 21 entries in all.
                fVXSettings.clearListForDatFile()
                fVXSettings.AddToListFordatFile("EN")
                For Count = 1 To 20
                    fVXSettings.AddToListFordatFile(Space(20))
                Next Count
                ' Any exception from the directory or file calls leaves FileCreated False, so the
                ' Finally block shows one NoCreate message instead of letting the constructor
                ' throw.
                FileCreated = fVXSettings.CreateFile
            Catch ex As Exception
                FileCreated = False
            Finally
                If FileCreated = False Then
                    MsgBox(RM.GetString("NoCreate", culture))
                Else
                    ' The culture is applied only when the new file was written.
                    adjustCulture()
                End If
            End Try
        Else
            Try
                Dim tempString As String
                ' Reading entry 21 acts as a length probe. If the indexer throws, the file is
                ' taken to be too short and is extended.
                tempString = fVXSettings(21)
            Catch ex As Exception
                Dim Count As Integer = 0
                For Count = 1 To 20
                    ' The blank entries are appended to whatever the list already holds, and then
                    ' the whole file is rewritten.
                    fVXSettings.AddToListFordatFile(Space(20))
                Next Count
                FileCreated = fVXSettings.CreateFile
                If FileCreated = False Then
                    MsgBox(RM.GetString("NoCreate", culture))
                Else
                    adjustCulture()
                End If
            End Try
            ' This runs after the Try block whatever happened inside it, so an existing file
            ' always gets its culture applied here.
            adjustCulture()

        End If

        ' Defaults are loaded into the list and the save flag is then cleared, so the form opens
        ' without counting that load as an unsaved change.
        PopulateListWithDefaults()
        fVXDatFiles.FlagSaveRequired = False

    End Sub

    ''' <summary>
    ''' Copies every setting on the form into fVXDatFiles' line list, one slot per setting or entry.
    ''' All changes pass through UpdateListLine.
    ''' </summary>
    Friend Sub updatedatList()

        Dim str As String = ""
        Dim CurrentLine As String = ""

        Dim strLength As Integer = 0
        Dim NonDigits As Boolean = False
        Dim LineOffset As Integer = 0
        Dim y As Integer = 0 'temp number
        Dim CurrentLineNo As Integer = 0
        Dim ErrorText As String = ""
        NonDigits = False


        ' Each general setting is turned into text and padded with spaces to 98 characters; a
        ' Value of 30 becomes "30" followed by 96 spaces. Text longer than 98 characters would
        ' give Space a negative count, which raises an error.
        CurrentLine = callTimeNumericUpDown.Value  'update CALL TIME
        strLength = CurrentLine.Length
        strLength = 98 - strLength
        str = CurrentLine & Space(strLength)
        CurrentLineNo = 0
        fVXDatFiles.UpdateListLine(str, CurrentLineNo)

        CurrentLine = relayTimeNumericUpDown.Value  'update DOOR OPEN TIME
        strLength = CurrentLine.Length
        strLength = 98 - strLength
        str = CurrentLine & Space(strLength)
        CurrentLineNo = 1
        fVXDatFiles.UpdateListLine(str, CurrentLineNo)

        CurrentLine = auxTimeNumericUpDown.Value  'update AUX 2 ON TIME
        strLength = CurrentLine.Length
        strLength = 98 - strLength
        str = CurrentLine & Space(strLength)
        CurrentLineNo = 2
        fVXDatFiles.UpdateListLine(str, CurrentLineNo)

        'update AUTO DIAL TIME
        CurrentLine = autoDialNumericUpDown.Value
        strLength = CurrentLine.Length
        strLength = 98 - strLength
        str = CurrentLine & Space(strLength)
        CurrentLineNo = 5
        fVXDatFiles.UpdateListLine(str, CurrentLineNo)

        CurrentLine = divertTimeNumericUpDown.Value  ' UPDATE MISSED CALL TIME STORED IN DIVERT TIME
        strLength = CurrentLine.Length
        strLength = 98 - strLength
        str = CurrentLine & Space(strLength)
        CurrentLineNo = 6
        fVXDatFiles.UpdateListLine(str, CurrentLineNo)


        ' The zero-based list position is stored, not the shown text, so reordering the combo
        ' items changes what the stored number means.
        CurrentLine = auxModeComboBox.SelectedIndex  ' update AUX 2 MODE
        strLength = CurrentLine.Length
        strLength = 98 - strLength
        str = CurrentLine & Space(strLength)
        CurrentLineNo = 7
        fVXDatFiles.UpdateListLine(str, CurrentLineNo)

        ' The master code must be digits only. Other text shows MasterCodeError with "????"
        ' replaced by what was typed, and "1111" is stored instead.
        CurrentLine = masterCodeTextBox.Text
        NonDigits = numberDataEnteredException(CurrentLine)
        If NonDigits = True Then
            ErrorText = RM.GetString("MasterCodeError", culture)
            ErrorText = ErrorText.Replace("????", CurrentLine)

            MessageBox.Show(ErrorText)
            CurrentLine = "1111"
            NonDigits = False
        End If

        strLength = CurrentLine.Length
        strLength = 98 - strLength
        str = CurrentLine & Space(strLength)
        CurrentLineNo = 8
        fVXDatFiles.UpdateListLine(str, CurrentLineNo)

        CurrentLine = aux2MessageTextBox.Text  'update Aux 2 Message
        strLength = CurrentLine.Length
        strLength = 98 - strLength
        str = CurrentLine & Space(strLength)
        CurrentLineNo = 9
        fVXDatFiles.UpdateListLine(str, CurrentLineNo)

        ' Only this field is trimmed before padding, so leading or trailing spaces typed here are
        ' dropped.
        CurrentLine = Trim(balanceCheckTextBox.Text)  'update Balance Check
        strLength = CurrentLine.Length
        strLength = 98 - strLength
        str = CurrentLine & Space(strLength)
        CurrentLineNo = 10
        fVXDatFiles.UpdateListLine(str, CurrentLineNo)


        ' A master number with non-digits is reported and replaced by an empty value, which is
        ' stored as 98 spaces.
        CurrentLine = masterNumberTextBox.Text
        NonDigits = numberDataEnteredException(CurrentLine)
        If NonDigits = True Then
            ErrorText = RM.GetString("MasterTeleError", culture)
            ErrorText = ErrorText.Replace("????", CurrentLine)

            MessageBox.Show(ErrorText)
            CurrentLine = ""
            NonDigits = False
        End If

        strLength = CurrentLine.Length
        strLength = 98 - strLength
        str = CurrentLine & Space(strLength)
        CurrentLineNo = 11
        fVXDatFiles.UpdateListLine(str, CurrentLineNo)

        ' Mic goes to slot 4 and speaker to slot 3. They are written out of order, but only the
        ' slot argument decides where each value lands.
        CurrentLine = MicNumericUpDown.Value  'update Mic
        strLength = CurrentLine.Length
        strLength = 98 - strLength
        str = CurrentLine & Space(strLength)
        CurrentLineNo = 4
        fVXDatFiles.UpdateListLine(str, CurrentLineNo)

        CurrentLine = SpeakerNumericUpDown.Value  'update Speaker
        strLength = CurrentLine.Length
        strLength = 98 - strLength
        str = CurrentLine & Space(strLength)
        CurrentLineNo = 3
        fVXDatFiles.UpdateListLine(str, CurrentLineNo)

        CurrentLine = SpeechBoardVolumeNumericUpDown.Value  'update Speech Board Volume
        strLength = CurrentLine.Length
        strLength = 98 - strLength
        str = CurrentLine & Space(strLength)
        CurrentLineNo = 12
        fVXDatFiles.UpdateListLine(str, CurrentLineNo)

        ' Adding 1 turns the zero-based selection into a 1-based mode number; with nothing
        ' selected SelectedIndex is -1 and "0" is stored.
        CurrentLine = SpeechBoardModeComboBox.SelectedIndex + 1
        strLength = CurrentLine.Length
        strLength = 98 - strLength
        str = CurrentLine & Space(strLength)
        CurrentLineNo = 13
        fVXDatFiles.UpdateListLine(str, CurrentLineNo)



        str = ""

        ' The mapping is inverted: a checked box stores "0" and an unchecked box stores "1". The
        ' same holds for extended divert below.
        If CheckBoxSilentDialling.Checked = True Then 'update silent dialling
            CurrentLine = "0"
        Else
            CurrentLine = "1"
        End If

        strLength = CurrentLine.Length
        strLength = 98 - strLength
        str = CurrentLine & Space(strLength)
        CurrentLineNo = 24
        fVXDatFiles.UpdateListLine(str, CurrentLineNo)

        str = ""

        If CheckBoxExtendedDivert.Checked = True Then 'update extended divert
            CurrentLine = "0"
        Else
            CurrentLine = "1"
        End If

        strLength = CurrentLine.Length
        strLength = 98 - strLength
        str = CurrentLine & Space(strLength)
        CurrentLineNo = 25
        fVXDatFiles.UpdateListLine(str, CurrentLineNo)

        str = ""
        'Update DTMF P1

        CurrentLine = CBDTMFP1.Text

        ' The localized "None" entry is mapped to "X" so that a real character reaches Asc.
        If CurrentLine = RM.GetString("None", culture) Then
            CurrentLine = "X"
        End If

        ' Only the character code of the first character is stored, as decimal text: "#" gives
        ' "35" and "X" gives "88". Empty combo text would make Asc raise an error.
        CurrentLine = Asc(CurrentLine)

        strLength = CurrentLine.Length
        strLength = 98 - strLength
        str = CurrentLine & Space(strLength)
        CurrentLineNo = 26
        fVXDatFiles.UpdateListLine(str, CurrentLineNo)

        'Update DTMF D1

        CurrentLine = CBDTMFD1.Text
        If CurrentLine = RM.GetString("None", culture) Then
            CurrentLine = "X"
        End If
        CurrentLine = Asc(CurrentLine)

        strLength = CurrentLine.Length
        strLength = 98 - strLength
        str = CurrentLine & Space(strLength)
        CurrentLineNo = 27
        fVXDatFiles.UpdateListLine(str, CurrentLineNo)

        CurrentLine = NUDDTMFTime.Value  'update DTMF Time
        strLength = CurrentLine.Length
        strLength = 98 - strLength
        str = CurrentLine & Space(strLength)
        CurrentLineNo = 28
        fVXDatFiles.UpdateListLine(str, CurrentLineNo)

        ' As with aux mode, the language is stored as its list position.
        CurrentLine = CBLanguage.SelectedIndex  'update Language
        strLength = CurrentLine.Length
        strLength = 98 - strLength
        str = CurrentLine & Space(strLength)
        CurrentLineNo = 29
        fVXDatFiles.UpdateListLine(str, CurrentLineNo)

        str = ""

        CurrentLine = TBDisplay.Text
        strLength = CurrentLine.Length
        strLength = 98 - strLength
        str = CurrentLine & Space(strLength)
        CurrentLineNo = 30
        fVXDatFiles.UpdateListLine(str, CurrentLineNo)


        CurrentLine = TBSwitchedDisplay.Text
        strLength = CurrentLine.Length
        strLength = 98 - strLength
        str = CurrentLine & Space(strLength)
        CurrentLineNo = 31
        fVXDatFiles.UpdateListLine(str, CurrentLineNo)

        ' The band times are read again from the pickers so that edits made since start-up are the
        ' ones written.
        TBTimeOnHr(0) = TBTimeON0.Value.Hour
        TBTimeOnHr(1) = TBTimeON1.Value.Hour
        TBTimeOnHr(2) = TBTimeON2.Value.Hour
        TBTimeOnHr(3) = TBTimeON3.Value.Hour
        TBTimeOnHr(4) = TBTimeON4.Value.Hour
        TBTimeOnHr(5) = TBTimeON5.Value.Hour
        TBTimeOnHr(6) = TBTimeON6.Value.Hour
        TBTimeOnHr(7) = TBTimeON7.Value.Hour
        TBTimeOnHr(8) = TBTimeON8.Value.Hour
        TBTimeOnHr(9) = TBTimeON9.Value.Hour

        TBTimeOnMin(0) = TBTimeON0.Value.Minute
        TBTimeOnMin(1) = TBTimeON1.Value.Minute
        TBTimeOnMin(2) = TBTimeON2.Value.Minute
        TBTimeOnMin(3) = TBTimeON3.Value.Minute
        TBTimeOnMin(4) = TBTimeON4.Value.Minute
        TBTimeOnMin(5) = TBTimeON5.Value.Minute
        TBTimeOnMin(6) = TBTimeON6.Value.Minute
        TBTimeOnMin(7) = TBTimeON7.Value.Minute
        TBTimeOnMin(8) = TBTimeON8.Value.Minute
        TBTimeOnMin(9) = TBTimeON9.Value.Minute

        TBTimeOffHr(0) = TBTimeOFF0.Value.Hour
        TBTimeOffHr(1) = TBTimeOFF1.Value.Hour
        TBTimeOffHr(2) = TBTimeOFF2.Value.Hour
        TBTimeOffHr(3) = TBTimeOFF3.Value.Hour
        TBTimeOffHr(4) = TBTimeOFF4.Value.Hour
        TBTimeOffHr(5) = TBTimeOFF5.Value.Hour
        TBTimeOffHr(6) = TBTimeOFF6.Value.Hour
        TBTimeOffHr(7) = TBTimeOFF7.Value.Hour
        TBTimeOffHr(8) = TBTimeOFF8.Value.Hour
        TBTimeOffHr(9) = TBTimeOFF9.Value.Hour

        TBTimeOffMin(0) = TBTimeOFF0.Value.Minute
        TBTimeOffMin(1) = TBTimeOFF1.Value.Minute
        TBTimeOffMin(2) = TBTimeOFF2.Value.Minute
        TBTimeOffMin(3) = TBTimeOFF3.Value.Minute
        TBTimeOffMin(4) = TBTimeOFF4.Value.Minute
        TBTimeOffMin(5) = TBTimeOFF5.Value.Minute
        TBTimeOffMin(6) = TBTimeOFF6.Value.Minute
        TBTimeOffMin(7) = TBTimeOFF7.Value.Minute
        TBTimeOffMin(8) = TBTimeOFF8.Value.Minute
        TBTimeOffMin(9) = TBTimeOFF9.Value.Minute

        Dim TBcounter As Integer = 0

        ' Each band becomes four two-digit fields, on hour, on minute, off hour and off minute. On
        ' 7:05 and off 18:30 gives "07051830".
        For TBcounter = 0 To 9
            If TBTimeOnHr(TBcounter) <= 9 Then
                CurrentLine = "0" & TBTimeOnHr(TBcounter)
            Else
                CurrentLine = TBTimeOnHr(TBcounter)
            End If

            If TBTimeOnMin(TBcounter) <= 9 Then
                CurrentLine = CurrentLine & "0" & TBTimeOnMin(TBcounter)
            Else
                CurrentLine = CurrentLine & TBTimeOnMin(TBcounter)
            End If

            If TBTimeOffHr(TBcounter) <= 9 Then
                CurrentLine = CurrentLine & "0" & TBTimeOffHr(TBcounter)
            Else
                CurrentLine = CurrentLine & TBTimeOffHr(TBcounter)
            End If

            If TBTimeOffMin(TBcounter) <= 9 Then
                CurrentLine = CurrentLine & "0" & TBTimeOffMin(TBcounter)
            Else
                CurrentLine = CurrentLine & TBTimeOffMin(TBcounter)
            End If

            strLength = CurrentLine.Length
            strLength = 98 - strLength
            str = CurrentLine & Space(strLength)
            CurrentLineNo = 14
            ' Bands 0 to 9 land in slots 14 to 23.
            fVXDatFiles.UpdateListLine(str, CurrentLineNo + TBcounter)
            ' str must be empty on leaving this loop, because the entry loop below builds each
            ' record by appending to str.
            str = ""
        Next TBcounter

        ' Entry slots are shifted by 50 for a "VX2" device and by 49 for any other type, so the
        ' same ID lands one slot apart between the two.
        If fVXSerial.DeviceType = "VX2" Then
            LineOffset = 50
        Else
            LineOffset = 49
        End If

        ' Each entry record is ID (4), phone (32), divert (32), apt (6), name (16) and access code
        ' (6), then a one-character flag and the numeric value: 96 fixed characters plus the flag
        ' and the value.
        For y = 0 To 9
            CurrentLine = IDTextBox(y).Text
            strLength = CurrentLine.Length
            strLength = 4 - strLength
            ' The slot comes from the typed ID, not from y. ID "1" goes to slot 51 on "VX2" and to
            ' slot 50 otherwise. Empty or non-numeric ID text makes CInt throw.
            CurrentLineNo = CInt(CurrentLine) + LineOffset
            str = str & CurrentLine & Space(strLength)


            CurrentLine = TeleNoTextBox(y).Text  'update teleno

            NonDigits = numberDataEnteredException(CurrentLine)
            If NonDigits = True Then
                ErrorText = RM.GetString("TeleNoError", culture)
                ErrorText = ErrorText.Replace("????", CurrentLine)
                ' "xxxx" is replaced by the 1-based row number, so row 0 is reported as entry 1.
                ErrorText = ErrorText.Replace("xxxx", (y + 1).ToString)
                MessageBox.Show(ErrorText)
                CurrentLine = ""
                NonDigits = False
            End If

            strLength = CurrentLine.Length
            strLength = 32 - strLength
            str = str & CurrentLine & Space(strLength)


            CurrentLine = DivertNoTextBox(y).Text ' update divert no

            NonDigits = numberDataEnteredException(CurrentLine)
            If NonDigits = True Then
                ErrorText = RM.GetString("DivertNoError", culture)
                ErrorText = ErrorText.Replace("????", CurrentLine)
                ErrorText = ErrorText.Replace("xxxx", (y + 1).ToString)
                MessageBox.Show(ErrorText)
                CurrentLine = ""
                NonDigits = False
            End If

            strLength = CurrentLine.Length
            strLength = 32 - strLength
            str = str & CurrentLine & Space(strLength)


            ' The apartment and name fields are not digit-checked; only their width limits apply.
            CurrentLine = AptNoTextBox(y).Text

            strLength = CurrentLine.Length
            strLength = 6 - strLength
            str = str & CurrentLine & Space(strLength)


            CurrentLine = NameTextBox(y).Text

            strLength = CurrentLine.Length
            strLength = 16 - strLength
            str = str & CurrentLine & Space(strLength)


            CurrentLine = AccessCodeTextBox(y).Text

            NonDigits = numberDataEnteredException(CurrentLine)
            If NonDigits = True Then
                ErrorText = RM.GetString("AccessCodeError", culture)
                ErrorText = ErrorText.Replace("????", CurrentLine)
                ErrorText = ErrorText.Replace("xxxx", (y + 1).ToString)
                MessageBox.Show(ErrorText)
                CurrentLine = ""
                NonDigits = False
            End If

            strLength = CurrentLine.Length
            strLength = 6 - strLength
            str = str & CurrentLine & Space(strLength) 'was 7 changed to 6

            ' "1" marks a checked OpenIDCheck box and "2" an unchecked one.
            If OpenIDCheck(y).Checked = True Then
                str = str & "1"

            Else
                str = str & "2"

            End If


            ' The numeric value is appended unpadded, so the record length grows with its digit
            ' count.
            str = str & TBNumericUpDown(y).Value.ToString

            ' Two rows with the same ID write to the same slot, and the later row wins.
            fVXDatFiles.UpdateListLine(str, CurrentLineNo)

            str = ""

        Next y


        ' Open-entry records are written only for "VX1" and "VX3" devices.
        If fVXSerial.DeviceType = "VX1" Or fVXSerial.DeviceType = "VX3" Then ' update DTONO
            For y = 0 To 9
                CurrentLine = OpenIDTextBox(y).Text
                strLength = CurrentLine.Length
                strLength = 4 - strLength
                ' Open entries sit 549 above their ID, so ID "3" goes to slot 552. These records
                ' are ID (4), phone (32) and name (16), 52 characters in all.
                CurrentLineNo = CInt(CurrentLine) + 549
                str = str & CurrentLine & Space(strLength)


                CurrentLine = OpenTeleNoTextBox(y).Text

                NonDigits = numberDataEnteredException(CurrentLine)
                If NonDigits = True Then
                    ErrorText = RM.GetString("DTONoError", culture)
                    ErrorText = ErrorText.Replace("????", CurrentLine)
                    ErrorText = ErrorText.Replace("xxxx", (y + 1).ToString)
                    MessageBox.Show(ErrorText)
                    CurrentLine = ""
                    NonDigits = False
                End If

                strLength = CurrentLine.Length
                strLength = 32 - strLength
                str = str & CurrentLine & Space(strLength)


                CurrentLine = OpenNameTextBox(y).Text
                strLength = CurrentLine.Length
                strLength = 16 - strLength
                str = str & CurrentLine & Space(strLength)

                ' As above, the slot comes from the typed ID, so a repeated ID overwrites the
                ' earlier record.
                fVXDatFiles.UpdateListLine(str, CurrentLineNo)

                str = ""


            Next y

        End If
    End Sub

    ''' <summary>
    ''' Returns True when any character lies outside '0' to '9' (codes 48 to 57). Spaces, "+" and
    ''' letters all fail, and an empty string passes.
    ''' </summary>
    Private Function numberDataEnteredException(ByVal CurrentLine As String) As Boolean

        numberDataEnteredException = False

        For x As Integer = 1 To CurrentLine.Length  'entered data checking
            ' The loop does not stop at the first bad character, but the result is the same once
            ' the flag is set.
            If AscW(Mid(CurrentLine, x, 1)) > 57 Or AscW(Mid(CurrentLine, x, 1)) < 48 Then

                numberDataEnteredException = True
            End If
        Next x
    End Function
End Class
