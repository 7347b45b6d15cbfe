Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class LangRes

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ElleRa.LangRes", GetType(LangRes).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend Shared ReadOnly Property AccessCode() As String
            Get
                Return ResourceManager.GetString("AccessCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AptName() As String
            Get
                Return ResourceManager.GetString("AptName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AptNo() As String
            Get
                Return ResourceManager.GetString("AptNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AptNo1() As String
            Get
                Return ResourceManager.GetString("AptNo1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AutoDetect() As String
            Get
                Return ResourceManager.GetString("AutoDetect", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AutoDial() As String
            Get
                Return ResourceManager.GetString("AutoDial", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux2Mes() As String
            Get
                Return ResourceManager.GetString("Aux2Mes", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AuxMode() As String
            Get
                Return ResourceManager.GetString("AuxMode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AuxOutTime() As String
            Get
                Return ResourceManager.GetString("AuxOutTime", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AuxTriggered() As String
            Get
                Return ResourceManager.GetString("AuxTriggered", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BalCheckString() As String
            Get
                Return ResourceManager.GetString("BalCheckString", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Button() As String
            Get
                Return ResourceManager.GetString("Button", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Calling() As String
            Get
                Return ResourceManager.GetString("Calling", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CallSetup() As String
            Get
                Return ResourceManager.GetString("CallSetup", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CallTime() As String
            Get
                Return ResourceManager.GetString("CallTime", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CheckBalance() As String
            Get
                Return ResourceManager.GetString("CheckBalance", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CheckFirmware() As String
            Get
                Return ResourceManager.GetString("CheckFirmware", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Checking() As String
            Get
                Return ResourceManager.GetString("Checking", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Code() As String
            Get
                Return ResourceManager.GetString("Code", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CommunicationPortSetup() As String
            Get
                Return ResourceManager.GetString("CommunicationPortSetup", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreatedSuccessfully() As String
            Get
                Return ResourceManager.GetString("CreatedSuccessfully", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DialToOpen() As String
            Get
                Return ResourceManager.GetString("DialToOpen", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DisplayLine1() As String
            Get
                Return ResourceManager.GetString("DisplayLine1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Divert() As String
            Get
                Return ResourceManager.GetString("Divert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DivertNoError() As String
            Get
                Return ResourceManager.GetString("DivertNoError", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DivertTime() As String
            Get
                Return ResourceManager.GetString("DivertTime", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DivTeleNo() As String
            Get
                Return ResourceManager.GetString("DivTeleNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DownloadComplete() As String
            Get
                Return ResourceManager.GetString("DownloadComplete", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DownloadError() As String
            Get
                Return ResourceManager.GetString("DownloadError", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DownloadError1() As String
            Get
                Return ResourceManager.GetString("DownloadError1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DownloadingAPT() As String
            Get
                Return ResourceManager.GetString("DownloadingAPT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DownloadingCalls() As String
            Get
                Return ResourceManager.GetString("DownloadingCalls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DownloadingDTO() As String
            Get
                Return ResourceManager.GetString("DownloadingDTO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DownloadingSettings() As String
            Get
                Return ResourceManager.GetString("DownloadingSettings", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DTMFDel() As String
            Get
                Return ResourceManager.GetString("DTMFDel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DTMFDelay() As String
            Get
                Return ResourceManager.GetString("DTMFDelay", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DTMFDiv() As String
            Get
                Return ResourceManager.GetString("DTMFDiv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DTMFDivert() As String
            Get
                Return ResourceManager.GetString("DTMFDivert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DTMFPrim() As String
            Get
                Return ResourceManager.GetString("DTMFPrim", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DTMFPrimary() As String
            Get
                Return ResourceManager.GetString("DTMFPrimary", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DTO() As String
            Get
                Return ResourceManager.GetString("DTO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DTONoError() As String
            Get
                Return ResourceManager.GetString("DTONoError", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Dutch() As String
            Get
                Return ResourceManager.GetString("Dutch", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EnableExtDiverts() As String
            Get
                Return ResourceManager.GetString("EnableExtDiverts", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EnableSilentDialling() As String
            Get
                Return ResourceManager.GetString("EnableSilentDialling", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property English() As String
            Get
                Return ResourceManager.GetString("English", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EnterNumber() As String
            Get
                Return ResourceManager.GetString("EnterNumber", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EnterRangeFrom() As String
            Get
                Return ResourceManager.GetString("EnterRangeFrom", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EnterRangeTo() As String
            Get
                Return ResourceManager.GetString("EnterRangeTo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Excellent() As String
            Get
                Return ResourceManager.GetString("Excellent", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ExtendedDiverts() As String
            Get
                Return ResourceManager.GetString("ExtendedDiverts", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FileCorrupt() As String
            Get
                Return ResourceManager.GetString("FileCorrupt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FileNotSaved() As String
            Get
                Return ResourceManager.GetString("FileNotSaved", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FileNotSaved1() As String
            Get
                Return ResourceManager.GetString("FileNotSaved1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GeneralSettings() As String
            Get
                Return ResourceManager.GetString("GeneralSettings", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Good() As String
            Get
                Return ResourceManager.GetString("Good", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GoOnline() As String
            Get
                Return ResourceManager.GetString("GoOnline", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GSMDigital() As String
            Get
                Return ResourceManager.GetString("GSMDigital", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GSMFunctional() As String
            Get
                Return ResourceManager.GetString("GSMFunctional", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Information() As String
            Get
                Return ResourceManager.GetString("Information", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Italian() As String
            Get
                Return ResourceManager.GetString("Italian", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LaError() As String
            Get
                Return ResourceManager.GetString("LaError", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Language() As String
            Get
                Return ResourceManager.GetString("Language", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Laof() As String
            Get
                Return ResourceManager.GetString("Laof", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LaOFF() As String
            Get
                Return ResourceManager.GetString("LaOFF", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LaON() As String
            Get
                Return ResourceManager.GetString("LaON", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Location() As String
            Get
                Return ResourceManager.GetString("Location", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Main() As String
            Get
                Return ResourceManager.GetString("Main", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MasterCode() As String
            Get
                Return ResourceManager.GetString("MasterCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MasterCodeError() As String
            Get
                Return ResourceManager.GetString("MasterCodeError", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MasterTeleError() As String
            Get
                Return ResourceManager.GetString("MasterTeleError", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MasterTelNo() As String
            Get
                Return ResourceManager.GetString("MasterTelNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Mem() As String
            Get
                Return ResourceManager.GetString("Mem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Memory() As String
            Get
                Return ResourceManager.GetString("Memory", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MicVol() As String
            Get
                Return ResourceManager.GetString("MicVol", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuAbout() As String
            Get
                Return ResourceManager.GetString("mnuAbout", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuByAptNo() As String
            Get
                Return ResourceManager.GetString("mnuByAptNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuByName() As String
            Get
                Return ResourceManager.GetString("mnuByName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuClose() As String
            Get
                Return ResourceManager.GetString("mnuClose", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuData() As String
            Get
                Return ResourceManager.GetString("mnuData", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuDownload() As String
            Get
                Return ResourceManager.GetString("mnuDownload", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuDownloadAll() As String
            Get
                Return ResourceManager.GetString("mnuDownloadAll", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuDownloadCalls() As String
            Get
                Return ResourceManager.GetString("mnuDownloadCalls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuDownloadDTO() As String
            Get
                Return ResourceManager.GetString("mnuDownloadDTO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuDownloadSettings() As String
            Get
                Return ResourceManager.GetString("mnuDownloadSettings", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuExit() As String
            Get
                Return ResourceManager.GetString("mnuExit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuFile() As String
            Get
                Return ResourceManager.GetString("mnuFile", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuFrom() As String
            Get
                Return ResourceManager.GetString("mnuFrom", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuNew() As String
            Get
                Return ResourceManager.GetString("mnuNew", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuOpen() As String
            Get
                Return ResourceManager.GetString("mnuOpen", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuPrint() As String
            Get
                Return ResourceManager.GetString("mnuPrint", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuSave() As String
            Get
                Return ResourceManager.GetString("mnuSave", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuSaveAs() As String
            Get
                Return ResourceManager.GetString("mnuSaveAs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuSort() As String
            Get
                Return ResourceManager.GetString("mnuSort", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuStart() As String
            Get
                Return ResourceManager.GetString("mnuStart", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuTo() As String
            Get
                Return ResourceManager.GetString("mnuTo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuUpload() As String
            Get
                Return ResourceManager.GetString("mnuUpload", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuUploadAll() As String
            Get
                Return ResourceManager.GetString("mnuUploadAll", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuUploadCalls() As String
            Get
                Return ResourceManager.GetString("mnuUploadCalls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuUploadCallsRange() As String
            Get
                Return ResourceManager.GetString("mnuUploadCallsRange", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuUploadDTO() As String
            Get
                Return ResourceManager.GetString("mnuUploadDTO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mnuUploadSettings() As String
            Get
                Return ResourceManager.GetString("mnuUploadSettings", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Modes() As String
            Get
                Return ResourceManager.GetString("Modes", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Name() As String
            Get
                Return ResourceManager.GetString("Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NoCommFound() As String
            Get
                Return ResourceManager.GetString("NoCommFound", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NoCreate() As String
            Get
                Return ResourceManager.GetString("NoCreate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property None() As String
            Get
                Return ResourceManager.GetString("None", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NoteName() As String
            Get
                Return ResourceManager.GetString("NoteName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OffLine() As String
            Get
                Return ResourceManager.GetString("OffLine", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OnDuringCall() As String
            Get
                Return ResourceManager.GetString("OnDuringCall", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OnDuringCallTimed() As String
            Get
                Return ResourceManager.GetString("OnDuringCallTimed", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OnLine() As String
            Get
                Return ResourceManager.GetString("OnLine", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OnWhenTriggered() As String
            Get
                Return ResourceManager.GetString("OnWhenTriggered", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OpenedSuccessfully() As String
            Get
                Return ResourceManager.GetString("OpenedSuccessfully", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Page() As String
            Get
                Return ResourceManager.GetString("Page", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PanelNoResponse() As String
            Get
                Return ResourceManager.GetString("PanelNoResponse", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Poor() As String
            Get
                Return ResourceManager.GetString("Poor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PortListUpdated() As String
            Get
                Return ResourceManager.GetString("PortListUpdated", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RefreshList() As String
            Get
                Return ResourceManager.GetString("RefreshList", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelayTime() As String
            Get
                Return ResourceManager.GetString("RelayTime", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Retrieving() As String
            Get
                Return ResourceManager.GetString("Retrieving", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SavedSuccessfully() As String
            Get
                Return ResourceManager.GetString("SavedSuccessfully", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Seconds() As String
            Get
                Return ResourceManager.GetString("Seconds", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Settings() As String
            Get
                Return ResourceManager.GetString("Settings", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SignalStrength() As String
            Get
                Return ResourceManager.GetString("SignalStrength", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SilentDialling() As String
            Get
                Return ResourceManager.GetString("SilentDialling", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SortError() As String
            Get
                Return ResourceManager.GetString("SortError", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SortError1() As String
            Get
                Return ResourceManager.GetString("SortError1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SpeakerVol() As String
            Get
                Return ResourceManager.GetString("SpeakerVol", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SpeechBoardMode() As String
            Get
                Return ResourceManager.GetString("SpeechBoardMode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SpeechBoardVol() As String
            Get
                Return ResourceManager.GetString("SpeechBoardVol", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Status() As String
            Get
                Return ResourceManager.GetString("Status", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SwitchedDisplay() As String
            Get
                Return ResourceManager.GetString("SwitchedDisplay", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SwitchedDisplay1() As String
            Get
                Return ResourceManager.GetString("SwitchedDisplay1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TB() As String
            Get
                Return ResourceManager.GetString("TB", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TeleNo() As String
            Get
                Return ResourceManager.GetString("TeleNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TeleNoError() As String
            Get
                Return ResourceManager.GetString("TeleNoError", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TimeBand() As String
            Get
                Return ResourceManager.GetString("TimeBand", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TimeBands() As String
            Get
                Return ResourceManager.GetString("TimeBands", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Times() As String
            Get
                Return ResourceManager.GetString("Times", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UnableToCreate() As String
            Get
                Return ResourceManager.GetString("UnableToCreate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UnableToDownload() As String
            Get
                Return ResourceManager.GetString("UnableToDownload", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UnableToOpen() As String
            Get
                Return ResourceManager.GetString("UnableToOpen", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UnableToRetrieve() As String
            Get
                Return ResourceManager.GetString("UnableToRetrieve", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UnableToSave() As String
            Get
                Return ResourceManager.GetString("UnableToSave", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Update() As String
            Get
                Return ResourceManager.GetString("Update", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UploadComplete() As String
            Get
                Return ResourceManager.GetString("UploadComplete", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UploadDTOFailed() As String
            Get
                Return ResourceManager.GetString("UploadDTOFailed", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UploadingAPT() As String
            Get
                Return ResourceManager.GetString("UploadingAPT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UploadingAPTFailed() As String
            Get
                Return ResourceManager.GetString("UploadingAPTFailed", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UploadingCallFailed() As String
            Get
                Return ResourceManager.GetString("UploadingCallFailed", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UploadingCallSettings() As String
            Get
                Return ResourceManager.GetString("UploadingCallSettings", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UploadingDTO() As String
            Get
                Return ResourceManager.GetString("UploadingDTO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UploadingFailed() As String
            Get
                Return ResourceManager.GetString("UploadingFailed", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UploadingSettings() As String
            Get
                Return ResourceManager.GetString("UploadingSettings", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UploadWarning() As String
            Get
                Return ResourceManager.GetString("UploadWarning", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UsedDivertMaster() As String
            Get
                Return ResourceManager.GetString("UsedDivertMaster", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UsedDTOEnableDisable() As String
            Get
                Return ResourceManager.GetString("UsedDTOEnableDisable", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UsedForStatus() As String
            Get
                Return ResourceManager.GetString("UsedForStatus", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FenmenexFound() As String
            Get
                Return ResourceManager.GetString("FenmenexFound", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FenmenexGSMIntercom() As String
            Get
                Return ResourceManager.GetString("FenmenexGSMIntercom", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FenmenexNotFound() As String
            Get
                Return ResourceManager.GetString("FenmenexNotFound", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
