Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Each test opens frmMain's port on its own stubs/controller and checks the lines the controller
''' received. The SerialEvents watcher raises DataReceived, as it does when the program starts.
''' </summary>
Public Class SerialTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance for each test, so this shared flag starts the watcher thread
    ''' only once per process.
    ''' </summary>
    Private Shared watching As Boolean
    ''' <summary>
    ''' The field initializer runs before the constructor body, so the controller's link path
    ''' already exists when the form opens it.
    ''' </summary>
    Private ReadOnly controller As New Controller()
    Private ReadOnly form As frmMain

    Public Sub New()
        If Not watching Then
            SerialEvents.StartWatcher()
            watching = True
        End If
        form = ShowMain()
        form.cmbPort1.Text = controller.Port
        ' xUnit does not call Dispose when a constructor throws, so a failed connect cleans up
        ' here itself and then rethrows.
        Try
            form.btnConnect1.PerformClick()
        Catch
            Dispose()
            Throw
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        ' This kills the controller process and deletes the temporary link path.
        controller.Dispose()
    End Sub

    <Fact>
    Public Sub OpenAndClose_RefusingPortAndBaudChangesWhileOpen()
        Assert.Equal("Live", form.btnConnect1.Text)
        Assert.True(form.SerialPort1.IsOpen)
        ' Items.Add returns the new index, so selecting it changes the selection while the port is
        ' open.
        form.cmbPort1.SelectedIndex = form.cmbPort1.Items.Add(controller.Port)
        Assert.Equal("Valid only if port is Closed", form.MessagesLbl.Text)
        form.MessagesLbl.Text = ""
        form.cmbBaud1.SelectedIndex = 0
        Assert.Equal("Valid only if port is Closed", form.MessagesLbl.Text)
        ' The refused changes left the port name as it was.
        Assert.Equal(controller.Port, form.SerialPort1.PortName)
        form.btnConnect1.PerformClick()
        Assert.Equal("Open", form.btnConnect1.Text)
        Assert.False(form.SerialPort1.IsOpen)
    End Sub

    <Fact>
    Public Sub ZeroSendsTheAxisSlot()
        form.Zero1btn.PerformClick()
        ' Axis 1 fills the second of four slots, and the slots not in use hold gg.
        Assert.Equal({"gg Z1 gg gg"}, controller.WaitLines(1))
    End Sub

    <Fact>
    Public Sub GoToSendsThePosition_AndTheReportedPositionShows()
        form.GoTo0Inpt.Value = 250
        PressEnter(form.GoTo0Inpt)
        Assert.Equal({"G0250 gg gg gg"}, controller.WaitLines(1))
        Assert.Equal("G0250 gg gg gg", form.MsgsSent.Text)
        ' The position reply arrives through DataReceived on the watcher thread, so the test pumps
        ' messages until the label shows it.
        Assert.True(WaitFor(Function() form.Pos0Lbl.Text = "250"), "Pos0Lbl: " & form.Pos0Lbl.Text)
    End Sub

    <Fact>
    Public Sub JogRunsWhilePressed_LeftNegated()
        Dim press As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
        Raise(form.Jog0LeftBtn, "OnMouseDown", press)
        Raise(form.Jog0LeftBtn, "OnMouseUp", press)
        Raise(form.Jog1RightBtn, "OnMouseDown", press)
        ' Pressing left on axis 0 sends a negated jog, releasing it sends S0, and pressing right
        ' on axis 1 sends a positive jog in the second slot.
        Assert.Equal({"J0-5000 gg gg gg", "S0 gg gg gg", "gg J15000 gg gg"}, controller.WaitLines(3))
        Assert.Equal("gg J15000 gg gg", form.MsgsSent.Text)
    End Sub

    <Fact>
    Public Sub RunAccelSendsTheAxisAcceleration()
        PressEnter(form.Accel1Inpt)
        Assert.Equal({"gg A11000000000"}, controller.WaitLines(1))
    End Sub

    <Fact>
    Public Sub OtherMessagesFromTheControllerShow()
        ' A line typed into the controller travels over the link to the form.
        controller.Type("Limit reached")
        Assert.True(WaitFor(Function() form.Messages2.Text = "Limit reached"), "Messages2: " & form.Messages2.Text)
        Assert.Equal("Limit reached", form.MessagesLbl.Text)
    End Sub

    Private Sub LoadFrames()
        Enable(form.Button2, form.DMXFwdBtn, form.DMXRevBtn, form.DMXStopBtn)
        form.TextBox1.Text = "header" & vbCrLf & MainFormTests.Data
        form.Button2.PerformClick()
        ' Setting the interval to 20 ms gives a 50 Hz playback rate.
        form.DMXTimerInpt.Value = 20
    End Sub

    ''' <summary>
    ''' Each tick sends the speeds of the frame it reaches, from the first tick on; reverse play negates
    ''' them. Both runs end with the axes stopped.
    ''' </summary>
    <Theory>
    <InlineData(True, "J010000 J1-5000", "J00 J10")>
    <InlineData(False, "J00 J10", "J0-10000 J15000")>
    Public Sub PlaybackSendsTheFrameSpeeds_ThenStopsAndTimesTheRun(ByVal forward As Boolean, ByVal first As String, ByVal second As String)
        LoadFrames()
        Dim run As Button = If(forward, form.DMXFwdBtn, form.DMXRevBtn)
        run.PerformClick()
        ' The test waits until the run has ended and recorded a nonzero elapsed time.
        Assert.True(WaitFor(Function() form.TimeElapsedLbl.Text <> "0000"))
        ' The expected lines are a stop and the accelerations, then two frame lines, then a final
        ' stop. Reverse play walks the frames backwards and negates them, so the equal final rows
        ' give J00 J10 first.
        Assert.Equal({"S0 S1", "A01000000000 A11000000000", first, second, "J00 J10"}, controller.WaitLines(5))
        Assert.True(Integer.Parse(form.TimeElapsedLbl.Text) > 0)
        ' After 100 ms of further ticks, no line beyond the five may have been sent.
        Pump(100)
        Assert.Equal(5, controller.Lines().Length)
    End Sub

    <Fact>
    Public Sub PlaybackStopStopsBothAxesAndSendsNoMoreFrames()
        LoadFrames()
        form.DMXFwdBtn.PerformClick()
        form.DMXStopBtn.PerformClick()
        ' The 200 ms pause spans about ten 20 ms ticks. Lines() reads without waiting, so any
        ' frame sent after Stop would show up here.
        Pump(200)
        Assert.Equal({"S0 S1", "A01000000000 A11000000000", "S0 S1"}, controller.Lines())
    End Sub

End Class
