' Supplies the Employee queries and the object factories for the NorthwindData source.
' Employees_All reads the Employees entity set directly, and both ID lookups fetch it again by
' name through GetQuery before filtering, so they share its base query. The CreateObject,
' CreateEntityImplementation and CreateObjectContext overrides give the base class new Employee
' instances and a context connected with the SqlClient provider.
Namespace LightSwitchApplication.Implementation

    <System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCode()>
    Public Class NorthwindDataServiceImplementation
        Inherits Microsoft.LightSwitch.ServerGenerated.Implementation.DataServiceImplementation(Of Global.NorthwindData.Implementation.NorthwindDataObjectContext)

        Public Sub New(ByVal dataService As Microsoft.LightSwitch.IDataService)
            MyBase.New(dataService)
        End Sub

        Public Function Employees_Single(ByVal EmployeeID As Nullable(Of Integer)) As IQueryable(Of Global.NorthwindData.Implementation.Employee)
            Dim queryTemp As IQueryable(Of Global.NorthwindData.Implementation.Employee) = Me.GetQuery(Of Global.NorthwindData.Implementation.Employee)("Employees_All", New Object() {})
            Dim query As IQueryable(Of Global.NorthwindData.Implementation.Employee)
            ' A Nothing EmployeeID fails the HasValue test and returns no rows; EmployeeID = 7
            ' keeps only the employee with that ID. CBool converts the Nullable comparison result
            ' into the Boolean Where expects.
            query = queryTemp.Where(Function(e) EmployeeID.HasValue AndAlso CBool(e.EmployeeID = EmployeeID))
            Return query
        End Function

        Public Function Employees_SingleOrDefault(ByVal EmployeeID As Nullable(Of Integer)) As IQueryable(Of Global.NorthwindData.Implementation.Employee)
            Dim queryTemp As IQueryable(Of Global.NorthwindData.Implementation.Employee) = Me.GetQuery(Of Global.NorthwindData.Implementation.Employee)("Employees_All", New Object() {})
            Dim query As IQueryable(Of Global.NorthwindData.Implementation.Employee)
            ' Returns the same filtered query as Employees_Single; nothing here enforces a single
            ' result.
            query = queryTemp.Where(Function(e) EmployeeID.HasValue AndAlso CBool(e.EmployeeID = EmployeeID))
            Return query
        End Function

        Public Function Employees_All() As IQueryable(Of Global.NorthwindData.Implementation.Employee)
            ' [Employees] is the entity set name in bracketed Entity SQL form; AsQueryable lets
            ' callers keep composing the query.
            Dim query As IQueryable(Of Global.NorthwindData.Implementation.Employee) = Queryable.AsQueryable(MyBase.CreateQuery(Of Global.NorthwindData.Implementation.Employee)("[Employees]"))
            Return query
        End Function

        ''' <summary>
        '''  Override this method to provide behavior to construct new entity instances on the server during Create and Update workflows.
        ''' </summary>
        Protected Overrides Function CreateObject(ByVal type As Type) As Object
            ' Exact Type match only; other types, subclasses included, go to the base
            ' CreateObject.
            If type Is GetType(Global.NorthwindData.Implementation.Employee) Then
                Return New Global.NorthwindData.Implementation.Employee()
            Else
                Return MyBase.CreateObject(type)
            End If
        End Function

        ''' <summary>
        ''' Creates and returns the underlying ObjectContext used to interact with the database.
        ''' </summary>
        Protected Overrides Function CreateObjectContext() As Global.NorthwindData.Implementation.NorthwindDataObjectContext
            ' The metadata string lists the NorthwindData conceptual, storage and mapping
            ' resources, searched in every loaded assembly, for the NorthwindData connection.
            Return New Global.NorthwindData.Implementation.NorthwindDataObjectContext(MyBase.GetEntityConnectionString("NorthwindData", "res://*/NorthwindData.csdl|res://*/NorthwindData.ssdl|res://*/NorthwindData.msl", "System.Data.SqlClient"))
        End Function

        ''' <summary>
        ''' Creates and returns an implementation of the generic entity class as specified by
        ''' the type argument.
        ''' </summary>
        Protected Overrides Function CreateEntityImplementation(Of T As Class)() As Microsoft.LightSwitch.Internal.IEntityImplementation
            ' Returns Nothing for any T but Employee, with no base fallback.
            If GetType(T).Equals(GetType(Employee)) Then
                Return New Global.NorthwindData.Implementation.Employee()
            Else
                Return Nothing
            End If
        End Function

    End Class

End Namespace
