Imports System.Reflection
Imports GalnoRo

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's main window as it runs, in a folder of its own with the device stand-in behind it:
''' CCIVSettings.ini, settings.rensazo and the logs go in Folder, the device reads Folder/readings.txt
''' and logs to Folder/device.log.
''' </summary>
Friend Class ControlPanel
    Implements IDisposable

    Public ReadOnly Folder As String
    Public Form As frmMain
    ''' <summary>Leaves Folder behind for the next start.</summary>
    Public Keep As Boolean
    Private ReadOnly saved As New Dictionary(Of FieldInfo, Object)

    Public Sub New(Optional ByVal device As String = "ccv_1.0", Optional ByVal ini As String = Nothing, Optional ByVal reuse As String = Nothing)
        Me.Folder = If(reuse, Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()))
        Directory.CreateDirectory(Folder)
        Environment.CurrentDirectory = Folder
        Environment.SetEnvironmentVariable("CCV_DEVICE", device)
        Environment.SetEnvironmentVariable("CCV_DEVICE_READINGS", Path.Combine(Folder, "readings.txt"))
        Environment.SetEnvironmentVariable("CCV_DEVICE_LOG", Path.Combine(Folder, "device.log"))
        If ini IsNot Nothing Then File.WriteAllText(Path.Combine(Folder, "CCIVSettings.ini"), ini)
        ' The module's settings outlive a window, so each test gets them back as they were.
        For Each f As FieldInfo In GetType(define).GetFields(BindingFlags.Public Or BindingFlags.Static)
            If Not f.IsLiteral Then saved(f) = f.GetValue(Nothing)
        Next
        Form = Global.GalnoRo.My.MyProject.Forms.frmMain
        ' The program looks for CCIVSettings.ini beside its exe; here that is Folder.
        Field("objIniFile") = New IniFile(Path.Combine(Folder, "CCIVSettings.ini"))
    End Sub

    ''' <summary>GalnoRo.exe under Mono as start.sh runs it, in folder, with the stand-in device's files there.</summary>
    Public Shared Function Program(ByVal folder As String, ByVal device As String, ByVal args As String) As ProcessStartInfo
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GalnoRo.exe") & """ " & args) With {
            .UseShellExecute = False, .WorkingDirectory = folder}
        start.EnvironmentVariables("MONO_IOMAP") = "all"
        start.EnvironmentVariables("CCV_DEVICE") = device
        start.EnvironmentVariables("CCV_DEVICE_READINGS") = Path.Combine(folder, "readings.txt")
        start.EnvironmentVariables("CCV_DEVICE_LOG") = Path.Combine(folder, "device.log")
        Return start
    End Function

    Public Shared Function Shell(ByVal command As String, ByVal args As String) As String
        Dim start As New ProcessStartInfo(command, args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using run = Process.Start(start)
            Dim output = run.StandardOutput.ReadToEnd()
            run.WaitForExit()
            Return output.Trim()
        End Using
    End Function

    ''' <summary>
    ''' Starts GalnoRo.exe in folder as Program does and waits for its window: the top-level window
    ''' the new process added to the display. Returns where the window lies.
    ''' </summary>
    Public Shared Function Open(ByVal folder As String, ByRef started As Process) As Point
        Dim shown = Function() Shell("xdotool", "search --onlyvisible --maxdepth 1 """"").Split(CChar(vbLf))
        Dim before = shown()
        started = Process.Start(Program(folder, "ccv_1.0", ""))
        Dim window As String = Nothing
        For i = 1 To 200
            window = shown().FirstOrDefault(Function(w) w <> "" And Not before.Contains(w))
            If window IsNot Nothing Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Threading.Thread.Sleep(2000)
        Dim geometry = Shell("xdotool", "getwindowgeometry --shell " & window).Split(CChar(vbLf)).ToDictionary(Function(l) l.Split("="c)(0), Function(l) CInt(l.Split("="c)(1)))
        Return New Point(geometry("X"), geometry("Y"))
    End Function

    Public Sub Start()
        Form.Show()
        Application.DoEvents()
    End Sub

    Public Property Field(ByVal name As String) As Object
        Get
            Return GetType(frmMain).GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Form)
        End Get
        Set(ByVal value As Object)
            GetType(frmMain).GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).SetValue(Form, value)
        End Set
    End Property

    Public ReadOnly Property Settings As myRENSAZOSettings
        Get
            Return CType(Field("myRENSAZO"), myRENSAZOSettings)
        End Get
    End Property

    Public Function [Call](ByVal name As String, ParamArray args() As Object) As Object
        Return GetType(frmMain).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Form, args)
    End Function

    ''' <summary>Raises a control's own event, so it reaches the handlers joined to it.</summary>
    Public Shared Sub Raise(ByVal target As Object, ByVal onEvent As String, ByVal e As EventArgs)
        target.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
        Application.DoEvents()
    End Sub

    Public Shared Sub Click(ByVal target As Control, Optional ByVal y As Integer = 5)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, 5, y, 0)
        Raise(target, "OnMouseDown", e)
        Raise(target, "OnMouseUp", e)
        Raise(target, "OnClick", e)
        Raise(target, "OnMouseClick", e)
    End Sub

    Public Sub Tick()
        Raise(Form.Timer1, "OnTick", EventArgs.Empty)
    End Sub

    Public Sub Readings(ByVal fan As Integer, ByVal pump As Integer, ByVal temp As String)
        File.WriteAllText(Path.Combine(Folder, "readings.txt"), "fan=" & fan & vbLf & "pump=" & pump & vbLf & "temp=" & temp & vbLf)
    End Sub

    Public Function DeviceLog() As String()
        Dim file As String = Path.Combine(Folder, "device.log")
        Return If(IO.File.Exists(file), IO.File.ReadAllLines(file), New String() {})
    End Function

    Public Function ErrorLog() As String
        Return File.ReadAllText(Path.Combine(Folder, "ErrorLog.log"))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The window, and any notification or About box it left open.
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            open.Close()
        Next
        Form.Dispose()
        Application.DoEvents()
        USB.hUSBDevice = 0
        For Each f In saved
            f.Key.SetValue(Nothing, f.Value)
        Next
        Environment.CurrentDirectory = Path.GetTempPath()
        If Not Keep Then Directory.Delete(Folder, True)
    End Sub

End Class
