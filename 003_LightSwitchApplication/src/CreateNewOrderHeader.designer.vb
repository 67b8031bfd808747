Option Strict On
Option Explicit On

Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework.Client
Imports Microsoft.LightSwitch.Presentation
Imports Microsoft.LightSwitch.Presentation.Extensions


<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Public Partial NotInheritable Class CreateNewOrderHeader
    Inherits Microsoft.LightSwitch.[Framework].Client.ScreenObject(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass)
    
    '''<summary>
    '''The default constructor for CreateNewOrderHeader
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub New()
        MyBase.New("LightSwitchApplication:CreateNewOrderHeader")
        Microsoft.LightSwitch.Details.[Framework].Client.ScreenDetails(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass).Initialize(Me)
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Shared Function CreateInstance() As CreateNewOrderHeader
        Return New CreateNewOrderHeader()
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
            Return CType(CType(Me.Details, Microsoft.LightSwitch.Details.Client.IScreenDetails).DataWorkspace, Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property OrderProperty() As OrderHeader
        Get
            Return Microsoft.LightSwitch.Details.[Framework].Client.ScreenDetails(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass).GetValue(Of OrderHeader)(Me, CreateNewOrderHeader.DetailsClass.PropertySetProperties.OrderProperty)
        End Get
        Set
            Microsoft.LightSwitch.Details.[Framework].Client.ScreenDetails(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass).SetValue(Of OrderHeader)(Me, CreateNewOrderHeader.DetailsClass.PropertySetProperties.OrderProperty, value)
        End Set
    End Property
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property OrderDetails() As Microsoft.LightSwitch.[Framework].Client.VisualCollection(Of OrderDetail)
        Get
            Return Microsoft.LightSwitch.Details.[Framework].Client.ScreenDetails(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass).GetValue(Of OrderDetail)(Me, CreateNewOrderHeader.DetailsClass.PropertySetProperties.OrderDetails)
        End Get
    End Property
    
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Private Sub CreateNewOrderHeader_InitializeDataWorkspace(ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
    End Sub
    
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Private Sub CreateNewOrderHeader_Saved()
    End Sub
    
    '''<summary>
    '''The Details class for CreateNewOrderHeader
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.[Framework].Client.ScreenDetails(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass, CreateNewOrderHeader.DetailsClass.PropertySet, CreateNewOrderHeader.DetailsClass.CommandSet, CreateNewOrderHeader.DetailsClass.MethodSet)
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __CreateNewOrderHeaderEntry As Microsoft.LightSwitch.Details.[Framework].Client.ScreenDetails(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass).Entry
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _OrderProperty As Microsoft.LightSwitch.Details.[Framework].Client.ScreenLocalProperty(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass, OrderHeader).Data
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _OrderDetails As Microsoft.LightSwitch.Details.[Framework].Client.ScreenCollectionProperty(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass, OrderDetail).Data
        
        Shared Sub New()
            __CreateNewOrderHeaderEntry = New Microsoft.LightSwitch.Details.[Framework].Client.ScreenDetails(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass).Entry(AddressOf __CreateNewOrderHeader_InvokeInitializeDataWorkspace, AddressOf __CreateNewOrderHeader_InvokeSavingEvent, AddressOf __CreateNewOrderHeader_InvokeSavedEvent, AddressOf __CreateNewOrderHeader_InvokeClosingEvent, AddressOf __CreateNewOrderHeader_InvokeCreated, AddressOf __CreateNewOrderHeader_InvokeActivated, AddressOf __CreateNewOrderHeader_InvokeSaveErrorEvent)
            Dim initEntry As Microsoft.LightSwitch.Details.[Framework].Client.ScreenLocalProperty(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass, OrderHeader).Entry = CreateNewOrderHeader.DetailsClass.PropertySetProperties.OrderProperty
        End Sub
        
        Private Shared Sub __CreateNewOrderHeader_InvokeInitializeDataWorkspace(ByVal screen As CreateNewOrderHeader, ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
            screen.CreateNewOrderHeader_InitializeDataWorkspace(saveChangesTo)
        End Sub
        
        Private Shared Function __CreateNewOrderHeader_InvokeSavingEvent(ByVal screen As CreateNewOrderHeader) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __CreateNewOrderHeader_InvokeSavedEvent(ByVal screen As CreateNewOrderHeader)
            screen.CreateNewOrderHeader_Saved()
        End Sub
        
        Private Shared Function __CreateNewOrderHeader_InvokeClosingEvent(ByVal screen As CreateNewOrderHeader) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __CreateNewOrderHeader_InvokeCreated(ByVal screen As CreateNewOrderHeader)
        End Sub
        
        Private Shared Sub __CreateNewOrderHeader_InvokeActivated(ByVal screen As CreateNewOrderHeader)
        End Sub
        
        Private Shared Function __CreateNewOrderHeader_InvokeSaveErrorEvent(ByVal screen As CreateNewOrderHeader, ByVal ex As Global.System.Exception) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Public Sub New()
        End Sub
        
        Public Shadows ReadOnly Property Properties() As CreateNewOrderHeader.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
        
        Public Shadows ReadOnly Property Commands() As CreateNewOrderHeader.DetailsClass.CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property
        
        Public Shadows ReadOnly Property Methods() As CreateNewOrderHeader.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property
        
        Private Function OrderDetailsQuery() As Global.Microsoft.LightSwitch.IDataServiceQueryable
            Dim query As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of OrderDetail)
            If Me.Screen.OrderProperty Is Nothing Then
                Return Nothing
            Else
                query = CType(CType(Me.Screen.OrderProperty.Details.Properties.OrderDetails, Global.Microsoft.LightSwitch.Details.ILoadableProperty).Loader, Global.Microsoft.LightSwitch.IDataServiceQueryable(Of OrderDetail))
                If query Is Nothing Then
                    Return Nothing
                Else
                    Return Global.Microsoft.LightSwitch.DataServiceQueryable.Include(Of OrderDetail)(query, "Product")
                End If
            End If
        End Function
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class PropertySet
            Inherits Microsoft.LightSwitch.Details.[Framework].Client.ScreenPropertySet(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Public ReadOnly Property OrderProperty() As Microsoft.LightSwitch.Details.[Framework].Client.ScreenLocalProperty(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass, OrderHeader)
                Get
                    Return CType(MyBase.GetItem(CreateNewOrderHeader.DetailsClass.PropertySetProperties.OrderProperty), Microsoft.LightSwitch.Details.[Framework].Client.ScreenLocalProperty(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass, OrderHeader))
                End Get
            End Property
            
            Public ReadOnly Property OrderDetails() As Microsoft.LightSwitch.Details.[Framework].Client.ScreenCollectionProperty(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass, OrderDetail)
                Get
                    Return CType(MyBase.GetItem(CreateNewOrderHeader.DetailsClass.PropertySetProperties.OrderDetails), Microsoft.LightSwitch.Details.[Framework].Client.ScreenCollectionProperty(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass, OrderDetail))
                End Get
            End Property
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class CommandSet
            Inherits Microsoft.LightSwitch.Details.[Framework].Client.ScreenCommandSet(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class MethodSet
            Inherits Microsoft.LightSwitch.Details.[Framework].Client.ScreenMethodSet(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend NotInheritable Class PropertySetProperties
            Public Shared ReadOnly OrderProperty As Microsoft.LightSwitch.Details.[Framework].Client.ScreenLocalProperty(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass, OrderHeader).Entry = New Microsoft.LightSwitch.Details.[Framework].Client.ScreenLocalProperty(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass, OrderHeader).Entry("OrderProperty", False, New Microsoft.LightSwitch.Details.[Framework].Base.DetailsStub(Of CreateNewOrderHeader.DetailsClass, Microsoft.LightSwitch.Details.[Framework].Client.ScreenLocalProperty(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass, OrderHeader).Data)(AddressOf  _
                    _OrderProperty_Stub), AddressOf _OrderProperty_Validate, AddressOf _OrderProperty_OnValueChanged)
            
            Public Shared ReadOnly OrderDetails As Microsoft.LightSwitch.Details.[Framework].Client.ScreenCollectionProperty(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass, OrderDetail).Entry = New Microsoft.LightSwitch.Details.[Framework].Client.ScreenCollectionProperty(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass, OrderDetail).Entry("OrderDetails", New Microsoft.LightSwitch.Details.[Framework].Base.DetailsStub(Of CreateNewOrderHeader.DetailsClass, Microsoft.LightSwitch.Details.[Framework].Client.ScreenCollectionProperty(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass, OrderDetail).Data)(AddressOf  _
                    _OrderDetails_Stub), AddressOf _OrderDetails_Validate, AddressOf _OrderDetails_CreateQuery, AddressOf _OrderDetails_SelectionChanged, AddressOf _OrderDetails_OnCollectionChanged,  _
                        AddressOf _OrderDetails_OnLoaded)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Private Shared Sub _OrderProperty_Stub(ByVal callback As Microsoft.LightSwitch.Details.[Framework].Base.DetailsCallback(Of CreateNewOrderHeader.DetailsClass, Microsoft.LightSwitch.Details.[Framework].Client.ScreenLocalProperty(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass, OrderHeader).Data), ByVal details As CreateNewOrderHeader.DetailsClass, ByVal state As Object)
                callback(details, details._OrderProperty, state)
            End Sub
            
            Private Shared Sub _OrderProperty_Validate(ByVal screen As CreateNewOrderHeader, ByVal results As Microsoft.LightSwitch.[Framework].Client.ScreenValidationResultsBuilder)
            End Sub
            
            Private Shared Sub _OrderProperty_OnValueChanged(ByVal screen As CreateNewOrderHeader)
            End Sub
            
            Private Shared Sub _OrderDetails_Stub(ByVal callback As Microsoft.LightSwitch.Details.[Framework].Base.DetailsCallback(Of CreateNewOrderHeader.DetailsClass, Microsoft.LightSwitch.Details.[Framework].Client.ScreenCollectionProperty(Of CreateNewOrderHeader, CreateNewOrderHeader.DetailsClass, OrderDetail).Data), ByVal details As CreateNewOrderHeader.DetailsClass, ByVal state As Object)
                callback(details, details._OrderDetails, state)
            End Sub
            
            Private Shared Sub _OrderDetails_Validate(ByVal screen As CreateNewOrderHeader, ByVal results As Microsoft.LightSwitch.[Framework].Client.ScreenValidationResultsBuilder)
            End Sub
            
            Private Shared Function _OrderDetails_CreateQuery(ByVal details As CreateNewOrderHeader.DetailsClass, ByVal args As Object()) As Global.Microsoft.LightSwitch.IDataServiceQueryable
                Return details.OrderDetailsQuery()
            End Function
            
            Private Shared Sub _OrderDetails_SelectionChanged(ByVal screen As CreateNewOrderHeader)
            End Sub
            
            Private Shared Sub _OrderDetails_OnCollectionChanged(ByVal screen As CreateNewOrderHeader, ByVal e As Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub
            
            Private Shared Sub _OrderDetails_OnLoaded(ByVal screen As CreateNewOrderHeader, ByVal succeeded As Boolean)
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
