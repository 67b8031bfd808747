' Exposes the Shippers entity set of InvoiceManagementEcosystemDataObjectContext to clients as a
' domain service. Change-set entries for Shipper go to InsertShipper, UpdateShipper and
' DeleteShipper, which only adjust tracking state on the shared context, while the three read
' methods forward their own names, the client's frameworkOperators string and ShipperID to the
' base GetQuery. The service's data source is the InvoiceManagementEcosystemData member of a newly
' created DataWorkspace.
Imports System.ServiceModel.DomainServices.EntityFramework
Imports System.ServiceModel.DomainServices.Hosting
Imports System.ServiceModel.DomainServices.Server

Namespace LightSwitchApplication.Implementation

    ''' <summary>
    ''' An implementation of a domain service is managed by the LightSwitch runtime to work against the underlying data store.
    ''' </summary>
    <DebuggerNonUserCode()>
    <System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <EnableClientAccess()>
    Public Class InvoiceManagementEcosystemDataDomainService
        Inherits Microsoft.LightSwitch.ServerGenerated.Implementation.DomainService(Of Global.InvoiceManagementEcosystemData.Implementation.InvoiceManagementEcosystemDataObjectContext)

        Public Sub New()
        End Sub

        Public Sub InsertShipper(ByVal entity As Global.InvoiceManagementEcosystemData.Implementation.Shipper)
            ' Tracked Shippers (any state but Detached) are switched to Added in place; detached
            ' ones go through AddObject.
            If Not (entity.EntityState = System.Data.EntityState.Detached) Then
                Me.ObjectContext.ObjectStateManager.ChangeObjectState(entity, System.Data.EntityState.Added)
            Else
                Me.ObjectContext.Shippers.AddObject(entity)
            End If
        End Sub

        Public Sub UpdateShipper(ByVal currentEntity As Global.InvoiceManagementEcosystemData.Implementation.Shipper)
            ' The original values from the change set let AttachAsModified mark only the
            ' properties the client altered.
            Me.ObjectContext.Shippers.AttachAsModified(currentEntity, Me.ChangeSet.GetOriginal(currentEntity))
        End Sub

        Public Sub DeleteShipper(ByVal entity As Global.InvoiceManagementEcosystemData.Implementation.Shipper)
            ' Attach comes first because a detached Shipper is not in the context to be deleted.
            If entity.EntityState = System.Data.EntityState.Detached Then Me.ObjectContext.Shippers.Attach(entity)
            DeleteEntity(entity)
        End Sub

        Public Function Shippers_Single(ByVal frameworkOperators As String, ByVal ShipperID As Nullable(Of Integer)) As IQueryable(Of Global.InvoiceManagementEcosystemData.Implementation.Shipper)
            ' ShipperID may be Nothing; it goes into the argument array as given.
            Return Me.GetQuery(Of Global.InvoiceManagementEcosystemData.Implementation.Shipper)("Shippers_Single", frameworkOperators, New Object() {ShipperID})
        End Function

        Public Function Shippers_SingleOrDefault(ByVal frameworkOperators As String, ByVal ShipperID As Nullable(Of Integer)) As IQueryable(Of Global.InvoiceManagementEcosystemData.Implementation.Shipper)
            Return Me.GetQuery(Of Global.InvoiceManagementEcosystemData.Implementation.Shipper)("Shippers_SingleOrDefault", frameworkOperators, New Object() {ShipperID})
        End Function

        Public Function Shippers_All(ByVal frameworkOperators As String) As IQueryable(Of Global.InvoiceManagementEcosystemData.Implementation.Shipper)
            ' No parameters, so the argument array is empty.
            Return Me.GetQuery(Of Global.InvoiceManagementEcosystemData.Implementation.Shipper)("Shippers_All", frameworkOperators, New Object() {})
        End Function

        <Invoke(HasSideEffects:=False)>
        Public Function __GetEntitySetCanInformation(ByVal entitySetName As String) As Integer
            ' Read-only invoke that passes the entity-set name to the base class and returns its
            ' integer unchanged.
            Return MyBase.GetEntitySetCanInformation(entitySetName)
        End Function

        <Invoke(HasSideEffects:=False)>
        Public Function __CanExecuteOperation(ByVal operationName As String) As Boolean
            Return MyBase.CanExecuteOperation(operationName)
        End Function

        ''' <summary>
        ''' Creates the underlying data service used to execute CRUD operations.
        ''' </summary>
        Protected Overrides Function CreateDataService() As Microsoft.LightSwitch.IDataService
            ' Each call creates a DataWorkspace and keeps only its InvoiceManagementEcosystemData
            ' source.
            Return New DataWorkspace().InvoiceManagementEcosystemData
        End Function

    End Class

End Namespace
