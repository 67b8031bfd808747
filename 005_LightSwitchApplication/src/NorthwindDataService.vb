''' <summary>
''' The server side of NorthwindData. It has no user methods, so every handler keeps its
''' default: checks grant, hooks and validation do nothing, queries pass through.
''' </summary>
Partial Public NotInheritable Class NorthwindDataService
    Inherits NorthwindData

    ''' <summary>
    ''' Empty body; Visual Basic calls the parameterless NorthwindData constructor implicitly, so
    ''' the base class does all the set-up.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Looks up Application.Current afresh on each access; if the current server object is not this
    ''' project's Application, the CType inside Current throws InvalidCastException.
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
    ''' Order matters: Me is cast to the details-bearing base to reach Details, Details to data
    ''' service details to reach DataWorkspace, and that value to this project's DataWorkspace; each
    ''' DirectCast throws on a mismatched type rather than giving Nothing.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private ReadOnly Property DataWorkspace As Global.LightSwitchApplication.DataWorkspace
        Get
            ' Casts through the framework base types to reach the workspace this service belongs to.
            Return DirectCast(DirectCast(DirectCast(Me, Global.Microsoft.LightSwitch.Framework.Base.ObjectWithDetails(Of NorthwindData, NorthwindData.DetailsClass)).Details, Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of NorthwindData, NorthwindData.DetailsClass)).DataWorkspace, Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property

    ''' <summary>
    ''' EditorBrowsable Never hides this class from IntelliSense. It holds the shared entries
    ''' for the Employees set, SaveChanges and the three Employees queries.
    ''' </summary>
    <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Public MustInherit Class DetailsClass

        ''' <summary>
        ''' Entry for the Employees entity set; being Shared ReadOnly, it can be assigned only in
        ''' Shared Sub New, so all instances use that one object.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __EmployeesEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.EntitySetEntry(Of NorthwindDataService, Employee)
        ''' <summary>
        ''' Entry for SaveChanges, holding the four __SaveChanges_ delegates of this class.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __SaveChangesEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.OperationEntry(Of NorthwindDataService)
        ''' <summary>
        ''' Entry for Employees_Single; its PreprocessQuery reads the query at args index 1.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __Employees_SingleEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of NorthwindDataService, Employee)
        ''' <summary>
        ''' Entry for Employees_SingleOrDefault, wired the same way as Employees_Single.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __Employees_SingleOrDefaultEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of NorthwindDataService, Employee)
        ''' <summary>
        ''' Entry for Employees_All; its PreprocessQuery reads the query at args index 0.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __Employees_AllEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of NorthwindDataService, Employee)

        ''' <summary>
        ''' Runs once for the type and binds each entry name to the handler delegates below.
        ''' </summary>
        Shared Sub New()
            ' Entity set entries: name, CanInsert, CanUpdate, CanDelete, CanRead, Inserting,
            ' Inserted, Updating, Updated, Deleting, Deleted, Validate.
            __EmployeesEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.EntitySetEntry(Of NorthwindDataService, Employee)("Employees", New Global.System.Func(Of NorthwindDataService, Boolean)(AddressOf __Employees_CanInsert), New Global.System.Func(Of NorthwindDataService, Boolean)(AddressOf __Employees_CanUpdate), New Global.System.Func(Of NorthwindDataService, Boolean)(AddressOf __Employees_CanDelete), New Global.System.Func(Of NorthwindDataService, Boolean)(AddressOf __Employees_CanRead), New Global.System.Action(Of NorthwindDataService, Employee)(AddressOf __Employees_Inserting), New Global.System.Action(Of NorthwindDataService, Employee)(AddressOf __Employees_Inserted), New Global.System.Action(Of NorthwindDataService, Employee)(AddressOf __Employees_Updating), New Global.System.Action(Of NorthwindDataService, Employee)(AddressOf __Employees_Updated), New Global.System.Action(Of NorthwindDataService, Employee)(AddressOf __Employees_Deleting), New Global.System.Action(Of NorthwindDataService, Employee)(AddressOf __Employees_Deleted), New Global.System.Action(Of NorthwindDataService, Employee, Global.Microsoft.LightSwitch.EntitySetValidationResultsBuilder)(AddressOf __Employees_Validate))
            ' SaveChanges: name, CanExecute, Executing, Executed, Failed.
            __SaveChangesEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.OperationEntry(Of NorthwindDataService)("SaveChanges", New Global.System.Func(Of NorthwindDataService, Boolean, Boolean)(AddressOf __SaveChanges_CanExecute), New Global.System.Action(Of NorthwindDataService, Object())(AddressOf __SaveChanges_Executing), New Global.System.Action(Of NorthwindDataService, Object())(AddressOf __SaveChanges_Executed), New Global.System.Action(Of NorthwindDataService, Object(), Global.System.Exception)(AddressOf __SaveChanges_Failed))
            ' Queries: the same four delegates as SaveChanges, then PreprocessQuery.
            __Employees_SingleEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of NorthwindDataService, Employee)("Employees_Single", New Global.System.Func(Of NorthwindDataService, Boolean, Boolean)(AddressOf __Employees_Single_CanExecute), New Global.System.Action(Of NorthwindDataService, Object())(AddressOf __Employees_Single_Executing), New Global.System.Action(Of NorthwindDataService, Object())(AddressOf __Employees_Single_Executed), New Global.System.Action(Of NorthwindDataService, Object(), Global.System.Exception)(AddressOf __Employees_Single_Failed), New Global.System.Func(Of NorthwindDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __Employees_Single_PreprocessQuery))
            ' Each delegate type fixes the handler signature it accepts, so changing a handler's
            ' parameters without changing its Func or Action here stops the class from compiling.
            __Employees_SingleOrDefaultEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of NorthwindDataService, Employee)("Employees_SingleOrDefault", New Global.System.Func(Of NorthwindDataService, Boolean, Boolean)(AddressOf __Employees_SingleOrDefault_CanExecute), New Global.System.Action(Of NorthwindDataService, Object())(AddressOf __Employees_SingleOrDefault_Executing), New Global.System.Action(Of NorthwindDataService, Object())(AddressOf __Employees_SingleOrDefault_Executed), New Global.System.Action(Of NorthwindDataService, Object(), Global.System.Exception)(AddressOf __Employees_SingleOrDefault_Failed), New Global.System.Func(Of NorthwindDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __Employees_SingleOrDefault_PreprocessQuery))
            ' No assignment here reads another entry, so the five can be reordered without effect.
            __Employees_AllEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of NorthwindDataService, Employee)("Employees_All", New Global.System.Func(Of NorthwindDataService, Boolean, Boolean)(AddressOf __Employees_All_CanExecute), New Global.System.Action(Of NorthwindDataService, Object())(AddressOf __Employees_All_Executing), New Global.System.Action(Of NorthwindDataService, Object())(AddressOf __Employees_All_Executed), New Global.System.Action(Of NorthwindDataService, Object(), Global.System.Exception)(AddressOf __Employees_All_Failed), New Global.System.Func(Of NorthwindDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __Employees_All_PreprocessQuery))
        End Sub

        ''' <summary>
        ''' The class is never created; only its shared members are used.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Always True, whatever dataService holds, so inserting an Employee is never refused here;
        ''' a condition would have to set result before the Return.
        ''' </summary>
        Private Shared Function __Employees_CanInsert(ByVal dataService As NorthwindDataService) As Boolean
            Dim result As Boolean = True
            Return result
        End Function

        ''' <summary>
        ''' Returns True on every call, so Employee updates pass this check.
        ''' </summary>
        Private Shared Function __Employees_CanUpdate(ByVal dataService As NorthwindDataService) As Boolean
            Dim result As Boolean = True
            Return result
        End Function

        ''' <summary>
        ''' Returns True on every call, so deleting an Employee is not blocked at this step.
        ''' </summary>
        Private Shared Function __Employees_CanDelete(ByVal dataService As NorthwindDataService) As Boolean
            Dim result As Boolean = True
            Return result
        End Function

        ''' <summary>
        ''' Returns True for every caller, so reading the Employees set is never refused by this
        ''' check.
        ''' </summary>
        Private Shared Function __Employees_CanRead(ByVal dataService As NorthwindDataService) As Boolean
            Dim result As Boolean = True
            Return result
        End Function

        ''' <summary>
        ''' The Employee goes into the insert as given; entity is neither read nor changed.
        ''' </summary>
        Private Shared Sub __Employees_Inserting(ByVal dataService As NorthwindDataService, ByVal entity As Employee)
        End Sub

        ''' <summary>
        ''' No follow-up action after an Employee insert.
        ''' </summary>
        Private Shared Sub __Employees_Inserted(ByVal dataService As NorthwindDataService, ByVal entity As Employee)
        End Sub

        ''' <summary>
        ''' No field of the Employee is adjusted or checked before an update.
        ''' </summary>
        Private Shared Sub __Employees_Updating(ByVal dataService As NorthwindDataService, ByVal entity As Employee)
        End Sub

        ''' <summary>
        ''' No follow-up action after an Employee update.
        ''' </summary>
        Private Shared Sub __Employees_Updated(ByVal dataService As NorthwindDataService, ByVal entity As Employee)
        End Sub

        ''' <summary>
        ''' Adds no check before an Employee is deleted; with CanDelete giving True, this class sets
        ''' no condition on deletes.
        ''' </summary>
        Private Shared Sub __Employees_Deleting(ByVal dataService As NorthwindDataService, ByVal entity As Employee)
        End Sub

        ''' <summary>
        ''' No follow-up action after an Employee delete.
        ''' </summary>
        Private Shared Sub __Employees_Deleted(ByVal dataService As NorthwindDataService, ByVal entity As Employee)
        End Sub

        ''' <summary>
        ''' Nothing is added to results, so Employee validation reports no errors from this class; a
        ''' new rule would report through results.
        ''' </summary>
        Private Shared Sub __Employees_Validate(ByVal dataService As NorthwindDataService, ByVal entity As Employee, ByVal results As Global.Microsoft.LightSwitch.EntitySetValidationResultsBuilder)
        End Sub

        ''' <summary>
        ''' Returns the canExecute it is given, so True stays True and False stays False.
        ''' </summary>
        Private Shared Function __SaveChanges_CanExecute(ByVal dataService As NorthwindDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        ''' <summary>
        ''' The SaveChanges arguments in args are not read.
        ''' </summary>
        Private Shared Sub __SaveChanges_Executing(ByVal dataService As NorthwindDataService, ByVal args As Object())
        End Sub

        ''' <summary>
        ''' A successful save triggers no follow-up here.
        ''' </summary>
        Private Shared Sub __SaveChanges_Executed(ByVal dataService As NorthwindDataService, ByVal args As Object())
        End Sub

        ''' <summary>
        ''' ex is neither logged nor rethrown here, leaving the handling of a failed save as it is.
        ''' </summary>
        Private Shared Sub __SaveChanges_Failed(ByVal dataService As NorthwindDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        ''' <summary>
        ''' The incoming canExecute alone decides whether Employees_Single may run.
        ''' </summary>
        Private Shared Function __Employees_Single_CanExecute(ByVal dataService As NorthwindDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        ''' <summary>
        ''' Reads nothing from args before the query runs.
        ''' </summary>
        Private Shared Sub __Employees_Single_Executing(ByVal dataService As NorthwindDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Employees_Single_Executed(ByVal dataService As NorthwindDataService, ByVal args As Object())
        End Sub

        ''' <summary>
        ''' The exception is left untouched.
        ''' </summary>
        Private Shared Sub __Employees_Single_Failed(ByVal dataService As NorthwindDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        ''' <summary>
        ''' Returns the query at args(1) without adding any filter; something else sits at index 0.
        ''' Nothing at args(1) returns Nothing, another type throws InvalidCastException, and args
        ''' of length 1 throws IndexOutOfRangeException.
        ''' </summary>
        Private Shared Function __Employees_Single_PreprocessQuery(ByVal dataService As NorthwindDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of Employee) = DirectCast(args(1), Global.System.Linq.IQueryable(Of Employee))
            Return query
        End Function

        ''' <summary>
        ''' Pass-through: canExecute comes back unchanged.
        ''' </summary>
        Private Shared Function __Employees_SingleOrDefault_CanExecute(ByVal dataService As NorthwindDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        ''' <summary>
        ''' Reads nothing from args before the query runs.
        ''' </summary>
        Private Shared Sub __Employees_SingleOrDefault_Executing(ByVal dataService As NorthwindDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Employees_SingleOrDefault_Executed(ByVal dataService As NorthwindDataService, ByVal args As Object())
        End Sub

        ''' <summary>
        ''' The exception is left untouched.
        ''' </summary>
        Private Shared Sub __Employees_SingleOrDefault_Failed(ByVal dataService As NorthwindDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        ''' <summary>
        ''' Same index as Employees_Single: for args of length 2, args(1) is cast and returned as it
        ''' stands.
        ''' </summary>
        Private Shared Function __Employees_SingleOrDefault_PreprocessQuery(ByVal dataService As NorthwindDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of Employee) = DirectCast(args(1), Global.System.Linq.IQueryable(Of Employee))
            Return query
        End Function

        ''' <summary>
        ''' Pass-through of canExecute, as with the other Employees queries.
        ''' </summary>
        Private Shared Function __Employees_All_CanExecute(ByVal dataService As NorthwindDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        Private Shared Sub __Employees_All_Executing(ByVal dataService As NorthwindDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Employees_All_Executed(ByVal dataService As NorthwindDataService, ByVal args As Object())
        End Sub

        ''' <summary>
        ''' ex is not acted on here.
        ''' </summary>
        Private Shared Sub __Employees_All_Failed(ByVal dataService As NorthwindDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        ''' <summary>
        ''' Uses args(0) where the single-result queries use args(1); with args of length 1 the cast
        ''' reads index 0, and an empty args throws IndexOutOfRangeException.
        ''' </summary>
        Private Shared Function __Employees_All_PreprocessQuery(ByVal dataService As NorthwindDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of Employee) = DirectCast(args(0), Global.System.Linq.IQueryable(Of Employee))
            Return query
        End Function

    End Class

End Class
