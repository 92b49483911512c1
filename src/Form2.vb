' Holds the designer half of a Windows Forms settings window: the Dispose override, the control
' fields, and a set of public state fields that other code reads and writes directly. The
' constructor builds the controls before anything else touches these fields. Dispose tears down
' the component container when the form is closed or disposed. Fields marked Shared hold one value
' for the whole process, so every Form2 instance and every other class sees the same mail, carrier
' and recipient strings. The instance fields belong to a single window.
Imports ASCOM.Utilities
Imports System.IO.Ports
Imports System.Threading
Imports System.Deployment.Application


Imports ASCOM.DeviceInterface

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Form cleanup run even if disposing the component
        ' container throws, so the window handle and child controls are still released.
        Try
            ' Managed components are disposed only when disposing is True, which is the call from
            ' Dispose(), not from a finalizer. The Nothing check covers a form whose container was
            ' never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing the same disposing flag on lets Form apply the matching managed or unmanaged
            ' cleanup to its own handle and controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach through Handles clauses. Assigning a new object to
    ''' any of these fields moves those handlers from the old object to the new one, so controls
    ''' should be swapped by assigning the field.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnOpenPath As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnSaveExit As System.Windows.Forms.Button
    Friend WithEvents btnChooseAscom As System.Windows.Forms.Button
    Friend WithEvents btnConnectAscom As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblConnect As System.Windows.Forms.Label
    Friend WithEvents WindNumericUpDownThreshold As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NumUpDnHumidityThreshold As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMph_Kmh As System.Windows.Forms.Label
    Friend WithEvents lblconnectScope As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnMountConnect As System.Windows.Forms.Button
    Friend WithEvents btnMountChoose As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents NumUpDnTemperatureThreshold As System.Windows.Forms.NumericUpDown
    Friend WithEvents AtParkCheckbox As System.Windows.Forms.CheckBox
    Friend WithEvents btnParkScope As System.Windows.Forms.Button
    Friend WithEvents CheckBoxAscomParked As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckboxWind_Close As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDn_WindCloseMinutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumUpDnTooCloudyMinutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxTooCloudy As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxTooHumid As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownWetMinutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxTooWet As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents NumUpDnTooHumidMinutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxTemperature As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents NumUpDnTooColdMinutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblTempScale As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents btnDewHeater As System.Windows.Forms.Button
    Friend WithEvents CheckBoxDewHeater As System.Windows.Forms.CheckBox
    Friend WithEvents rbtnFarenheit As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnCelsius As System.Windows.Forms.RadioButton
    Friend WithEvents AutoConnectCheckbox As System.Windows.Forms.CheckBox
    Friend WithEvents AutoConnectMountCheckbox As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CheckBoxSMS As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents OpenScriptCkbx As System.Windows.Forms.CheckBox
    Friend WithEvents CloseRoofScriptCkbx As System.Windows.Forms.CheckBox
    Friend WithEvents CloseScriptBtn As System.Windows.Forms.Button
    Friend WithEvents OpenScriptBtn As System.Windows.Forms.Button
    Friend WithEvents OpenRoofScriptDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CloseRoofScriptDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CloseScriptTextbox As System.Windows.Forms.TextBox
    Friend WithEvents OpenScriptTextbox As System.Windows.Forms.TextBox
    Friend WithEvents failureCkbx As System.Windows.Forms.CheckBox
    Friend WithEvents ckbxWeatherFile As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A BackgroundWorker runs DoWork off the UI thread. Any work it does with the controls
    ''' declared here has to be marshalled back, for example through ReportProgress or
    ''' RunWorkerCompleted.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnCalibrate As System.Windows.Forms.Button
    Friend WithEvents ckbxGraphic As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents numUpDnWxokay As System.Windows.Forms.NumericUpDown
    Friend WithEvents ckbxReopen As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnColor As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents CheckBoxDaylightReOpen As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTooLight As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownBrightness As System.Windows.Forms.NumericUpDown
    Friend WithEvents internetckbx As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSRO As System.Windows.Forms.Button
    Friend WithEvents ckbxSRO As System.Windows.Forms.CheckBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' These Windows Forms timers raise Tick on the UI thread through the message loop. Their
    ''' handlers can touch controls directly, but a slow handler freezes the window while it runs.
    ''' </summary>
    Friend WithEvents TimerSROroof As System.Windows.Forms.Timer
    Friend WithEvents TimerRetry As System.Windows.Forms.Timer
    Friend WithEvents TimerRfColor As System.Windows.Forms.Timer
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnSetSchedule As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TimerSMSError As System.Windows.Forms.Timer
    Friend WithEvents Label5 As System.Windows.Forms.Label

    ''' <summary>
    ''' These public instance fields have no synchronization and live only as long as this window
    ''' object. New windows start with strings as Nothing, integers at 0 and Booleans False.
    ''' </summary>
    Public tempString As String
    Public DewHeaterToggle As Integer
    ''' <summary>
    ''' Shared means one copy per process, no matter how many Form2 windows exist, so a value set
    ''' through one window is seen by all. CellCarrier0 through CellCarrier10 give eleven slots, and
    ''' cellCarrierTemp is a separate twelfth string.
    ''' </summary>
    Public Shared MessageString As String
    Public Shared CellCarrier0 As String
    Public Shared CellCarrier1 As String
    Public Shared CellCarrier2 As String
    Public Shared CellCarrier3 As String
    Public Shared CellCarrier4 As String
    Public Shared CellCarrier5 As String
    Public Shared CellCarrier6 As String
    Public Shared CellCarrier7 As String
    Public Shared CellCarrier8 As String
    Public Shared CellCarrier9 As String
    Public Shared CellCarrier10 As String
    Public Shared cellCarrierTemp As String

    Public OpenRoofScriptFilename As String
    Public CloseRoofScriptFilename As String
    Public ComPortName As String
    Public domeConnectCount As Integer
    Public mountConnectCount As Integer

    ''' <summary>
    ''' Mail settings are plain shared strings, with ssl_switch as a shared Boolean flag. serverPort
    ''' is kept as a String, so any numeric use needs a conversion that can fail on empty or
    ''' non-numeric text.
    ''' </summary>
    Public Shared mailName As String
    Public Shared carrierName As String
    Public Shared pw As String
    Public Shared serverPort As String
    Public Shared serverHost As String
    Public Shared ssl_switch As Boolean

    ''' <summary>
    ''' There are ten email slots, numbered 1 to 10, and eleven cell number slots, numbered 0 to 10,
    ''' plus the unsuffixed cellNumber. VB identifiers are case-insensitive, so a new member spelled
    ''' CellNumber would collide with cellNumber.
    ''' </summary>
    Public Shared email1 As String
    Public Shared email2 As String
    Public Shared email3 As String
    Public Shared email4 As String
    Public Shared email5 As String
    Public Shared email6 As String
    Public Shared email7 As String
    Public Shared email8 As String
    Public Shared email9 As String
    Public Shared email10 As String
    Public Shared cellNumber As String
    Public Shared cellnumber0 As String
    Public Shared cellnumber1 As String
    Public Shared cellnumber2 As String
    Public Shared cellnumber3 As String
    Public Shared cellnumber4 As String
    Public Shared cellnumber5 As String
    Public Shared cellnumber6 As String
    Public Shared cellnumber7 As String
    Public Shared cellnumber8 As String
    Public Shared cellnumber9 As String
    Public Shared cellnumber10 As String
    ''' <summary>
    ''' messageSuccess is public, but recipientFailed is reachable only from Form2 code. Both are
    ''' Shared, so every window reads and overwrites the same flag.
    ''' </summary>
    Public Shared messageSuccess As Boolean
    Private Shared recipientFailed As Boolean

    ''' <summary>
    ''' Color is a structure, so these fields start as Color.Empty rather than Nothing until
    ''' assigned. Code comparing them to a real color before assignment sees them as unequal.
    ''' </summary>
    Public dotColor As Color
    Public hdwrColor As Color
    ''' <summary>
    ''' pingCounter and internetFailure begin at 0 and False for each new window, because they are
    ''' instance fields.
    ''' </summary>
    Public pingCounter As Integer
    Public internetFailure As Boolean

    Public SROpath As String
    Public rcount As Integer
    Public RoofWord As String
    Public rfColor As Color
    Public Shared mailSubject As String
    Public Shared obsName As String
    Public Shared i As Integer
    Public firmVers As String

    ''' <summary>
    ''' InitializeComponent has to run first, because until it does every WithEvents control field
    ''' is Nothing. Touching a control earlier, for example from a field initializer, raises a
    ''' NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
