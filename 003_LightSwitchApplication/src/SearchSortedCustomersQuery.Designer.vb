Option Strict On
Option Explicit On

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Partial Public NotInheritable Class SearchSortedCustomersQuery
    Inherits Global.Microsoft.LightSwitch.Framework.Client.ScreenObject(Of SearchSortedCustomersQuery, SearchSortedCustomersQuery.DetailsClass)
    
    '''<summary>
    '''The default constructor for SearchSortedCustomersQuery
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub New()
        MyBase.New("LightSwitchApplication:SearchSortedCustomersQuery")
        Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchSortedCustomersQuery, SearchSortedCustomersQuery.DetailsClass).Initialize(Me)
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Shared Function CreateInstance() As SearchSortedCustomersQuery
        Return New SearchSortedCustomersQuery()
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private ReadOnly Property Application() As Global.LightSwitchApplication.Application
        Get
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private ReadOnly Property DataWorkspace() As Global.LightSwitchApplication.DataWorkspace
        Get
            Return CType(CType(Me.Details, Global.Microsoft.LightSwitch.Details.Client.IScreenDetails).DataWorkspace, Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property SortedCustomersQuery() As Global.Microsoft.LightSwitch.Framework.Client.VisualCollection(Of Global.LightSwitchApplication.Customer)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchSortedCustomersQuery, SearchSortedCustomersQuery.DetailsClass).GetValue(Of Global.LightSwitchApplication.Customer)(Me, SearchSortedCustomersQuery.DetailsClass.PropertySetProperties.SortedCustomersQuery)
        End Get
    End Property
    
    '''<summary>
    '''The Details class for SearchSortedCustomersQuery
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchSortedCustomersQuery, SearchSortedCustomersQuery.DetailsClass, SearchSortedCustomersQuery.DetailsClass.PropertySet, SearchSortedCustomersQuery.DetailsClass.CommandSet, SearchSortedCustomersQuery.DetailsClass.MethodSet)
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __SearchSortedCustomersQueryEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchSortedCustomersQuery, SearchSortedCustomersQuery.DetailsClass).Entry
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _SortedCustomersQuery As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchSortedCustomersQuery, SearchSortedCustomersQuery.DetailsClass, Global.LightSwitchApplication.Customer).Data
        
        Shared Sub New()
            __SearchSortedCustomersQueryEntry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchSortedCustomersQuery, SearchSortedCustomersQuery.DetailsClass).Entry(AddressOf __SearchSortedCustomersQuery_InvokeInitializeDataWorkspace, AddressOf __SearchSortedCustomersQuery_InvokeSavingEvent, AddressOf __SearchSortedCustomersQuery_InvokeSavedEvent, AddressOf __SearchSortedCustomersQuery_InvokeClosingEvent, AddressOf __SearchSortedCustomersQuery_InvokeCreated, AddressOf __SearchSortedCustomersQuery_InvokeActivated, AddressOf __SearchSortedCustomersQuery_InvokeSaveErrorEvent)
            Dim initEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchSortedCustomersQuery, SearchSortedCustomersQuery.DetailsClass, Global.LightSwitchApplication.Customer).Entry = SearchSortedCustomersQuery.DetailsClass.PropertySetProperties.SortedCustomersQuery
        End Sub
        
        Private Shared Sub __SearchSortedCustomersQuery_InvokeInitializeDataWorkspace(ByVal screen As SearchSortedCustomersQuery, ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
        End Sub
        
        Private Shared Function __SearchSortedCustomersQuery_InvokeSavingEvent(ByVal screen As SearchSortedCustomersQuery) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __SearchSortedCustomersQuery_InvokeSavedEvent(ByVal screen As SearchSortedCustomersQuery)
        End Sub
        
        Private Shared Function __SearchSortedCustomersQuery_InvokeClosingEvent(ByVal screen As SearchSortedCustomersQuery) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __SearchSortedCustomersQuery_InvokeCreated(ByVal screen As SearchSortedCustomersQuery)
        End Sub
        
        Private Shared Sub __SearchSortedCustomersQuery_InvokeActivated(ByVal screen As SearchSortedCustomersQuery)
        End Sub
        
        Private Shared Function __SearchSortedCustomersQuery_InvokeSaveErrorEvent(ByVal screen As SearchSortedCustomersQuery, ByVal ex As Global.System.Exception) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Public Sub New()
        End Sub
        
        Public Shadows ReadOnly Property Properties() As SearchSortedCustomersQuery.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
        
        Public Shadows ReadOnly Property Commands() As SearchSortedCustomersQuery.DetailsClass.CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property
        
        Public Shadows ReadOnly Property Methods() As SearchSortedCustomersQuery.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property
        
        Private Function SortedCustomersQueryQuery() As Global.Microsoft.LightSwitch.IDataServiceQueryable
            Return Me.Screen.DataWorkspace.ApplicationData.SortedCustomersQuery()
        End Function
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of SearchSortedCustomersQuery, SearchSortedCustomersQuery.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Public ReadOnly Property SortedCustomersQuery() As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchSortedCustomersQuery, SearchSortedCustomersQuery.DetailsClass, Global.LightSwitchApplication.Customer)
                Get
                    Return CType(MyBase.GetItem(SearchSortedCustomersQuery.DetailsClass.PropertySetProperties.SortedCustomersQuery), Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchSortedCustomersQuery, SearchSortedCustomersQuery.DetailsClass, Global.LightSwitchApplication.Customer))
                End Get
            End Property
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class CommandSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of SearchSortedCustomersQuery, SearchSortedCustomersQuery.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class MethodSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of SearchSortedCustomersQuery, SearchSortedCustomersQuery.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend NotInheritable Class PropertySetProperties
            
            Public Shared ReadOnly SortedCustomersQuery As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchSortedCustomersQuery, SearchSortedCustomersQuery.DetailsClass, Global.LightSwitchApplication.Customer).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchSortedCustomersQuery, SearchSortedCustomersQuery.DetailsClass, Global.LightSwitchApplication.Customer).Entry("SortedCustomersQuery", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of SearchSortedCustomersQuery.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchSortedCustomersQuery, SearchSortedCustomersQuery.DetailsClass, Global.LightSwitchApplication.Customer).Data)(AddressOf _SortedCustomersQuery_Stub), AddressOf _SortedCustomersQuery_Validate, AddressOf _SortedCustomersQuery_CreateQuery, AddressOf _SortedCustomersQuery_SelectionChanged, AddressOf _SortedCustomersQuery_OnCollectionChanged, AddressOf _SortedCustomersQuery_OnLoaded)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Private Shared Sub _SortedCustomersQuery_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of SearchSortedCustomersQuery.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchSortedCustomersQuery, SearchSortedCustomersQuery.DetailsClass, Global.LightSwitchApplication.Customer).Data), ByVal details As SearchSortedCustomersQuery.DetailsClass, ByVal state As Object)
                callback(details, details._SortedCustomersQuery, state)
            End Sub
            
            Private Shared Sub _SortedCustomersQuery_Validate(ByVal screen As SearchSortedCustomersQuery, ByVal results As Global.Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            
            Private Shared Function _SortedCustomersQuery_CreateQuery(ByVal details As SearchSortedCustomersQuery.DetailsClass, ByVal args As Object()) As Global.Microsoft.LightSwitch.IDataServiceQueryable
                Return details.SortedCustomersQueryQuery()
            End Function
            
            Private Shared Sub _SortedCustomersQuery_SelectionChanged(ByVal screen As SearchSortedCustomersQuery)
            End Sub
            
            Private Shared Sub _SortedCustomersQuery_OnCollectionChanged(ByVal screen As SearchSortedCustomersQuery, ByVal e As Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub
            
            Private Shared Sub _SortedCustomersQuery_OnLoaded(ByVal screen As SearchSortedCustomersQuery, ByVal succeeded As Boolean)
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend NotInheritable Class CommandSetProperties
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend NotInheritable Class MethodSetProperties
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
    End Class
End Class
