Imports System.Configuration
Imports System.IO
Imports System.Net.Sockets
Imports Microsoft.LightSwitch.Client
Imports Microsoft.LightSwitch.Runtime
Imports Microsoft.LightSwitch.Security

' Test helper: starts the server and client tiers in one process (the client reaches the server
' through the RIA channel) and the team site stand-in, empties the test databases, signs a user in
' and opens screens as the shell does.
Public Module ClientFixture
    Private Site As Process
    Private ReadOnly SiteData As String = Path.Combine(Path.GetTempPath(), "site-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Started As Boolean = Start()

    ''' <summary>Starts the team site stand-in on the port of the EmployeeVacationsData address (again: a restart), its lists kept in one folder.</summary>
    Public Sub StartSite()
        Dim port = New Uri(ConfigurationManager.ConnectionStrings("EmployeeVacationsData").ConnectionString).Port
        If Site IsNot Nothing AndAlso Not Site.HasExited Then Site.Kill() : Site.WaitForExit()
        WaitFor(port, False)
        Dim program = Path.Combine(Path.GetDirectoryName(New Uri(GetType(ClientFixture).Assembly.CodeBase).LocalPath), "SharePointSite.exe")
        Site = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" port={1} data=""{2}""", program, port, SiteData)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() If Not Site.HasExited Then Site.Kill()
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() If Not Site.HasExited Then Site.Kill()
        WaitFor(port, True)
    End Sub

    Private Sub WaitFor(port As Integer, listening As Boolean)
        For attempt = 1 To 100
            Try
                Using client As New TcpClient("127.0.0.1", port)
                    If listening Then Return
                End Using
            Catch ex As SocketException
                If Not listening Then Return
            End Try
            Threading.Thread.Sleep(100)
        Next
        Throw New TimeoutException("The team site stand-in did not " & If(listening, "start.", "stop."))
    End Sub

    Private Function Start() As Boolean
        StartSite()
        StartServer()
        ClientHost.Start(GetType(LightSwitchApplication.Implementation.ApplicationData).Assembly,
                         GetType(LightSwitchApplication.MailSender).Assembly,
                         GetType(LightSwitchApplication.DataWorkspace).Assembly)
        Return True
    End Function

    Public Sub Reset(userName As String, ParamArray permissions As String())
        If Started Then Empty(userName, permissions)
    End Sub

    Public ReadOnly Property App As IClientApplication
        Get
            Return CType(Microsoft.LightSwitch.Framework.Base.ApplicationProvider.Current, IClientApplication)
        End Get
    End Property

    ''' <summary>Runs a Show method of the client Application (after closing the screens left open) and gives the screen it opens.</summary>
    Public Function Show(Of TScreen)(method As String, ParamArray args As Object()) As TScreen
        For Each open In App.Details.ActiveScreens
            open.Close(False)
        Next
        CallByName(App, method, CallType.Method, args)
        Return CType(App.Details.ActiveScreens.Last(), TScreen)
    End Function
End Module
