Option Strict On
Option Explicit On

Namespace My

    'User-scoped settings of the program, saved per user by My.Settings.Save and on exit.
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
#If _MyType = "WindowsForms" Then
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property SROchecked() As Boolean
            Get
                Return CType(Me("SROchecked"), Boolean)
            End Get
            Set
                Me("SROchecked") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property ckbxGraphic() As Boolean
            Get
                Return CType(Me("ckbxGraphic"), Boolean)
            End Get
            Set
                Me("ckbxGraphic") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property CloseRoofScript_() As Boolean
            Get
                Return CType(Me("CloseRoofScript_"), Boolean)
            End Get
            Set
                Me("CloseRoofScript_") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property OpenScript_() As Boolean
            Get
                Return CType(Me("OpenScript_"), Boolean)
            End Get
            Set
                Me("OpenScript_") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property DewHeaterPwr() As Boolean
            Get
                Return CType(Me("DewHeaterPwr"), Boolean)
            End Get
            Set
                Me("DewHeaterPwr") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property internetChck() As Boolean
            Get
                Return CType(Me("internetChck"), Boolean)
            End Get
            Set
                Me("internetChck") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property DaylightReopen() As Boolean
            Get
                Return CType(Me("DaylightReopen"), Boolean)
            End Get
            Set
                Me("DaylightReopen") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property DaylightClose() As Boolean
            Get
                Return CType(Me("DaylightClose"), Boolean)
            End Get
            Set
                Me("DaylightClose") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property wxokckbx() As Boolean
            Get
                Return CType(Me("wxokckbx"), Boolean)
            End Get
            Set
                Me("wxokckbx") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property _FailureCheckbox() As Boolean
            Get
                Return CType(Me("_FailureCheckbox"), Boolean)
            End Get
            Set
                Me("_FailureCheckbox") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property SendSMS() As Boolean
            Get
                Return CType(Me("SendSMS"), Boolean)
            End Get
            Set
                Me("SendSMS") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property TooCold() As Boolean
            Get
                Return CType(Me("TooCold"), Boolean)
            End Get
            Set
                Me("TooCold") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property TooHumid() As Boolean
            Get
                Return CType(Me("TooHumid"), Boolean)
            End Get
            Set
                Me("TooHumid") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property TooMoist() As Boolean
            Get
                Return CType(Me("TooMoist"), Boolean)
            End Get
            Set
                Me("TooMoist") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property CkbxTooCloudy() As Boolean
            Get
                Return CType(Me("CkbxTooCloudy"), Boolean)
            End Get
            Set
                Me("CkbxTooCloudy") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property WindCheckBox() As Boolean
            Get
                Return CType(Me("WindCheckBox"), Boolean)
            End Get
            Set
                Me("WindCheckBox") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property AscomParked() As Boolean
            Get
                Return CType(Me("AscomParked"), Boolean)
            End Get
            Set
                Me("AscomParked") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property AtParkSafe() As Boolean
            Get
                Return CType(Me("AtParkSafe"), Boolean)
            End Get
            Set
                Me("AtParkSafe") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property ReadWeatherFile() As Boolean
            Get
                Return CType(Me("ReadWeatherFile"), Boolean)
            End Get
            Set
                Me("ReadWeatherFile") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property AutoConnectMount() As Boolean
            Get
                Return CType(Me("AutoConnectMount"), Boolean)
            End Get
            Set
                Me("AutoConnectMount") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property AutoConnect() As Boolean
            Get
                Return CType(Me("AutoConnect"), Boolean)
            End Get
            Set
                Me("AutoConnect") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property RbtnF() As Boolean
            Get
                Return CType(Me("RbtnF"), Boolean)
            End Get
            Set
                Me("RbtnF") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property rbtnC() As Boolean
            Get
                Return CType(Me("rbtnC"), Boolean)
            End Get
            Set
                Me("rbtnC") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property ckbox_dst() As Boolean
            Get
                Return CType(Me("ckbox_dst"), Boolean)
            End Get
            Set
                Me("ckbox_dst") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property roofmsg() As Boolean
            Get
                Return CType(Me("roofmsg"), Boolean)
            End Get
            Set
                Me("roofmsg") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property clearmsg() As Boolean
            Get
                Return CType(Me("clearmsg"), Boolean)
            End Get
            Set
                Me("clearmsg") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property walertmessage() As Boolean
            Get
                Return CType(Me("walertmessage"), Boolean)
            End Get
            Set
                Me("walertmessage") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property ckbxSendEmail() As Boolean
            Get
                Return CType(Me("ckbxSendEmail"), Boolean)
            End Get
            Set
                Me("ckbxSendEmail") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property CkbxSendSMS() As Boolean
            Get
                Return CType(Me("CkbxSendSMS"), Boolean)
            End Get
            Set
                Me("CkbxSendSMS") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property CkbxSSL() As Boolean
            Get
                Return CType(Me("CkbxSSL"), Boolean)
            End Get
            Set
                Me("CkbxSSL") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property notFirstRun() As Boolean
            Get
                Return CType(Me("notFirstRun"), Boolean)
            End Get
            Set
                Me("notFirstRun") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property garagedoor() As Boolean
            Get
                Return CType(Me("garagedoor"), Boolean)
            End Get
            Set
                Me("garagedoor") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Scheduled() As Boolean
            Get
                Return CType(Me("Scheduled"), Boolean)
            End Get
            Set
                Me("Scheduled") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property DuskDawn() As Boolean
            Get
                Return CType(Me("DuskDawn"), Boolean)
            End Get
            Set
                Me("DuskDawn") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("5")>
        Public Property BrightnessTimer() As Decimal
            Get
                Return CType(Me("BrightnessTimer"), Decimal)
            End Get
            Set
                Me("BrightnessTimer") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("30")>
        Public Property wxokay() As Decimal
            Get
                Return CType(Me("wxokay"), Decimal)
            End Get
            Set
                Me("wxokay") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("5")>
        Public Property TooColdMinutes() As Decimal
            Get
                Return CType(Me("TooColdMinutes"), Decimal)
            End Get
            Set
                Me("TooColdMinutes") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("5")>
        Public Property TooHumidTime() As Decimal
            Get
                Return CType(Me("TooHumidTime"), Decimal)
            End Get
            Set
                Me("TooHumidTime") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property TempLimit() As Decimal
            Get
                Return CType(Me("TempLimit"), Decimal)
            End Get
            Set
                Me("TempLimit") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("95")>
        Public Property HumidityLimit() As Decimal
            Get
                Return CType(Me("HumidityLimit"), Decimal)
            End Get
            Set
                Me("HumidityLimit") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("5")>
        Public Property NumUpDnWet() As Decimal
            Get
                Return CType(Me("NumUpDnWet"), Decimal)
            End Get
            Set
                Me("NumUpDnWet") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("25")>
        Public Property WindSpeedLimit() As Decimal
            Get
                Return CType(Me("WindSpeedLimit"), Decimal)
            End Get
            Set
                Me("WindSpeedLimit") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("5")>
        Public Property TooCloudyMinutes() As Decimal
            Get
                Return CType(Me("TooCloudyMinutes"), Decimal)
            End Get
            Set
                Me("TooCloudyMinutes") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("5")>
        Public Property WindNumericUpDn() As Decimal
            Get
                Return CType(Me("WindNumericUpDn"), Decimal)
            End Get
            Set
                Me("WindNumericUpDn") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property sunsetOffset() As Decimal
            Get
                Return CType(Me("sunsetOffset"), Decimal)
            End Get
            Set
                Me("sunsetOffset") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property sunriseOffset() As Decimal
            Get
                Return CType(Me("sunriseOffset"), Decimal)
            End Get
            Set
                Me("sunriseOffset") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("30")>
        Public Property safeDelay() As Decimal
            Get
                Return CType(Me("safeDelay"), Decimal)
            End Get
            Set
                Me("safeDelay") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property tbox_long() As String
            Get
                Return CType(Me("tbox_long"), String)
            End Get
            Set
                Me("tbox_long") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property tboxLat() As String
            Get
                Return CType(Me("tboxLat"), String)
            End Get
            Set
                Me("tboxLat") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property unlistedCarrier() As String
            Get
                Return CType(Me("unlistedCarrier"), String)
            End Get
            Set
                Me("unlistedCarrier") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CarrierName() As String
            Get
                Return CType(Me("CarrierName"), String)
            End Get
            Set
                Me("CarrierName") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CarrierName1() As String
            Get
                Return CType(Me("CarrierName1"), String)
            End Get
            Set
                Me("CarrierName1") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CarrierName2() As String
            Get
                Return CType(Me("CarrierName2"), String)
            End Get
            Set
                Me("CarrierName2") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CarrierName3() As String
            Get
                Return CType(Me("CarrierName3"), String)
            End Get
            Set
                Me("CarrierName3") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CarrierName4() As String
            Get
                Return CType(Me("CarrierName4"), String)
            End Get
            Set
                Me("CarrierName4") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CarrierName5() As String
            Get
                Return CType(Me("CarrierName5"), String)
            End Get
            Set
                Me("CarrierName5") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CarrierName6() As String
            Get
                Return CType(Me("CarrierName6"), String)
            End Get
            Set
                Me("CarrierName6") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CarrierName7() As String
            Get
                Return CType(Me("CarrierName7"), String)
            End Get
            Set
                Me("CarrierName7") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CarrierName8() As String
            Get
                Return CType(Me("CarrierName8"), String)
            End Get
            Set
                Me("CarrierName8") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CarrierName9() As String
            Get
                Return CType(Me("CarrierName9"), String)
            End Get
            Set
                Me("CarrierName9") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CarrierName10() As String
            Get
                Return CType(Me("CarrierName10"), String)
            End Get
            Set
                Me("CarrierName10") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CellNumber() As String
            Get
                Return CType(Me("CellNumber"), String)
            End Get
            Set
                Me("CellNumber") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property cellnumber1() As String
            Get
                Return CType(Me("cellnumber1"), String)
            End Get
            Set
                Me("cellnumber1") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property cellnumber2() As String
            Get
                Return CType(Me("cellnumber2"), String)
            End Get
            Set
                Me("cellnumber2") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property cellnumber3() As String
            Get
                Return CType(Me("cellnumber3"), String)
            End Get
            Set
                Me("cellnumber3") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property cellnumber4() As String
            Get
                Return CType(Me("cellnumber4"), String)
            End Get
            Set
                Me("cellnumber4") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property cellnumber5() As String
            Get
                Return CType(Me("cellnumber5"), String)
            End Get
            Set
                Me("cellnumber5") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property cellnumber6() As String
            Get
                Return CType(Me("cellnumber6"), String)
            End Get
            Set
                Me("cellnumber6") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property cellnumber7() As String
            Get
                Return CType(Me("cellnumber7"), String)
            End Get
            Set
                Me("cellnumber7") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property cellnumber8() As String
            Get
                Return CType(Me("cellnumber8"), String)
            End Get
            Set
                Me("cellnumber8") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property cellnumber9() As String
            Get
                Return CType(Me("cellnumber9"), String)
            End Get
            Set
                Me("cellnumber9") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property cellnumber10() As String
            Get
                Return CType(Me("cellnumber10"), String)
            End Get
            Set
                Me("cellnumber10") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property obsname() As String
            Get
                Return CType(Me("obsname"), String)
            End Get
            Set
                Me("obsname") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property cc_email1() As String
            Get
                Return CType(Me("cc_email1"), String)
            End Get
            Set
                Me("cc_email1") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property cc_email2() As String
            Get
                Return CType(Me("cc_email2"), String)
            End Get
            Set
                Me("cc_email2") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ccemail3() As String
            Get
                Return CType(Me("ccemail3"), String)
            End Get
            Set
                Me("ccemail3") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ccemail4() As String
            Get
                Return CType(Me("ccemail4"), String)
            End Get
            Set
                Me("ccemail4") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ccemail5() As String
            Get
                Return CType(Me("ccemail5"), String)
            End Get
            Set
                Me("ccemail5") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ccemail6() As String
            Get
                Return CType(Me("ccemail6"), String)
            End Get
            Set
                Me("ccemail6") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ccemail7() As String
            Get
                Return CType(Me("ccemail7"), String)
            End Get
            Set
                Me("ccemail7") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property cceamail8() As String
            Get
                Return CType(Me("cceamail8"), String)
            End Get
            Set
                Me("cceamail8") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ccemail9() As String
            Get
                Return CType(Me("ccemail9"), String)
            End Get
            Set
                Me("ccemail9") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ccemail10() As String
            Get
                Return CType(Me("ccemail10"), String)
            End Get
            Set
                Me("ccemail10") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property SMTPHost() As String
            Get
                Return CType(Me("SMTPHost"), String)
            End Get
            Set
                Me("SMTPHost") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property SmtpPort() As String
            Get
                Return CType(Me("SmtpPort"), String)
            End Get
            Set
                Me("SmtpPort") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property EmailPassword() As String
            Get
                Return CType(Me("EmailPassword"), String)
            End Get
            Set
                Me("EmailPassword") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Email() As String
            Get
                Return CType(Me("Email"), String)
            End Get
            Set
                Me("Email") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property PathString() As String
            Get
                Return CType(Me("PathString"), String)
            End Get
            Set
                Me("PathString") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property SROpath_() As String
            Get
                Return CType(Me("SROpath_"), String)
            End Get
            Set
                Me("SROpath_") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property DomeDriver() As String
            Get
                Return CType(Me("DomeDriver"), String)
            End Get
            Set
                Me("DomeDriver") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MountDriver() As String
            Get
                Return CType(Me("MountDriver"), String)
            End Get
            Set
                Me("MountDriver") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("www.google.com")>
        Public Property PingHost() As String
            Get
                Return CType(Me("PingHost"), String)
            End Get
            Set
                Me("PingHost") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property backColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("backColor"), Global.System.Drawing.Color)
            End Get
            Set
                Me("backColor") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2000-01-01 21:00:00")>
        Public Property OpenTime() As Date
            Get
                Return CType(Me("OpenTime"), Date)
            End Get
            Set
                Me("OpenTime") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2000-01-01 05:00:00")>
        Public Property CloseTime() As Date
            Get
                Return CType(Me("CloseTime"), Date)
            End Get
            Set
                Me("CloseTime") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property travelTime() As Double
            Get
                Return CType(Me("travelTime"), Double)
            End Get
            Set
                Me("travelTime") = Value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.SkyAlertCommand.My.MySettings
            Get
                Return Global.SkyAlertCommand.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
