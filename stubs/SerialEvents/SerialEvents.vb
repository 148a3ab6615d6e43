' Stand-in for SerialPort.DataReceived, which Mono declares but never raises. Main loads the
' program whose exe its first argument names, starts the watcher and runs the program's entry
' point with the remaining arguments. Every few milliseconds the watcher looks through the
' SerialPort fields of each open form and, for a port that is open with bytes to read, raises
' DataReceived through the port's own OnDataReceived, so the form's handler runs on the
' watcher's thread as it runs on the port's event thread on Windows.
Imports System.IO.Ports
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms

Public Module SerialEvents

    <STAThread()> _
    Public Sub Main(ByVal args As String())
        Dim entry As MethodInfo = Assembly.LoadFrom(args(0)).EntryPoint
        Dim rest As String() = args.Skip(1).ToArray()
        StartWatcher()
        entry.Invoke(Nothing, If(entry.GetParameters().Length = 0, Nothing, New Object() {rest}))
    End Sub

    Public Sub StartWatcher()
        Dim watcher As New Thread(AddressOf Watch)
        watcher.IsBackground = True
        watcher.Start()
    End Sub

    Private Sub Watch()
        Dim hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        Dim raise As MethodInfo = GetType(SerialPort).GetMethod("OnDataReceived", hidden, Nothing, New Type() {GetType(SerialDataReceivedEventArgs)}, Nothing)
        Dim chars As Object = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs), hidden, Nothing, New Object() {SerialData.Chars}, Nothing)
        Do
            Thread.Sleep(5)
            For Each port As SerialPort In OpenFormPorts()
                Try
                    If port.IsOpen AndAlso port.BytesToRead > 0 Then raise.Invoke(port, New Object() {chars})
                Catch
                    ' The port closed meanwhile, or the form's handler threw: the form's own concern.
                End Try
            Next
        Loop
    End Sub

    Private Function OpenFormPorts() As List(Of SerialPort)
        Dim ports As New List(Of SerialPort)
        Dim forms(-1) As Form
        Try
            forms = Application.OpenForms.Cast(Of Form)().ToArray()
        Catch ex As InvalidOperationException
            ' A form opened or closed while the list was read; the next round reads it again.
        End Try
        For Each form As Form In forms
            Dim t As Type = form.GetType()
            Do While t IsNot Nothing
                For Each field As FieldInfo In t.GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
                    If GetType(SerialPort).IsAssignableFrom(field.FieldType) Then
                        Dim port As SerialPort = DirectCast(field.GetValue(form), SerialPort)
                        If port IsNot Nothing Then ports.Add(port)
                    End If
                Next
                t = t.BaseType
            Loop
        Next
        Return ports
    End Function

End Module
