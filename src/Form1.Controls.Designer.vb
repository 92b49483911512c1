Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents TimerSound As System.Windows.Forms.Timer
    Friend WithEvents lblTravel As System.Windows.Forms.Label
    Friend WithEvents TimerTravel As System.Windows.Forms.Timer
    Friend WithEvents TimerCalibrate As System.Windows.Forms.Timer
    Friend WithEvents lblBckgrd As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents timerReopen As System.Windows.Forms.Timer
    Friend WithEvents ActivityMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TimerDaylight As System.Windows.Forms.Timer
    Friend WithEvents TimerPing As System.Windows.Forms.Timer
    Friend WithEvents TimerCloseCheck As System.Windows.Forms.Timer
    Friend WithEvents TimerDriverCheck As System.Windows.Forms.Timer
    Friend WithEvents TimerBoltwood As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MotorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerScopePark As System.Windows.Forms.Timer
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TimerParkCheck As System.Windows.Forms.Timer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblAutoMode As System.Windows.Forms.Label
    Friend WithEvents PanelMode As System.Windows.Forms.Panel
    Friend WithEvents PicBoxComm As System.Windows.Forms.PictureBox
    Friend WithEvents PicBoxData As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TimerComm As System.Windows.Forms.Timer
    Friend WithEvents TimerDataIcon As System.Windows.Forms.Timer
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents TimerDuskOpen As System.Windows.Forms.Timer
    Friend WithEvents TimerDawnClose As System.Windows.Forms.Timer
    Friend WithEvents TimerDew As System.Windows.Forms.Timer
    Friend WithEvents TimerAlertSound As System.Windows.Forms.Timer
    Friend WithEvents TimerSMSDelay As System.Windows.Forms.Timer
    Friend WithEvents TimerSafeMessage As System.Windows.Forms.Timer
    Friend WithEvents TimerSkyRoofOpen As System.Windows.Forms.Timer
    Friend WithEvents TimerSkyRoofClose As System.Windows.Forms.Timer
    Friend WithEvents TimerSkyRoofMotionAlert As System.Windows.Forms.Timer
    Friend WithEvents TimerParkAlert As System.Windows.Forms.Timer
    Friend WithEvents TimerDuskOpenOffset As System.Windows.Forms.Timer
    Friend WithEvents lblCountdown As System.Windows.Forms.Label

End Class
