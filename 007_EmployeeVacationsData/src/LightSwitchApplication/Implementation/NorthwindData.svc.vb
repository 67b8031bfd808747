' Offers the Employees entity set of NorthwindDataObjectContext to clients as a domain service.
' InsertEmployee, UpdateEmployee and DeleteEmployee receive change-set entries and only set
' tracking state on the shared context; the Employees_ read methods pass their own names, the
' frameworkOperators string and EmployeeID to the base GetQuery. Data work is delegated to the
' NorthwindData source of a new DataWorkspace.
Imports System.ServiceModel.DomainServices.EntityFramework
Imports System.ServiceModel.DomainServices.Hosting
Imports System.ServiceModel.DomainServices.Server

Namespace LightSwitchApplication.Implementation

    ''' <summary>
    ''' An implementation of a domain service is managed by the LightSwitch runtime to work against the underlying data store.
    ''' </summary>
    <EnableClientAccess()>
    <DebuggerNonUserCode()>
    <System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Class NorthwindDataDomainService
        Inherits Microsoft.LightSwitch.ServerGenerated.Implementation.DomainService(Of Global.NorthwindData.Implementation.NorthwindDataObjectContext)

        Public Sub New()
        End Sub

        Public Sub InsertEmployee(ByVal entity As Global.NorthwindData.Implementation.Employee)
            ' Retags an already-tracked Employee as Added instead of adding it again; a detached
            ' one is added through AddObject.
            If Not (entity.EntityState = System.Data.EntityState.Detached) Then
                Me.ObjectContext.ObjectStateManager.ChangeObjectState(entity, System.Data.EntityState.Added)
            Else
                Me.ObjectContext.Employees.AddObject(entity)
            End If
        End Sub

        Public Sub UpdateEmployee(ByVal currentEntity As Global.NorthwindData.Implementation.Employee)
            ' Pairs the submitted Employee with its change-set original so only changed properties
            ' are marked Modified.
            Me.ObjectContext.Employees.AttachAsModified(currentEntity, Me.ChangeSet.GetOriginal(currentEntity))
        End Sub

        Public Sub DeleteEmployee(ByVal entity As Global.NorthwindData.Implementation.Employee)
            ' A detached Employee must be attached (as Unchanged) before it can be marked for
            ' deletion.
            If entity.EntityState = System.Data.EntityState.Detached Then Me.ObjectContext.Employees.Attach(entity)
            DeleteEntity(entity)
        End Sub

        Public Function Employees_Single(ByVal frameworkOperators As String, ByVal EmployeeID As Nullable(Of Integer)) As IQueryable(Of Global.NorthwindData.Implementation.Employee)
            ' EmployeeID, possibly Nothing, is the only query argument.
            Return Me.GetQuery(Of Global.NorthwindData.Implementation.Employee)("Employees_Single", frameworkOperators, New Object() {EmployeeID})
        End Function

        Public Function Employees_SingleOrDefault(ByVal frameworkOperators As String, ByVal EmployeeID As Nullable(Of Integer)) As IQueryable(Of Global.NorthwindData.Implementation.Employee)
            Return Me.GetQuery(Of Global.NorthwindData.Implementation.Employee)("Employees_SingleOrDefault", frameworkOperators, New Object() {EmployeeID})
        End Function

        Public Function Employees_All(ByVal frameworkOperators As String) As IQueryable(Of Global.NorthwindData.Implementation.Employee)
            ' Empty argument array for the parameterless All query.
            Return Me.GetQuery(Of Global.NorthwindData.Implementation.Employee)("Employees_All", frameworkOperators, New Object() {})
        End Function

        <Invoke(HasSideEffects:=False)>
        Public Function __GetEntitySetCanInformation(ByVal entitySetName As String) As Integer
            ' Read-only invoke; the integer comes straight from the base class for the given
            ' entity set.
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
            ' Only the NorthwindData source of the freshly created DataWorkspace is returned.
            Return New DataWorkspace().NorthwindData
        End Function

    End Class

End Namespace
