Imports System.Configuration
Imports Microsoft.LightSwitch.Runtime
Imports Microsoft.LightSwitch.Security
Imports Npgsql

' Test helper: starts the server and client tiers in one process (the client reaches the server
' through the RIA channel), empties the test databases and signs a user in.
Public Module ClientFixture
    Private ReadOnly Started As Boolean = Start()

    Private Function Start() As Boolean
        ServerHost.Start(GetType(LightSwitchApplication.Implementation.ApplicationDataDomainService).Assembly,
                         GetType(LightSwitchApplication.ApplicationDataService).Assembly,
                         GetType(LightSwitchApplication.DataWorkspace).Assembly)
        ClientHost.Start(GetType(LightSwitchApplication.Implementation.ApplicationData).Assembly,
                         GetType(LightSwitchApplication.MailSender).Assembly,
                         GetType(LightSwitchApplication.DataWorkspace).Assembly)
        Return True
    End Function

    ''' <summary>Empties the tables of the test databases and signs in a user with the given permissions (none given: all).</summary>
    Public Sub Reset(userName As String, ParamArray permissions As String())
        If Not Started Then Throw New InvalidOperationException()
        For Each name In {"_IntrinsicData", "NorthwindData", "InvoiceManagementEcosystemData"}
            Using connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings(name).ConnectionString)
                connection.Open()
                Using truncate As New NpgsqlCommand("DO $$ DECLARE t text; BEGIN FOR t IN SELECT tablename FROM pg_tables WHERE schemaname = 'public' LOOP EXECUTE 'TRUNCATE ' || quote_ident(t) || ' RESTART IDENTITY CASCADE'; END LOOP; END $$", connection)
                    truncate.ExecuteNonQuery()
                End Using
            End Using
        Next
        SignIn.As(userName, If(permissions.Length = 0, ApplicationPermissions.AllPermissions.ToArray(), permissions))
    End Sub
End Module
