''' <summary>
''' The server side of InvoiceManagementEcosystemData. It has no user methods, so every
''' handler keeps its default: checks grant, hooks and validation do nothing, queries pass
''' through.
''' </summary>
Partial Public NotInheritable Class InvoiceManagementEcosystemDataService
    Inherits InvoiceManagementEcosystemData

    ''' <summary>
    ''' Empty body: Visual Basic inserts the call to the parameterless
    ''' InvoiceManagementEcosystemData constructor, so all set-up of this service comes from the
    ''' base class.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Reads Application.Current on every access rather than keeping a copy, so it gives whatever
    ''' the server base class holds as current at that moment; the CType inside Current throws
    ''' InvalidCastException if that object is not this project's Application.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private ReadOnly Property Application As Global.LightSwitchApplication.Application
        Get
            ' Returns the shared current server Application, not one owned by this service instance.
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property

    ''' <summary>
    ''' The three DirectCast steps depend on their order: Me is viewed as the details-bearing base
    ''' to get Details, those Details as data service details to get DataWorkspace, and that result
    ''' is narrowed to this project's DataWorkspace; a type mismatch at any step throws
    ''' InvalidCastException instead of yielding Nothing.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private ReadOnly Property DataWorkspace As Global.LightSwitchApplication.DataWorkspace
        Get
            ' Casts through the framework base types to reach the workspace this service belongs to.
            Return DirectCast(DirectCast(DirectCast(Me, Global.Microsoft.LightSwitch.Framework.Base.ObjectWithDetails(Of InvoiceManagementEcosystemData, InvoiceManagementEcosystemData.DetailsClass)).Details, Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of InvoiceManagementEcosystemData, InvoiceManagementEcosystemData.DetailsClass)).DataWorkspace, Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property

    ''' <summary>
    ''' EditorBrowsable Never hides this class from IntelliSense. It holds the shared entries
    ''' for the Shippers set, SaveChanges and the three Shippers queries.
    ''' </summary>
    <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Public MustInherit Class DetailsClass

        ''' <summary>
        ''' Entry for the Shippers entity set. Shared ReadOnly means it can be assigned only in the
        ''' Shared Sub New below, so every service instance shares the one entry built there.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __ShippersEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.EntitySetEntry(Of InvoiceManagementEcosystemDataService, Shipper)
        ''' <summary>
        ''' Entry for SaveChanges, tied to the four __SaveChanges_ handlers; assigned once in the
        ''' shared constructor.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __SaveChangesEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.OperationEntry(Of InvoiceManagementEcosystemDataService)
        ''' <summary>
        ''' Entry for Shippers_Single; its PreprocessQuery takes the query from args index 1.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __Shippers_SingleEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of InvoiceManagementEcosystemDataService, Shipper)
        ''' <summary>
        ''' Entry for Shippers_SingleOrDefault, wired like Shippers_Single and also reading the
        ''' query from index 1.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __Shippers_SingleOrDefaultEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of InvoiceManagementEcosystemDataService, Shipper)
        ''' <summary>
        ''' Entry for Shippers_All; unlike the other two queries, its PreprocessQuery takes the
        ''' query from index 0.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __Shippers_AllEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of InvoiceManagementEcosystemDataService, Shipper)

        ''' <summary>
        ''' Runs once for the type and binds each entry name to the handler delegates below.
        ''' </summary>
        Shared Sub New()
            ' Entity set entries: name, CanInsert, CanUpdate, CanDelete, CanRead, Inserting,
            ' Inserted, Updating, Updated, Deleting, Deleted, Validate.
            __ShippersEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.EntitySetEntry(Of InvoiceManagementEcosystemDataService, Shipper)("Shippers", New Global.System.Func(Of InvoiceManagementEcosystemDataService, Boolean)(AddressOf __Shippers_CanInsert), New Global.System.Func(Of InvoiceManagementEcosystemDataService, Boolean)(AddressOf __Shippers_CanUpdate), New Global.System.Func(Of InvoiceManagementEcosystemDataService, Boolean)(AddressOf __Shippers_CanDelete), New Global.System.Func(Of InvoiceManagementEcosystemDataService, Boolean)(AddressOf __Shippers_CanRead), New Global.System.Action(Of InvoiceManagementEcosystemDataService, Shipper)(AddressOf __Shippers_Inserting), New Global.System.Action(Of InvoiceManagementEcosystemDataService, Shipper)(AddressOf __Shippers_Inserted), New Global.System.Action(Of InvoiceManagementEcosystemDataService, Shipper)(AddressOf __Shippers_Updating), New Global.System.Action(Of InvoiceManagementEcosystemDataService, Shipper)(AddressOf __Shippers_Updated), New Global.System.Action(Of InvoiceManagementEcosystemDataService, Shipper)(AddressOf __Shippers_Deleting), New Global.System.Action(Of InvoiceManagementEcosystemDataService, Shipper)(AddressOf __Shippers_Deleted), New Global.System.Action(Of InvoiceManagementEcosystemDataService, Shipper, Global.Microsoft.LightSwitch.EntitySetValidationResultsBuilder)(AddressOf __Shippers_Validate))
            ' SaveChanges: name, CanExecute, Executing, Executed, Failed.
            __SaveChangesEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.OperationEntry(Of InvoiceManagementEcosystemDataService)("SaveChanges", New Global.System.Func(Of InvoiceManagementEcosystemDataService, Boolean, Boolean)(AddressOf __SaveChanges_CanExecute), New Global.System.Action(Of InvoiceManagementEcosystemDataService, Object())(AddressOf __SaveChanges_Executing), New Global.System.Action(Of InvoiceManagementEcosystemDataService, Object())(AddressOf __SaveChanges_Executed), New Global.System.Action(Of InvoiceManagementEcosystemDataService, Object(), Global.System.Exception)(AddressOf __SaveChanges_Failed))
            ' Queries: the same four delegates as SaveChanges, then PreprocessQuery.
            __Shippers_SingleEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of InvoiceManagementEcosystemDataService, Shipper)("Shippers_Single", New Global.System.Func(Of InvoiceManagementEcosystemDataService, Boolean, Boolean)(AddressOf __Shippers_Single_CanExecute), New Global.System.Action(Of InvoiceManagementEcosystemDataService, Object())(AddressOf __Shippers_Single_Executing), New Global.System.Action(Of InvoiceManagementEcosystemDataService, Object())(AddressOf __Shippers_Single_Executed), New Global.System.Action(Of InvoiceManagementEcosystemDataService, Object(), Global.System.Exception)(AddressOf __Shippers_Single_Failed), New Global.System.Func(Of InvoiceManagementEcosystemDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __Shippers_Single_PreprocessQuery))
            ' Each name string differs from its field name: the field carries the __ prefix and
            ' Entry suffix, the string does not. Every AddressOf must name a handler whose
            ' signature matches its Func or Action type exactly, or the class does not compile.
            __Shippers_SingleOrDefaultEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of InvoiceManagementEcosystemDataService, Shipper)("Shippers_SingleOrDefault", New Global.System.Func(Of InvoiceManagementEcosystemDataService, Boolean, Boolean)(AddressOf __Shippers_SingleOrDefault_CanExecute), New Global.System.Action(Of InvoiceManagementEcosystemDataService, Object())(AddressOf __Shippers_SingleOrDefault_Executing), New Global.System.Action(Of InvoiceManagementEcosystemDataService, Object())(AddressOf __Shippers_SingleOrDefault_Executed), New Global.System.Action(Of InvoiceManagementEcosystemDataService, Object(), Global.System.Exception)(AddressOf __Shippers_SingleOrDefault_Failed), New Global.System.Func(Of InvoiceManagementEcosystemDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __Shippers_SingleOrDefault_PreprocessQuery))
            ' Built last; no assignment in this constructor reads another entry, so the order of
            ' the five assignments carries no dependency between them.
            __Shippers_AllEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of InvoiceManagementEcosystemDataService, Shipper)("Shippers_All", New Global.System.Func(Of InvoiceManagementEcosystemDataService, Boolean, Boolean)(AddressOf __Shippers_All_CanExecute), New Global.System.Action(Of InvoiceManagementEcosystemDataService, Object())(AddressOf __Shippers_All_Executing), New Global.System.Action(Of InvoiceManagementEcosystemDataService, Object())(AddressOf __Shippers_All_Executed), New Global.System.Action(Of InvoiceManagementEcosystemDataService, Object(), Global.System.Exception)(AddressOf __Shippers_All_Failed), New Global.System.Func(Of InvoiceManagementEcosystemDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __Shippers_All_PreprocessQuery))
        End Sub

        ''' <summary>
        ''' The class is never created; only its shared members are used.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Ignores dataService and gives True, so this check never refuses inserting a Shipper; a
        ''' condition added here has to set result before the Return.
        ''' </summary>
        Private Shared Function __Shippers_CanInsert(ByVal dataService As InvoiceManagementEcosystemDataService) As Boolean
            Dim result As Boolean = True
            Return result
        End Function

        ''' <summary>
        ''' Same shape as CanInsert: True on every call, whatever state dataService is in, so
        ''' updates to Shippers are not refused at this step.
        ''' </summary>
        Private Shared Function __Shippers_CanUpdate(ByVal dataService As InvoiceManagementEcosystemDataService) As Boolean
            Dim result As Boolean = True
            Return result
        End Function

        ''' <summary>
        ''' Returns True unconditionally, so deleting a Shipper is not blocked by this check.
        ''' </summary>
        Private Shared Function __Shippers_CanDelete(ByVal dataService As InvoiceManagementEcosystemDataService) As Boolean
            Dim result As Boolean = True
            Return result
        End Function

        ''' <summary>
        ''' Returns True for any caller, so this check never refuses a read of the Shippers set.
        ''' </summary>
        Private Shared Function __Shippers_CanRead(ByVal dataService As InvoiceManagementEcosystemDataService) As Boolean
            Dim result As Boolean = True
            Return result
        End Function

        ''' <summary>
        ''' Leaves the Shipper as given: entity is neither read nor changed before the insert.
        ''' </summary>
        Private Shared Sub __Shippers_Inserting(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal entity As Shipper)
        End Sub

        ''' <summary>
        ''' Does nothing with the inserted Shipper, so an insert ends with no further change from
        ''' this handler.
        ''' </summary>
        Private Shared Sub __Shippers_Inserted(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal entity As Shipper)
        End Sub

        ''' <summary>
        ''' No field of the Shipper is adjusted or checked here before an update.
        ''' </summary>
        Private Shared Sub __Shippers_Updating(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal entity As Shipper)
        End Sub

        ''' <summary>
        ''' No follow-up action comes from this handler after a Shipper update.
        ''' </summary>
        Private Shared Sub __Shippers_Updated(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal entity As Shipper)
        End Sub

        ''' <summary>
        ''' Nothing is checked here before a Shipper is deleted; together with CanDelete returning
        ''' True, this class puts no obstacle in front of deletes.
        ''' </summary>
        Private Shared Sub __Shippers_Deleting(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal entity As Shipper)
        End Sub

        ''' <summary>
        ''' No follow-up action comes from this handler after a Shipper delete.
        ''' </summary>
        Private Shared Sub __Shippers_Deleted(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal entity As Shipper)
        End Sub

        ''' <summary>
        ''' Adds nothing to results, so validation of a Shipper reports no errors from this class;
        ''' any new rule would report through results.
        ''' </summary>
        Private Shared Sub __Shippers_Validate(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal entity As Shipper, ByVal results As Global.Microsoft.LightSwitch.EntitySetValidationResultsBuilder)
        End Sub

        ''' <summary>
        ''' Hands back the canExecute value it receives, so the decision made before this call
        ''' stands: True stays True and False stays False.
        ''' </summary>
        Private Shared Function __SaveChanges_CanExecute(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        ''' <summary>
        ''' Receives the SaveChanges arguments in args but reads none of them.
        ''' </summary>
        Private Shared Sub __SaveChanges_Executing(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal args As Object())
        End Sub

        ''' <summary>
        ''' A successful SaveChanges triggers no follow-up here.
        ''' </summary>
        Private Shared Sub __SaveChanges_Executed(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal args As Object())
        End Sub

        ''' <summary>
        ''' ex is not logged, wrapped or rethrown here, so whatever happens to a failed save is left
        ''' as it is.
        ''' </summary>
        Private Shared Sub __SaveChanges_Failed(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        ''' <summary>
        ''' Pass-through: the incoming canExecute alone decides whether Shippers_Single may run.
        ''' </summary>
        Private Shared Function __Shippers_Single_CanExecute(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        ''' <summary>
        ''' Reads nothing from args before the query runs.
        ''' </summary>
        Private Shared Sub __Shippers_Single_Executing(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal args As Object())
        End Sub

        ''' <summary>
        ''' No action after the query completes.
        ''' </summary>
        Private Shared Sub __Shippers_Single_Executed(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal args As Object())
        End Sub

        ''' <summary>
        ''' The exception is left untouched; this handler adds no handling of its own.
        ''' </summary>
        Private Shared Sub __Shippers_Single_Failed(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        ''' <summary>
        ''' Takes the query from args(1) and returns it unaltered, so no filter is added; index 0
        ''' holds something else for this query. A Nothing at args(1) comes back as Nothing, an
        ''' element of another type throws InvalidCastException, and args of length 1 throws
        ''' IndexOutOfRangeException.
        ''' </summary>
        Private Shared Function __Shippers_Single_PreprocessQuery(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of Shipper) = DirectCast(args(1), Global.System.Linq.IQueryable(Of Shipper))
            Return query
        End Function

        ''' <summary>
        ''' Returns canExecute unchanged; False passed in means False returned.
        ''' </summary>
        Private Shared Function __Shippers_SingleOrDefault_CanExecute(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        ''' <summary>
        ''' Reads nothing from args before the query runs.
        ''' </summary>
        Private Shared Sub __Shippers_SingleOrDefault_Executing(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Shippers_SingleOrDefault_Executed(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal args As Object())
        End Sub

        ''' <summary>
        ''' The exception is left as it is here.
        ''' </summary>
        Private Shared Sub __Shippers_SingleOrDefault_Failed(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        ''' <summary>
        ''' Same index as Shippers_Single: with args of length 2, args(1) is cast and returned as it
        ''' stands, adding no filter.
        ''' </summary>
        Private Shared Function __Shippers_SingleOrDefault_PreprocessQuery(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of Shipper) = DirectCast(args(1), Global.System.Linq.IQueryable(Of Shipper))
            Return query
        End Function

        ''' <summary>
        ''' Pass-through of canExecute, as with the other two queries.
        ''' </summary>
        Private Shared Function __Shippers_All_CanExecute(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        ''' <summary>
        ''' Reads nothing from args before the query runs.
        ''' </summary>
        Private Shared Sub __Shippers_All_Executing(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Shippers_All_Executed(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal args As Object())
        End Sub

        ''' <summary>
        ''' ex is left untouched; this handler adds no handling of its own.
        ''' </summary>
        Private Shared Sub __Shippers_All_Failed(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        ''' <summary>
        ''' Reads args(0), not args(1) as the two single-result queries do, so with args of length 1
        ''' the cast succeeds at index 0; an element of another type throws InvalidCastException,
        ''' and an empty args throws IndexOutOfRangeException.
        ''' </summary>
        Private Shared Function __Shippers_All_PreprocessQuery(ByVal dataService As InvoiceManagementEcosystemDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of Shipper) = DirectCast(args(0), Global.System.Linq.IQueryable(Of Shipper))
            Return query
        End Function

    End Class

End Class
