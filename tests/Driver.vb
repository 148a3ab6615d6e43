Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms

''' <summary>
''' Drives frmMain on the test's thread as a user would: shows it, pumps its messages while
''' waiting, raises the events that have no public trigger, and answers its modal dialogs.
''' </summary>
Module Driver

    Function ShowMain() As frmMain
        Dim form As New frmMain()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Pumps messages until the condition holds; False after five seconds.</summary>
    Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Do Until condition()
            If clock.ElapsedMilliseconds > 5000 Then Return False
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
        Return True
    End Function

    Sub Pump(ByVal milliseconds As Integer)
        Dim clock As Stopwatch = Stopwatch.StartNew()
        WaitFor(Function() clock.ElapsedMilliseconds >= milliseconds)
    End Sub

    ''' <summary>Raises a control event through its protected On method, e.g. OnKeyDown.</summary>
    Sub Raise(ByVal control As Control, ByVal method As String, ByVal args As EventArgs)
        control.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {args.GetType()}, Nothing).Invoke(control, New Object() {args})
    End Sub

    Sub PressEnter(ByVal control As Control)
        Raise(control, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    Sub Enable(ByVal ParamArray controls As Control())
        For Each c As Control In controls
            c.Visible = True
            c.Enabled = True
        Next
    End Sub

    ''' <summary>
    ''' Runs an action that opens a modal dialog; a timer on this thread hands the dialog to answer,
    ''' which must close it.
    ''' </summary>
    Sub WithDialog(ByVal owner As Form, ByVal opens As Action, ByVal answer As Action(Of Form))
        Dim timer As New System.Windows.Forms.Timer()
        timer.Interval = 50
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f IsNot owner AndAlso f.Visible Then
                                           timer.Stop()
                                           answer(f)
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        opens()
        timer.Dispose()
    End Sub

    ''' <summary>The text of a MsgBox as Mono's message box form holds it.</summary>
    Function MessageText(ByVal box As Form) As String
        Return CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
    End Function

    Function StubsFolder() As String
        Dim folder As String = Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location)
        Do Until File.Exists(Path.Combine(folder, "stubs", "controller"))
            folder = Path.GetDirectoryName(folder)
        Loop
        Return Path.Combine(folder, "stubs")
    End Function

End Module

''' <summary>
''' Runs stubs/controller on a temporary link path and collects the command lines it prints.
''' Disposing it hangs up the line, which also ends a read the form's handler is waiting in.
''' </summary>
Class Controller
    Implements IDisposable

    Public ReadOnly Port As String = Path.Combine(Path.GetTempPath(), "ttyTest" & Guid.NewGuid().ToString("N"))
    Private ReadOnly received As New List(Of String)
    Private ReadOnly process As Process

    Sub New()
        Dim start As New ProcessStartInfo(Path.Combine(StubsFolder(), "controller"), Port)
        start.UseShellExecute = False
        start.RedirectStandardInput = True
        start.RedirectStandardOutput = True
        start.RedirectStandardError = True
        process = Process.Start(start)
        AddHandler process.OutputDataReceived, Sub(sender, e)
                                                   If e.Data IsNot Nothing Then SyncLock received : received.Add(e.Data) : End SyncLock
                                               End Sub
        process.BeginOutputReadLine()
        WaitFor(Function() File.Exists(Port))
    End Sub

    Function Lines() As String()
        SyncLock received
            Return received.ToArray()
        End SyncLock
    End Function

    ''' <summary>Pumps messages until the controller has printed count lines, then returns them.</summary>
    Function WaitLines(ByVal count As Integer) As String()
        WaitFor(Function() Lines().Length >= count)
        Return Lines()
    End Function

    Sub Type(ByVal line As String)
        process.StandardInput.WriteLine(line)
        process.StandardInput.Flush()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        process.Kill()
        process.WaitForExit()
        File.Delete(Port)
    End Sub

End Class
