' Serves two entity sets, Calendars and UserInformationLists, on top of the EmployeeVacationsData
' base. It also offers a SaveChanges operation and Single, SingleOrDefault and All queries over
' each set. The nested DetailsClass builds shared entry objects once. Each entry pairs a set or
' operation name with delegates to its own permission checks, lifecycle hooks, validation and
' query preprocessors. Every permission check here grants access, every lifecycle and validation
' hook is empty, and every preprocessor returns the query it received. Two private properties
' expose the running application and the data workspace that owns this service instance.
Partial Public NotInheritable Class EmployeeVacationsDataService
    Inherits EmployeeVacationsData

    ''' <summary>
    ''' Empty parameterless constructor; the implicit call to the EmployeeVacationsData constructor
    ''' is the only work done, and DebuggerNonUserCode makes the debugger step over it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Gives code in this class a short, typed way to reach the running application object without
    ''' spelling out the global name.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private ReadOnly Property Application As Global.LightSwitchApplication.Application
        Get
            ' Reads the shared Application.Current on every access rather than caching it, so the
            ' value is whatever application instance is current at the moment of the call.
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property

    ''' <summary>
    ''' Resolves the data workspace this service instance belongs to, typed as the application's own
    ''' DataWorkspace so code here can reach its data sources through typed members.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private ReadOnly Property DataWorkspace As Global.LightSwitchApplication.DataWorkspace
        Get
            ' Walks three casts. Me is viewed as ObjectWithDetails to get its Details object, and
            ' that object is viewed as DataServiceDetails to read its DataWorkspace. The result is
            ' then narrowed to the application's DataWorkspace. DirectCast does no conversion, so
            ' any step whose runtime type differs throws InvalidCastException. A Nothing Details
            ' object raises NullReferenceException when its DataWorkspace is read.
            Return DirectCast(DirectCast(DirectCast(Me, Global.Microsoft.LightSwitch.Framework.Base.ObjectWithDetails(Of EmployeeVacationsData, EmployeeVacationsData.DetailsClass)).Details, Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of EmployeeVacationsData, EmployeeVacationsData.DetailsClass)).DataWorkspace, Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property

    ''' <summary>
    ''' Holds static registration data for the enclosing service and is hidden from IntelliSense.
    ''' Together with the private constructor below, MustInherit means it is never instantiated from
    ''' outside, so it acts only as a container for shared members.
    ''' </summary>
    <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Public MustInherit Class DetailsClass

        ''' <summary>
        ''' Entry for the Calendars entity set, binding its name to the permission, lifecycle and
        ''' validation delegates defined below; being Shared ReadOnly, it is assigned once in the
        ''' shared constructor and never replaced.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __CalendarsEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.EntitySetEntry(Of EmployeeVacationsDataService, Calendar)
        ''' <summary>
        ''' Same role as the Calendars entry, for the UserInformationLists set.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __UserInformationListsEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.EntitySetEntry(Of EmployeeVacationsDataService, UserInformationList)
        ''' <summary>
        ''' Entry for the SaveChanges operation; unlike the entity set entries it carries
        ''' execute-permission, before, after and failure delegates and no entity type.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __SaveChangesEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.OperationEntry(Of EmployeeVacationsDataService)
        ''' <summary>
        ''' The six query entries from here on each pair one set with one of Single, SingleOrDefault
        ''' or All, and each adds a preprocessing delegate that returns the IQueryable to run.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __Calendars_SingleEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of EmployeeVacationsDataService, Calendar)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __Calendars_SingleOrDefaultEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of EmployeeVacationsDataService, Calendar)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __Calendars_AllEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of EmployeeVacationsDataService, Calendar)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __UserInformationLists_SingleEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of EmployeeVacationsDataService, UserInformationList)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __UserInformationLists_SingleOrDefaultEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of EmployeeVacationsDataService, UserInformationList)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __UserInformationLists_AllEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of EmployeeVacationsDataService, UserInformationList)

        ''' <summary>
        ''' Runs once, before the first access to any shared member of DetailsClass, so every entry
        ''' exists before it is read. Each AddressOf target must match the delegate signature named
        ''' beside it, so changing a hook's parameters fails at build time here rather than at run
        ''' time.
        ''' </summary>
        Shared Sub New()
            ' Argument order matters: the name comes first, then CanInsert, CanUpdate, CanDelete
            ' and CanRead as Boolean-returning Funcs. After those come Inserting, Inserted,
            ' Updating, Updated, Deleting and Deleted as Actions on the entity, and finally
            ' Validate with a results builder. Swapping two hooks of the same delegate type would
            ' still compile but wire the wrong code to the event.
            __CalendarsEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.EntitySetEntry(Of EmployeeVacationsDataService, Calendar)("Calendars", New Global.System.Func(Of EmployeeVacationsDataService, Boolean)(AddressOf __Calendars_CanInsert), New Global.System.Func(Of EmployeeVacationsDataService, Boolean)(AddressOf __Calendars_CanUpdate), New Global.System.Func(Of EmployeeVacationsDataService, Boolean)(AddressOf __Calendars_CanDelete), New Global.System.Func(Of EmployeeVacationsDataService, Boolean)(AddressOf __Calendars_CanRead), New Global.System.Action(Of EmployeeVacationsDataService, Calendar)(AddressOf __Calendars_Inserting), New Global.System.Action(Of EmployeeVacationsDataService, Calendar)(AddressOf __Calendars_Inserted), New Global.System.Action(Of EmployeeVacationsDataService, Calendar)(AddressOf __Calendars_Updating), New Global.System.Action(Of EmployeeVacationsDataService, Calendar)(AddressOf __Calendars_Updated), New Global.System.Action(Of EmployeeVacationsDataService, Calendar)(AddressOf __Calendars_Deleting), New Global.System.Action(Of EmployeeVacationsDataService, Calendar)(AddressOf __Calendars_Deleted), New Global.System.Action(Of EmployeeVacationsDataService, Calendar, Global.Microsoft.LightSwitch.EntitySetValidationResultsBuilder)(AddressOf __Calendars_Validate))
            ' Same layout as the Calendars entry; the first argument is the name this set is
            ' registered under.
            __UserInformationListsEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.EntitySetEntry(Of EmployeeVacationsDataService, UserInformationList)("UserInformationLists", New Global.System.Func(Of EmployeeVacationsDataService, Boolean)(AddressOf __UserInformationLists_CanInsert), New Global.System.Func(Of EmployeeVacationsDataService, Boolean)(AddressOf __UserInformationLists_CanUpdate), New Global.System.Func(Of EmployeeVacationsDataService, Boolean)(AddressOf __UserInformationLists_CanDelete), New Global.System.Func(Of EmployeeVacationsDataService, Boolean)(AddressOf __UserInformationLists_CanRead), New Global.System.Action(Of EmployeeVacationsDataService, UserInformationList)(AddressOf __UserInformationLists_Inserting), New Global.System.Action(Of EmployeeVacationsDataService, UserInformationList)(AddressOf __UserInformationLists_Inserted), New Global.System.Action(Of EmployeeVacationsDataService, UserInformationList)(AddressOf __UserInformationLists_Updating), New Global.System.Action(Of EmployeeVacationsDataService, UserInformationList)(AddressOf __UserInformationLists_Updated), New Global.System.Action(Of EmployeeVacationsDataService, UserInformationList)(AddressOf __UserInformationLists_Deleting), New Global.System.Action(Of EmployeeVacationsDataService, UserInformationList)(AddressOf __UserInformationLists_Deleted), New Global.System.Action(Of EmployeeVacationsDataService, UserInformationList, Global.Microsoft.LightSwitch.EntitySetValidationResultsBuilder)(AddressOf __UserInformationLists_Validate))
            ' SaveChanges gets a CanExecute Func taking the service and an incoming Boolean,
            ' Executing and Executed actions over the call's Object() arguments, and a Failed
            ' action that also receives the Exception.
            __SaveChangesEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.OperationEntry(Of EmployeeVacationsDataService)("SaveChanges", New Global.System.Func(Of EmployeeVacationsDataService, Boolean, Boolean)(AddressOf __SaveChanges_CanExecute), New Global.System.Action(Of EmployeeVacationsDataService, Object())(AddressOf __SaveChanges_Executing), New Global.System.Action(Of EmployeeVacationsDataService, Object())(AddressOf __SaveChanges_Executed), New Global.System.Action(Of EmployeeVacationsDataService, Object(), Global.System.Exception)(AddressOf __SaveChanges_Failed))
            ' Query entries take the same four operation delegates as SaveChanges and add a fifth,
            ' PreprocessQuery, which receives the same Object() arguments and must return an
            ' IQueryable.
            __Calendars_SingleEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of EmployeeVacationsDataService, Calendar)("Calendars_Single", New Global.System.Func(Of EmployeeVacationsDataService, Boolean, Boolean)(AddressOf __Calendars_Single_CanExecute), New Global.System.Action(Of EmployeeVacationsDataService, Object())(AddressOf __Calendars_Single_Executing), New Global.System.Action(Of EmployeeVacationsDataService, Object())(AddressOf __Calendars_Single_Executed), New Global.System.Action(Of EmployeeVacationsDataService, Object(), Global.System.Exception)(AddressOf __Calendars_Single_Failed), New Global.System.Func(Of EmployeeVacationsDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __Calendars_Single_PreprocessQuery))
            __Calendars_SingleOrDefaultEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of EmployeeVacationsDataService, Calendar)("Calendars_SingleOrDefault", New Global.System.Func(Of EmployeeVacationsDataService, Boolean, Boolean)(AddressOf __Calendars_SingleOrDefault_CanExecute), New Global.System.Action(Of EmployeeVacationsDataService, Object())(AddressOf __Calendars_SingleOrDefault_Executing), New Global.System.Action(Of EmployeeVacationsDataService, Object())(AddressOf __Calendars_SingleOrDefault_Executed), New Global.System.Action(Of EmployeeVacationsDataService, Object(), Global.System.Exception)(AddressOf __Calendars_SingleOrDefault_Failed), New Global.System.Func(Of EmployeeVacationsDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __Calendars_SingleOrDefault_PreprocessQuery))
            ' All differs from Single and SingleOrDefault only in its preprocessor, which reads
            ' the query from args(0) instead of args(1).
            __Calendars_AllEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of EmployeeVacationsDataService, Calendar)("Calendars_All", New Global.System.Func(Of EmployeeVacationsDataService, Boolean, Boolean)(AddressOf __Calendars_All_CanExecute), New Global.System.Action(Of EmployeeVacationsDataService, Object())(AddressOf __Calendars_All_Executing), New Global.System.Action(Of EmployeeVacationsDataService, Object())(AddressOf __Calendars_All_Executed), New Global.System.Action(Of EmployeeVacationsDataService, Object(), Global.System.Exception)(AddressOf __Calendars_All_Failed), New Global.System.Func(Of EmployeeVacationsDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __Calendars_All_PreprocessQuery))
            ' Same pattern for UserInformationLists; its three entries mirror the three Calendars
            ' entries and read the same argument slots.
            __UserInformationLists_SingleEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of EmployeeVacationsDataService, UserInformationList)("UserInformationLists_Single", New Global.System.Func(Of EmployeeVacationsDataService, Boolean, Boolean)(AddressOf __UserInformationLists_Single_CanExecute), New Global.System.Action(Of EmployeeVacationsDataService, Object())(AddressOf __UserInformationLists_Single_Executing), New Global.System.Action(Of EmployeeVacationsDataService, Object())(AddressOf __UserInformationLists_Single_Executed), New Global.System.Action(Of EmployeeVacationsDataService, Object(), Global.System.Exception)(AddressOf __UserInformationLists_Single_Failed), New Global.System.Func(Of EmployeeVacationsDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __UserInformationLists_Single_PreprocessQuery))
            __UserInformationLists_SingleOrDefaultEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of EmployeeVacationsDataService, UserInformationList)("UserInformationLists_SingleOrDefault", New Global.System.Func(Of EmployeeVacationsDataService, Boolean, Boolean)(AddressOf __UserInformationLists_SingleOrDefault_CanExecute), New Global.System.Action(Of EmployeeVacationsDataService, Object())(AddressOf __UserInformationLists_SingleOrDefault_Executing), New Global.System.Action(Of EmployeeVacationsDataService, Object())(AddressOf __UserInformationLists_SingleOrDefault_Executed), New Global.System.Action(Of EmployeeVacationsDataService, Object(), Global.System.Exception)(AddressOf __UserInformationLists_SingleOrDefault_Failed), New Global.System.Func(Of EmployeeVacationsDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __UserInformationLists_SingleOrDefault_PreprocessQuery))
            __UserInformationLists_AllEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of EmployeeVacationsDataService, UserInformationList)("UserInformationLists_All", New Global.System.Func(Of EmployeeVacationsDataService, Boolean, Boolean)(AddressOf __UserInformationLists_All_CanExecute), New Global.System.Action(Of EmployeeVacationsDataService, Object())(AddressOf __UserInformationLists_All_Executing), New Global.System.Action(Of EmployeeVacationsDataService, Object())(AddressOf __UserInformationLists_All_Executed), New Global.System.Action(Of EmployeeVacationsDataService, Object(), Global.System.Exception)(AddressOf __UserInformationLists_All_Failed), New Global.System.Func(Of EmployeeVacationsDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __UserInformationLists_All_PreprocessQuery))
        End Sub

        ''' <summary>
        ''' Private and empty, so no outside code can create or derive from DetailsClass; only its
        ''' shared members are used.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Allows inserts into Calendars without checking anything; the dataService argument is
        ''' never read, so every call yields True.
        ''' </summary>
        Private Shared Function __Calendars_CanInsert(ByVal dataService As EmployeeVacationsDataService) As Boolean
            ' Holding the answer in a local before returning leaves a single place where a
            ' different answer could be computed from dataService.
            Dim result As Boolean = True
            Return result
        End Function

        ''' <summary>
        ''' Grants updates to Calendars unconditionally, in the same form as the insert check.
        ''' </summary>
        Private Shared Function __Calendars_CanUpdate(ByVal dataService As EmployeeVacationsDataService) As Boolean
            Dim result As Boolean = True
            Return result
        End Function

        ''' <summary>
        ''' Deletes from Calendars are likewise always permitted.
        ''' </summary>
        Private Shared Function __Calendars_CanDelete(ByVal dataService As EmployeeVacationsDataService) As Boolean
            Dim result As Boolean = True
            Return result
        End Function

        ''' <summary>
        ''' Reading Calendars is always permitted, so this check refuses no caller access to the
        ''' set.
        ''' </summary>
        Private Shared Function __Calendars_CanRead(ByVal dataService As EmployeeVacationsDataService) As Boolean
            Dim result As Boolean = True
            Return result
        End Function

        ''' <summary>
        ''' Runs with the Calendar about to be inserted; it is empty, so the entity goes on
        ''' unchanged.
        ''' </summary>
        Private Shared Sub __Calendars_Inserting(ByVal dataService As EmployeeVacationsDataService, ByVal entity As Calendar)
        End Sub

        ''' <summary>
        ''' Empty after-insert hook; nothing is recorded once a Calendar has been added.
        ''' </summary>
        Private Shared Sub __Calendars_Inserted(ByVal dataService As EmployeeVacationsDataService, ByVal entity As Calendar)
        End Sub

        ''' <summary>
        ''' The before and after update hooks are both empty, leaving updated Calendars untouched.
        ''' </summary>
        Private Shared Sub __Calendars_Updating(ByVal dataService As EmployeeVacationsDataService, ByVal entity As Calendar)
        End Sub

        Private Shared Sub __Calendars_Updated(ByVal dataService As EmployeeVacationsDataService, ByVal entity As Calendar)
        End Sub

        ''' <summary>
        ''' Both deletion hooks are empty, so removing a Calendar triggers no extra work here.
        ''' </summary>
        Private Shared Sub __Calendars_Deleting(ByVal dataService As EmployeeVacationsDataService, ByVal entity As Calendar)
        End Sub

        Private Shared Sub __Calendars_Deleted(ByVal dataService As EmployeeVacationsDataService, ByVal entity As Calendar)
        End Sub

        ''' <summary>
        ''' Adds nothing to the results builder, so no Calendar fails validation through this hook.
        ''' </summary>
        Private Shared Sub __Calendars_Validate(ByVal dataService As EmployeeVacationsDataService, ByVal entity As Calendar, ByVal results As Global.Microsoft.LightSwitch.EntitySetValidationResultsBuilder)
        End Sub

        ''' <summary>
        ''' The UserInformationLists checks match the Calendars ones: insert, update, delete and
        ''' read each return True without looking at dataService.
        ''' </summary>
        Private Shared Function __UserInformationLists_CanInsert(ByVal dataService As EmployeeVacationsDataService) As Boolean
            Dim result As Boolean = True
            Return result
        End Function

        Private Shared Function __UserInformationLists_CanUpdate(ByVal dataService As EmployeeVacationsDataService) As Boolean
            Dim result As Boolean = True
            Return result
        End Function

        Private Shared Function __UserInformationLists_CanDelete(ByVal dataService As EmployeeVacationsDataService) As Boolean
            Dim result As Boolean = True
            Return result
        End Function

        Private Shared Function __UserInformationLists_CanRead(ByVal dataService As EmployeeVacationsDataService) As Boolean
            Dim result As Boolean = True
            Return result
        End Function

        ''' <summary>
        ''' All six UserInformationLists lifecycle hooks are empty, so inserting, updating or
        ''' deleting an entity runs no code here.
        ''' </summary>
        Private Shared Sub __UserInformationLists_Inserting(ByVal dataService As EmployeeVacationsDataService, ByVal entity As UserInformationList)
        End Sub

        Private Shared Sub __UserInformationLists_Inserted(ByVal dataService As EmployeeVacationsDataService, ByVal entity As UserInformationList)
        End Sub

        Private Shared Sub __UserInformationLists_Updating(ByVal dataService As EmployeeVacationsDataService, ByVal entity As UserInformationList)
        End Sub

        Private Shared Sub __UserInformationLists_Updated(ByVal dataService As EmployeeVacationsDataService, ByVal entity As UserInformationList)
        End Sub

        Private Shared Sub __UserInformationLists_Deleting(ByVal dataService As EmployeeVacationsDataService, ByVal entity As UserInformationList)
        End Sub

        Private Shared Sub __UserInformationLists_Deleted(ByVal dataService As EmployeeVacationsDataService, ByVal entity As UserInformationList)
        End Sub

        ''' <summary>
        ''' Reports no validation results for UserInformationList entities.
        ''' </summary>
        Private Shared Sub __UserInformationLists_Validate(ByVal dataService As EmployeeVacationsDataService, ByVal entity As UserInformationList, ByVal results As Global.Microsoft.LightSwitch.EntitySetValidationResultsBuilder)
        End Sub

        ''' <summary>
        ''' Passes through whatever canExecute value it is given, so this hook neither grants nor
        ''' withholds SaveChanges beyond the incoming decision: True in gives True out, and False
        ''' gives False.
        ''' </summary>
        Private Shared Function __SaveChanges_CanExecute(ByVal dataService As EmployeeVacationsDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        ''' <summary>
        ''' Empty before-save hook; args are not inspected.
        ''' </summary>
        Private Shared Sub __SaveChanges_Executing(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __SaveChanges_Executed(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object())
        End Sub

        ''' <summary>
        ''' Receives the exception from a failed SaveChanges and does nothing with it; nothing here
        ''' logs or rethrows it.
        ''' </summary>
        Private Shared Sub __SaveChanges_Failed(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        ''' <summary>
        ''' Each query's CanExecute, Executing, Executed and Failed hooks follow the SaveChanges
        ''' pattern, with pass-through permission and empty notifications.
        ''' </summary>
        Private Shared Function __Calendars_Single_CanExecute(ByVal dataService As EmployeeVacationsDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        Private Shared Sub __Calendars_Single_Executing(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Calendars_Single_Executed(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Calendars_Single_Failed(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        ''' <summary>
        ''' Returns the incoming query without adding filters, ordering or paging, so
        ''' Calendars_Single runs over exactly what it was given.
        ''' </summary>
        Private Shared Function __Calendars_Single_PreprocessQuery(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            ' The query is taken from args(1), and args(0) is not used here. If that slot held
            ' anything other than IQueryable(Of Calendar), DirectCast would throw
            ' InvalidCastException. An args array with fewer than two elements would throw
            ' IndexOutOfRangeException.
            Dim query As Global.System.Linq.IQueryable(Of Calendar) = DirectCast(args(1), Global.System.Linq.IQueryable(Of Calendar))
            Return query
        End Function

        Private Shared Function __Calendars_SingleOrDefault_CanExecute(ByVal dataService As EmployeeVacationsDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        Private Shared Sub __Calendars_SingleOrDefault_Executing(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Calendars_SingleOrDefault_Executed(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Calendars_SingleOrDefault_Failed(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        ''' <summary>
        ''' SingleOrDefault reads the query from the same args(1) slot as Single and returns it
        ''' unchanged.
        ''' </summary>
        Private Shared Function __Calendars_SingleOrDefault_PreprocessQuery(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of Calendar) = DirectCast(args(1), Global.System.Linq.IQueryable(Of Calendar))
            Return query
        End Function

        ''' <summary>
        ''' Same pass-through permission for Calendars_All.
        ''' </summary>
        Private Shared Function __Calendars_All_CanExecute(ByVal dataService As EmployeeVacationsDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        Private Shared Sub __Calendars_All_Executing(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Calendars_All_Executed(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Calendars_All_Failed(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        ''' <summary>
        ''' Hands back the Calendars_All query exactly as received.
        ''' </summary>
        Private Shared Function __Calendars_All_PreprocessQuery(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            ' Here the query sits in args(0), so a one-element argument array works for All but
            ' would fail in the Single and SingleOrDefault preprocessors.
            Dim query As Global.System.Linq.IQueryable(Of Calendar) = DirectCast(args(0), Global.System.Linq.IQueryable(Of Calendar))
            Return query
        End Function

        ''' <summary>
        ''' The UserInformationLists query hooks repeat the Calendars ones, with UserInformationList
        ''' as the element type.
        ''' </summary>
        Private Shared Function __UserInformationLists_Single_CanExecute(ByVal dataService As EmployeeVacationsDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        Private Shared Sub __UserInformationLists_Single_Executing(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __UserInformationLists_Single_Executed(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __UserInformationLists_Single_Failed(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        ''' <summary>
        ''' Casts args(1) to IQueryable(Of UserInformationList); a Calendar query in that slot would
        ''' throw InvalidCastException.
        ''' </summary>
        Private Shared Function __UserInformationLists_Single_PreprocessQuery(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of UserInformationList) = DirectCast(args(1), Global.System.Linq.IQueryable(Of UserInformationList))
            Return query
        End Function

        Private Shared Function __UserInformationLists_SingleOrDefault_CanExecute(ByVal dataService As EmployeeVacationsDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        Private Shared Sub __UserInformationLists_SingleOrDefault_Executing(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __UserInformationLists_SingleOrDefault_Executed(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __UserInformationLists_SingleOrDefault_Failed(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        ''' <summary>
        ''' Uses the same slot and the same unchanged return as the Single preprocessor above.
        ''' </summary>
        Private Shared Function __UserInformationLists_SingleOrDefault_PreprocessQuery(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of UserInformationList) = DirectCast(args(1), Global.System.Linq.IQueryable(Of UserInformationList))
            Return query
        End Function

        ''' <summary>
        ''' Pass-through permission for UserInformationLists_All.
        ''' </summary>
        Private Shared Function __UserInformationLists_All_CanExecute(ByVal dataService As EmployeeVacationsDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        Private Shared Sub __UserInformationLists_All_Executing(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __UserInformationLists_All_Executed(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __UserInformationLists_All_Failed(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        ''' <summary>
        ''' Returns the full UserInformationLists query as given.
        ''' </summary>
        Private Shared Function __UserInformationLists_All_PreprocessQuery(ByVal dataService As EmployeeVacationsDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            ' Reads args(0), matching Calendars_All rather than the Single variants.
            Dim query As Global.System.Linq.IQueryable(Of UserInformationList) = DirectCast(args(0), Global.System.Linq.IQueryable(Of UserInformationList))
            Return query
        End Function

    End Class

End Class
