Imports System.Configuration
Imports System.ServiceModel.DomainServices.Server
Imports Microsoft.LightSwitch.Runtime
Imports Microsoft.LightSwitch.Security
Imports Npgsql

' Test helper: starts the server tier once, empties the test databases, signs users in and submits
' change sets to a domain service as the client does.
Public Module ServerFixture
    Private ReadOnly Started As Boolean = Start()

    Private Function Start() As Boolean
        ServerHost.Start(GetType(LightSwitchApplication.Implementation.ApplicationDataDomainService).Assembly,
                         GetType(LightSwitchApplication.ApplicationDataService).Assembly,
                         GetType(LightSwitchApplication.DataWorkspace).Assembly)
        Return True
    End Function

    ''' <summary>Empties the tables of the test databases and signs in a user with the given permissions.</summary>
    Public Sub Reset(userName As String, ParamArray permissions As String())
        If Not Started Then Throw New InvalidOperationException()
        For Each name In {"_IntrinsicData", "NorthwindData", "InvoiceManagementEcosystemData"}
            Using connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings(name).ConnectionString)
                connection.Open()
                Dim tables As New List(Of String)
                Using list As New NpgsqlCommand("SELECT tablename FROM pg_tables WHERE schemaname = 'public'", connection)
                    Using reader = list.ExecuteReader()
                        While reader.Read()
                            tables.Add("""" & reader.GetString(0) & """")
                        End While
                    End Using
                End Using
                Using truncate As New NpgsqlCommand("TRUNCATE " & String.Join(", ", tables) & " RESTART IDENTITY CASCADE", connection)
                    truncate.ExecuteNonQuery()
                End Using
            End Using
        Next
        SignIn.As(userName, If(permissions.Length = 0, ApplicationPermissions.AllPermissions.ToArray(), permissions))
    End Sub

    Public Sub Submit(service As DomainService, operation As DomainOperation, entity As Object, Optional original As Object = Nothing)
        service.Submit(New ChangeSet({New ChangeSetEntry(1, entity, original, operation)}))
    End Sub
End Module
