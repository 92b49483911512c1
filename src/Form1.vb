' Holds the state and control references for a Windows Forms window that drives an observatory
' dome or roof and a telescope through ASCOM driver objects. Public fields carry the latest
' weather readings, one-shot alert flags, counters, and the dusk, dawn, sunrise and sunset times.
' Any code holding a Form1 reference may read or overwrite these fields, since nothing here guards
' access. The buttons, labels, panels, menu items and timers are WithEvents fields, so their
' events reach handlers on the UI thread through Handles clauses. Construction runs
' InitializeComponent, and Dispose releases the components container before the base form.
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Runtime.InteropServices
Imports System.Xml.Serialization
Imports System.Windows.Forms
Imports System.Media
Imports System.Net.Mail
Imports System.Threading
Imports System.Deployment.Application
Imports ASCOM.DeviceInterface
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form
    'This is a modification of SkyRoof.  SkyRoof carries the basic concepts
    'of SkyAlert forward but does all control through ASCOM drivers
    '
    Public PathString As String
#Region "Dome declarations"
    ''' <summary>
    ''' Late-bound wrapper around whichever ASCOM dome driver is selected. It stays Nothing until an
    ''' instance is created, so every use needs a prior assignment or a Nothing check.
    ''' </summary>
    Public myDome As ASCOM.DriverAccess.Dome
#End Region
    ''' <summary>
    ''' Same pattern for the mount: an ASCOM telescope wrapper that is Nothing until a driver
    ''' instance is created and connected.
    ''' </summary>
    Public myScope As ASCOM.DriverAccess.Telescope ' Create a scope object
#Region "Necessary declarations for original SkyRoof"
    ''' <summary>
    ''' ShutterState is the ASCOM.DeviceInterface enum for open, closed, opening, closing and error.
    ''' As an enum field it holds the enum's zero value until something assigns it.
    ''' </summary>
    Public RoofStatus As ShutterState
    Public roofPosition As Integer
    Public domeConnected As Boolean
    Public brightness As Integer
    Public dampness As Integer
    Public skyCondition As Integer
    ''' <summary>
    ''' These readings are Doubles that default to 0.0, so a value used before the first weather
    ''' update reads as zero rather than as missing.
    ''' </summary>
    Public humidity As Double
    Public ambient As Double
    Public dewPoint As Double
    Public skyTemp As Double
    Public windSpeed As Double
    Public dotString As String
    Public dotCount As Integer
    Public requestClose As Boolean
    Public mountConnected As Boolean
    ''' <summary>
    ''' Unassigned, this holds Date.MinValue, so any age computed from it before the first
    ''' assignment comes out very large.
    ''' </summary>
    Public wxFileTime As Date
    Public loopIteration As Integer
    Public currentLoopIteration As Integer
    Public ParkState As Boolean
    Public rslt As Boolean
    'Mod variables
    Public TemperatureScale As String
    Public farenheitScale As Boolean
    Public windScale As String
    Public sensorTemp As Double
    Public heaterPower As Integer
    Public wet As Integer
    Public elapsedTime As Integer
    Public elapsedDays As Double
    Public currentRain As Integer
    Public closeCommand As Integer
    Public Alert As Integer
    Public windAlert As Integer
    Public stopClicked As Boolean
    Public logMessage As String
    Public alertCondition As String
    Public originator As String
    Public localUser As String
    ''' <summary>
    ''' Both names take the Color type from the single As clause, and each starts as Color.Empty
    ''' until assigned.
    ''' </summary>
    Public previousopenColor, previouscloseColor As Color
    Public hovering As Boolean
    ''' <summary>
    ''' These Boolean flags start False. They are plain values with no reset logic of their own, so
    ''' whatever code sets one also decides when it is cleared.
    ''' </summary>
    Public FileAgeAlertSent As Boolean
    Public RainAlertSent As Boolean
    Public CloudAlertSent As Boolean
    Public HumidityAlertSent As Boolean
    Public WindAlertSent As Boolean
    Public TemperatureAlertSent As Boolean
    ''' <summary>
    ''' Shared, so one value serves all Form1 instances and can be read as Form1.MailMessageOn
    ''' without an instance. The same holds for SmsMessageOn below.
    ''' </summary>
    Public Shared MailMessageOn As Boolean
    Public Shared SmsMessageOn As Boolean
    Public LabelAlertToggle As Integer
    Public AlertCounter As Integer
    Public ReadErrorCounter As Integer
    Public TempThreshold As Double
    Public OpenScriptExecuted As Boolean 'These two variables used to execute scripts for CCDSoft
    Public CloseScriptExecuted As Boolean
    Public OldFormat As Boolean 'Poor man's version control
    Public warningSent As Boolean
    Public ambientF As Double
    Public TempScaleOverride As Boolean
    Public readAlertSent As Boolean
    Public openCircuit As Boolean
    Public alertMessageSent As Boolean
    Public SubRoutineName As String
    Public ErrorMessage As String
    Public warningShown As Boolean
    Public fileAgeLoop As Integer
    Public idString As String
    Public hardwareString As String
    Public domeDriverName As String
    Public openMessageSent As Boolean
    Public closeMessageSent As Boolean
    Public motionAlertSent As Boolean
    Public soundCounter As Integer
    Public roofOpening As Boolean
    Public roofClosing As Boolean
    Public dewHeaterPower As Boolean
    Public StopSubDone As Boolean
    Public notFirstRun As Boolean
    ''' <summary>
    ''' These are Doubles, so fractional results survive arithmetic between the counter, the time
    ''' and the factor without integer truncation.
    ''' </summary>
    Public travelCounter As Double
    Public travelTime As Double
    Public travelTimeFactor As Double
    Public wxClosedRoof As Boolean
    Public mycolor As Color
    Public dusk As Boolean
    Public useSummerTime As Boolean
    Public duskCheck As Integer
    Public dawnCheck As Integer
    Public Safe As Boolean
    '++++++++++++++++++++++++++++
    Public version As String
    Public portErrorCount As Integer
    Public firstRun As Boolean
    Public gdDelay As Boolean
    Public weatherLog As String
    Public errReslt As String
    Public wcount As Integer
    Public parkCounter As Integer
    Public scheduledTime As Boolean
    'Different error messages
    Public er1, er2, er3, er4, er5, er6, er7, er8, er9, er10, er11, er12, er13 As Boolean
    Public autoInvoked As Boolean
    Public duskOpened As Boolean
    Public prevWxString As String
    Public dawnClosed As Boolean
    Public localAlert As Boolean
    Public error11 As Integer
    Public soundCounter2 As Integer
    Public errorAlertMessageSent As Boolean
    ''' <summary>
    ''' As above, all five names share the Boolean type and start False.
    ''' </summary>
    Public ltCloudAlertsent, dampAlertSent, tempApproachAlertSent, windApproachAlertSent, humidityApproachAlertSent As Boolean
    Public wasSafe As Boolean
    Public driverCheckCount As Integer
    Public itm As String
    ''' <summary>
    ''' Both counters are Integer and start at zero.
    ''' </summary>
    Public soundCounter3, soundCounter4 As Integer
    Public duskAbort As Boolean 'Flag for failed open
    Public dAcounter As Integer
    Public ddCheck As Integer
    Public dTimeCheck As Integer
    ''' <summary>
    ''' Date and DateTime are the same type here. Unassigned, these hold Date.MinValue, so
    ''' comparisons with Now give meaningful results only after the times have been computed.
    ''' </summary>
    Public duskOpenTime As Date 'adjusted time for opening the roof
    Public dawnCount As Integer
    Public dawnOffsetValue As Integer 'Specific to the scenario that the dawn close time occurs the morning of
    Public dawnCloseTime As Date 'Adjusted time for closing the roof
    Public duskOffsetValue As Integer

    Public sunRiseOffset As Integer
    Public sunsetOffset As Integer
    ''' <summary>
    ''' The adjusted sunrise and sunset, like sunRise and sunSet below, hold Date.MinValue until
    ''' computed.
    ''' </summary>
    Public adjustedSunrise As DateTime
    Public adjustedSunset As DateTime
    ''' <summary>
    ''' Both coordinates are Doubles that default to 0.0 until assigned.
    ''' </summary>
    Public longitude, latitude As Double
    Public sunRise As DateTime
    Public sunSet As DateTime
    Public preDawn As Boolean 'flag to declare pre dawn time frame
    Public preDawnScheduled As Boolean 'flag to declare the time of day between the scheduled dawn time and 1 hour after
    Public panelModeCount As Integer 'Easy way to display when no actions are being executed
    Public DomeName As String 'Get the selected driver Name for display to the user
    Public DomeDriverVersion As String 'Get the version number of the driver chosen
    Public parkcloseflip As Boolean 'flag to stop motion detector
#End Region

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor. The control fields below
    ''' are Nothing until InitializeComponent assigns them, so no control may be touched before this
    ''' call completes.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees that MyBase.Dispose still runs if releasing the container throws.
        Try
            ' disposing is False when called from the finalizer, where other managed objects may
            ' already be finalized. The container is therefore released only on an explicit
            ' Dispose, and components is Nothing when nothing was ever added to it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form then releases its window handle and its child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach through Handles clauses. Assigning a different control to the
    ''' field moves those handlers to the new control automatically.
    ''' </summary>
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblAmbient As System.Windows.Forms.Label
    Friend WithEvents LblSkyTemp As System.Windows.Forms.Label
    Friend WithEvents lblDew As System.Windows.Forms.Label
    Friend WithEvents lblSkyCond As System.Windows.Forms.Label
    Friend WithEvents lblMoisture As System.Windows.Forms.Label
    Friend WithEvents lblWind As System.Windows.Forms.Label
    Friend WithEvents LblHumidity As System.Windows.Forms.Label
    Friend WithEvents lblLight As System.Windows.Forms.Label
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so handlers can update labels directly. A
    ''' slow handler, however, freezes the window and delays ticks from every other timer.
    ''' </summary>
    Friend WithEvents timerClarity As System.Windows.Forms.Timer
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents TimerCollision As System.Windows.Forms.Timer
    Friend WithEvents timerBusy As System.Windows.Forms.Timer
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents TimerDots As System.Windows.Forms.Timer
    Friend WithEvents TimerArduino As System.Windows.Forms.Timer
    ''' <summary>
    ''' Five separate timers, each with its own Interval and Enabled state, so each can be started
    ''' or stopped without affecting the others.
    ''' </summary>
    Friend WithEvents Timer_Wind As System.Windows.Forms.Timer
    Friend WithEvents Timer_Cloudy As System.Windows.Forms.Timer
    Friend WithEvents Timer_Rain As System.Windows.Forms.Timer
    Friend WithEvents Timer_Humidity As System.Windows.Forms.Timer
    Friend WithEvents Timer_Temperature As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TimerMount As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label_Alert As System.Windows.Forms.Label
    Friend WithEvents LblOpen As System.Windows.Forms.Label
    Friend WithEvents LblClosed As System.Windows.Forms.Label
    Friend WithEvents LblParked As System.Windows.Forms.Label
    Friend WithEvents IconDew As System.Windows.Forms.Label
    Friend WithEvents IconCloud As System.Windows.Forms.Label
    Friend WithEvents IconRain As System.Windows.Forms.Label
    Friend WithEvents IconHumidity As System.Windows.Forms.Label
    Friend WithEvents IconWind As System.Windows.Forms.Label
    Friend WithEvents IconTemp As System.Windows.Forms.Label
    ''' <summary>
    ''' Another UI-thread timer; its ticks queue behind any running handler, like the timers above.
    ''' </summary>
    Friend WithEvents AlertLabelTimer As System.Windows.Forms.Timer
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TimerRoofClose As System.Windows.Forms.Timer
    Friend WithEvents UpdateMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Also a UI-thread timer with the same ordering constraints as the other timers.
    ''' </summary>
    Friend WithEvents TimerRoofMotion As System.Windows.Forms.Timer
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents lblMotion As System.Windows.Forms.Label

End Class
