Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the launcher's forms on one UI thread, as the program does, and answers the message boxes
''' that they show, keeping their caption and text in Dialogs.
''' </summary>
Public NotInheritable Class UI
    Private Shared invoker As Control
    Public Shared ReadOnly Dialogs As New List(Of String)
    Public Shared Answer As DialogResult = DialogResult.OK

    Private Shared Sub Start()
        If invoker IsNot Nothing Then Return
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                invoker = New Control()
                                invoker.CreateControl()
                                Dim handle = invoker.Handle
                                Dim timer As New Windows.Forms.Timer With {.Interval = 50}
                                AddHandler timer.Tick, AddressOf AnswerDialogs
                                timer.Start()
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
    End Sub

    Private Shared Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim text = f.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).
                    Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))
                Dialogs.Add(f.Text & ": " & String.Join(" ", text))
                Dim button = f.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.DialogResult = Answer)
                If button IsNot Nothing Then button.PerformClick() Else f.DialogResult = Answer
            End If
        Next
    End Sub

    ''' <summary>Runs action on the UI thread and waits for it; message boxes are answered meanwhile.</summary>
    Public Shared Sub Run(action As Action)
        Start()
        Dim err As Exception = Nothing
        invoker.Invoke(Sub()
                           Try
                               action()
                           Catch ex As Exception
                               err = ex
                           End Try
                       End Sub)
        If err IsNot Nothing Then Throw New TargetInvocationException(err)
    End Sub

    ''' <summary>Starts action on the UI thread, for one that opens a modal form, and waits until it shows.</summary>
    Public Shared Sub Post(action As Action)
        Start()
        invoker.BeginInvoke(action)
        WaitUntil(Function() Application.OpenForms.Cast(Of Form).Any(Function(f) f.Modal AndAlso f.Visible))
    End Sub

    Public Shared Function Main() As Launcher.Main
        Return Launcher.My.MyProject.Forms.Main
    End Function

    ''' <summary>Shows Main as the splash does, with the licence given unless told otherwise.</summary>
    Public Shared Function ShowMain(Optional signed As Boolean = True) As Launcher.Main
        If signed Then arma3tools_common.license.sign()
        Dim m As Launcher.Main = Nothing
        Run(Sub()
                Launcher.My.MyProject.Forms.license = Nothing
                If Not signed Then Launcher.My.MyProject.Forms.Main = Nothing
                m = Main()
                m.Show()
                If signed Then
                    Launcher.My.MyProject.Forms.license = Nothing
                    m.Enabled = True
                End If
            End Sub)
        Return m
    End Function

    ''' <summary>Drops the current Main, so that the next one loads again.</summary>
    Public Shared Function FreshMain() As Launcher.Main
        Run(Sub() Launcher.My.MyProject.Forms.Main = Nothing)
        Return ShowMain()
    End Function

    ''' <summary>A control or menu entry of a form, by its name, private or not.</summary>
    Public Shared Function Item(Of T)(form As Object, name As String) As T
        Return CType(form.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase).GetValue(form), T)
    End Function

    Public Shared Sub Click(form As Object, name As String)
        Run(Sub()
                Dim c = form.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(form)
                If TypeOf form Is Form Then CType(form, Form).Activate()
                c.PerformClick()
            End Sub)
    End Sub

    ''' <summary>Calls a private method of a form on the UI thread.</summary>
    Public Shared Sub Invoke(form As Object, name As String, ParamArray args As Object())
        Run(Sub() form.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(form, args))
    End Sub

    Public Shared Sub WaitUntil(condition As Func(Of Boolean))
        Dim until = DateTime.Now.AddSeconds(10)
        Dim done = False
        Do
            Run(Sub() done = condition())
            If Not done Then Thread.Sleep(100)
        Loop Until done OrElse DateTime.Now > until
    End Sub

    Public Shared Function LastDialog() As String
        Return If(Dialogs.Count = 0, "", Dialogs(Dialogs.Count - 1))
    End Function
End Class

''' <summary>The stand-ins' log of the installation the tests run in.</summary>
Public NotInheritable Class StandIns
    Public Shared ReadOnly Install As String = Directory.GetCurrentDirectory()
    Public Shared ReadOnly LogFile As String = Path.Combine(Install, "standins.log")

    Public Shared Function Mark() As Long
        Return If(File.Exists(LogFile), New FileInfo(LogFile).Length, 0)
    End Function

    ''' <summary>The first line written since mark that holds text, or "" after the timeout.</summary>
    Public Shared Function WaitFor(mark As Long, text As String, Optional timeoutMs As Integer = 15000) As String
        Dim until = DateTime.Now.AddMilliseconds(timeoutMs)
        Do
            Dim line = LinesSince(mark).FirstOrDefault(Function(l) l.Contains(text))
            If line IsNot Nothing Then Return line
            Thread.Sleep(100)
        Loop While DateTime.Now < until
        Return ""
    End Function

    Public Shared Function LinesSince(mark As Long) As String()
        If Not File.Exists(LogFile) Then Return {}
        Using s As New FileStream(LogFile, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            s.Seek(mark, SeekOrigin.Begin)
            Return New StreamReader(s).ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function

    ''' <summary>Starts the built launcher in the installation with the given command line.</summary>
    Public Shared Function Launch(args As String) As Process
        Return Process.Start(New ProcessStartInfo(Path.Combine(Install, "Arma3Tools.exe"), args) With {
                             .UseShellExecute = False, .WorkingDirectory = Install})
    End Function

    ''' <summary>Waits until the launcher's own log holds text after mark.</summary>
    Public Shared Function WaitForLauncherLog(mark As Long, text As String, Optional timeoutMs As Integer = 30000) As Boolean
        Dim logPath = Path.Combine(Install, "Logs", "Arma3Tools.log")
        Dim until = DateTime.Now.AddMilliseconds(timeoutMs)
        Do
            If File.Exists(logPath) Then
                Using s As New FileStream(logPath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    s.Seek(mark, SeekOrigin.Begin)
                    If New StreamReader(s).ReadToEnd().Contains(text) Then Return True
                End Using
            End If
            Thread.Sleep(200)
        Loop While DateTime.Now < until
        Return False
    End Function

    Public Shared Function LauncherLogMark() As Long
        Dim logPath = Path.Combine(Install, "Logs", "Arma3Tools.log")
        Return If(File.Exists(logPath), New FileInfo(logPath).Length, 0)
    End Function
End Class

''' <summary>The Steam stand-in of the installation, started and stopped by the tests.</summary>
Public NotInheritable Class Steam
    Public Shared Sub Start()
        If arma3tools_common.Steam_api.SteamAPI_IsSteamRunning() Then Return
        Process.Start(New ProcessStartInfo(Path.Combine(StandIns.Install, "steam", "steam.exe")) With {.UseShellExecute = False})
        Dim until = DateTime.Now.AddSeconds(15)
        While Not arma3tools_common.Steam_api.SteamAPI_IsSteamRunning() AndAlso DateTime.Now < until
            Threading.Thread.Sleep(100)
        End While
    End Sub

    Public Shared Sub [Stop]()
        For Each p In Process.GetProcesses()
            Dim cmdline = "/proc/" & p.Id & "/cmdline"
            Try
                If p.ProcessName.StartsWith("mono") AndAlso File.ReadAllText(cmdline).ToLower.Contains("steam.exe") Then
                    p.Kill()
                    p.WaitForExit()
                End If
            Catch ex As Exception When TypeOf ex Is InvalidOperationException OrElse TypeOf ex Is IOException
            End Try
        Next
    End Sub
End Class

''' <summary>The project drive: Mono takes P:\ for a folder of that name in the current one.</summary>
Public NotInheritable Class ProjectDrive
    <Runtime.InteropServices.DllImport("libc")>
    Private Shared Function rmdir(path As String) As Integer
    End Function

    Public Shared Sub Mount()
        Directory.CreateDirectory("P:\")
    End Sub

    ''' <summary>Mono's Directory.Delete adds a separator to the name and then cannot find it.</summary>
    Public Shared Sub Unmount()
        rmdir("P:\")
    End Sub
End Class
