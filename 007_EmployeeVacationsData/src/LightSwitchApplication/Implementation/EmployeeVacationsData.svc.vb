' Serves the Calendar and UserInformationList entity sets to clients as a domain service over
' EmployeeVacationsDataObjectContext. Submitted inserts, updates and deletes reach the per-type
' Insert, Update and Delete methods, which only set tracking state on the shared ObjectContext;
' none of them saves. Reads go through the _Single, _SingleOrDefault and _All methods, each
' passing its own name, the client's frameworkOperators string and its arguments to the base
' GetQuery. Two side-effect-free invoke operations relay permission questions to the base class,
' and CreateDataService supplies the EmployeeVacationsData source of a new DataWorkspace.
Imports System.ServiceModel.DomainServices.EntityFramework
Imports System.ServiceModel.DomainServices.Hosting
Imports System.ServiceModel.DomainServices.Server

Namespace LightSwitchApplication.Implementation

    ''' <summary>
    ''' An implementation of a domain service is managed by the LightSwitch runtime to work against the underlying data store.
    ''' </summary>
    <EnableClientAccess()>
    <System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCode()>
    Public Class EmployeeVacationsDataDomainService
        Inherits Microsoft.LightSwitch.ServerGenerated.Implementation.DomainService(Of Global.EmployeeVacationsData.Implementation.EmployeeVacationsDataObjectContext)

        ''' <summary>
        ''' A public parameterless constructor lets the domain service host create the service.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub InsertCalendar(ByVal entity As Global.EmployeeVacationsData.Implementation.Calendar)
            ' An entity the context already tracks is switched to Added in place, keeping its
            ' existing tracking entry; only a Detached one is handed to AddObject, which attaches
            ' it as Added.
            If Not (entity.EntityState = System.Data.EntityState.Detached) Then
                Me.ObjectContext.ObjectStateManager.ChangeObjectState(entity, System.Data.EntityState.Added)
            Else
                Me.ObjectContext.Calendars.AddObject(entity)
            End If
        End Sub

        Public Sub UpdateCalendar(ByVal currentEntity As Global.EmployeeVacationsData.Implementation.Calendar)
            ' Attaches the client's current values and marks the entity Modified relative to the
            ' original copy the change set carried, so the context can tell which properties
            ' changed.
            Me.ObjectContext.Calendars.AttachAsModified(currentEntity, Me.ChangeSet.GetOriginal(currentEntity))
        End Sub

        Public Sub DeleteCalendar(ByVal entity As Global.EmployeeVacationsData.Implementation.Calendar)
            ' Deletion needs a tracked object, so a Detached Calendar is attached first, entering
            ' the context as Unchanged, before DeleteEntity runs.
            If entity.EntityState = System.Data.EntityState.Detached Then Me.ObjectContext.Calendars.Attach(entity)
            DeleteEntity(entity)
        End Sub

        Public Sub InsertUserInformationList(ByVal entity As Global.EmployeeVacationsData.Implementation.UserInformationList)
            ' Same rule as InsertCalendar: retag a tracked entity, add a detached one to
            ' UserInformationLists.
            If Not (entity.EntityState = System.Data.EntityState.Detached) Then
                Me.ObjectContext.ObjectStateManager.ChangeObjectState(entity, System.Data.EntityState.Added)
            Else
                Me.ObjectContext.UserInformationLists.AddObject(entity)
            End If
        End Sub

        Public Sub UpdateUserInformationList(ByVal currentEntity As Global.EmployeeVacationsData.Implementation.UserInformationList)
            Me.ObjectContext.UserInformationLists.AttachAsModified(currentEntity, Me.ChangeSet.GetOriginal(currentEntity))
        End Sub

        Public Sub DeleteUserInformationList(ByVal entity As Global.EmployeeVacationsData.Implementation.UserInformationList)
            ' Attach-then-delete, as in DeleteCalendar, for the UserInformationLists set.
            If entity.EntityState = System.Data.EntityState.Detached Then Me.ObjectContext.UserInformationLists.Attach(entity)
            DeleteEntity(entity)
        End Sub

        Public Function Calendars_Single(ByVal frameworkOperators As String, ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.EmployeeVacationsData.Implementation.Calendar)
            ' Passes the literal name Calendars_Single, so renaming this method does not change
            ' which query runs; Id is the single argument and may be Nothing.
            Return Me.GetQuery(Of Global.EmployeeVacationsData.Implementation.Calendar)("Calendars_Single", frameworkOperators, New Object() {Id})
        End Function

        Public Function Calendars_SingleOrDefault(ByVal frameworkOperators As String, ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.EmployeeVacationsData.Implementation.Calendar)
            ' Identical in shape to Calendars_Single; only the query name passed on differs.
            Return Me.GetQuery(Of Global.EmployeeVacationsData.Implementation.Calendar)("Calendars_SingleOrDefault", frameworkOperators, New Object() {Id})
        End Function

        Public Function Calendars_All(ByVal frameworkOperators As String) As IQueryable(Of Global.EmployeeVacationsData.Implementation.Calendar)
            ' An empty argument array, since the All query takes no parameters.
            Return Me.GetQuery(Of Global.EmployeeVacationsData.Implementation.Calendar)("Calendars_All", frameworkOperators, New Object() {})
        End Function

        Public Function UserInformationLists_Single(ByVal frameworkOperators As String, ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.EmployeeVacationsData.Implementation.UserInformationList)
            Return Me.GetQuery(Of Global.EmployeeVacationsData.Implementation.UserInformationList)("UserInformationLists_Single", frameworkOperators, New Object() {Id})
        End Function

        Public Function UserInformationLists_SingleOrDefault(ByVal frameworkOperators As String, ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.EmployeeVacationsData.Implementation.UserInformationList)
            Return Me.GetQuery(Of Global.EmployeeVacationsData.Implementation.UserInformationList)("UserInformationLists_SingleOrDefault", frameworkOperators, New Object() {Id})
        End Function

        Public Function UserInformationLists_All(ByVal frameworkOperators As String) As IQueryable(Of Global.EmployeeVacationsData.Implementation.UserInformationList)
            Return Me.GetQuery(Of Global.EmployeeVacationsData.Implementation.UserInformationList)("UserInformationLists_All", frameworkOperators, New Object() {})
        End Function

        <Invoke(HasSideEffects:=False)>
        Public Function __GetEntitySetCanInformation(ByVal entitySetName As String) As Integer
            ' HasSideEffects False marks this invoke as read-only; it returns whatever integer the
            ' base class computes for the named entity set.
            Return MyBase.GetEntitySetCanInformation(entitySetName)
        End Function

        <Invoke(HasSideEffects:=False)>
        Public Function __CanExecuteOperation(ByVal operationName As String) As Boolean
            ' Also read-only: whether the named operation may run is answered straight by the base
            ' class.
            Return MyBase.CanExecuteOperation(operationName)
        End Function

        ''' <summary>
        ''' Creates the underlying data service used to execute CRUD operations.
        ''' </summary>
        Protected Overrides Function CreateDataService() As Microsoft.LightSwitch.IDataService
            ' A new DataWorkspace is built on each call and only its EmployeeVacationsData source
            ' is returned.
            Return New DataWorkspace().EmployeeVacationsData
        End Function

    End Class

End Namespace
