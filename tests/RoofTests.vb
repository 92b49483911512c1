Imports SkyAlertCommand.My

''' <summary>
''' Drives the running program through its roof and mount controls and checks the labels, flags,
''' timers and activity log that follow, with the simulated dome and telescope set by key=value knob
''' lines such as travel=1. Each test starts the program, sets the knobs, clicks or changes controls
''' inside Run, then polls with WaitFor up to a limit in seconds. The xUnit collection "Program"
''' keeps these tests from running in parallel with each other, since they drive the same program
''' and the stub's devices are shared per driver id.
''' </summary>
<Collection("Program")>
Public Class RoofTests
    ''' <summary>
    ''' Later tests call this after connecting, so each close path starts from a roof that reads
    ''' open.
    ''' </summary>
    Private Shared Sub OpenTheRoof()
        Run(Sub() Main.btnOpen.PerformClick())
        Assert.True(WaitFor(Function() Main.lblStatus.Text = "Roof Open", 5))
    End Sub

    <Fact>
    Public Sub ChooseConnectAndOpenReachRoofOpenAndLogTheUsersOpen()
        StartProgram()
        ' travel=1 gives one-second moves, and domeid is what Dome.Choose returns, so the Choose
        ' button must show and store exactly that id.
        Device("travel=1", "domeid=Test.Chosen.Dome")
        Run(Sub()
                Main.OptionsToolStripMenuItem.PerformClick()
                Settings.btnChooseAscom.PerformClick()
                Assert.Equal("Test.Chosen.Dome", Settings.lblConnect.Text)
                Assert.Equal("Test.Chosen.Dome", MySettings.Default.DomeDriver)
                Settings.btnConnectAscom.PerformClick()
                Assert.Equal("Test.Chosen.Dome", Settings.lblConnect.Text)
                ' No firmware knob is set, so the stub's default answer of 9.0 is expected.
                Assert.Equal("9.0", Settings.firmVers)
                Main.btnClose.PerformClick()
            End Sub)
        ' The roof has to read closed before Open is tried, or the opening label would never
        ' appear.
        Assert.True(WaitFor(Function() Main.lblStatus.Text = "Roof Closed", 5))
        Run(Sub() Main.btnOpen.PerformClick())
        Assert.True(WaitFor(Function() Main.LblOpen.Text = "Opening", 2))
        Assert.True(WaitFor(Function() Main.LblOpen.Text = "Open", 5))
        Assert.Contains("<User> opened roof " & vbCrLf, ActivityLog())
        ' A second click disconnects.
        Run(Sub()
                Settings.btnConnectAscom.PerformClick()
                Assert.False(Main.domeConnected)
                Assert.Equal("Connect", Settings.btnConnectAscom.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub CloseWaitsForTheParkSwitchThenCloses()
        StartProgram()
        ConnectRoof()
        OpenTheRoof()
        ' parkswitch=false makes Dome.AtPark report the telescope off its park switch, so a Close
        ' with the park check on must wait instead of moving.
        Device("travel=1", "parkswitch=false")
        Run(Sub()
                Settings.AtParkCheckbox.Checked = True
                Main.btnClose.PerformClick()
                Assert.True(Main.requestClose)
            End Sub)
        Assert.True(WaitFor(Function() Main.lblStatus.Text = "Telescope Parking...", 3))
        ' 1.5 seconds is longer than the one-second travel, so a roof still reading Open shows no
        ' close was sent while the switch was open.
        Threading.Thread.Sleep(1500)
        Run(Sub() Assert.Equal("Open", Main.LblOpen.Text))
        ' Closing the switch lets the waiting close go ahead; six seconds covers the poll plus the
        ' travel.
        Device("travel=1", "parkswitch=true")
        Assert.True(WaitFor(Function() Main.LblClosed.Text = "Closed", 6))
        Assert.Contains("<User> closed roof " & vbCrLf, ActivityLog())
    End Sub

    <Fact>
    Public Sub CloseWithTheAscomParkCheckParksTheMountFirst()
        StartProgram()
        ConnectRoof()
        OpenTheRoof()
        ' scopeparked=false leaves the mount unparked; the stub parks it one second after Park is
        ' called.
        Device("travel=1", "scopeparked=false")
        Run(Sub()
                Settings.btnMountConnect.PerformClick()
                Assert.True(Settings.btnParkScope.Enabled)
                Settings.CheckBoxAscomParked.Checked = True
                Main.btnClose.PerformClick()
                Assert.True(Main.requestClose)
                ' The mount has to park first, so the roof is not closing yet right after the
                ' click.
                Assert.False(Main.roofClosing)
            End Sub)
        Assert.True(WaitFor(Function() Main.LblParked.Text = "Scope Parked", 4))
        Assert.True(WaitFor(Function() Main.LblClosed.Text = "Closed", 6))
    End Sub

    <Fact>
    Public Sub AScopeThatLeavesParkWhileClosingStopsTheRoof()
        StartProgram()
        ConnectRoof()
        OpenTheRoof()
        ' Five seconds of travel keeps the roof closing long enough to open the park switch during
        ' the move.
        Device("travel=5")
        Run(Sub()
                Settings.AtParkCheckbox.Checked = True
                Main.btnClose.PerformClick()
            End Sub)
        Assert.True(WaitFor(Function() Main.LblClosed.Text = "Closing", 3))
        Device("travel=5", "parkswitch=false")
        Assert.True(WaitFor(Function() Main.lblStatus.Text = "Roof Stopped", 4))
        Assert.Contains("SkyRoof stopped roof because the telescope left park", ActivityLog())
        Run(Sub() Assert.True(Main.TimerParkAlert.Enabled))
    End Sub

    <Fact>
    Public Sub StopWhileMovingShowsStopped()
        StartProgram()
        ConnectRoof()
        ' Five seconds of travel leaves time to press Stop while the roof still reads Opening.
        Device("travel=5")
        Run(Sub() Main.btnOpen.PerformClick())
        Assert.True(WaitFor(Function() Main.LblOpen.Text = "Opening", 3))
        Run(Sub() Main.btnStop.PerformClick())
        Assert.True(WaitFor(Function() Main.lblStatus.Text = "Roof Stopped", 3))
        Run(Sub()
                Assert.Equal("Stopped", Main.LblOpen.Text)
                Assert.False(Main.roofOpening)
            End Sub)
    End Sub

    <Fact>
    Public Sub FirstOpeningMeasuresTheTravelTimeAndLaterMotionMovesTheTravelBar()
        StartProgram()
        ConnectRoof()
        Device("travel=2")
        Run(Sub() Main.btnOpen.PerformClick())
        Assert.True(WaitFor(Function() Main.lblStatus.Text = "Roof Open", 6))
        Run(Sub()
                ' With travel=2 the measured time must fall between 1 and 3 seconds, which allows
                ' for polling delay.
                Assert.InRange(Main.travelTime, 1.0, 3.0)
                Assert.True(MySettings.Default.notFirstRun)
                Main.btnClose.PerformClick()
            End Sub)
        Assert.True(WaitFor(Function() Main.LblClosed.Text = "Closing", 3))
        ' Any width under 315 counts as the travel bar having moved during the close.
        Assert.True(WaitFor(Function() Main.lblTravel.Width < 315, 3))
    End Sub

    <Fact>
    Public Sub AJammedRoofRaisesTheMotionErrorAlarm()
        StartProgram()
        ConnectRoof()
        ' jammed=true makes Open and Close do nothing, so the roof never reaches its target and
        ' the motion check must fire.
        Device("travel=1", "jammed=true")
        Run(Sub()
                Settings.failureCkbx.Checked = True
                Main.btnOpen.PerformClick()
                ' A 1500 ms interval lets the open timer fire well inside the four-second wait
                ' below.
                Main.TimerSkyRoofOpen.Interval = 1500
            End Sub)
        Assert.True(WaitFor(Function() SkyAlertCommand.My.MyProject.Forms.Form14.Visible, 4))
        Assert.Contains("Roof motion error detected", ActivityLog())
        Run(Sub()
                Assert.True(Main.TimerSkyRoofMotionAlert.Enabled)
                MyProject.Forms.Form14.btnOK.PerformClick()
                Assert.False(Main.TimerSkyRoofMotionAlert.Enabled)
                ' The alarm runs its 20 plays through, then the roof jams again.
                Main.TimerSkyRoofMotionAlert.Interval = 10
                Main.TimerSkyRoofMotionAlert.Enabled = True
            End Sub)
        Assert.True(WaitFor(Function() Not Main.TimerSkyRoofMotionAlert.Enabled, 3))
        Run(Sub()
                Main.btnOpen.PerformClick()
                Main.TimerSkyRoofOpen.Interval = 500
            End Sub)
        Assert.True(WaitFor(Function() MyProject.Forms.Form14.Visible, 4))
        ' At 100 ms, half a second is about five ticks, far short of 20 plays, so the alarm timer
        ' must still be running.
        Run(Sub() Main.TimerSkyRoofMotionAlert.Interval = 100)
        Threading.Thread.Sleep(500)
        Run(Sub() Assert.True(Main.TimerSkyRoofMotionAlert.Enabled))
    End Sub

    <Fact>
    Public Sub HardContactClosureClosesTheRoofForAnUpToDateDriver()
        StartProgram()
        ' These knobs make the dome report driver version 1.8 and firmware 9.1, the up-to-date
        ' case this test needs.
        Device("travel=1", "domeid=ASCOM.SkyRoof.Dome", "driverversion=1.8", "firmware=9.1")
        Run(Sub()
                Main.OptionsToolStripMenuItem.PerformClick()
                Settings.btnChooseAscom.PerformClick()
                Settings.btnConnectAscom.PerformClick()
            End Sub)
        OpenTheRoof()
        ' parkclose=true makes Action("parkclose") answer "true", the hard-contact close input,
        ' with no close clicked.
        Device("travel=1", "domeid=ASCOM.SkyRoof.Dome", "driverversion=1.8", "firmware=9.1", "parkclose=true")
        Assert.True(WaitFor(Function() Main.LblClosed.Text = "Closed", 5))
    End Sub

    <Fact>
    Public Sub ALostDomeDriverRaisesForm16AfterItsRetries()
        StartProgram()
        ConnectRoof()
        ' offline=true makes every dome call throw, so the polling fails and the driver check
        ' timer starts its retries.
        Device("travel=1", "offline=true")
        Assert.True(WaitFor(Function() Main.TimerDriverCheck.Enabled, 5))
        ' A 50 ms interval runs through the retries quickly enough to reach Form16 within five
        ' seconds.
        Run(Sub() Main.TimerDriverCheck.Interval = 50)
        Assert.True(WaitFor(Function() MyProject.Forms.Form16.Visible, 5))
        Assert.Contains("SkyRoof Warning-SkyRoof has lost communication with the dome driver.", ActivityLog())
        ' And, not AndAlso, is fine here; the check is only that both timers are not running
        ' together.
        Run(Sub() Assert.False(Main.TimerArduino.Enabled And Main.TimerDriverCheck.Enabled))
    End Sub

    <Fact>
    Public Sub ADriverThatAnswersAgainDuringTheRetriesIsPolledAgainWithoutForm16()
        StartProgram()
        ConnectRoof()
        Device("travel=1", "offline=true")
        Assert.True(WaitFor(Function() Main.TimerDriverCheck.Enabled, 5))
        ' Clearing offline while the retries are still running must let the driver reconnect
        ' without the lost-driver form.
        Device("travel=1")
        Run(Sub() Main.TimerDriverCheck.Interval = 100)
        Assert.True(WaitFor(Function() Main.domeConnected, 3))
        OpenTheRoof()
        Run(Sub()
                Assert.False(Main.TimerDriverCheck.Enabled)
                Assert.False(MyProject.Forms.Form16.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub AMountThatStopsAnsweringIsMarkedLost()
        StartProgram()
        Run(Sub()
                Main.OptionsToolStripMenuItem.PerformClick()
                Settings.btnMountConnect.PerformClick()
                Assert.True(Main.mountConnected)
                Main.TimerMount.Interval = 100
            End Sub)
        ' mountoffline=true makes Telescope.Connected read False, which the 100 ms mount timer
        ' should notice within three seconds.
        Device("travel=1", "mountoffline=true")
        Assert.True(WaitFor(Function() Not Main.mountConnected, 3))
        Run(Sub()
                Assert.Equal("Not Connected", Settings.lblconnectScope.Text)
                Assert.False(Settings.btnParkScope.Enabled)
            End Sub)
        Assert.Contains("Warning-SkyRoof has lost communication with the mount.", ActivityLog())
    End Sub
End Class
