Imports System.Configuration
Imports Microsoft.LightSwitch.Runtime
Imports Microsoft.LightSwitch.Security
Imports Npgsql

' Test helper shared by the server and client tests: starts the server tier, empties the test
' databases named by the test project's connection strings and signs a user in.
Public Module TestDatabases
    Public Sub StartServer()
        ServerHost.Start(GetType(LightSwitchApplication.Implementation.ApplicationDataDomainService).Assembly,
                         GetType(LightSwitchApplication.ApplicationDataService).Assembly,
                         GetType(LightSwitchApplication.DataWorkspace).Assembly)
    End Sub

    ''' <summary>Empties the tables of the test databases and signs in a user with the given permissions (none given: all).</summary>
    Public Sub Empty(userName As String, permissions As String())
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
