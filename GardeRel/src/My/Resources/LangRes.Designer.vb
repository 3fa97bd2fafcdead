Option Compare Text
Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class LangRes

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
            MyBase.New()
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("GardeRel.LangRes", GetType(LangRes).Assembly)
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

        Friend Shared ReadOnly Property Access() As String
            Get
                Return ResourceManager.GetString("Access", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AccessCode() As String
            Get
                Return ResourceManager.GetString("AccessCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AccessLevel() As String
            Get
                Return ResourceManager.GetString("AccessLevel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AccessLevels() As String
            Get
                Return ResourceManager.GetString("AccessLevels", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AccessTimeBands() As String
            Get
                Return ResourceManager.GetString("AccessTimeBands", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ACTB() As String
            Get
                Return ResourceManager.GetString("ACTB", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ACTIVATE() As String
            Get
                Return ResourceManager.GetString("ACTIVATE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AITRIGR() As String
            Get
                Return ResourceManager.GetString("AITRIGR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AITRIGRAL() As String
            Get
                Return ResourceManager.GetString("AITRIGRAL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AlarmFromApartment() As String
            Get
                Return ResourceManager.GetString("AlarmFromApartment", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AlarmFromApt() As String
            Get
                Return ResourceManager.GetString("AlarmFromApt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property [ALL]() As String
            Get
                Return ResourceManager.GetString("ALL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property APNUser() As String
            Get
                Return ResourceManager.GetString("APNUser", resourceCulture)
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

        Friend Shared ReadOnly Property ATClearFailed() As String
            Get
                Return ResourceManager.GetString("ATClearFailed", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ATsCleared() As String
            Get
                Return ResourceManager.GetString("ATsCleared", resourceCulture)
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

        Friend Shared ReadOnly Property Automatictest() As String
            Get
                Return ResourceManager.GetString("Automatictest", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AutoTime() As String
            Get
                Return ResourceManager.GetString("AutoTime", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux() As String
            Get
                Return ResourceManager.GetString("Aux", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux1Call() As String
            Get
                Return ResourceManager.GetString("Aux1Call", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux1Call1() As String
            Get
                Return ResourceManager.GetString("Aux1Call1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux1LatchSMS() As String
            Get
                Return ResourceManager.GetString("Aux1LatchSMS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux1LatchSMS1() As String
            Get
                Return ResourceManager.GetString("Aux1LatchSMS1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux1Mes() As String
            Get
                Return ResourceManager.GetString("Aux1Mes", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux1SMS() As String
            Get
                Return ResourceManager.GetString("Aux1SMS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux1SMS1() As String
            Get
                Return ResourceManager.GetString("Aux1SMS1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux1TriggeredDuringCall() As String
            Get
                Return ResourceManager.GetString("Aux1TriggeredDuringCall", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux1UnlatchSMS() As String
            Get
                Return ResourceManager.GetString("Aux1UnlatchSMS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux1UnlatchSMS1() As String
            Get
                Return ResourceManager.GetString("Aux1UnlatchSMS1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux2Call() As String
            Get
                Return ResourceManager.GetString("Aux2Call", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux2Call1() As String
            Get
                Return ResourceManager.GetString("Aux2Call1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux2LatchSMS2() As String
            Get
                Return ResourceManager.GetString("Aux2LatchSMS2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux2LatchSMS21() As String
            Get
                Return ResourceManager.GetString("Aux2LatchSMS21", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux2Mes() As String
            Get
                Return ResourceManager.GetString("Aux2Mes", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux2Mode() As String
            Get
                Return ResourceManager.GetString("Aux2Mode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux2SMS() As String
            Get
                Return ResourceManager.GetString("Aux2SMS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux2SMS1() As String
            Get
                Return ResourceManager.GetString("Aux2SMS1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux2TriggeredByApt() As String
            Get
                Return ResourceManager.GetString("Aux2TriggeredByApt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux2UnlatchSMS2() As String
            Get
                Return ResourceManager.GetString("Aux2UnlatchSMS2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux2UnlatchSMS21() As String
            Get
                Return ResourceManager.GetString("Aux2UnlatchSMS21", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux3Mes() As String
            Get
                Return ResourceManager.GetString("Aux3Mes", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aux3Mode() As String
            Get
                Return ResourceManager.GetString("Aux3Mode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AuxIn() As String
            Get
                Return ResourceManager.GetString("AuxIn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AuxInTriggered() As String
            Get
                Return ResourceManager.GetString("AuxInTriggered", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AuxMode() As String
            Get
                Return ResourceManager.GetString("AuxMode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AuxOut2Time() As String
            Get
                Return ResourceManager.GetString("AuxOut2Time", resourceCulture)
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

        Friend Shared ReadOnly Property AuxTriggeredBySMS() As String
            Get
                Return ResourceManager.GetString("AuxTriggeredBySMS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property back() As String
            Get
                Return ResourceManager.GetString("back", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Backlight() As String
            Get
                Return ResourceManager.GetString("Backlight", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BalCheckString() As String
            Get
                Return ResourceManager.GetString("BalCheckString", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BatchFobsGroup() As String
            Get
                Return ResourceManager.GetString("BatchFobsGroup", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BatchFobsStart() As String
            Get
                Return ResourceManager.GetString("BatchFobsStart", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BatchFobsStartMem() As String
            Get
                Return ResourceManager.GetString("BatchFobsStartMem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BatchFobsStop() As String
            Get
                Return ResourceManager.GetString("BatchFobsStop", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Blue() As String
            Get
                Return ResourceManager.GetString("Blue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BROWSE() As String
            Get
                Return ResourceManager.GetString("BROWSE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BuCancel() As String
            Get
                Return ResourceManager.GetString("BuCancel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BuNext() As String
            Get
                Return ResourceManager.GetString("BuNext", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BusFail() As String
            Get
                Return ResourceManager.GetString("BusFail", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Busy() As String
            Get
                Return ResourceManager.GetString("Busy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BusyEvent() As String
            Get
                Return ResourceManager.GetString("BusyEvent", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Button() As String
            Get
                Return ResourceManager.GetString("Button", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ButtonOffset() As String
            Get
                Return ResourceManager.GetString("ButtonOffset", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BypassDeviceSearch() As String
            Get
                Return ResourceManager.GetString("BypassDeviceSearch", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Bytes() As String
            Get
                Return ResourceManager.GetString("Bytes", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CallCancelled() As String
            Get
                Return ResourceManager.GetString("CallCancelled", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CallEnded() As String
            Get
                Return ResourceManager.GetString("CallEnded", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CallFromDoor() As String
            Get
                Return ResourceManager.GetString("CallFromDoor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Calling() As String
            Get
                Return ResourceManager.GetString("Calling", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CallingEvent() As String
            Get
                Return ResourceManager.GetString("CallingEvent", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Callingtestnumber() As String
            Get
                Return ResourceManager.GetString("Callingtestnumber", resourceCulture)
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

        Friend Shared ReadOnly Property Cancel() As String
            Get
                Return ResourceManager.GetString("Cancel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CardNo() As String
            Get
                Return ResourceManager.GetString("CardNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property checkAll() As String
            Get
                Return ResourceManager.GetString("checkAll", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CheckBalance() As String
            Get
                Return ResourceManager.GetString("CheckBalance", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CheckClock() As String
            Get
                Return ResourceManager.GetString("CheckClock", resourceCulture)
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

        Friend Shared ReadOnly Property Checking1() As String
            Get
                Return ResourceManager.GetString("Checking1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CheckingDevices() As String
            Get
                Return ResourceManager.GetString("CheckingDevices", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CheckingForConnected() As String
            Get
                Return ResourceManager.GetString("CheckingForConnected", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CheckingForUpdates() As String
            Get
                Return ResourceManager.GetString("CheckingForUpdates", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CheckingModuleConnection() As String
            Get
                Return ResourceManager.GetString("CheckingModuleConnection", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CheckTime() As String
            Get
                Return ResourceManager.GetString("CheckTime", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property chooseaSite() As String
            Get
                Return ResourceManager.GetString("chooseaSite", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property chooseIntercom() As String
            Get
                Return ResourceManager.GetString("chooseIntercom", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ChooseMBN() As String
            Get
                Return ResourceManager.GetString("ChooseMBN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property chooseSite() As String
            Get
                Return ResourceManager.GetString("chooseSite", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLEAR() As String
            Get
                Return ResourceManager.GetString("CLEAR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ClearEEEvents() As String
            Get
                Return ResourceManager.GetString("ClearEEEvents", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ClearPending() As String
            Get
                Return ResourceManager.GetString("ClearPending", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Clockchecksent() As String
            Get
                Return ResourceManager.GetString("Clockchecksent", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLOCKERROR() As String
            Get
                Return ResourceManager.GetString("CLOCKERROR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLOCKOK() As String
            Get
                Return ResourceManager.GetString("CLOCKOK", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CloseBeforeSMS() As String
            Get
                Return ResourceManager.GetString("CloseBeforeSMS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cloudUploadOK() As String
            Get
                Return ResourceManager.GetString("cloudUploadOK", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Code() As String
            Get
                Return ResourceManager.GetString("Code", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CodeAccess() As String
            Get
                Return ResourceManager.GetString("CodeAccess", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CodedAccessDenied() As String
            Get
                Return ResourceManager.GetString("CodedAccessDenied", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CodedAccessGranted() As String
            Get
                Return ResourceManager.GetString("CodedAccessGranted", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CodeDenied() As String
            Get
                Return ResourceManager.GetString("CodeDenied", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CodeError() As String
            Get
                Return ResourceManager.GetString("CodeError", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CodeGranted() As String
            Get
                Return ResourceManager.GetString("CodeGranted", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Codes() As String
            Get
                Return ResourceManager.GetString("Codes", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CommandModeContactVX() As String
            Get
                Return ResourceManager.GetString("CommandModeContactVX", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CommunicationPortSetup() As String
            Get
                Return ResourceManager.GetString("CommunicationPortSetup", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property completePendingFirst() As String
            Get
                Return ResourceManager.GetString("completePendingFirst", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CON2G() As String
            Get
                Return ResourceManager.GetString("CON2G", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CON3G() As String
            Get
                Return ResourceManager.GetString("CON3G", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CON4G() As String
            Get
                Return ResourceManager.GetString("CON4G", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Concierge() As String
            Get
                Return ResourceManager.GetString("Concierge", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Connected() As String
            Get
                Return ResourceManager.GetString("Connected", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ConnectingRS485() As String
            Get
                Return ResourceManager.GetString("ConnectingRS485", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ConnectingUSB() As String
            Get
                Return ResourceManager.GetString("ConnectingUSB", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property connection() As String
            Get
                Return ResourceManager.GetString("connection", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property connectToInternet() As String
            Get
                Return ResourceManager.GetString("connectToInternet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property contactingdevice() As String
            Get
                Return ResourceManager.GetString("contactingdevice", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ContactTech() As String
            Get
                Return ResourceManager.GetString("ContactTech", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CreatedSuccessfully() As String
            Get
                Return ResourceManager.GetString("CreatedSuccessfully", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CriticalEvent() As String
            Get
                Return ResourceManager.GetString("CriticalEvent", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Cyan() As String
            Get
                Return ResourceManager.GetString("Cyan", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DCodes() As String
            Get
                Return ResourceManager.GetString("DCodes", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DelayCall() As String
            Get
                Return ResourceManager.GetString("DelayCall", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DeleteOldHols() As String
            Get
                Return ResourceManager.GetString("DeleteOldHols", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Device() As String
            Get
                Return ResourceManager.GetString("Device", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Devicefoundon() As String
            Get
                Return ResourceManager.GetString("Devicefoundon", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DialInCode() As String
            Get
                Return ResourceManager.GetString("DialInCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DialInCodeRequired() As String
            Get
                Return ResourceManager.GetString("DialInCodeRequired", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DialInEvent() As String
            Get
                Return ResourceManager.GetString("DialInEvent", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DialInSpeech() As String
            Get
                Return ResourceManager.GetString("DialInSpeech", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DialToOpen() As String
            Get
                Return ResourceManager.GetString("DialToOpen", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DisableLatch10() As String
            Get
                Return ResourceManager.GetString("DisableLatch10", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DisplayLine1() As String
            Get
                Return ResourceManager.GetString("DisplayLine1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DisplaySwitchTime() As String
            Get
                Return ResourceManager.GetString("DisplaySwitchTime", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Divert() As String
            Get
                Return ResourceManager.GetString("Divert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DivertingCall() As String
            Get
                Return ResourceManager.GetString("DivertingCall", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DivertingEvent() As String
            Get
                Return ResourceManager.GetString("DivertingEvent", resourceCulture)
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

        Friend Shared ReadOnly Property Door() As String
            Get
                Return ResourceManager.GetString("Door", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DoorID() As String
            Get
                Return ResourceManager.GetString("DoorID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DoorName() As String
            Get
                Return ResourceManager.GetString("DoorName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DoorOP1Name() As String
            Get
                Return ResourceManager.GetString("DoorOP1Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DoorOP2Name() As String
            Get
                Return ResourceManager.GetString("DoorOP2Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DoorOP3Name() As String
            Get
                Return ResourceManager.GetString("DoorOP3Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DoorOpened() As String
            Get
                Return ResourceManager.GetString("DoorOpened", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DoorOpenedDuringCall() As String
            Get
                Return ResourceManager.GetString("DoorOpenedDuringCall", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DoorOpenEvent() As String
            Get
                Return ResourceManager.GetString("DoorOpenEvent", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DoorOpenEvent1() As String
            Get
                Return ResourceManager.GetString("DoorOpenEvent1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DoorReleased() As String
            Get
                Return ResourceManager.GetString("DoorReleased", resourceCulture)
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

        Friend Shared ReadOnly Property DownloadEvents() As String
            Get
                Return ResourceManager.GetString("DownloadEvents", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DownloadingAPN() As String
            Get
                Return ResourceManager.GetString("DownloadingAPN", resourceCulture)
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

        Friend Shared ReadOnly Property DownloadingCodes() As String
            Get
                Return ResourceManager.GetString("DownloadingCodes", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DownloadingDTO() As String
            Get
                Return ResourceManager.GetString("DownloadingDTO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DownloadingHolidays() As String
            Get
                Return ResourceManager.GetString("DownloadingHolidays", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DownloadingProxKeys() As String
            Get
                Return ResourceManager.GetString("DownloadingProxKeys", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DownloadingSettings() As String
            Get
                Return ResourceManager.GetString("DownloadingSettings", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DownloadingTimebands() As String
            Get
                Return ResourceManager.GetString("DownloadingTimebands", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Dproximity() As String
            Get
                Return ResourceManager.GetString("Dproximity", resourceCulture)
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

        Friend Shared ReadOnly Property DTMFDivID() As String
            Get
                Return ResourceManager.GetString("DTMFDivID", resourceCulture)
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

        Friend Shared ReadOnly Property DTMFPrimID() As String
            Get
                Return ResourceManager.GetString("DTMFPrimID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DTO() As String
            Get
                Return ResourceManager.GetString("DTO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DTO899() As String
            Get
                Return ResourceManager.GetString("DTO899", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DTOEvent() As String
            Get
                Return ResourceManager.GetString("DTOEvent", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DTOEvent1() As String
            Get
                Return ResourceManager.GetString("DTOEvent1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DTONoError() As String
            Get
                Return ResourceManager.GetString("DTONoError", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DTORelay2() As String
            Get
                Return ResourceManager.GetString("DTORelay2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DTORelay3() As String
            Get
                Return ResourceManager.GetString("DTORelay3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Dutch() As String
            Get
                Return ResourceManager.GetString("Dutch", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EEformattingcomplete() As String
            Get
                Return ResourceManager.GetString("EEformattingcomplete", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property email() As String
            Get
                Return ResourceManager.GetString("email", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property emailPassword() As String
            Get
                Return ResourceManager.GetString("emailPassword", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property En2270Note() As String
            Get
                Return ResourceManager.GetString("En2270Note", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property [ENABLE]() As String
            Get
                Return ResourceManager.GetString("ENABLE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EnableD0() As String
            Get
                Return ResourceManager.GetString("EnableD0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EnableDSHARP() As String
            Get
                Return ResourceManager.GetString("EnableDSHARP", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EnableEvents() As String
            Get
                Return ResourceManager.GetString("EnableEvents", resourceCulture)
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

        Friend Shared ReadOnly Property EndEvent() As String
            Get
                Return ResourceManager.GetString("EndEvent", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EndOnDivert() As String
            Get
                Return ResourceManager.GetString("EndOnDivert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EndPhoneID() As String
            Get
                Return ResourceManager.GetString("EndPhoneID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Engaged() As String
            Get
                Return ResourceManager.GetString("Engaged", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EngagedEvent() As String
            Get
                Return ResourceManager.GetString("EngagedEvent", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property English() As String
            Get
                Return ResourceManager.GetString("English", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Enteringdiagnosticmode() As String
            Get
                Return ResourceManager.GetString("Enteringdiagnosticmode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EnterMaster() As String
            Get
                Return ResourceManager.GetString("EnterMaster", resourceCulture)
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

        Friend Shared ReadOnly Property EntranceEvent() As String
            Get
                Return ResourceManager.GetString("EntranceEvent", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EntranceID() As String
            Get
                Return ResourceManager.GetString("EntranceID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EntranceNames() As String
            Get
                Return ResourceManager.GetString("EntranceNames", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Era() As String
            Get
                Return ResourceManager.GetString("Era", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EventLogNotCleared() As String
            Get
                Return ResourceManager.GetString("EventLogNotCleared", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Events() As String
            Get
                Return ResourceManager.GetString("Events", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eventSearch() As String
            Get
                Return ResourceManager.GetString("eventSearch", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ExcelImport() As String
            Get
                Return ResourceManager.GetString("ExcelImport", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ExcelImportAsk() As String
            Get
                Return ResourceManager.GetString("ExcelImportAsk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Excellent() As String
            Get
                Return ResourceManager.GetString("Excellent", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Exitcomplete() As String
            Get
                Return ResourceManager.GetString("Exitcomplete", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ExitDiag() As String
            Get
                Return ResourceManager.GetString("ExitDiag", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Exiteddiagnosticmode() As String
            Get
                Return ResourceManager.GetString("Exiteddiagnosticmode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ExitingIOtest() As String
            Get
                Return ResourceManager.GetString("ExitingIOtest", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property export() As String
            Get
                Return ResourceManager.GetString("export", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exportCalls() As String
            Get
                Return ResourceManager.GetString("exportCalls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exportCodes() As String
            Get
                Return ResourceManager.GetString("exportCodes", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exportDTO() As String
            Get
                Return ResourceManager.GetString("exportDTO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exportDTO2() As String
            Get
                Return ResourceManager.GetString("exportDTO2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exportDTO3() As String
            Get
                Return ResourceManager.GetString("exportDTO3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ExportExcel() As String
            Get
                Return ResourceManager.GetString("ExportExcel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exportProx() As String
            Get
                Return ResourceManager.GetString("exportProx", resourceCulture)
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

        Friend Shared ReadOnly Property FileSize() As String
            Get
                Return ResourceManager.GetString("FileSize", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Find() As String
            Get
                Return ResourceManager.GetString("Find", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FirmwareUpdate() As String
            Get
                Return ResourceManager.GetString("FirmwareUpdate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FIRMWAREVERSION() As String
            Get
                Return ResourceManager.GetString("FIRMWAREVERSION", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FobAccessDenied() As String
            Get
                Return ResourceManager.GetString("FobAccessDenied", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FobAccessGranted() As String
            Get
                Return ResourceManager.GetString("FobAccessGranted", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FobDenied() As String
            Get
                Return ResourceManager.GetString("FobDenied", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FobGranted() As String
            Get
                Return ResourceManager.GetString("FobGranted", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FOBNUMBER() As String
            Get
                Return ResourceManager.GetString("FOBNUMBER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FollowInstructions() As String
            Get
                Return ResourceManager.GetString("FollowInstructions", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FormatDis() As String
            Get
                Return ResourceManager.GetString("FormatDis", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FormattingEE() As String
            Get
                Return ResourceManager.GetString("FormattingEE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Fr() As String
            Get
                Return ResourceManager.GetString("Fr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FreeAccessButton() As String
            Get
                Return ResourceManager.GetString("FreeAccessButton", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FreeAccessEnd() As String
            Get
                Return ResourceManager.GetString("FreeAccessEnd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FreeAccessStart() As String
            Get
                Return ResourceManager.GetString("FreeAccessStart", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FreeAccTB() As String
            Get
                Return ResourceManager.GetString("FreeAccTB", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property French() As String
            Get
                Return ResourceManager.GetString("French", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property From() As String
            Get
                Return ResourceManager.GetString("From", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FwdSMS() As String
            Get
                Return ResourceManager.GetString("FwdSMS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FWFail() As String
            Get
                Return ResourceManager.GetString("FWFail", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FWFailCritical() As String
            Get
                Return ResourceManager.GetString("FWFailCritical", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FWFailCritical1() As String
            Get
                Return ResourceManager.GetString("FWFailCritical1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FWFailCritical2() As String
            Get
                Return ResourceManager.GetString("FWFailCritical2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FWFailCritical3() As String
            Get
                Return ResourceManager.GetString("FWFailCritical3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FWSuccess() As String
            Get
                Return ResourceManager.GetString("FWSuccess", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FWUpdating() As String
            Get
                Return ResourceManager.GetString("FWUpdating", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FWUpload() As String
            Get
                Return ResourceManager.GetString("FWUpload", resourceCulture)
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

        Friend Shared ReadOnly Property Green() As String
            Get
                Return ResourceManager.GetString("Green", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GSM2870_2200() As String
            Get
                Return ResourceManager.GetString("GSM2870_2200", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GSM2870_2300() As String
            Get
                Return ResourceManager.GetString("GSM2870_2300", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GSMData() As String
            Get
                Return ResourceManager.GetString("GSMData", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GSMDate() As String
            Get
                Return ResourceManager.GetString("GSMDate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GSMDigital() As String
            Get
                Return ResourceManager.GetString("GSMDigital", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GSMEvent() As String
            Get
                Return ResourceManager.GetString("GSMEvent", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GSMFunctional() As String
            Get
                Return ResourceManager.GetString("GSMFunctional", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GSMTime() As String
            Get
                Return ResourceManager.GetString("GSMTime", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GSMVX2200() As String
            Get
                Return ResourceManager.GetString("GSMVX2200", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Ho() As String
            Get
                Return ResourceManager.GetString("Ho", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HOLIDAYS() As String
            Get
                Return ResourceManager.GetString("HOLIDAYS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HolsFull() As String
            Get
                Return ResourceManager.GetString("HolsFull", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HolsRemaining() As String
            Get
                Return ResourceManager.GetString("HolsRemaining", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HolsSet() As String
            Get
                Return ResourceManager.GetString("HolsSet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Hours() As String
            Get
                Return ResourceManager.GetString("Hours", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HttpError() As String
            Get
                Return ResourceManager.GetString("HttpError", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IMEINUMBER() As String
            Get
                Return ResourceManager.GetString("IMEINUMBER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property import() As String
            Get
                Return ResourceManager.GetString("import", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property importCalls() As String
            Get
                Return ResourceManager.GetString("importCalls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property importCodes() As String
            Get
                Return ResourceManager.GetString("importCodes", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property importDTO() As String
            Get
                Return ResourceManager.GetString("importDTO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property importDTO2() As String
            Get
                Return ResourceManager.GetString("importDTO2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property importDTO3() As String
            Get
                Return ResourceManager.GetString("importDTO3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property importOldDat() As String
            Get
                Return ResourceManager.GetString("importOldDat", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property importProx() As String
            Get
                Return ResourceManager.GetString("importProx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Information() As String
            Get
                Return ResourceManager.GetString("Information", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property intercoms() As String
            Get
                Return ResourceManager.GetString("intercoms", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Interface1() As String
            Get
                Return ResourceManager.GetString("Interface1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IPInvalid() As String
            Get
                Return ResourceManager.GetString("IPInvalid", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ISDFailed() As String
            Get
                Return ResourceManager.GetString("ISDFailed", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ISDReady() As String
            Get
                Return ResourceManager.GetString("ISDReady", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ISDUpdate() As String
            Get
                Return ResourceManager.GetString("ISDUpdate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ISDUpdating() As String
            Get
                Return ResourceManager.GetString("ISDUpdating", resourceCulture)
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

        Friend Shared ReadOnly Property LANIP() As String
            Get
                Return ResourceManager.GetString("LANIP", resourceCulture)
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

        Friend Shared ReadOnly Property LaPrompt1() As String
            Get
                Return ResourceManager.GetString("LaPrompt1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LATCH() As String
            Get
                Return ResourceManager.GetString("LATCH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LaTo() As String
            Get
                Return ResourceManager.GetString("LaTo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Link6d() As String
            Get
                Return ResourceManager.GetString("Link6d", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LinkAI1AI2() As String
            Get
                Return ResourceManager.GetString("LinkAI1AI2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LinkAI20V() As String
            Get
                Return ResourceManager.GetString("LinkAI20V", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LinkAI30V() As String
            Get
                Return ResourceManager.GetString("LinkAI30V", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ListUpdated() As String
            Get
                Return ResourceManager.GetString("ListUpdated", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Location() As String
            Get
                Return ResourceManager.GetString("Location", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LockVol() As String
            Get
                Return ResourceManager.GetString("LockVol", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LongTimerReset() As String
            Get
                Return ResourceManager.GetString("LongTimerReset", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Magenta() As String
            Get
                Return ResourceManager.GetString("Magenta", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Main() As String
            Get
                Return ResourceManager.GetString("Main", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MakeLinkPTE0V() As String
            Get
                Return ResourceManager.GetString("MakeLinkPTE0V", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MakeShort3g() As String
            Get
                Return ResourceManager.GetString("MakeShort3g", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ManualReset() As String
            Get
                Return ResourceManager.GetString("ManualReset", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Master() As String
            Get
                Return ResourceManager.GetString("Master", resourceCulture)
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

        Friend Shared ReadOnly Property MCIncorrect() As String
            Get
                Return ResourceManager.GetString("MCIncorrect", resourceCulture)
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

        Friend Shared ReadOnly Property mnuClearAT() As String
            Get
                Return ResourceManager.GetString("mnuClearAT", resourceCulture)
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

        Friend Shared ReadOnly Property mnuDatCloud() As String
            Get
                Return ResourceManager.GetString("mnuDatCloud", resourceCulture)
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

        Friend Shared ReadOnly Property mnuDownloadEvents() As String
            Get
                Return ResourceManager.GetString("mnuDownloadEvents", resourceCulture)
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

        Friend Shared ReadOnly Property mnuFirmware() As String
            Get
                Return ResourceManager.GetString("mnuFirmware", resourceCulture)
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

        Friend Shared ReadOnly Property Mo() As String
            Get
                Return ResourceManager.GetString("Mo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Modes() As String
            Get
                Return ResourceManager.GetString("Modes", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ModuleFoundUpdateVoLTE() As String
            Get
                Return ResourceManager.GetString("ModuleFoundUpdateVoLTE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MOMENTARY() As String
            Get
                Return ResourceManager.GetString("MOMENTARY", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Name() As String
            Get
                Return ResourceManager.GetString("Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NAME1() As String
            Get
                Return ResourceManager.GetString("NAME1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NetTest() As String
            Get
                Return ResourceManager.GetString("NetTest", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NewCall() As String
            Get
                Return ResourceManager.GetString("NewCall", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NewVersion() As String
            Get
                Return ResourceManager.GetString("NewVersion", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NewVoLTEAdded() As String
            Get
                Return ResourceManager.GetString("NewVoLTEAdded", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NightlyReset() As String
            Get
                Return ResourceManager.GetString("NightlyReset", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NoAnswer() As String
            Get
                Return ResourceManager.GetString("NoAnswer", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NoAnswerEvent() As String
            Get
                Return ResourceManager.GetString("NoAnswerEvent", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NoCarrier() As String
            Get
                Return ResourceManager.GetString("NoCarrier", resourceCulture)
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

        Friend Shared ReadOnly Property NoEvents() As String
            Get
                Return ResourceManager.GetString("NoEvents", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property None() As String
            Get
                Return ResourceManager.GetString("None", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NoOffset() As String
            Get
                Return ResourceManager.GetString("NoOffset", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NoOpen() As String
            Get
                Return ResourceManager.GetString("NoOpen", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NoRefreshCallTech() As String
            Get
                Return ResourceManager.GetString("NoRefreshCallTech", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NoResponse() As String
            Get
                Return ResourceManager.GetString("NoResponse", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Normal() As String
            Get
                Return ResourceManager.GetString("Normal", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Norwegian() As String
            Get
                Return ResourceManager.GetString("Norwegian", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NoService() As String
            Get
                Return ResourceManager.GetString("NoService", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NoteName() As String
            Get
                Return ResourceManager.GetString("NoteName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NotFound() As String
            Get
                Return ResourceManager.GetString("NotFound", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NotregisteredReset() As String
            Get
                Return ResourceManager.GetString("NotregisteredReset", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Nowindiagnosticmode() As String
            Get
                Return ResourceManager.GetString("Nowindiagnosticmode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Off() As String
            Get
                Return ResourceManager.GetString("Off", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OffLine() As String
            Get
                Return ResourceManager.GetString("OffLine", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Offset1() As String
            Get
                Return ResourceManager.GetString("Offset1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Offset2() As String
            Get
                Return ResourceManager.GetString("Offset2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Offset3() As String
            Get
                Return ResourceManager.GetString("Offset3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Offset4() As String
            Get
                Return ResourceManager.GetString("Offset4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Offset5() As String
            Get
                Return ResourceManager.GetString("Offset5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Offset6() As String
            Get
                Return ResourceManager.GetString("Offset6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Offset7() As String
            Get
                Return ResourceManager.GetString("Offset7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Offset8() As String
            Get
                Return ResourceManager.GetString("Offset8", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property onCall() As String
            Get
                Return ResourceManager.GetString("onCall", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property onCallTimed() As String
            Get
                Return ResourceManager.GetString("onCallTimed", resourceCulture)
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

        Friend Shared ReadOnly Property Open() As String
            Get
                Return ResourceManager.GetString("Open", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property openCom() As String
            Get
                Return ResourceManager.GetString("openCom", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OpenedSuccessfully() As String
            Get
                Return ResourceManager.GetString("OpenedSuccessfully", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OpenRecent() As String
            Get
                Return ResourceManager.GetString("OpenRecent", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrShowAdvanced() As String
            Get
                Return ResourceManager.GetString("OrShowAdvanced", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OUTPUT() As String
            Get
                Return ResourceManager.GetString("OUTPUT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OutsideTB() As String
            Get
                Return ResourceManager.GetString("OutsideTB", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OutsideTBCall() As String
            Get
                Return ResourceManager.GetString("OutsideTBCall", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OutsideTBDTO() As String
            Get
                Return ResourceManager.GetString("OutsideTBDTO", resourceCulture)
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

        Friend Shared ReadOnly Property PanelNotDetect() As String
            Get
                Return ResourceManager.GetString("PanelNotDetect", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PanelType() As String
            Get
                Return ResourceManager.GetString("PanelType", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property password() As String
            Get
                Return ResourceManager.GetString("password", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pending() As String
            Get
                Return ResourceManager.GetString("Pending", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PhoneID() As String
            Get
                Return ResourceManager.GetString("PhoneID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PleaseWait() As String
            Get
                Return ResourceManager.GetString("PleaseWait", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Poor() As String
            Get
                Return ResourceManager.GetString("Poor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PORT() As String
            Get
                Return ResourceManager.GetString("PORT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PortClosed() As String
            Get
                Return ResourceManager.GetString("PortClosed", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PortListUpdated() As String
            Get
                Return ResourceManager.GetString("PortListUpdated", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property portNowOpen() As String
            Get
                Return ResourceManager.GetString("portNowOpen", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property portsreset() As String
            Get
                Return ResourceManager.GetString("portsreset", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PowerCycle() As String
            Get
                Return ResourceManager.GetString("PowerCycle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PowerDownIntercom() As String
            Get
                Return ResourceManager.GetString("PowerDownIntercom", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PowerDownRemoveLinks() As String
            Get
                Return ResourceManager.GetString("PowerDownRemoveLinks", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PowerOn() As String
            Get
                Return ResourceManager.GetString("PowerOn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PowerOnIntercom() As String
            Get
                Return ResourceManager.GetString("PowerOnIntercom", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PowerOnTest() As String
            Get
                Return ResourceManager.GetString("PowerOnTest", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PowerOnWith7() As String
            Get
                Return ResourceManager.GetString("PowerOnWith7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PowerOnWith8() As String
            Get
                Return ResourceManager.GetString("PowerOnWith8", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Programmingcomplete() As String
            Get
                Return ResourceManager.GetString("Programmingcomplete", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Programmingtestsettings() As String
            Get
                Return ResourceManager.GetString("Programmingtestsettings", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Prox() As String
            Get
                Return ResourceManager.GetString("Prox", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ProxAccess() As String
            Get
                Return ResourceManager.GetString("ProxAccess", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ProxBytes() As String
            Get
                Return ResourceManager.GetString("ProxBytes", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ProxEnable() As String
            Get
                Return ResourceManager.GetString("ProxEnable", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PTE() As String
            Get
                Return ResourceManager.GetString("PTE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PUBLICIP() As String
            Get
                Return ResourceManager.GetString("PUBLICIP", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ReaderIDs() As String
            Get
                Return ResourceManager.GetString("ReaderIDs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property REBOOT() As String
            Get
                Return ResourceManager.GetString("REBOOT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RebootingModule() As String
            Get
                Return ResourceManager.GetString("RebootingModule", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Red() As String
            Get
                Return ResourceManager.GetString("Red", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property REFRESH() As String
            Get
                Return ResourceManager.GetString("REFRESH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RefreshingList() As String
            Get
                Return ResourceManager.GetString("RefreshingList", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RefreshList() As String
            Get
                Return ResourceManager.GetString("RefreshList", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Registered() As String
            Get
                Return ResourceManager.GetString("Registered", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Relay() As String
            Get
                Return ResourceManager.GetString("Relay", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Relay1Time() As String
            Get
                Return ResourceManager.GetString("Relay1Time", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Relay2Time() As String
            Get
                Return ResourceManager.GetString("Relay2Time", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Relay3Time() As String
            Get
                Return ResourceManager.GetString("Relay3Time", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelayLatchedCall() As String
            Get
                Return ResourceManager.GetString("RelayLatchedCall", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelayLatchedCall1() As String
            Get
                Return ResourceManager.GetString("RelayLatchedCall1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelayLatchedDuringCall() As String
            Get
                Return ResourceManager.GetString("RelayLatchedDuringCall", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelayLatchSMS() As String
            Get
                Return ResourceManager.GetString("RelayLatchSMS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelayLatchSMS1() As String
            Get
                Return ResourceManager.GetString("RelayLatchSMS1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelaySMS() As String
            Get
                Return ResourceManager.GetString("RelaySMS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelaySMS1() As String
            Get
                Return ResourceManager.GetString("RelaySMS1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelayTime() As String
            Get
                Return ResourceManager.GetString("RelayTime", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelayTriggeredBySMS() As String
            Get
                Return ResourceManager.GetString("RelayTriggeredBySMS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelayUnlatchSMS() As String
            Get
                Return ResourceManager.GetString("RelayUnlatchSMS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RelayUnlatchSMS1() As String
            Get
                Return ResourceManager.GetString("RelayUnlatchSMS1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RemoteRelay1Trigger() As String
            Get
                Return ResourceManager.GetString("RemoteRelay1Trigger", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RemoteRelay2Trigger() As String
            Get
                Return ResourceManager.GetString("RemoteRelay2Trigger", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RemoteRelay3Trigger() As String
            Get
                Return ResourceManager.GetString("RemoteRelay3Trigger", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property REMOVE() As String
            Get
                Return ResourceManager.GetString("REMOVE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property REPEATFORMATANDDISCONNECT() As String
            Get
                Return ResourceManager.GetString("REPEATFORMATANDDISCONNECT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Requestsig() As String
            Get
                Return ResourceManager.GetString("Requestsig", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property requestspending() As String
            Get
                Return ResourceManager.GetString("requestspending", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Reset() As String
            Get
                Return ResourceManager.GetString("Reset", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ResetEvent() As String
            Get
                Return ResourceManager.GetString("ResetEvent", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Retrieving() As String
            Get
                Return ResourceManager.GetString("Retrieving", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Rly1Call() As String
            Get
                Return ResourceManager.GetString("Rly1Call", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Rly2Call() As String
            Get
                Return ResourceManager.GetString("Rly2Call", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Rly3Call() As String
            Get
                Return ResourceManager.GetString("Rly3Call", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RlyCall1() As String
            Get
                Return ResourceManager.GetString("RlyCall1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RunServer() As String
            Get
                Return ResourceManager.GetString("RunServer", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RunTest() As String
            Get
                Return ResourceManager.GetString("RunTest", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Sa() As String
            Get
                Return ResourceManager.GetString("Sa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SavedSuccessfully() As String
            Get
                Return ResourceManager.GetString("SavedSuccessfully", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property saveFirst() As String
            Get
                Return ResourceManager.GetString("saveFirst", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SB_Ind() As String
            Get
                Return ResourceManager.GetString("SB_Ind", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SB_No() As String
            Get
                Return ResourceManager.GetString("SB_No", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SB_Whole() As String
            Get
                Return ResourceManager.GetString("SB_Whole", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SB_Yes() As String
            Get
                Return ResourceManager.GetString("SB_Yes", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Screens() As String
            Get
                Return ResourceManager.GetString("Screens", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Search() As String
            Get
                Return ResourceManager.GetString("Search", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Seconds() As String
            Get
                Return ResourceManager.GetString("Seconds", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SELECT1() As String
            Get
                Return ResourceManager.GetString("SELECT1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SEND() As String
            Get
                Return ResourceManager.GetString("SEND", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Sending() As String
            Get
                Return ResourceManager.GetString("Sending", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SendingFile() As String
            Get
                Return ResourceManager.GetString("SendingFile", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SENDSMS() As String
            Get
                Return ResourceManager.GetString("SENDSMS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SENDSMSAL() As String
            Get
                Return ResourceManager.GetString("SENDSMSAL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SendSMSIntercom() As String
            Get
                Return ResourceManager.GetString("SendSMSIntercom", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Server() As String
            Get
                Return ResourceManager.GetString("Server", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ServerCon() As String
            Get
                Return ResourceManager.GetString("ServerCon", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ServerConReq() As String
            Get
                Return ResourceManager.GetString("ServerConReq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ServerDis() As String
            Get
                Return ResourceManager.GetString("ServerDis", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ServerRunning() As String
            Get
                Return ResourceManager.GetString("ServerRunning", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ServerSetup() As String
            Get
                Return ResourceManager.GetString("ServerSetup", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ServerStopped() As String
            Get
                Return ResourceManager.GetString("ServerStopped", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SetTime() As String
            Get
                Return ResourceManager.GetString("SetTime", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Settings() As String
            Get
                Return ResourceManager.GetString("Settings", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SettingsError() As String
            Get
                Return ResourceManager.GetString("SettingsError", resourceCulture)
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

        Friend Shared ReadOnly Property sim() As String
            Get
                Return ResourceManager.GetString("sim", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SIMDETECT() As String
            Get
                Return ResourceManager.GetString("SIMDETECT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SiteCode() As String
            Get
                Return ResourceManager.GetString("SiteCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property sites() As String
            Get
                Return ResourceManager.GetString("sites", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Slow() As String
            Get
                Return ResourceManager.GetString("Slow", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SMSFail() As String
            Get
                Return ResourceManager.GetString("SMSFail", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SMSRec() As String
            Get
                Return ResourceManager.GetString("SMSRec", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SMSSent() As String
            Get
                Return ResourceManager.GetString("SMSSent", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SMSUSER() As String
            Get
                Return ResourceManager.GetString("SMSUSER", resourceCulture)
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

        Friend Shared ReadOnly Property Spanish() As String
            Get
                Return ResourceManager.GetString("Spanish", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Speak() As String
            Get
                Return ResourceManager.GetString("Speak", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SpeakDoorGate() As String
            Get
                Return ResourceManager.GetString("SpeakDoorGate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SpeakerVol() As String
            Get
                Return ResourceManager.GetString("SpeakerVol", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SpeakEvent() As String
            Get
                Return ResourceManager.GetString("SpeakEvent", resourceCulture)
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

        Friend Shared ReadOnly Property Speed() As String
            Get
                Return ResourceManager.GetString("Speed", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StartDiag() As String
            Get
                Return ResourceManager.GetString("StartDiag", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StartingIOtest() As String
            Get
                Return ResourceManager.GetString("StartingIOtest", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Startingselftest() As String
            Get
                Return ResourceManager.GetString("Startingselftest", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StartOfConversation() As String
            Get
                Return ResourceManager.GetString("StartOfConversation", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StartPhoneID() As String
            Get
                Return ResourceManager.GetString("StartPhoneID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Status() As String
            Get
                Return ResourceManager.GetString("Status", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Stoppingserver() As String
            Get
                Return ResourceManager.GetString("Stoppingserver", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StopServer() As String
            Get
                Return ResourceManager.GetString("StopServer", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property String1() As String
            Get
                Return ResourceManager.GetString("String1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Su() As String
            Get
                Return ResourceManager.GetString("Su", resourceCulture)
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

        Friend Shared ReadOnly Property TempCodeGranted() As String
            Get
                Return ResourceManager.GetString("TempCodeGranted", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TEMPCODES() As String
            Get
                Return ResourceManager.GetString("TEMPCODES", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TEMPDTO() As String
            Get
                Return ResourceManager.GetString("TEMPDTO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TempDTOEvent() As String
            Get
                Return ResourceManager.GetString("TempDTOEvent", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TESTCOMPLETE() As String
            Get
                Return ResourceManager.GetString("TESTCOMPLETE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property testConnect() As String
            Get
                Return ResourceManager.GetString("testConnect", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property testConnect485() As String
            Get
                Return ResourceManager.GetString("testConnect485", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property testfobfirst() As String
            Get
                Return ResourceManager.GetString("testfobfirst", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TestIO() As String
            Get
                Return ResourceManager.GetString("TestIO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TestMode() As String
            Get
                Return ResourceManager.GetString("TestMode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TestTel() As String
            Get
                Return ResourceManager.GetString("TestTel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property testtelefirst() As String
            Get
                Return ResourceManager.GetString("testtelefirst", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Th() As String
            Get
                Return ResourceManager.GetString("Th", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TheBarrier() As String
            Get
                Return ResourceManager.GetString("TheBarrier", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TheData() As String
            Get
                Return ResourceManager.GetString("TheData", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TheDate() As String
            Get
                Return ResourceManager.GetString("TheDate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TheDoor() As String
            Get
                Return ResourceManager.GetString("TheDoor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TheEvent() As String
            Get
                Return ResourceManager.GetString("TheEvent", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TheGate() As String
            Get
                Return ResourceManager.GetString("TheGate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TheTime() As String
            Get
                Return ResourceManager.GetString("TheTime", resourceCulture)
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

        Friend Shared ReadOnly Property TimeoutReset() As String
            Get
                Return ResourceManager.GetString("TimeoutReset", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Times() As String
            Get
                Return ResourceManager.GetString("Times", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TimeSet() As String
            Get
                Return ResourceManager.GetString("TimeSet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Timezone() As String
            Get
                Return ResourceManager.GetString("Timezone", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TimeZoneInc() As String
            Get
                Return ResourceManager.GetString("TimeZoneInc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TradeCode() As String
            Get
                Return ResourceManager.GetString("TradeCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Tu() As String
            Get
                Return ResourceManager.GetString("Tu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property [type]() As String
            Get
                Return ResourceManager.GetString("type", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UARTCON() As String
            Get
                Return ResourceManager.GetString("UARTCON", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UCodes() As String
            Get
                Return ResourceManager.GetString("UCodes", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UnableOpenPort() As String
            Get
                Return ResourceManager.GetString("UnableOpenPort", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UnableRS485() As String
            Get
                Return ResourceManager.GetString("UnableRS485", resourceCulture)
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

        Friend Shared ReadOnly Property UnableToFindModule() As String
            Get
                Return ResourceManager.GetString("UnableToFindModule", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UnableToOpen() As String
            Get
                Return ResourceManager.GetString("UnableToOpen", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UnableToOpenCSV() As String
            Get
                Return ResourceManager.GetString("UnableToOpenCSV", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Unabletoopenport() As String
            Get
                Return ResourceManager.GetString("Unabletoopenport", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Unabletoreadmemory() As String
            Get
                Return ResourceManager.GetString("Unabletoreadmemory", resourceCulture)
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

        Friend Shared ReadOnly Property UnableToStartServer() As String
            Get
                Return ResourceManager.GetString("UnableToStartServer", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property uncheckAll() As String
            Get
                Return ResourceManager.GetString("uncheckAll", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UnlatchProtection() As String
            Get
                Return ResourceManager.GetString("UnlatchProtection", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Update() As String
            Get
                Return ResourceManager.GetString("Update", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UPDATE1() As String
            Get
                Return ResourceManager.GetString("UPDATE1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UpdateComms() As String
            Get
                Return ResourceManager.GetString("UpdateComms", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UpdateComplete() As String
            Get
                Return ResourceManager.GetString("UpdateComplete", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UpdateFailed() As String
            Get
                Return ResourceManager.GetString("UpdateFailed", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UpdateVoiceFiles() As String
            Get
                Return ResourceManager.GetString("UpdateVoiceFiles", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UPLOAD() As String
            Get
                Return ResourceManager.GetString("UPLOAD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UploadCodeFailed() As String
            Get
                Return ResourceManager.GetString("UploadCodeFailed", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UploadComplete() As String
            Get
                Return ResourceManager.GetString("UploadComplete", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UploadDatCloud() As String
            Get
                Return ResourceManager.GetString("UploadDatCloud", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UploadDTOFailed() As String
            Get
                Return ResourceManager.GetString("UploadDTOFailed", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UploadFailed() As String
            Get
                Return ResourceManager.GetString("UploadFailed", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UploadingAPN() As String
            Get
                Return ResourceManager.GetString("UploadingAPN", resourceCulture)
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

        Friend Shared ReadOnly Property UploadingCodes() As String
            Get
                Return ResourceManager.GetString("UploadingCodes", resourceCulture)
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

        Friend Shared ReadOnly Property UploadingFiles() As String
            Get
                Return ResourceManager.GetString("UploadingFiles", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UploadingHolidays() As String
            Get
                Return ResourceManager.GetString("UploadingHolidays", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UploadingProxKeys() As String
            Get
                Return ResourceManager.GetString("UploadingProxKeys", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UploadingSettings() As String
            Get
                Return ResourceManager.GetString("UploadingSettings", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UploadingTimebands() As String
            Get
                Return ResourceManager.GetString("UploadingTimebands", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UploadProxFailed() As String
            Get
                Return ResourceManager.GetString("UploadProxFailed", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UploadWarning() As String
            Get
                Return ResourceManager.GetString("UploadWarning", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Uproximity() As String
            Get
                Return ResourceManager.GetString("Uproximity", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property USBCABLEDISCONNECTED() As String
            Get
                Return ResourceManager.GetString("USBCABLEDISCONNECTED", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property USBErr() As String
            Get
                Return ResourceManager.GetString("USBErr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UsedDivertMaster() As String
            Get
                Return ResourceManager.GetString("UsedDivertMaster", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UsedDivertOutsideTB() As String
            Get
                Return ResourceManager.GetString("UsedDivertOutsideTB", resourceCulture)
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

        Friend Shared ReadOnly Property User() As String
            Get
                Return ResourceManager.GetString("User", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property User1() As String
            Get
                Return ResourceManager.GetString("User1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UserCode() As String
            Get
                Return ResourceManager.GetString("UserCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property userorPassIncorrect() As String
            Get
                Return ResourceManager.GetString("userorPassIncorrect", resourceCulture)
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

        Friend Shared ReadOnly Property FenmenexGSMTest() As String
            Get
                Return ResourceManager.GetString("FenmenexGSMTest", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FenmenexNotFound() As String
            Get
                Return ResourceManager.GetString("FenmenexNotFound", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VoLTEFiles() As String
            Get
                Return ResourceManager.GetString("VoLTEFiles", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VoLTESuccess() As String
            Get
                Return ResourceManager.GetString("VoLTESuccess", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VoLTEUpdated() As String
            Get
                Return ResourceManager.GetString("VoLTEUpdated", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VoLTEWizard() As String
            Get
                Return ResourceManager.GetString("VoLTEWizard", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VX2200ISOL() As String
            Get
                Return ResourceManager.GetString("VX2200ISOL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Wait() As String
            Get
                Return ResourceManager.GetString("Wait", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property WaitBacklight() As String
            Get
                Return ResourceManager.GetString("WaitBacklight", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property WaitCommandMode() As String
            Get
                Return ResourceManager.GetString("WaitCommandMode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property WaitForSpeakBusyFlash() As String
            Get
                Return ResourceManager.GetString("WaitForSpeakBusyFlash", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property WaitGreenred() As String
            Get
                Return ResourceManager.GetString("WaitGreenred", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property WaitingCon() As String
            Get
                Return ResourceManager.GetString("WaitingCon", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property warningCloudUpload() As String
            Get
                Return ResourceManager.GetString("warningCloudUpload", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property We() As String
            Get
                Return ResourceManager.GetString("We", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property White() As String
            Get
                Return ResourceManager.GetString("White", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Wiegand26() As String
            Get
                Return ResourceManager.GetString("Wiegand26", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Yellow() As String
            Get
                Return ResourceManager.GetString("Yellow", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property zAdminCode() As String
            Get
                Return ResourceManager.GetString("zAdminCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property zAdminCodeError() As String
            Get
                Return ResourceManager.GetString("zAdminCodeError", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property zAptSettings() As String
            Get
                Return ResourceManager.GetString("zAptSettings", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property zGSMVR() As String
            Get
                Return ResourceManager.GetString("zGSMVR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property zSerDate() As String
            Get
                Return ResourceManager.GetString("zSerDate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property zSerMessage() As String
            Get
                Return ResourceManager.GetString("zSerMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property zSerTele() As String
            Get
                Return ResourceManager.GetString("zSerTele", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property zSpkDoor() As String
            Get
                Return ResourceManager.GetString("zSpkDoor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property zSpkGate() As String
            Get
                Return ResourceManager.GetString("zSpkGate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property zTeleNo() As String
            Get
                Return ResourceManager.GetString("zTeleNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property zTradeCode() As String
            Get
                Return ResourceManager.GetString("zTradeCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property zTradeCodeError() As String
            Get
                Return ResourceManager.GetString("zTradeCodeError", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
