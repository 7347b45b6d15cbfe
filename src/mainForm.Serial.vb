Imports System.IO.Ports

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

#Region " Serial link "

    ''' <summary>
    ''' Sends a 20-byte command frame: the header character at byte 0, the data from byte 1,
    ''' 192 as padding and the checksum of bytes 0 to 18 at byte 19.
    ''' </summary>
    Private Function Send20BytesWithHeader(ByVal Header As String, Optional ByVal Data As List(Of Byte) = Nothing) As Boolean
        Dim Buffer(19) As Byte
        Buffer(0) = Asc(Header)
        For i As Integer = 1 To 18
            If Data IsNot Nothing AndAlso i <= Data.Count Then
                Buffer(i) = Data(i - 1)
            Else
                Buffer(i) = 192
            End If
        Next
        Buffer(19) = fVXSerial.CalcChecksum(Buffer)
        Return fVXSerial.SendString(Buffer)
    End Function

    ''' <summary>
    ''' Collects the reply of a balance (B), firmware (V) or signal (S) request: once 20 bytes with
    ''' a good checksum are in, the value is kept and the wait ends. A frame with a bad checksum
    ''' is dropped, so the request times out.
    ''' </summary>
    Private Sub VXSerialPort_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles VXSerialPort.DataReceived
        SyncLock fVXSerial
            Try
                Do While VXSerialPort.BytesToRead > 0
                    fVXSerial.AddSerialRec(CByte(VXSerialPort.ReadByte()))
                Loop
                If fVXSerial.ReceivedBytes.Count >= 20 Then
                    If fVXSerial.CheckChecksum() Then
                        Select Case ChrW(fVXSerial.GetSerialRec(0))
                            Case "B"
                                BalanceLevel = fVXSerial.BytesToString(fVXSerial.ReceivedBytes, 18)
                            Case "V"
                                FirmwareVer = fVXSerial.BytesToString(fVXSerial.ReceivedBytes, 18)
                            Case "S"
                                SigStrength = fVXSerial.GetSerialRec(1)
                        End Select
                        DataReceivedWait = False
                    End If
                    fVXSerial.ClearSerialRec()
                End If
            Catch ex As Exception
            End Try
        End SyncLock
    End Sub

    ' Mono's SerialPort never raises DataReceived, so while a reply is awaited the update timer
    ' hands the waiting bytes on to the same handler.
    Private Sub updateTimer_PollSerialPort(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updateTimer.Tick
        Try
            If DataReceivedWait AndAlso VXSerialPort.IsOpen AndAlso VXSerialPort.BytesToRead > 0 Then
                VXSerialPort_DataReceived(VXSerialPort, Nothing)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ' Counts the seconds of a wait down (WaitForAck and ReadMemory end at 0).
    Private Sub serialTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles serialTimer.Tick
        If fVXSerial.SerialTimeout > 0 Then fVXSerial.SerialTimeout = fVXSerial.SerialTimeout - 1
    End Sub

    Private Sub DisableButtons()
        SetButtons(False)
    End Sub

    Private Sub EnableButtons()
        SetButtons(True)
    End Sub

    ' The link and data commands, and the phone keys, are off while a request or transfer runs.
    Private Sub SetButtons(ByVal Enabled As Boolean)
        BalanceButton.Enabled = Enabled
        firmwareButton.Enabled = Enabled
        SigButton.Enabled = Enabled
        commDetectButton.Enabled = Enabled
        commRefreshButton.Enabled = Enabled
        DataMenuItem.Enabled = Enabled
        PhoneDisabled = Not Enabled
    End Sub

    ' Fills the port list; reading portsList also takes the panel off line.
    Private Sub RefreshPortList()
        If VXSerialPort.IsOpen Then
            Try
                VXSerialPort.Close()
            Catch ex As Exception
            End Try
        End If
        portsComboBox.Items.Clear()
        For Each Port As String In fVXSerial.portsList
            portsComboBox.Items.Add(Port)
        Next
        If portsComboBox.Items.Count > 0 Then
            portsComboBox.SelectedIndex = 0
            fVXSerial.InfoStatus = RM.GetString("PortListUpdated", culture)
        Else
            fVXSerial.InfoStatus = RM.GetString("NoCommFound", culture)
        End If
    End Sub

    Private Sub commRefreshButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles commRefreshButton.Click
        RefreshPortList()
        updateView()
    End Sub

    ''' <summary>
    ''' Tries every port for a panel (CheckPorts). When none answers, the user chooses the panel
    ''' type with PanelTypeDialog and the window is laid out for it off line.
    ''' </summary>
    Private Sub commDetectButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles commDetectButton.Click
        DisableButtons()
        RefreshPortList()
        fVXSerial.CheckPorts()
        If fVXSerial.OnlineStatus Then
            fVXSerial.SetSerialPort("ResetReceive")
            portsComboBox.SelectedItem = VXSerialPort.PortName
        Else
            If portsComboBox.Items.Count > 0 Then fVXSerial.InfoStatus = RM.GetString("FenmenexNotFound", culture)
            updateView()
            ChoosePanelType()
        End If
        EnableButtons()
        updateView()
    End Sub

#End Region

#Region " Upload and download "

    ' The panel's memory as the program lays it out: each general setting line in 32 bytes from
    ' address 0, calls from address 1024 (32 bytes a button for VX1/VX3: telephone and divert
    ' numbers; 64 bytes an apartment for VX2), dial-to-open numbers in 16 bytes each from 3216.
    ' Write frames ("W") carry a 2-byte address and 16 bytes, read frames ("R") a 2-byte
    ' address, answered with the 18 bytes from there.
    Private Const SettingSize As Integer = 32
    Private Const DTOSize As Integer = 16
    Private Const DTOLocation As Integer = 200

    Private Function CallSize() As Integer
        If fVXSerial.DeviceType = "VX2" Then
            Return 64
        Else
            Return 32
        End If
    End Function

    Private Function CallLocation(ByVal ID As Integer) As Integer
        Return ID + 1024 \ CallSize()
    End Function

    ' Truncates or pads (with 192) a field to its size in the panel's memory.
    Private Function FitBytes(ByVal Data As List(Of Byte), ByVal Size As Integer) As List(Of Byte)
        Dim Fitted As New List(Of Byte)(Data)
        If Fitted.Count > Size Then Fitted.RemoveRange(Size, Fitted.Count - Size)
        Do While Fitted.Count < Size
            Fitted.Add(192)
        Loop
        Return Fitted
    End Function

    ' Writes a record at Location (counted in records of RecSize bytes) in 16-byte frames, each
    ' acknowledged with "P".
    Private Function WriteMemory(ByVal Location As Integer, ByVal RecSize As Integer, ByVal Data As List(Of Byte)) As Boolean
        Dim Frame As List(Of Byte)
        For Chunk As Integer = 0 To RecSize \ 16 - 1
            Frame = fVXSerial.CalcMemLocation(Location * (RecSize \ 16) + Chunk, 16)
            Frame.AddRange(Data.GetRange(Chunk * 16, 16))
            If Not Send20BytesWithHeader("W", Frame) Then Return False
            If Not fVXSerial.WaitForAck() Then Return False
            StepProgress()
        Next
        Return True
    End Function

    ' Reads a record at Location back; returns Nothing when the panel does not answer and throws
    ' when a reply's checksum is wrong. Byte 0 of the list is the reply header, as
    ' DecodeTeleNo and BytesToString expect.
    Private Function ReadMemory(ByVal Location As Integer, ByVal RecSize As Integer) As List(Of Byte)
        Dim Data As New List(Of Byte)
        Data.Add(Asc("R"))
        For Chunk As Integer = 0 To RecSize \ 16 - 1
            VXSerialPort.DiscardInBuffer()
            Send20BytesWithHeader("R", fVXSerial.CalcMemLocation(Location * (RecSize \ 16) + Chunk, 16))
            fVXSerial.SerialTimeout = 3
            serialTimer.Enabled = True
            Do While fVXSerial.SerialTimeout > 0 And VXSerialPort.BytesToRead < 20
                My.Application.DoEvents()
            Loop
            serialTimer.Enabled = False
            If VXSerialPort.BytesToRead < 20 Then Return Nothing
            fVXSerial.ClearSerialRec()
            For i As Integer = 0 To 19
                fVXSerial.AddSerialRec(CByte(VXSerialPort.ReadByte()))
            Next
            If Not fVXSerial.CheckChecksum() Then Throw New System.IO.InvalidDataException()
            For i As Integer = 1 To 16
                Data.Add(fVXSerial.GetSerialRec(i))
            Next
            StepProgress()
        Next
        Return Data
    End Function

    Private Sub StepProgress()
        If ToolStripProgressBar1.Value < ToolStripProgressBar1.Maximum Then ToolStripProgressBar1.Value += 1
        My.Application.DoEvents()
    End Sub

    Private Sub ShowProgress(ByVal StatusText As String, ByVal Frames As Integer)
        infoToolStripStatusLabel.Text = RM.GetString(StatusText, culture)
        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Maximum = Math.Max(Frames, 1)
        My.Application.DoEvents()
    End Sub

    Private Function Field(ByVal Data As List(Of Byte), ByVal Start As Integer, ByVal Size As Integer) As List(Of Byte)
        Dim Part As New List(Of Byte)
        Part.Add(Data(0))
        Part.AddRange(Data.GetRange(Start + 1, Size))
        Return Part
    End Function

    Private Function UploadSettings() As Boolean
        Dim Value As String
        ShowProgress("UploadingSettings", 32 * SettingSize \ 16)
        For LineNo As Integer = 0 To 31
            Value = RTrim(fVXDatFiles(LineNo))
            If LineNo = 11 Then
                If Not WriteMemory(LineNo, SettingSize, FitBytes(fVXSerial.EncodeTeleNo(Value), SettingSize)) Then Return False
            Else
                If Not WriteMemory(LineNo, SettingSize, FitBytes(fVXSerial.StringToBytes(Value, SettingSize), SettingSize)) Then Return False
            End If
        Next
        Return True
    End Function

    Private Function UploadCalls(ByVal FirstID As Integer, ByVal LastID As Integer) As Boolean
        Dim CurrentLine As String
        Dim Record As List(Of Byte)
        ShowProgress(If(fVXSerial.DeviceType = "VX2", "UploadingAPT", "UploadingCallSettings"), (LastID - FirstID + 1) * CallSize() \ 16)
        For ID As Integer = FirstID To LastID
            CurrentLine = fVXDatFiles(ID + CallLineOffset())
            Record = FitBytes(fVXSerial.EncodeTeleNo(Trim(Mid(CurrentLine, 5, 32))), 16)
            Record.AddRange(FitBytes(fVXSerial.EncodeTeleNo(Trim(Mid(CurrentLine, 37, 32))), 16))
            If fVXSerial.DeviceType = "VX2" Then
                ' Apartment number, name, access code, dial-to-open flag and time band.
                Record.AddRange(fVXSerial.StringToBytes(Trim(Mid(CurrentLine, 69, 6)), 6))
                Record.AddRange(fVXSerial.StringToBytes(RTrim(Mid(CurrentLine, 75, 16)), 16))
                Record.AddRange(fVXSerial.StringToBytes(Trim(Mid(CurrentLine, 91, 6)), 6))
                Record.AddRange(fVXSerial.StringToBytes(Mid(CurrentLine, 97, 2), 4))
            End If
            If Not WriteMemory(CallLocation(ID), CallSize(), FitBytes(Record, CallSize())) Then Return False
        Next
        Return True
    End Function

    ' Only the numbers go to the panel; the names stay on the PC (LaNameNote).
    Private Function UploadDTOs() As Boolean
        ShowProgress("UploadingDTO", 250)
        For ID As Integer = 1 To 250
            If Not WriteMemory(ID + DTOLocation, DTOSize, FitBytes(fVXSerial.EncodeTeleNo(Trim(Mid(fVXDatFiles(ID + 549), 5, 32))), DTOSize)) Then Return False
        Next
        Return True
    End Function

    Private Function DownloadSettings() As Boolean
        Dim Data As List(Of Byte)
        Dim Value As String
        ShowProgress("DownloadingSettings", 32 * SettingSize \ 16)
        For LineNo As Integer = 0 To 31
            Data = ReadMemory(LineNo, SettingSize)
            If Data Is Nothing Then Return False
            If LineNo = 11 Then
                Value = fVXSerial.DecodeTeleNo(Data)
            Else
                Value = fVXSerial.BytesToString(Data, SettingSize)
            End If
            fVXDatFiles.UpdateListLine(Value & Space(98 - Value.Length), LineNo)
        Next
        Return True
    End Function

    Private Function DownloadCalls(ByVal FirstID As Integer, ByVal LastID As Integer) As Boolean
        Dim Data As List(Of Byte)
        Dim CurrentLine As String
        Dim NewLine As String
        ShowProgress(If(fVXSerial.DeviceType = "VX2", "DownloadingAPT", "DownloadingCalls"), (LastID - FirstID + 1) * CallSize() \ 16)
        For ID As Integer = FirstID To LastID
            Data = ReadMemory(CallLocation(ID), CallSize())
            If Data Is Nothing Then Return False
            CurrentLine = fVXDatFiles(ID + CallLineOffset())
            NewLine = ID.ToString.PadRight(4) & fVXSerial.DecodeTeleNo(Field(Data, 0, 16)).PadRight(32) & fVXSerial.DecodeTeleNo(Field(Data, 16, 16)).PadRight(32)
            If fVXSerial.DeviceType = "VX2" Then
                NewLine = NewLine & fVXSerial.BytesToString(Field(Data, 32, 6), 6).PadRight(6) & fVXSerial.BytesToString(Field(Data, 38, 16), 16).PadRight(16) &
                          fVXSerial.BytesToString(Field(Data, 54, 6), 6).PadRight(6) & fVXSerial.BytesToString(Field(Data, 60, 2), 2)
            Else
                NewLine = NewLine & Mid(CurrentLine, 69)
            End If
            fVXDatFiles.UpdateListLine(NewLine, ID + CallLineOffset())
        Next
        Return True
    End Function

    Private Function DownloadDTOs() As Boolean
        Dim Data As List(Of Byte)
        ShowProgress("DownloadingDTO", 250)
        For ID As Integer = 1 To 250
            Data = ReadMemory(ID + DTOLocation, DTOSize)
            If Data Is Nothing Then Return False
            fVXDatFiles.UpdateListLine(ID.ToString.PadRight(4) & fVXSerial.DecodeTeleNo(Data).PadRight(32) & Mid(fVXDatFiles(ID + 549), 37, 16).PadRight(16), ID + 549)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Runs an upload or download: Work returns the LangRes name of its failure, or "". The
    ''' panel's receive events are held back (LocalReceive) meanwhile, so that WaitForAck and
    ''' ReadMemory read each reply themselves.
    ''' </summary>
    Private Function Transfer(ByVal Work As Func(Of String), ByVal CompleteText As String) As Boolean
        If Not fVXSerial.OnlineStatus Then
            MessageBox.Show(RM.GetString("GoOnline", culture))
            Return False
        End If
        updatedatList()
        DisableButtons()
        fVXSerial.SetSerialPort("LocalReceive")
        Dim Failed As String = Work()
        fVXSerial.SetSerialPort("ResetReceive")
        ToolStripProgressBar1.Value = 0
        EnableButtons()
        If Failed = "" Then
            infoToolStripStatusLabel.Text = RM.GetString(CompleteText, culture)
        Else
            infoToolStripStatusLabel.Text = RM.GetString(Failed, culture)
            MessageBox.Show(RM.GetString(Failed, culture))
        End If
        Return Failed = ""
    End Function

    ' Uploads what the flags name: the calls from FirstID to LastID, all of them by default.
    Private Function Upload(ByVal Settings As Boolean, ByVal Calls As Boolean, ByVal DTOs As Boolean, Optional ByVal FirstID As Integer = -1, Optional ByVal LastID As Integer = -1) As Boolean
        If FirstID < 0 Then
            FirstID = callSetupVScrollBar.Minimum
            LastID = callSetupVScrollBar.Maximum
        End If
        Return Transfer(Function()
                            ' A port that has gone away throws from the serial helpers: that fails the part too.
                            Dim Part As String = "UploadingFailed"
                            Try
                                If Settings AndAlso Not UploadSettings() Then Return Part
                                Part = If(fVXSerial.DeviceType = "VX2", "UploadingAPTFailed", "UploadingCallFailed")
                                If Calls AndAlso Not UploadCalls(FirstID, LastID) Then Return Part
                                Part = "UploadDTOFailed"
                                If DTOs AndAlso fVXSerial.DeviceType <> "VX2" AndAlso Not UploadDTOs() Then Return Part
                            Catch ex As Exception
                                Return Part
                            End Try
                            Return ""
                        End Function, "UploadComplete")
    End Function

    Private Sub Download(ByVal Settings As Boolean, ByVal Calls As Boolean, ByVal DTOs As Boolean, Optional ByVal FirstID As Integer = -1, Optional ByVal LastID As Integer = -1)
        If FirstID < 0 Then
            FirstID = callSetupVScrollBar.Minimum
            LastID = callSetupVScrollBar.Maximum
        End If
        Transfer(Function()
                     Dim Failed As String = ""
                     Try
                         If (Settings AndAlso Not DownloadSettings()) OrElse (Calls AndAlso Not DownloadCalls(FirstID, LastID)) OrElse
                            (DTOs AndAlso fVXSerial.DeviceType <> "VX2" AndAlso Not DownloadDTOs()) Then
                             Failed = "UnableToDownload"
                         End If
                     Catch ex As System.IO.InvalidDataException
                         Failed = "DownloadError"
                     Catch ex As Exception
                         Failed = "UnableToDownload"
                     End Try
                     fVXDatFiles.FlagSaveRequired = True
                     updateView()
                     Return Failed
                 End Function, "DownloadComplete")
    End Sub

    ''' <summary>
    ''' Upload Call in Range: the calls from the From box to the To box are downloaded
    ''' (bRetrieveOnly) or uploaded; bUploadAndReset then restarts the panel ("X" frame) so it
    ''' takes the new calls at once, while bUploadButKeepRemote leaves it running as it is.
    ''' </summary>
    Private Sub UploadWhat(ByVal bRetrieveOnly As Boolean, ByVal bUploadAndReset As Boolean, ByVal bUploadButKeepRemote As Boolean)
        If ToolStripComboBoxFromRange.SelectedIndex < 0 Then
            MessageBox.Show(RM.GetString("EnterRangeFrom", culture))
            Exit Sub
        End If
        If ToolStripComboBoxToRange.SelectedIndex < 0 Then
            MessageBox.Show(RM.GetString("EnterRangeTo", culture))
            Exit Sub
        End If
        Dim FirstID As Integer = CInt(ToolStripComboBoxFromRange.Text)
        Dim LastID As Integer = CInt(ToolStripComboBoxToRange.Text)
        If FirstID > LastID Then
            FirstID = CInt(ToolStripComboBoxToRange.Text)
            LastID = CInt(ToolStripComboBoxFromRange.Text)
        End If

        If bRetrieveOnly Then
            Download(False, True, False, FirstID, LastID)
        ElseIf bUploadAndReset Or bUploadButKeepRemote Then
            If Upload(False, True, False, FirstID, LastID) AndAlso bUploadAndReset Then
                fVXSerial.SetSerialPort("LocalReceive")
                Send20BytesWithHeader("X")
                If Not fVXSerial.WaitForAck() Then MessageBox.Show(RM.GetString("PanelNoResponse", culture))
                fVXSerial.SetSerialPort("ResetReceive")
            End If
        End If
    End Sub

    Private Sub UploadAllMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadAllMenuItem.Click
        Upload(True, True, True)
    End Sub

    Private Sub UploadSettingsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadSettingsMenuItem.Click
        Upload(True, False, False)
    End Sub

    Private Sub UploadCallsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadCallsMenuItem.Click
        Upload(False, True, False)
    End Sub

    Private Sub UploadDialToOpenMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadDialToOpenMenuItem.Click
        Upload(False, False, True)
    End Sub

    Private Sub DownloadAllMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadAllMenuItem.Click
        Download(True, True, True)
    End Sub

    Private Sub DownloadSettingsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadSettingsMenuItem.Click
        Download(True, False, False)
    End Sub

    Private Sub DownloadCallsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadCallsMenuItem.Click
        Download(False, True, False)
    End Sub

    Private Sub DownloadDialToOpensMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadDialToOpensMenuItem.Click
        Download(False, False, True)
    End Sub

#End Region

End Class
