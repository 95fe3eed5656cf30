Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Starts the SQL Server stand-in with a new GarmeNex database, then the main window on a UI
''' thread of its own; its Load logs in through the login box, as at the program's start.
''' </summary>
Public Class AppFixture
    Implements IDisposable

    ' The password holds a Hangul syllable (은), as a user's may.
    Public Const UserName As String = "sa", Password As String = "Test-Pass1-은"
    Public ReadOnly Server As String
    Public Main As frmMain
    Private ReadOnly sqlServer As Process
    Private ReadOnly dataFolder As String = Path.Combine(Path.GetTempPath(), "garmenex-" & Guid.NewGuid().ToString("N"))
    Private marshal As Control

    Public Sub New()
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(root, "GarmeNex.sln"))
            root = Path.GetDirectoryName(root.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Dim stub = Directory.GetFiles(Path.Combine(root, "stubs", "SqlServer", "bin"), "SqlServer.dll", SearchOption.AllDirectories).OrderBy(Function(f) File.GetLastWriteTime(f)).Last()
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Server = "localhost," & port
        sqlServer = Process.Start(New ProcessStartInfo("dotnet", String.Format("""{0}"" --port {1} --data ""{2}"" --user {3} --password {4} --create GarmeNex=""{5}""",
            stub, port, dataFolder, UserName, Password, Path.Combine(root, "db", "GarmeNex.sql"))) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        While Not sqlServer.StandardOutput.ReadLine().Contains("listening")
        End While

        Dim ready As New ManualResetEventSlim
        Dim ui As New Thread(Sub()
                                 marshal = New Control
                                 marshal.CreateControl()
                                 ready.Set()
                                 Application.Run()
                             End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        ready.Wait()
        OnUi(Sub()
                 Main = New frmMain
                 AnswerLogin(Sub(box) Login(box, Password))
                 Main.Show()
             End Sub)
    End Sub

    ''' <summary>Runs action on the UI thread; what it throws is thrown here.</summary>
    Public Sub OnUi(action As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        marshal.Invoke(New MethodInvoker(Sub()
                                             Try
                                                 action()
                                             Catch ex As TargetInvocationException
                                                 failure = ExceptionDispatchInfo.Capture(ex.InnerException)
                                             Catch ex As Exception
                                                 failure = ExceptionDispatchInfo.Capture(ex)
                                             End Try
                                         End Sub))
        failure?.Throw()
    End Sub

    ''' <summary>Runs answer on the login box once it shows.</summary>
    Public Sub AnswerLogin(answer As Action(Of Form))
        AnswerBox(Function(f) TypeOf f Is CPUFramework.frmCPULogin AndAlso f.Visible, answer)
    End Sub

    ''' <summary>Runs answer on the first open form that isBox picks, once one shows.</summary>
    Public Sub AnswerBox(isBox As Func(Of Form, Boolean), answer As Action(Of Form))
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(isBox)
                                   If box Is Nothing Then Return
                                   timer.Dispose()
                                   answer(box)
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Types the stand-in's server, GarmeNex and the user with this password, and clicks Login.</summary>
    Public Sub Login(box As Form, typedPassword As String)
        box.Controls.Find("txtServer", True)(0).Text = Server
        box.Controls.Find("txtDatabase", True)(0).Text = "GarmeNex"
        box.Controls.Find("txtUserName", True)(0).Text = UserName
        box.Controls.Find("txtPassword", True)(0).Text = typedPassword
        CType(box.Controls.Find("btnLogin", True)(0), Button).PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        sqlServer.Kill()
        sqlServer.WaitForExit()
        Directory.Delete(dataFolder, True)
    End Sub
End Class

<CollectionDefinition("App")>
Public Class AppCollection
    Implements ICollectionFixture(Of AppFixture)
End Class
