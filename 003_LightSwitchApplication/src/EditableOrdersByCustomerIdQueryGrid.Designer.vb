Option Strict On
Option Explicit On

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Partial Public NotInheritable Class EditableOrdersByCustomerIdQueryGrid
    Inherits Global.Microsoft.LightSwitch.Framework.Client.ScreenObject(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass)
    
    '''<summary>
    '''The default constructor for EditableOrdersByCustomerIdQueryGrid
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub New()
        MyBase.New("LightSwitchApplication:EditableOrdersByCustomerIdQueryGrid")
        Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass).Initialize(Me)
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Shared Function CreateInstance() As EditableOrdersByCustomerIdQueryGrid
        Return New EditableOrdersByCustomerIdQueryGrid()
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
    Public ReadOnly Property OrdersByCustomerIdQuery() As Global.Microsoft.LightSwitch.Framework.Client.VisualCollection(Of Global.LightSwitchApplication.OrderHeader)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass).GetValue(Of Global.LightSwitchApplication.OrderHeader)(Me, EditableOrdersByCustomerIdQueryGrid.DetailsClass.PropertySetProperties.OrdersByCustomerIdQuery)
        End Get
    End Property
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property CustomerId() As Global.System.Nullable(Of Integer)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass).GetValue(Of Global.System.Nullable(Of Integer))(Me, EditableOrdersByCustomerIdQueryGrid.DetailsClass.PropertySetProperties.CustomerId)
        End Get
        Set
            Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass).SetValue(Of Global.System.Nullable(Of Integer))(Me, EditableOrdersByCustomerIdQueryGrid.DetailsClass.PropertySetProperties.CustomerId, value)
        End Set
    End Property
    
    '''<summary>
    '''The Details class for EditableOrdersByCustomerIdQueryGrid
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass, EditableOrdersByCustomerIdQueryGrid.DetailsClass.PropertySet, EditableOrdersByCustomerIdQueryGrid.DetailsClass.CommandSet, EditableOrdersByCustomerIdQueryGrid.DetailsClass.MethodSet)
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __EditableOrdersByCustomerIdQueryGridEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass).Entry
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _OrdersByCustomerIdQuery As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass, Global.LightSwitchApplication.OrderHeader).Data
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _CustomerId As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass, Global.System.Nullable(Of Integer)).Data
        
        Shared Sub New()
            __EditableOrdersByCustomerIdQueryGridEntry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass).Entry(AddressOf __EditableOrdersByCustomerIdQueryGrid_InvokeInitializeDataWorkspace, AddressOf __EditableOrdersByCustomerIdQueryGrid_InvokeSavingEvent, AddressOf __EditableOrdersByCustomerIdQueryGrid_InvokeSavedEvent, AddressOf __EditableOrdersByCustomerIdQueryGrid_InvokeClosingEvent, AddressOf __EditableOrdersByCustomerIdQueryGrid_InvokeCreated, AddressOf __EditableOrdersByCustomerIdQueryGrid_InvokeActivated, AddressOf __EditableOrdersByCustomerIdQueryGrid_InvokeSaveErrorEvent)
            Dim initEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass, Global.LightSwitchApplication.OrderHeader).Entry = EditableOrdersByCustomerIdQueryGrid.DetailsClass.PropertySetProperties.OrdersByCustomerIdQuery
        End Sub
        
        Private Shared Sub __EditableOrdersByCustomerIdQueryGrid_InvokeInitializeDataWorkspace(ByVal screen As EditableOrdersByCustomerIdQueryGrid, ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
        End Sub
        
        Private Shared Function __EditableOrdersByCustomerIdQueryGrid_InvokeSavingEvent(ByVal screen As EditableOrdersByCustomerIdQueryGrid) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __EditableOrdersByCustomerIdQueryGrid_InvokeSavedEvent(ByVal screen As EditableOrdersByCustomerIdQueryGrid)
        End Sub
        
        Private Shared Function __EditableOrdersByCustomerIdQueryGrid_InvokeClosingEvent(ByVal screen As EditableOrdersByCustomerIdQueryGrid) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __EditableOrdersByCustomerIdQueryGrid_InvokeCreated(ByVal screen As EditableOrdersByCustomerIdQueryGrid)
        End Sub
        
        Private Shared Sub __EditableOrdersByCustomerIdQueryGrid_InvokeActivated(ByVal screen As EditableOrdersByCustomerIdQueryGrid)
        End Sub
        
        Private Shared Function __EditableOrdersByCustomerIdQueryGrid_InvokeSaveErrorEvent(ByVal screen As EditableOrdersByCustomerIdQueryGrid, ByVal ex As Global.System.Exception) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Public Sub New()
        End Sub
        
        Public Shadows ReadOnly Property Properties() As EditableOrdersByCustomerIdQueryGrid.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
        
        Public Shadows ReadOnly Property Commands() As EditableOrdersByCustomerIdQueryGrid.DetailsClass.CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property
        
        Public Shadows ReadOnly Property Methods() As EditableOrdersByCustomerIdQueryGrid.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property
        
        Private Function OrdersByCustomerIdQueryQuery() As Global.Microsoft.LightSwitch.IDataServiceQueryable
            Return Global.Microsoft.LightSwitch.DataServiceQueryable.Include(Of Global.LightSwitchApplication.OrderHeader)(Global.Microsoft.LightSwitch.DataServiceQueryable.Include(Of Global.LightSwitchApplication.OrderHeader)(Me.Screen.DataWorkspace.ApplicationData.OrdersByCustomerIdQuery(Me.Screen.CustomerId), "Customer"), "Invoice")
        End Function
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Public ReadOnly Property OrdersByCustomerIdQuery() As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass, Global.LightSwitchApplication.OrderHeader)
                Get
                    Return CType(MyBase.GetItem(EditableOrdersByCustomerIdQueryGrid.DetailsClass.PropertySetProperties.OrdersByCustomerIdQuery), Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass, Global.LightSwitchApplication.OrderHeader))
                End Get
            End Property
            
            Public ReadOnly Property CustomerId() As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass, Global.System.Nullable(Of Integer))
                Get
                    Return CType(MyBase.GetItem(EditableOrdersByCustomerIdQueryGrid.DetailsClass.PropertySetProperties.CustomerId), Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass, Global.System.Nullable(Of Integer)))
                End Get
            End Property
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class CommandSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class MethodSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend NotInheritable Class PropertySetProperties
            
            Public Shared ReadOnly OrdersByCustomerIdQuery As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass, Global.LightSwitchApplication.OrderHeader).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass, Global.LightSwitchApplication.OrderHeader).Entry("OrdersByCustomerIdQuery", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of EditableOrdersByCustomerIdQueryGrid.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass, Global.LightSwitchApplication.OrderHeader).Data)(AddressOf _OrdersByCustomerIdQuery_Stub), AddressOf _OrdersByCustomerIdQuery_Validate, AddressOf _OrdersByCustomerIdQuery_CreateQuery, AddressOf _OrdersByCustomerIdQuery_SelectionChanged, AddressOf _OrdersByCustomerIdQuery_OnCollectionChanged, AddressOf _OrdersByCustomerIdQuery_OnLoaded)
            
            Public Shared ReadOnly CustomerId As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass, Global.System.Nullable(Of Integer)).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass, Global.System.Nullable(Of Integer)).Entry("CustomerId", False, New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of EditableOrdersByCustomerIdQueryGrid.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass, Global.System.Nullable(Of Integer)).Data)(AddressOf _CustomerId_Stub), AddressOf _CustomerId_Validate, AddressOf _CustomerId_OnValueChanged)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Private Shared Sub _OrdersByCustomerIdQuery_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of EditableOrdersByCustomerIdQueryGrid.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass, Global.LightSwitchApplication.OrderHeader).Data), ByVal details As EditableOrdersByCustomerIdQueryGrid.DetailsClass, ByVal state As Object)
                callback(details, details._OrdersByCustomerIdQuery, state)
            End Sub
            
            Private Shared Sub _OrdersByCustomerIdQuery_Validate(ByVal screen As EditableOrdersByCustomerIdQueryGrid, ByVal results As Global.Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            
            Private Shared Function _OrdersByCustomerIdQuery_CreateQuery(ByVal details As EditableOrdersByCustomerIdQueryGrid.DetailsClass, ByVal args As Object()) As Global.Microsoft.LightSwitch.IDataServiceQueryable
                Return details.OrdersByCustomerIdQueryQuery()
            End Function
            
            Private Shared Sub _OrdersByCustomerIdQuery_SelectionChanged(ByVal screen As EditableOrdersByCustomerIdQueryGrid)
            End Sub
            
            Private Shared Sub _OrdersByCustomerIdQuery_OnCollectionChanged(ByVal screen As EditableOrdersByCustomerIdQueryGrid, ByVal e As Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub
            
            Private Shared Sub _OrdersByCustomerIdQuery_OnLoaded(ByVal screen As EditableOrdersByCustomerIdQueryGrid, ByVal succeeded As Boolean)
            End Sub
            
            Private Shared Sub _CustomerId_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of EditableOrdersByCustomerIdQueryGrid.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of EditableOrdersByCustomerIdQueryGrid, EditableOrdersByCustomerIdQueryGrid.DetailsClass, Global.System.Nullable(Of Integer)).Data), ByVal details As EditableOrdersByCustomerIdQueryGrid.DetailsClass, ByVal state As Object)
                callback(details, details._CustomerId, state)
            End Sub
            
            Private Shared Sub _CustomerId_Validate(ByVal screen As EditableOrdersByCustomerIdQueryGrid, ByVal results As Global.Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            
            Private Shared Sub _CustomerId_OnValueChanged(ByVal screen As EditableOrdersByCustomerIdQueryGrid)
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
