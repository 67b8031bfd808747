Option Strict Off
Option Explicit On
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework.Client
Imports Microsoft.LightSwitch.Framework.Base
Imports Microsoft.LightSwitch.Details.Framework.Base
Imports Microsoft.LightSwitch.Details.Client
Imports Microsoft.LightSwitch.Details.Framework.Client

<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Public NotInheritable Class EmployeesListDetail
    Inherits Microsoft.LightSwitch.Framework.Client.ScreenObject(Of EmployeesListDetail, DetailsClass)
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Private Sub New()
        MyBase.New("LightSwitchApplication:EmployeesListDetail")
        ScreenDetails(Of EmployeesListDetail, DetailsClass).Initialize(Me)
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Shared Function CreateInstance() As EmployeesListDetail
        Return New EmployeesListDetail()
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Private ReadOnly Property Application() As Application
        Get
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Private ReadOnly Property DataWorkspace() As DataWorkspace
        Get
            Return CType(CType(Me,Microsoft.LightSwitch.Framework.Base.ObjectWithDetails(Of EmployeesListDetail, DetailsClass)).Details,Microsoft.LightSwitch.Details.Client.IScreenDetails).DataWorkspace
        End Get
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public ReadOnly Property Employees() As Microsoft.LightSwitch.Framework.Client.VisualCollection(Of Employee)
        Get
            Return ScreenDetails(Of EmployeesListDetail, DetailsClass).GetValue(Of Employee)(Me, DetailsClass.PropertySetProperties.Employees)
        End Get
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public ReadOnly Property Calendars() As Microsoft.LightSwitch.Framework.Client.VisualCollection(Of Calendar)
        Get
            Return ScreenDetails(Of EmployeesListDetail, DetailsClass).GetValue(Of Calendar)(Me, DetailsClass.PropertySetProperties.Calendars)
        End Get
    End Property
    
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Private Sub EmployeesListDetail_InitializeDataWorkspace(ByVal saveChangesTo As System.Collections.Generic.List(Of Microsoft.LightSwitch.IDataService))
        saveChangesTo.Add(Me.DataWorkspace.EmployeeVacationsData)
        saveChangesTo.Add(Me.DataWorkspace.NorthwindData)
    End Sub
    
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Private Sub EmployeesListDetail_Saving(ByRef handled As Boolean)
        CType(Me.DataWorkspace.NorthwindData,Microsoft.LightSwitch.Framework.Base.DataService(Of NorthwindData, NorthwindData.DetailsClass)).SaveChanges()
        CType(Me.DataWorkspace.EmployeeVacationsData,Microsoft.LightSwitch.Framework.Base.DataService(Of EmployeeVacationsData, EmployeeVacationsData.DetailsClass)).SaveChanges()
        handled = True
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of EmployeesListDetail, DetailsClass, PropertySet, CommandSet, MethodSet)
        
        Shared Sub New()
            __EmployeesListDetailEntry = New Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of EmployeesListDetail, DetailsClass).Entry(AddressOf __EmployeesListDetail_InvokeInitializeDataWorkspace, AddressOf __EmployeesListDetail_InvokeSavingEvent, AddressOf __EmployeesListDetail_InvokeSavedEvent, AddressOf __EmployeesListDetail_InvokeClosingEvent, AddressOf __EmployeesListDetail_InvokeCreated, AddressOf __EmployeesListDetail_InvokeActivated, AddressOf __EmployeesListDetail_InvokeSaveErrorEvent)
            Dim iv As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EmployeesListDetail, DetailsClass, Employee).Entry = PropertySetProperties.Employees
        End Sub
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __EmployeesListDetailEntry As Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of EmployeesListDetail, DetailsClass).Entry
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Employees As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EmployeesListDetail, DetailsClass, Employee).Data
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Calendars As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EmployeesListDetail, DetailsClass, Calendar).Data
        
        Private Shared Sub __EmployeesListDetail_InvokeInitializeDataWorkspace(ByVal s As EmployeesListDetail, ByVal saveChangesTo As System.Collections.Generic.List(Of Microsoft.LightSwitch.IDataService))
            s.EmployeesListDetail_InitializeDataWorkspace(saveChangesTo)
        End Sub
        
        Private Shared Function __EmployeesListDetail_InvokeSavingEvent(ByVal s As EmployeesListDetail) As Boolean
            Dim handled As Boolean = False
            s.EmployeesListDetail_Saving(handled)
            Return handled
        End Function
        
        Private Shared Sub __EmployeesListDetail_InvokeSavedEvent(ByVal s As EmployeesListDetail)
        End Sub
        
        Private Shared Function __EmployeesListDetail_InvokeClosingEvent(ByVal s As EmployeesListDetail) As Boolean
            Dim result As Boolean = False
            Return result
        End Function
        
        Private Shared Sub __EmployeesListDetail_InvokeCreated(ByVal s As EmployeesListDetail)
        End Sub
        
        Private Shared Sub __EmployeesListDetail_InvokeActivated(ByVal s As EmployeesListDetail)
        End Sub
        
        Private Shared Function __EmployeesListDetail_InvokeSaveErrorEvent(ByVal s As EmployeesListDetail, ByVal ex As System.Exception) As Boolean
            Dim result As Boolean = False
            Return result
        End Function
        
        Public Sub New()
            MyBase.New()
        End Sub
        
        Public Shadows ReadOnly Property Properties() As PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
        
        Public Shadows ReadOnly Property Commands() As CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property
        
        Public Shadows ReadOnly Property Methods() As MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property
        
        Private Function EmployeesQuery() As Microsoft.LightSwitch.IDataServiceQueryable
            Return Microsoft.LightSwitch.DataServiceQueryable.Include(Me.Screen.DataWorkspace.NorthwindData.Employees, "Employee1")
        End Function
        
        Private Function CalendarsQuery() As Microsoft.LightSwitch.IDataServiceQueryable
            If Me.Screen.Employees.SelectedItem Is Nothing Then
                Return Nothing
            End If
            Dim result As Microsoft.LightSwitch.IDataServiceQueryable(Of Calendar) = CType(CType(Me.Screen.Employees.SelectedItem,Microsoft.LightSwitch.Framework.Base.ObjectWithDetails(Of Employee, Employee.DetailsClass)).Details.Properties.Calendars,Microsoft.LightSwitch.Details.ILoadableProperty).Loader
            If result Is Nothing Then
                Return Nothing
            End If
            Return result
        End Function
        
        '  PROPERTY SET
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class PropertySet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of EmployeesListDetail, DetailsClass)
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
            
            Public ReadOnly Property Employees() As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EmployeesListDetail, DetailsClass, Employee)
                Get
                    Return Me.[GetItem](PropertySetProperties.Employees)
                End Get
            End Property
            
            Public ReadOnly Property Calendars() As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EmployeesListDetail, DetailsClass, Calendar)
                Get
                    Return Me.[GetItem](PropertySetProperties.Calendars)
                End Get
            End Property
        End Class
        
        '  COMMAND SET
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class CommandSet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of EmployeesListDetail, DetailsClass)
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
        End Class
        
        '  METHOD SET
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class MethodSet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of EmployeesListDetail, DetailsClass)
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
        End Class
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Friend NotInheritable Class PropertySetProperties
            
            Public Shared ReadOnly Employees As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EmployeesListDetail, DetailsClass, Employee).Entry = New Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EmployeesListDetail, DetailsClass, Employee).Entry("Employees", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EmployeesListDetail, DetailsClass, Employee).Data)(AddressOf _Employees_Stub), AddressOf _Employees_Validate, AddressOf _Employees_CreateQuery, AddressOf _Employees_SelectionChanged, AddressOf _Employees_OnCollectionChanged, AddressOf _Employees_OnLoaded)
            
            Public Shared ReadOnly Calendars As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EmployeesListDetail, DetailsClass, Calendar).Entry = New Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EmployeesListDetail, DetailsClass, Calendar).Entry("Calendars", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EmployeesListDetail, DetailsClass, Calendar).Data)(AddressOf _Calendars_Stub), AddressOf _Calendars_Validate, AddressOf _Calendars_CreateQuery, AddressOf _Calendars_SelectionChanged, AddressOf _Calendars_OnCollectionChanged, AddressOf _Calendars_OnLoaded)
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Private Shared Sub _Employees_Stub(ByVal c As DetailsCallback(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EmployeesListDetail, DetailsClass, Employee).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._Employees, sf)
            End Sub
            
            Private Shared Sub _Employees_Validate(ByVal s As EmployeesListDetail, ByVal r As ScreenValidationResultsBuilder)
            End Sub
            
            Private Shared Function _Employees_CreateQuery(ByVal d As DetailsClass, ByVal args() As Object) As Microsoft.LightSwitch.IDataServiceQueryable
                Return d.EmployeesQuery()
            End Function
            
            Private Shared Sub _Employees_SelectionChanged(ByVal s As EmployeesListDetail)
            End Sub
            
            Private Shared Sub _Employees_OnCollectionChanged(ByVal s As EmployeesListDetail, ByVal e As System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub
            
            Private Shared Sub _Employees_OnLoaded(ByVal s As EmployeesListDetail, ByVal succeeded As Boolean)
            End Sub
            
            Private Shared Sub _Calendars_Stub(ByVal c As DetailsCallback(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EmployeesListDetail, DetailsClass, Calendar).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._Calendars, sf)
            End Sub
            
            Private Shared Sub _Calendars_Validate(ByVal s As EmployeesListDetail, ByVal r As ScreenValidationResultsBuilder)
            End Sub
            
            Private Shared Function _Calendars_CreateQuery(ByVal d As DetailsClass, ByVal args() As Object) As Microsoft.LightSwitch.IDataServiceQueryable
                Return d.CalendarsQuery()
            End Function
            
            Private Shared Sub _Calendars_SelectionChanged(ByVal s As EmployeesListDetail)
            End Sub
            
            Private Shared Sub _Calendars_OnCollectionChanged(ByVal s As EmployeesListDetail, ByVal e As System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub
            
            Private Shared Sub _Calendars_OnLoaded(ByVal s As EmployeesListDetail, ByVal succeeded As Boolean)
            End Sub
        End Class
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Friend NotInheritable Class CommandSetProperties
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Friend NotInheritable Class MethodSetProperties
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
    End Class
End Class
