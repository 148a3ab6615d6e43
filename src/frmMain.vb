' Drives a multi-axis motion controller over one serial port from a Windows form. The user picks a
' port and baud rate, and incoming comma-separated lines update the position labels. A two-column
' ASCII file is turned into scaled positions and per-step speed commands for axes 0 and 1.
' Playback runs on a winmm periodic timer: each tick in DMXTimer_Timer steps DMXFrame.Variable,
' its VariableChanged handler calls AdvanceDMX, and AdvanceDMX marshals to the UI thread and
' writes one "J0… J1…" line, killing the timer at the end frame. Jog, go-to, acceleration and zero
' controls send four-field lines, with "gg" filling the slots of the axes not being addressed.
Imports VB = Microsoft.VisualBasic
Imports System.Threading
Imports System.IO
Imports System.Runtime.InteropServices


Public Class frmMain
    'Control Serial Port 1
    Dim connected = False
    ''' <summary>
    ''' Refreshed on load, before opening and on refresh. For an empty result VB.UBound returns -1,
    ''' which is what the "No Ports Found" branches test.
    ''' </summary>
    Private myPort As Array ' Holds a collection of the names of all the serial ports in the system.

    ''' <summary>
    ''' ReceivedText1 uses this to re-post itself onto the UI thread, because serial data arrives on
    ''' a worker thread.
    ''' </summary>
    Delegate Sub SetTextCallback(ByVal [text] As String)        'Added to prevent threading errors during receiveddatathread
    Dim loaded As Boolean = False
    ''' <summary>
    ''' Positions from the loaded file, scaled by 25000 and indexed by frame number 0..movelength.
    ''' </summary>
    Dim data0 As Integer()                              'onboard trajectory generator development
    Dim data1 As Integer()
    ''' <summary>
    ''' Per-frame speeds, 2 × (next position − current position); the loader fills indexes
    ''' 0..movelength−1.
    ''' </summary>
    Dim speed0 As Integer()
    Dim speed1 As Integer()
    ''' <summary>
    ''' Last frame index of the loaded move; playback keeps DMXFrame.Variable within 0..movelength.
    ''' </summary>
    Dim movelength As Integer
    Dim DmxArray(26) As Byte
    Dim DMXrun As Boolean = False

    Dim DMXdll As Boolean = True
    Dim DMXconnected As Boolean = False

    '###### Control DMX development ########
    Friend WithEvents DMXFrame As New VariableClass
    Private WithEvents BROWSEFrame As New VariableClass

    '#### API + Delegate declarations
    Public Delegate Function MyDelegateCallBack(ByVal uID As Int32, ByVal uMsg As Int32, ByVal dwUser As Int32, ByVal dw1 As Int32, ByVal dw2 As Int32) As Int32

    ''' <summary>
    ''' Cancels the multimedia timer whose ID timeSetEvent returned in DMXTimer.
    ''' </summary>
    <DllImport("winmm.dll", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function timeKillEvent(ByVal uID As Int32) As Int32
    End Function

    ''' <summary>
    ''' Starts a multimedia timer (delay and resolution in milliseconds) that calls the delegate on
    ''' a thread other than the UI thread. It returns the timer ID, or 0 if the timer could not be
    ''' created.
    ''' </summary>
    <DllImport("winmm.dll", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function timeSetEvent(ByVal uDelay As Int32, ByVal uResolution As Int32, ByVal lpFunction As [Delegate], ByVal dwUser As Int32, ByVal uFlags As Int32) As Int32
    End Function

    ' Some constants to use when calling the API
    Public Const TIME_ONESHOT As Int32 = 0
    ''' <summary>
    ''' run_DMX passes this so the callback repeats every interval until timeKillEvent is called.
    ''' </summary>
    Public Const TIME_PERIODIC As Int32 = 1
    Public Const TIME_CALLBACK_EVENT_PULSE As Int32 = 32
    Public Const TIME_CALLBACK_EVENT_SET As Int32 = 16
    Public Const TIME_CALLBACK_FUNCTION As Int32 = 0

    ' Now declare the variable to take the return value from the timeSetEvent function
    Public DMXTimer As Int32 = 0
    ''' <summary>
    ''' TimerProc compares the callback ID with this value, but its branch there does nothing.
    ''' </summary>
    Public BROWSETimer As Int32 = 1 '0 is inUse


    ''' <summary>
    ''' Gate for DMX_VariableChanged. The direction buttons set it True only after resetting the
    ''' frame, so that reset does not send a command.
    ''' </summary>
    Private DMXlooping As Boolean = False
    ''' <summary>
    ''' DMXTimer_Timer and AdvanceDMX treat "fwd" as counting up and any other value as reverse.
    ''' </summary>
    Dim dmxdir = "fwd" ' could be forward or reverse.
    ''' <summary>
    ''' Times one playback run, from a direction button press to the end frame, and reports the
    ''' result in TimeElapsedLbl.
    ''' </summary>
    Private stoppy As New Stopwatch
    Private dmxinterval As Integer
    ''' <summary>
    ''' Kept in a field so the delegate handed to native code stays referenced while the timer runs.
    ''' A local variable could be garbage-collected while winmm still calls it.
    ''' </summary>
    Private del As MyDelegateCallBack
    ''' <summary>
    ''' Set on each tick and cleared by AdvanceDMX after it sends, so a frame change that does not
    ''' come from a tick writes nothing to the port.
    ''' </summary>
    Dim valchanged As Boolean = True

    Private Sub frmMain_Load(ByVal sender As Object, _
                                ByVal e As System.EventArgs) _
                                Handles MyBase.Load

        '******** COM1 Section ***********
        myPort = IO.Ports.SerialPort.GetPortNames() ' Get a list of serial port names.

        ' UBound is -1 for no ports and 0 for exactly one port.
        If VB.UBound(myPort, 1) > -1 Then
            If VB.UBound(myPort, 1) = 0 Then MessagesLbl.Text = "One Port Found"
            If VB.UBound(myPort, 1) > 0 Then MessagesLbl.Text = myPort.Length & " Ports Found"

            ' Initialize the baud rate combo box to standard baud rates
            cmbBaud1.Items.Add(9600)
            cmbBaud1.Items.Add(19200)
            cmbBaud1.Items.Add(38400)
            cmbBaud1.Items.Add(57600)
            cmbBaud1.Items.Add(115200)

            ' Add the list of COM ports to the combo box
            For i = 0 To VB.UBound(myPort, 1)
                cmbPort1.Items.Add(myPort(i))
            Next

            cmbPort1.Text = cmbPort1.Items(0)      'Set display to first item in list
            ' Index 3 is 57600 in the order the baud rates were added above.
            cmbBaud1.Text = cmbBaud1.Items(3)      'Set display to 57600

        Else
            MessagesLbl.Text = "No Ports Found"

        End If
        loaded = True

    End Sub

    ''' <summary>
    ''' The button caption serves as the connection state: "Open" means the port is closed and a
    ''' click opens it.
    ''' </summary>
    Private Sub btnConnect1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect1.Click

        If btnConnect1.Text = "Open" Then
            'Check for available ports before attempting to open one
            myPort = IO.Ports.SerialPort.GetPortNames() ' Get a list of serial port names.

            ' The port list is read again because a device may have been removed since the combo
            ' box was filled.
            If myPort.Length = 0 Then
                MessagesLbl.Text = "No Ports Available - Try refresh"
                Exit Sub
            End If

            'Establish the parameters for serial port
            SerialPort1.PortName = cmbPort1.Text
            ' The combo text is converted implicitly to an Integer.
            SerialPort1.BaudRate = cmbBaud1.Text
            SerialPort1.Parity = IO.Ports.Parity.None
            SerialPort1.StopBits = IO.Ports.StopBits.One
            SerialPort1.DataBits = 8
            Application.DoEvents()      'This is a trick to prevent unhandled error in IO.ports2.vb
            Thread.Sleep(100)           'when multiple ports are present, and you specify baud of 9600 first then 
            Try
                ' If the open fails (port busy or missing), the error goes to the label and the
                ' caption stays "Open", so the next click retries.
                SerialPort1.Open()
            Catch ex As Exception
                MessagesLbl.Text = ex.Message
                Exit Sub
            End Try
            connected = True
            btnConnect1.Text = "Live"
            btnConnect1.BackColor = Color.Coral


        Else
            connected = False
            Thread.Sleep(10)
            If SerialPort1.IsOpen Then
                SerialPort1.Close()
            End If
            btnConnect1.Text = "Open"
            btnConnect1.BackColor = SystemColors.Control

        End If

    End Sub
    ''' <summary>
    ''' SerialPort does not allow PortName to change while the port is open, so the new selection is
    ''' only applied when the port is closed.
    ''' </summary>
    Private Sub cmbPort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPort1.SelectedIndexChanged
        If Not (SerialPort1.IsOpen) Then
            SerialPort1.PortName = cmbPort1.Text
        Else
            Me.MessagesLbl.Text = "Valid only if port is Closed"
        End If

    End Sub

    Private Sub cmbBaud_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBaud1.SelectedIndexChanged
        If Not (SerialPort1.IsOpen) Then
            SerialPort1.BaudRate = cmbBaud1.Text
        Else
            MessagesLbl.Text = "Valid only if port is Closed"
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds both combo boxes from scratch with the same defaults the load handler uses: the
    ''' first port and 57600 baud.
    ''' </summary>
    Private Sub RefreshPortsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshButton.Click
        myPort = IO.Ports.SerialPort.GetPortNames() ' Get a list of serial port names.
        cmbPort1.Items.Clear()      'Remove any existing port entries from combobox
        cmbBaud1.Items.Clear()      'Remove existing baud entries from combobox
        cmbBaud1.Text = ""          'Erase any previous baud display
        cmbPort1.Text = ""          'Erase any previous port display

        If VB.UBound(myPort, 1) > -1 Then
            If VB.UBound(myPort, 1) = 0 Then MessagesLbl.Text = "One Port Found"
            If VB.UBound(myPort, 1) > 0 Then MessagesLbl.Text = myPort.Length & " Ports Found"
            For i = 0 To VB.UBound(myPort, 1)
                cmbPort1.Items.Add(myPort(i))
            Next


            cmbPort1.Text = cmbPort1.Items(0)      'Set display to first item in list
            cmbBaud1.Items.Add(9600)
            cmbBaud1.Items.Add(19200)
            cmbBaud1.Items.Add(38400)
            cmbBaud1.Items.Add(57600)
            cmbBaud1.Items.Add(115200)
            cmbBaud1.Text = cmbBaud1.Items(3)       'Set display to 57600

        Else
            MessagesLbl.Text = "No Ports Found"
        End If


    End Sub

    ''' <summary>
    ''' Runs on the serial port's worker thread. ReadLine blocks until a newline arrives. The second
    ''' read handles one more line if bytes are still buffered. Exceptions, such as the port closing
    ''' mid-read, are swallowed.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        Try
            'this try-catch was added since after closing the port with unread characters input buffer having problems
            If SerialPort1.IsOpen Then

                ReceivedText1(SerialPort1.ReadLine)
            End If
            If SerialPort1.BytesToRead > 0 Then
                ReceivedText1(SerialPort1.ReadLine)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Example: the line "P0123,P1456,X9" sets Pos0Lbl to "123" and Pos1Lbl to "456", and because
    ''' of the "X9" field it shows the whole line in Messages2.
    ''' </summary>
    Private Sub ReceivedText1(ByVal [text] As String)

        ' On the serial thread InvokeRequired is True, and BeginInvoke queues the same call on the
        ' UI thread without making the serial thread wait.
        If Pos0Lbl.InvokeRequired Then                            'Caller must be a different thread than the 
            Dim x As New SetTextCallback(AddressOf ReceivedText1)
            Me.BeginInvoke(x, New Object() {(text)})
        Else
            Dim items() As String
            MessagesLbl.Text = text
            ' Each comma-separated field is classified by its first character, and by the second
            ' for "P" fields.
            items = Split(text, ",")

            Try
                For x = 0 To UBound(items)
                    Dim chars() As Char
                    chars = items(x).ToCharArray()           '# update labels for axes position
                    ' An empty field has no chars(0), so the index error lands in the Catch and
                    ' the remaining fields are skipped.
                    Select Case (chars(0))
                        Case "P"
                            ' Postion readout data 
                            Select Case (chars(1))
                                Case "0"c

                                    ' Each label reads the field at the position given by the axis
                                    ' digit, not items(x), so a "P1" field must be the second
                                    ' field in the line. Remove(0, 2) drops the "P" and the digit.
                                    Pos0Lbl.Text = items(0).Remove(0, 2)

                                Case "1"c

                                    Pos1Lbl.Text = items(1).Remove(0, 2)

                                Case "2"c

                                    Pos2Lbl.Text = items(2).Remove(0, 2)

                                Case "3"c

                                    Pos3Lbl.Text = items(3).Remove(0, 2)

                            End Select
                        ' Any field that does not start with "P" copies the entire line to
                        ' Messages2.
                        Case Else
                            Messages2.Text = text

                    End Select
                Next
            Catch ex As Exception

            End Try
            ' The frame label is refreshed only here, so it updates only when the controller sends
            ' a line.
            DMXFrameLbl.Text = DMXFrame.Variable
            Application.DoEvents()  ' Use whrn you need to hurry it after loop

        End If        'falls here if invoke not required,variable text type originated in this thread


    End Sub
    Private Sub LoadFileButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        LoadAscii()
    End Sub

    Private Sub LoadAscii()
        OpenFileDialog1.DefaultExt = "asc"
        OpenFileDialog1.Filter = "Ascii Files|*.asc|All Files|*.*"
        OpenFileDialog1.FileName = ""

        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Trim strips trailing blank lines so the last line that LoadToMemButton2_Click splits
            ' holds data.
            Dim _text As String = My.Computer.FileSystem.ReadAllText(OpenFileDialog1.FileName).Trim()
            TextBox1.Text = _text
            FileNameLbl.Text = OpenFileDialog1.FileName
        End If

    End Sub


    ''' <summary>
    ''' Parses "x y" lines separated by single spaces into positions and speed commands for axes 0
    ''' and 1, and previews the commands in TextBox2.
    ''' </summary>
    Private Sub LoadToMemButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If TextBox1.Text = "" Then
            MsgBox("No Data to Process...")
            Exit Sub
        End If

        Dim mytext As String = TextBox1.Text
        Dim lines As String() = Split(mytext, vbNewLine)
        Dim lineCount, firstLine As Integer
        ' A first line whose first field is not numeric is treated as a header, and data starts at
        ' index 1; otherwise data starts at index 0.
        If Not IsNumeric(Split(lines(0), " ")(0)) Then
            firstLine = 1
        End If

        TextBox2.Clear()
        lineCount = UBound(lines) - firstLine       'lines(0) reserved for travel times info
        ReDim data0(lineCount), data1(lineCount), speed0(lineCount), speed1(lineCount)

        movelength = lineCount
        ' A line "1.2 0.5" gives data0 = 30000 and data1 = 12500. The Double is rounded on
        ' assignment to Integer, and a doubled space yields an empty field that CDbl cannot
        ' convert.
        data0(0) = CDbl(Split(lines(firstLine), " ")(0)) * 25000
        data1(0) = CDbl(Split(lines(firstLine), " ")(1)) * 25000

        For i = 0 To lineCount - 1                      '### retrieve first value from asc file
            ' A blank line leaves data at i+1 and speed at i at their default of 0.
            If lines(i + firstLine + 1) = "" Then
                'skip it
            Else
                data0(i + 1) = CDbl(Split(lines(i + firstLine + 1), " ")(0)) * 25000  '### retrieve first value from asc file
                data1(i + 1) = CDbl(Split(lines(i + firstLine + 1), " ")(1)) * 25000 '### retrieve first value from asc file
                ' Example: positions 30000 then 32500 give speed0 = 2 × 2500 = 5000, sent later as
                ' "J05000".
                speed0(i) = 2 * (data0(i + 1) - data0(i))                             '### calculate a ramped speed ramp
                speed1(i) = 2 * (data1(i + 1) - data1(i))                             '### calculate a ramped speed ramp

                TextBox2.AppendText("J0" & speed0(i).ToString + " J1" + speed1(i).ToString + vbNewLine)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Starts periodic ticks every DMXTimerInpt milliseconds and stores the timer ID in DMXTimer so
    ''' the stop paths can kill it.
    ''' </summary>
    Private Sub run_DMX()
        ' Create a new timer callback delegate 
        del = New MyDelegateCallBack(AddressOf Me.TimerProc)
        ' Now I need to start the timer
        dmxinterval = Convert.ToInt32(DMXTimerInpt.Value)
        DMXTimer = timeSetEvent(dmxinterval, 0, del, 0, TIME_PERIODIC)
        ' Error checking on the set event is left to the reader but quit if DMXtimer = 0
    End Sub


    ''' <summary>
    ''' Called by winmm on its timer thread and dispatched by timer ID. Return Nothing yields 0.
    ''' </summary>
    Public Function TimerProc(ByVal uID As Int32, _
                         ByVal uMsg As Int32, _
                         ByVal dwUser As Int32, _
                         ByVal dw1 As Int32, _
                         ByVal dw2 As Int32) As Int32
        Select Case uID
            Case DMXTimer
                Call DMXTimer_Timer()
            Case BROWSETimer

        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Sets valchanged, then steps the frame once toward the end for the current direction, clamped
    ''' to 0..movelength, so the AdvanceDMX call that the frame change raises sends a command.
    ''' </summary>
    Private Sub DMXTimer_Timer()

        Try
            valchanged = True
            If dmxdir = "fwd" Then
                If DMXFrame.Variable < movelength Then
                    DMXFrame.Variable += 1
                Else
                    DMXFrame.Variable = movelength

                End If
            Else
                If DMXFrame.Variable > 0 Then
                    DMXFrame.Variable -= 1
                Else
                    DMXFrame.Variable = 0

                End If
            End If


        Catch
            ' This message box runs on the timer thread.
            MsgBox("DMXTimer_update variable failed")

        End Try

    End Sub

    ''' <summary>
    ''' Fires on each frame change, but only forwards to AdvanceDMX while a run is active.
    ''' </summary>
    Private Sub DMX_VariableChanged(ByVal NewValue As Integer) Handles DMXFrame.VariableChanged
        If DMXlooping = True Then
            Call AdvanceDMX()
        End If
    End Sub

    Private Sub DMXtimerInpt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DMXTimerInpt.ValueChanged
        ' Example: 40 ms gives 1000 / 40 = 25, shown as "Hz = 25.00".
        Dim frameRate As Decimal = Decimal.Divide(1000, DMXTimerInpt.Value)
        DMXherzLbl.Text = "Hz = " & Format(frameRate, "00.00")
    End Sub

    ''' <summary>
    ''' Sends the speed command for the current frame and ends the run when the frame reaches the
    ''' end for the current direction.
    ''' </summary>
    Private Sub AdvanceDMX()

        Try
            If Me.InvokeRequired Then
                Try
                    ' Invoke is synchronous, so the timer thread waits until the UI thread has
                    ' written the command. If the Invoke fails, for example while the form closes,
                    ' the timer is stopped.
                    Me.Invoke(New MethodInvoker(AddressOf AdvanceDMX))
                Catch
                    timeKillEvent(DMXTimer)
                End Try
            Else
                If valchanged Then
                    If SerialPort1.IsOpen = True Then
                        If dmxdir = "fwd" Then
                            If DMXFrame.Variable < movelength Then
                                ' Forward example with movelength 3: ticks move the frame to 1, 2
                                ' and 3. Frames 1 and 2 send their stored speeds, and frame 3
                                ' sends "J00 J10" and ends the run.
                                Dim J0 As String = "J0" & speed0(DMXFrame.Variable).ToString
                                Dim J1 As String = "J1" & speed1(DMXFrame.Variable).ToString
                                SerialPort1.WriteLine(J0 & " " & J1)
                            Else
                                SerialPort1.WriteLine("J00 J10")
                            End If
                        Else
                            If DMXFrame.Variable > 0 Then
                                ' Reverse negates the stored speed, so speed0 = 5000 becomes
                                ' "J0-5000".
                                Dim J0 As String = "J0" & (0 - speed0(DMXFrame.Variable)).ToString
                                Dim J1 As String = "J1" & (0 - speed1(DMXFrame.Variable)).ToString
                                SerialPort1.WriteLine(J0 & " " & J1)
                            Else
                                SerialPort1.WriteLine("J00 J10")
                            End If
                        End If
                    End If
                End If

                ' Cleared even when the port is closed or nothing was sent, so the next write
                ' waits for the next tick.
                valchanged = False

                If dmxdir = "fwd" Then
                    ' Reaching the end frame stops the stopwatch, shows the elapsed milliseconds
                    ' and kills the periodic timer.
                    If DMXFrame.Variable = movelength Then
                        stoppy.Stop()

                        TimeElapsedLbl.Text = stoppy.ElapsedMilliseconds
                        timeKillEvent(DMXTimer)
                    End If
                Else
                    If DMXFrame.Variable = 0 Then
                        stoppy.Stop()

                        TimeElapsedLbl.Text = stoppy.ElapsedMilliseconds
                        timeKillEvent(DMXTimer)
                    End If
                End If
            End If
        Catch
            timeKillEvent(DMXTimer)
            MsgBox("accesscontrol meinvoke failed")
        End Try

    End Sub

    ''' <summary>
    ''' Restarts a forward run: kills any running timer, rewinds to frame 0, halts axes 0 and 1,
    ''' sends their accelerations and starts the timer.
    ''' </summary>
    Private Sub DMXfwdBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DMXFwdBtn.Click
        timeKillEvent(DMXTimer)                             ' just in case
        DMXlooping = False                  'Just in case loop was active
        If Not DMXlooping Then                'If we pressed stop, no more action needed
            dmxdir = "fwd"
            ' DMXlooping is False at this point, so this reset does not reach AdvanceDMX.
            DMXFrame.Variable = 0
            valchanged = False                              'Set boolean (added for performance)

            If SerialPort1.IsOpen Then          'send stop first
                ' Both axes are stopped before the new accelerations are sent. Example: inputs of
                ' 100 and 200 send "A0100 A1200".
                SerialPort1.Write("S0 S1" & vbNewLine)

                Dim Acc0 As String = Accel0Inpt.Value
                Dim Acc1 As String = Accel1Inpt.Value

                SerialPort1.Write("A0" & Acc0 & " A1" & Acc1 & vbNewLine)
            End If
            stoppy.Reset()
            stoppy.Start()
            ' Set only after the frame reset so that the next tick's change is the first to
            ' produce output.
            DMXlooping = True
            Call run_DMX()
        End If


    End Sub


    ''' <summary>
    ''' Mirrors the forward button, but starts from the last frame and counts down to 0.
    ''' </summary>
    Private Sub DMXRevBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DMXRevBtn.Click
        timeKillEvent(DMXTimer)                             ' just in case
        DMXlooping = False                  'Just in case loop was active
        If Not DMXlooping Then                'If we pressed stop, no more action needed
            dmxdir = "rev"
            DMXFrame.Variable = movelength
            valchanged = False      'Setting boolean false here saved possible device errors (save time)

            If SerialPort1.IsOpen Then          'send stop first
                SerialPort1.Write("S0 S1" & vbNewLine)

                Dim Acc0 As String = Accel0Inpt.Value
                Dim Acc1 As String = Accel1Inpt.Value

                SerialPort1.Write("A0" & Acc0 & " A1" & Acc1 & vbNewLine)
            End If

            stoppy.Reset()
            stoppy.Start()
            DMXlooping = True
            Call run_DMX()
        End If
    End Sub


    ''' <summary>
    ''' Kills the playback timer and halts axes 0 and 1; the frame counter stays where it stopped.
    ''' </summary>
    Private Sub DMXstopBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DMXStopBtn.Click
        timeKillEvent(DMXTimer)
        DMXlooping = False
        If SerialPort1.IsOpen Then          'send stop first
            SerialPort1.Write("S0 S1" & vbNewLine)
        End If
    End Sub

    ''' <summary>
    ''' Enter in a go-to box sends a G command for that axis. The control's Tag (0–3) picks the
    ''' input, the prefix and the field position.
    ''' </summary>
    Private Sub GoToInpt_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GoTo0Inpt.KeyDown, GoTo1Inpt.KeyDown, GoTo2Inpt.KeyDown, GoTo3Inpt.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Tag is read late-bound and used both as an array index and in Select Case, so each
            ' go-to control needs a Tag from 0 to 3.
            Dim num = sender.tag
            Dim GoToInputs() As Object = {GoTo0Inpt, GoTo1Inpt, GoTo2Inpt, GoTo3Inpt}
            Dim GoTotxt() As String = {"G0", "G1", "G2", "G3"}
            Dim goValue As String
            If SerialPort1.IsOpen Then
                ' Any running playback is stopped first so timer ticks do not send jog commands
                ' during the move.
                timeKillEvent(DMXTimer)

                goValue = GoToInputs(num).Value
                Select Case num
                    Case 0
                        ' Example: axis 2 with value 500 sends "gg gg G2500 gg"; the G field sits
                        ' at the axis's position among four fields.
                        SerialPort1.WriteLine(GoTotxt(num) & goValue & " gg gg gg")
                        MsgsSent.Text = GoTotxt(num) & goValue & " gg gg gg"
                    Case 1
                        SerialPort1.WriteLine("gg " & GoTotxt(num) & goValue & " gg gg")
                        MsgsSent.Text = "gg " & GoTotxt(num) & goValue & " gg gg"
                    Case 2
                        SerialPort1.WriteLine("gg gg " & GoTotxt(num) & goValue & " gg")
                        MsgsSent.Text = "gg gg " & GoTotxt(num) & goValue & " gg"
                    Case 3
                        SerialPort1.WriteLine("gg gg gg " & GoTotxt(num) & goValue)
                        MsgsSent.Text = "gg gg gg " & GoTotxt(num) & goValue
                End Select
            End If
            ' Marks the Enter key as handled.
            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' Only axes 0 and 1 are wired here, and their lines have two fields. Example: Tag 1 with value
    ''' 200 sends "gg A1200".
    ''' </summary>
    Private Sub AccelInpt_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Accel0Inpt.KeyDown, Accel1Inpt.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim num = sender.Tag
            Dim AccelInputs() As Object = {Accel0Inpt, Accel1Inpt, Accel2Inpt, Accel3Inpt}
            Dim Acceltxt() As String = {"A0", "A1", "A2", "A3"}
            Dim AccelVal As String
            If SerialPort1.IsOpen Then
                timeKillEvent(DMXTimer)

                AccelVal = AccelInputs(num).Value
                Select Case num
                    Case 0
                        SerialPort1.WriteLine(Acceltxt(num) & AccelVal & " gg")
                    Case 1
                        SerialPort1.WriteLine("gg " & Acceltxt(num) & AccelVal)

                End Select
            End If
            e.Handled = True

        End If


    End Sub

    ''' <summary>
    ''' Sends the four jog accelerations, then stops all four axes.
    ''' </summary>
    Private Sub StopBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If SerialPort1.IsOpen Then
            timeKillEvent(DMXTimer)

            Dim AccelVal0 As String = JogAccel0.Value
            Dim AccelVal1 As String = JogAccel1.Value
            Dim AccelVal2 As String = JogAccel2.Value
            Dim AccelVal3 As String = JogAccel3.Value

            SerialPort1.WriteLine("A0" & AccelVal0 & " A1" & AccelVal1 & " A2" & AccelVal2 & " A3" & AccelVal3)
            SerialPort1.WriteLine("S0 S1 S2 S3")

        End If
    End Sub

    ''' <summary>
    ''' Sends a Z command for the axis in the button's Tag, in that axis's slot among four fields.
    ''' </summary>
    Private Sub ZeroButtons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Zero0Btn.Click, Zero1btn.Click, Zero2Btn.Click, Zero3Btn.Click
        If SerialPort1.IsOpen Then
            Dim ButtonTAG As Object = sender.tag

            Select Case ButtonTAG
                Case 0
                    SerialPort1.WriteLine("Z0 gg gg gg")
                Case 1
                    SerialPort1.WriteLine("gg Z1 gg gg")

                Case 2
                    SerialPort1.WriteLine("gg gg Z2 gg")

                Case 3
                    SerialPort1.WriteLine("gg gg gg Z3")

            End Select

        End If
    End Sub

    ''' <summary>
    ''' Pressing a left jog button jogs that axis at the negated velocity until JogBtns_Up sends its
    ''' stop.
    ''' </summary>
    Private Sub JogLeftBtn_Down(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Jog0LeftBtn.MouseDown, Jog1Leftbtn.MouseDown, Jog2LeftBtn.MouseDown, Jog3LeftBtn.MouseDown
        Dim JogInputs() As Object = {Vel0Inpt, Vel1Inpt, Vel2Inpt, Vel3Inpt}
        Dim Jogtxt() As String = {"J0", "J1", "J2", "J3"}


        Dim num As Object = sender.tag
        Dim JogVal As String

        If SerialPort1.IsOpen Then
            timeKillEvent(DMXTimer)

            ' Negation makes left jogs negative. Example: Vel1Inpt = 300 with Tag 1 sends "gg
            ' J1-300 gg gg".
            JogVal = -JogInputs(num).Value


            Select Case num
                Case 0
                    SerialPort1.WriteLine(Jogtxt(num) & JogVal & " gg gg gg")
                    MsgsSent.Text = Jogtxt(num) & JogVal & " gg gg gg"
                Case 1
                    SerialPort1.WriteLine("gg " & Jogtxt(num) & JogVal & " gg gg")
                    MsgsSent.Text = "gg " & Jogtxt(num) & JogVal & " gg gg"

                Case 2
                    SerialPort1.WriteLine("gg gg " & Jogtxt(num) & JogVal & " gg")
                    MsgsSent.Text = "gg gg " & Jogtxt(num) & JogVal & " gg"
                Case 3
                    SerialPort1.WriteLine("gg gg gg " & Jogtxt(num) & JogVal)
                    MsgsSent.Text = "gg gg gg " & Jogtxt(num) & JogVal

            End Select

        End If


    End Sub

    ''' <summary>
    ''' Releasing any left or right jog button sends S for the axis in its Tag.
    ''' </summary>
    Private Sub JogBtns_Up(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Jog0LeftBtn.MouseUp, Jog1Leftbtn.MouseUp, Jog2LeftBtn.MouseUp, Jog3LeftBtn.MouseUp, Jog0Rightbtn.MouseUp, Jog1RightBtn.MouseUp, Jog2Rightbtn.MouseUp, Jog3RightBtn.MouseUp
        Dim Sjog() As String = {"S0", "S1", "S2", "S3"}
        Dim num As Object = sender.tag

        If SerialPort1.IsOpen Then
            Select Case num
                Case 0
                    SerialPort1.WriteLine(Sjog(num) & " gg gg gg")
                    MsgsSent.Text = Sjog(num) & " gg gg gg"
                Case 1
                    SerialPort1.WriteLine("gg " & Sjog(num) & " gg gg")
                    MsgsSent.Text = "gg " & Sjog(num) & " gg gg"
                Case 2
                    SerialPort1.WriteLine("gg gg " & Sjog(num) & " gg")
                    MsgsSent.Text = "gg gg " & Sjog(num) & " gg"
                Case 3
                    SerialPort1.WriteLine("gg gg gg " & Sjog(num))
                    MsgsSent.Text = "gg gg gg " & Sjog(num)
            End Select


        End If

    End Sub

    ''' <summary>
    ''' Same as the left jog handler but with the velocity unchanged. Example: Tag 0 with value 300
    ''' sends "J0300 gg gg gg".
    ''' </summary>
    Private Sub JogRightbtn_Down(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Jog0Rightbtn.MouseDown, Jog1RightBtn.MouseDown, Jog2Rightbtn.MouseDown, Jog3RightBtn.MouseDown

        '*******  Establish Jog buttons actions
        Dim JogInputs() As Object = {Vel0Inpt, Vel1Inpt, Vel2Inpt, Vel3Inpt}
        Dim Jogtxt() As String = {"J0", "J1", "J2", "J3"}


        Dim num As Object = sender.tag
        Dim JogVal As String

        If SerialPort1.IsOpen Then
            timeKillEvent(DMXTimer)


            JogVal = JogInputs(num).Value


            Select Case num
                Case 0
                    SerialPort1.WriteLine(Jogtxt(num) & JogVal & " gg gg gg")
                    MsgsSent.Text = Jogtxt(num) & JogVal & " gg gg gg"
                Case 1
                    SerialPort1.WriteLine("gg " & Jogtxt(num) & JogVal & " gg gg")
                    MsgsSent.Text = "gg " & Jogtxt(num) & JogVal & " gg gg"
                Case 2
                    SerialPort1.WriteLine("gg gg " & Jogtxt(num) & JogVal & " gg")
                    MsgsSent.Text = "gg gg " & Jogtxt(num) & JogVal & " gg"
                Case 3
                    SerialPort1.WriteLine("gg gg gg " & Jogtxt(num) & JogVal)
                    MsgsSent.Text = "gg gg gg " & Jogtxt(num) & JogVal
            End Select

        End If

    End Sub

End Class
