' Runs the Shipper queries and builds the entity objects and ObjectContext for the
' InvoiceManagementEcosystemData source. Shippers_All is the root query over the Shippers entity
' set; Shippers_Single and Shippers_SingleOrDefault fetch Shippers_All by name through GetQuery
' and filter it by ShipperID, so every Shipper read starts from the same base. CreateObject,
' CreateEntityImplementation and CreateObjectContext are overrides through which the base class
' obtains new Shipper instances and a context using the SqlClient provider.
Namespace LightSwitchApplication.Implementation

    <System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCode()>
    Public Class InvoiceManagementEcosystemDataServiceImplementation
        Inherits Microsoft.LightSwitch.ServerGenerated.Implementation.DataServiceImplementation(Of Global.InvoiceManagementEcosystemData.Implementation.InvoiceManagementEcosystemDataObjectContext)

        Public Sub New(ByVal dataService As Microsoft.LightSwitch.IDataService)
            MyBase.New(dataService)
        End Sub

        Public Function Shippers_Single(ByVal ShipperID As Nullable(Of Integer)) As IQueryable(Of Global.InvoiceManagementEcosystemData.Implementation.Shipper)
            Dim queryTemp As IQueryable(Of Global.InvoiceManagementEcosystemData.Implementation.Shipper) = Me.GetQuery(Of Global.InvoiceManagementEcosystemData.Implementation.Shipper)("Shippers_All", New Object() {})
            Dim query As IQueryable(Of Global.InvoiceManagementEcosystemData.Implementation.Shipper)
            ' AndAlso tests HasValue first, so a Nothing ShipperID yields an empty result rather
            ' than a comparison with null; with ShipperID = 4 only rows whose ShipperID is 4
            ' remain. CBool turns the lifted Nullable comparison into the Boolean that Where
            ' needs.
            query = queryTemp.Where(Function(s) ShipperID.HasValue AndAlso CBool(s.ShipperID = ShipperID))
            Return query
        End Function

        Public Function Shippers_SingleOrDefault(ByVal ShipperID As Nullable(Of Integer)) As IQueryable(Of Global.InvoiceManagementEcosystemData.Implementation.Shipper)
            Dim queryTemp As IQueryable(Of Global.InvoiceManagementEcosystemData.Implementation.Shipper) = Me.GetQuery(Of Global.InvoiceManagementEcosystemData.Implementation.Shipper)("Shippers_All", New Object() {})
            Dim query As IQueryable(Of Global.InvoiceManagementEcosystemData.Implementation.Shipper)
            ' Same filter as Shippers_Single; the method does not itself limit the result to at
            ' most one row.
            query = queryTemp.Where(Function(s) ShipperID.HasValue AndAlso CBool(s.ShipperID = ShipperID))
            Return query
        End Function

        Public Function Shippers_All() As IQueryable(Of Global.InvoiceManagementEcosystemData.Implementation.Shipper)
            ' Queries the entity set by its bracketed Entity SQL name and exposes the result as
            ' IQueryable so callers can compose further filters.
            Dim query As IQueryable(Of Global.InvoiceManagementEcosystemData.Implementation.Shipper) = Queryable.AsQueryable(MyBase.CreateQuery(Of Global.InvoiceManagementEcosystemData.Implementation.Shipper)("[Shippers]"))
            Return query
        End Function

        ''' <summary>
        '''  Override this method to provide behavior to construct new entity instances on the server during Create and Update workflows.
        ''' </summary>
        Protected Overrides Function CreateObject(ByVal type As Type) As Object
            ' Is matches the exact Type object, so only Shipper itself is built here; any other
            ' type, derived ones included, falls to the base implementation.
            If type Is GetType(Global.InvoiceManagementEcosystemData.Implementation.Shipper) Then
                Return New Global.InvoiceManagementEcosystemData.Implementation.Shipper()
            Else
                Return MyBase.CreateObject(type)
            End If
        End Function

        ''' <summary>
        ''' Creates and returns the underlying ObjectContext used to interact with the database.
        ''' </summary>
        Protected Overrides Function CreateObjectContext() As Global.InvoiceManagementEcosystemData.Implementation.InvoiceManagementEcosystemDataObjectContext
            ' Builds the context from an entity connection string for the
            ' InvoiceManagementEcosystemData connection, pointing at the conceptual, storage and
            ' mapping metadata embedded as resources in any loaded assembly and using the
            ' SqlClient provider.
            Return New Global.InvoiceManagementEcosystemData.Implementation.InvoiceManagementEcosystemDataObjectContext(MyBase.GetEntityConnectionString("InvoiceManagementEcosystemData", "res://*/InvoiceManagementEcosystemData.csdl|res://*/InvoiceManagementEcosystemData.ssdl|res://*/InvoiceManagementEcosystemData.msl", "System.Data.SqlClient"))
        End Function

        ''' <summary>
        ''' Creates and returns an implementation of the generic entity class as specified by
        ''' the type argument.
        ''' </summary>
        Protected Overrides Function CreateEntityImplementation(Of T As Class)() As Microsoft.LightSwitch.Internal.IEntityImplementation
            ' Unlike CreateObject there is no base fallback: any T other than Shipper returns
            ' Nothing.
            If GetType(T).Equals(GetType(Shipper)) Then
                Return New Global.InvoiceManagementEcosystemData.Implementation.Shipper()
            Else
                Return Nothing
            End If
        End Function

    End Class

End Namespace
