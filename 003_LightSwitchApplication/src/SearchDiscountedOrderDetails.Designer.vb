Option Strict On
Option Explicit On

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Partial Public NotInheritable Class SearchDiscountedOrderDetails
    Inherits Global.Microsoft.LightSwitch.Framework.Client.ScreenObject(Of SearchDiscountedOrderDetails, SearchDiscountedOrderDetails.DetailsClass)
    
    '''<summary>
    '''The default constructor for SearchDiscountedOrderDetails
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub New()
        MyBase.New("LightSwitchApplication:SearchDiscountedOrderDetails")
        Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchDiscountedOrderDetails, SearchDiscountedOrderDetails.DetailsClass).Initialize(Me)
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Shared Function CreateInstance() As SearchDiscountedOrderDetails
        Return New SearchDiscountedOrderDetails()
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
    Public ReadOnly Property DiscountedOrderDetails() As Global.Microsoft.LightSwitch.Framework.Client.VisualCollection(Of Global.LightSwitchApplication.OrderDetail)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchDiscountedOrderDetails, SearchDiscountedOrderDetails.DetailsClass).GetValue(Of Global.LightSwitchApplication.OrderDetail)(Me, SearchDiscountedOrderDetails.DetailsClass.PropertySetProperties.DiscountedOrderDetails)
        End Get
    End Property
    
    '''<summary>
    '''The Details class for SearchDiscountedOrderDetails
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchDiscountedOrderDetails, SearchDiscountedOrderDetails.DetailsClass, SearchDiscountedOrderDetails.DetailsClass.PropertySet, SearchDiscountedOrderDetails.DetailsClass.CommandSet, SearchDiscountedOrderDetails.DetailsClass.MethodSet)
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __SearchDiscountedOrderDetailsEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchDiscountedOrderDetails, SearchDiscountedOrderDetails.DetailsClass).Entry
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _DiscountedOrderDetails As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchDiscountedOrderDetails, SearchDiscountedOrderDetails.DetailsClass, Global.LightSwitchApplication.OrderDetail).Data
        
        Shared Sub New()
            __SearchDiscountedOrderDetailsEntry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchDiscountedOrderDetails, SearchDiscountedOrderDetails.DetailsClass).Entry(AddressOf __SearchDiscountedOrderDetails_InvokeInitializeDataWorkspace, AddressOf __SearchDiscountedOrderDetails_InvokeSavingEvent, AddressOf __SearchDiscountedOrderDetails_InvokeSavedEvent, AddressOf __SearchDiscountedOrderDetails_InvokeClosingEvent, AddressOf __SearchDiscountedOrderDetails_InvokeCreated, AddressOf __SearchDiscountedOrderDetails_InvokeActivated, AddressOf __SearchDiscountedOrderDetails_InvokeSaveErrorEvent)
            Dim initEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchDiscountedOrderDetails, SearchDiscountedOrderDetails.DetailsClass, Global.LightSwitchApplication.OrderDetail).Entry = SearchDiscountedOrderDetails.DetailsClass.PropertySetProperties.DiscountedOrderDetails
        End Sub
        
        Private Shared Sub __SearchDiscountedOrderDetails_InvokeInitializeDataWorkspace(ByVal screen As SearchDiscountedOrderDetails, ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
        End Sub
        
        Private Shared Function __SearchDiscountedOrderDetails_InvokeSavingEvent(ByVal screen As SearchDiscountedOrderDetails) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __SearchDiscountedOrderDetails_InvokeSavedEvent(ByVal screen As SearchDiscountedOrderDetails)
        End Sub
        
        Private Shared Function __SearchDiscountedOrderDetails_InvokeClosingEvent(ByVal screen As SearchDiscountedOrderDetails) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __SearchDiscountedOrderDetails_InvokeCreated(ByVal screen As SearchDiscountedOrderDetails)
        End Sub
        
        Private Shared Sub __SearchDiscountedOrderDetails_InvokeActivated(ByVal screen As SearchDiscountedOrderDetails)
        End Sub
        
        Private Shared Function __SearchDiscountedOrderDetails_InvokeSaveErrorEvent(ByVal screen As SearchDiscountedOrderDetails, ByVal ex As Global.System.Exception) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Public Sub New()
        End Sub
        
        Public Shadows ReadOnly Property Properties() As SearchDiscountedOrderDetails.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
        
        Public Shadows ReadOnly Property Commands() As SearchDiscountedOrderDetails.DetailsClass.CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property
        
        Public Shadows ReadOnly Property Methods() As SearchDiscountedOrderDetails.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property
        
        Private Function DiscountedOrderDetailsQuery() As Global.Microsoft.LightSwitch.IDataServiceQueryable
            Return Global.Microsoft.LightSwitch.DataServiceQueryable.Include(Of Global.LightSwitchApplication.OrderDetail)(Me.Screen.DataWorkspace.ApplicationData.DiscountedOrderDetails(), "Product")
        End Function
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of SearchDiscountedOrderDetails, SearchDiscountedOrderDetails.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Public ReadOnly Property DiscountedOrderDetails() As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchDiscountedOrderDetails, SearchDiscountedOrderDetails.DetailsClass, Global.LightSwitchApplication.OrderDetail)
                Get
                    Return CType(MyBase.GetItem(SearchDiscountedOrderDetails.DetailsClass.PropertySetProperties.DiscountedOrderDetails), Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchDiscountedOrderDetails, SearchDiscountedOrderDetails.DetailsClass, Global.LightSwitchApplication.OrderDetail))
                End Get
            End Property
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class CommandSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of SearchDiscountedOrderDetails, SearchDiscountedOrderDetails.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class MethodSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of SearchDiscountedOrderDetails, SearchDiscountedOrderDetails.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend NotInheritable Class PropertySetProperties
            
            Public Shared ReadOnly DiscountedOrderDetails As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchDiscountedOrderDetails, SearchDiscountedOrderDetails.DetailsClass, Global.LightSwitchApplication.OrderDetail).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchDiscountedOrderDetails, SearchDiscountedOrderDetails.DetailsClass, Global.LightSwitchApplication.OrderDetail).Entry("DiscountedOrderDetails", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of SearchDiscountedOrderDetails.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchDiscountedOrderDetails, SearchDiscountedOrderDetails.DetailsClass, Global.LightSwitchApplication.OrderDetail).Data)(AddressOf _DiscountedOrderDetails_Stub), AddressOf _DiscountedOrderDetails_Validate, AddressOf _DiscountedOrderDetails_CreateQuery, AddressOf _DiscountedOrderDetails_SelectionChanged, AddressOf _DiscountedOrderDetails_OnCollectionChanged, AddressOf _DiscountedOrderDetails_OnLoaded)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Private Shared Sub _DiscountedOrderDetails_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of SearchDiscountedOrderDetails.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchDiscountedOrderDetails, SearchDiscountedOrderDetails.DetailsClass, Global.LightSwitchApplication.OrderDetail).Data), ByVal details As SearchDiscountedOrderDetails.DetailsClass, ByVal state As Object)
                callback(details, details._DiscountedOrderDetails, state)
            End Sub
            
            Private Shared Sub _DiscountedOrderDetails_Validate(ByVal screen As SearchDiscountedOrderDetails, ByVal results As Global.Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            
            Private Shared Function _DiscountedOrderDetails_CreateQuery(ByVal details As SearchDiscountedOrderDetails.DetailsClass, ByVal args As Object()) As Global.Microsoft.LightSwitch.IDataServiceQueryable
                Return details.DiscountedOrderDetailsQuery()
            End Function
            
            Private Shared Sub _DiscountedOrderDetails_SelectionChanged(ByVal screen As SearchDiscountedOrderDetails)
            End Sub
            
            Private Shared Sub _DiscountedOrderDetails_OnCollectionChanged(ByVal screen As SearchDiscountedOrderDetails, ByVal e As Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub
            
            Private Shared Sub _DiscountedOrderDetails_OnLoaded(ByVal screen As SearchDiscountedOrderDetails, ByVal succeeded As Boolean)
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
