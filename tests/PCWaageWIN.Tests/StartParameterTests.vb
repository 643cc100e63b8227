Imports System.IO
Imports System.Linq
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection

''' <summary>
''' The program started as its own process with a start parameter, as a user starts it, on the
''' test run's display; xdotool reads its window names and clicks its buttons.
''' </summary>
Public Class StartParameterTests

    ''' <summary>Starts the command in a folder of its own that is also its HOME.</summary>
    Private Shared Function Start(ByVal folder As String, ByVal command As String, ByVal args As String) As Process
        Directory.CreateDirectory(folder)
        Dim info As New ProcessStartInfo(command, args) With {.UseShellExecute = False, .WorkingDirectory = folder}
        info.EnvironmentVariables("HOME") = folder
        info.EnvironmentVariables("XDG_CONFIG_HOME") = Path.Combine(folder, ".config")
        Return Process.Start(info)
    End Function

    Private Shared Function Xdotool(ByVal args As String) As String
        Using p As Process = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output.Trim()
        End Using
    End Function

    ''' <summary>Waits for a visible window of that name and returns its id.</summary>
    Private Shared Function Shown(ByVal name As String) As String
        Dim until As Date = Now.AddSeconds(40)
        Do
            Dim id As String = Xdotool("search --onlyvisible --name ""^" & name & "$""").Split(ControlChars.Lf)(0)
            If id <> "" Then Return id
            Assert.True(Now < until, "no window " & name)
            Threading.Thread.Sleep(200)
        Loop
    End Function

    Private Shared Sub Click(ByVal name As String)
        Xdotool("mousemove --window " & Shown(name) & " 5 5 click 1")
    End Sub

    ''' <summary>Passes the licence dialog as a demo user can at once: Save ID with no ID, then OK.</summary>
    Private Shared Sub PassLicenceDialog()
        Click("Save ID")
        Shown("ProductID")
        Click("OK")
    End Sub

    ''' <summary>The exe where the build put it, beside the control library (not xunit's shadow copy).</summary>
    Private Shared ReadOnly Exe As String = New Uri(GetType(Form1).Assembly.CodeBase).LocalPath

    <Fact>
    Public Sub StartTcpTurnsTheTcpSwitchOnAtOnce()
        Dim folder As String = Path.Combine(TheProgram.Folder, "start-tcp")
        Dim a As Assembly = GetType(Form1).Assembly
        Dim settings As String = Path.Combine(folder, ".config", a.GetCustomAttribute(Of AssemblyCompanyAttribute)().Company,
                                              a.GetCustomAttribute(Of AssemblyProductAttribute)().Product,
                                              a.GetCustomAttribute(Of AssemblyInformationalVersionAttribute)().InformationalVersion)
        Directory.CreateDirectory(settings)
        File.WriteAllText(Path.Combine(settings, "pc_waage_win.ini"), "DeviceConnection_TCP:TCP:127.0.0.1:21002" & vbCrLf)
        Dim listener As New TcpListener(IPAddress.Loopback, 21002)
        listener.Start()
        Dim program As Process = Start(folder, "mono", """" & Exe & """ START_TCP")
        Try
            PassLicenceDialog()
            Dim accepting = listener.AcceptTcpClientAsync()
            Assert.True(accepting.Wait(20000), "the program did not connect")
            accepting.Result.Close()
        Finally
            If Not program.HasExited Then program.Kill()
            listener.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub WrongStartParametersShowTheirMessageAndCloseTheProgram()
        ' START_RS232 runs with a /dev of its own that holds no serial ports (a private mount
        ' namespace; this machine has /dev/ttyS0).
        Dim noSerialPorts As String = "d=$(mktemp -d); for n in null zero random urandom full ptmx; do touch $d/$n; mount --bind /dev/$n $d/$n; done; " &
                                      "for n in pts shm; do mkdir $d/$n; mount --rbind /dev/$n $d/$n; done; mount --rbind $d /dev; exec ""$@"""
        For Each args In {"HELLO", "START_RS232"}
            Dim folder As String = Path.Combine(TheProgram.Folder, "start-" & args)
            Dim program As Process = If(args = "HELLO", Start(folder, "mono", """" & Exe & """ HELLO"),
                                        Start(folder, "unshare", "-m --propagation private sh -c '" & noSerialPorts & "' sh mono """ & Exe & """ START_RS232"))
            Try
                PassLicenceDialog()
                Shown(args)
                Click("OK")
                Assert.True(program.WaitForExit(20000), args & ": the program stays open")
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        Next
    End Sub
End Class
