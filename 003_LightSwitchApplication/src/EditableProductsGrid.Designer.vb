Option Strict On
Option Explicit On

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Partial Public NotInheritable Class EditableProductsGrid
    Inherits Global.Microsoft.LightSwitch.Framework.Client.ScreenObject(Of EditableProductsGrid, EditableProductsGrid.DetailsClass)
    
    '''<summary>
    '''The default constructor for EditableProductsGrid
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub New()
        MyBase.New("LightSwitchApplication:EditableProductsGrid")
        Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of EditableProductsGrid, EditableProductsGrid.DetailsClass).Initialize(Me)
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Shared Function CreateInstance() As EditableProductsGrid
        Return New EditableProductsGrid()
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
    Public ReadOnly Property Products() As Global.Microsoft.LightSwitch.Framework.Client.VisualCollection(Of Global.LightSwitchApplication.Product)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of EditableProductsGrid, EditableProductsGrid.DetailsClass).GetValue(Of Global.LightSwitchApplication.Product)(Me, EditableProductsGrid.DetailsClass.PropertySetProperties.Products)
        End Get
    End Property
    
    '''<summary>
    '''The Details class for EditableProductsGrid
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of EditableProductsGrid, EditableProductsGrid.DetailsClass, EditableProductsGrid.DetailsClass.PropertySet, EditableProductsGrid.DetailsClass.CommandSet, EditableProductsGrid.DetailsClass.MethodSet)
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __EditableProductsGridEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of EditableProductsGrid, EditableProductsGrid.DetailsClass).Entry
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Products As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EditableProductsGrid, EditableProductsGrid.DetailsClass, Global.LightSwitchApplication.Product).Data
        
        Shared Sub New()
            __EditableProductsGridEntry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of EditableProductsGrid, EditableProductsGrid.DetailsClass).Entry(AddressOf __EditableProductsGrid_InvokeInitializeDataWorkspace, AddressOf __EditableProductsGrid_InvokeSavingEvent, AddressOf __EditableProductsGrid_InvokeSavedEvent, AddressOf __EditableProductsGrid_InvokeClosingEvent, AddressOf __EditableProductsGrid_InvokeCreated, AddressOf __EditableProductsGrid_InvokeActivated, AddressOf __EditableProductsGrid_InvokeSaveErrorEvent)
            Dim initEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EditableProductsGrid, EditableProductsGrid.DetailsClass, Global.LightSwitchApplication.Product).Entry = EditableProductsGrid.DetailsClass.PropertySetProperties.Products
        End Sub
        
        Private Shared Sub __EditableProductsGrid_InvokeInitializeDataWorkspace(ByVal screen As EditableProductsGrid, ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
        End Sub
        
        Private Shared Function __EditableProductsGrid_InvokeSavingEvent(ByVal screen As EditableProductsGrid) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __EditableProductsGrid_InvokeSavedEvent(ByVal screen As EditableProductsGrid)
        End Sub
        
        Private Shared Function __EditableProductsGrid_InvokeClosingEvent(ByVal screen As EditableProductsGrid) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __EditableProductsGrid_InvokeCreated(ByVal screen As EditableProductsGrid)
        End Sub
        
        Private Shared Sub __EditableProductsGrid_InvokeActivated(ByVal screen As EditableProductsGrid)
        End Sub
        
        Private Shared Function __EditableProductsGrid_InvokeSaveErrorEvent(ByVal screen As EditableProductsGrid, ByVal ex As Global.System.Exception) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Public Sub New()
        End Sub
        
        Public Shadows ReadOnly Property Properties() As EditableProductsGrid.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
        
        Public Shadows ReadOnly Property Commands() As EditableProductsGrid.DetailsClass.CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property
        
        Public Shadows ReadOnly Property Methods() As EditableProductsGrid.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property
        
        Private Function ProductsQuery() As Global.Microsoft.LightSwitch.IDataServiceQueryable
            Return Me.Screen.DataWorkspace.ApplicationData.Products
        End Function
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of EditableProductsGrid, EditableProductsGrid.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Public ReadOnly Property Products() As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EditableProductsGrid, EditableProductsGrid.DetailsClass, Global.LightSwitchApplication.Product)
                Get
                    Return CType(MyBase.GetItem(EditableProductsGrid.DetailsClass.PropertySetProperties.Products), Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EditableProductsGrid, EditableProductsGrid.DetailsClass, Global.LightSwitchApplication.Product))
                End Get
            End Property
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class CommandSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of EditableProductsGrid, EditableProductsGrid.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class MethodSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of EditableProductsGrid, EditableProductsGrid.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend NotInheritable Class PropertySetProperties
            
            Public Shared ReadOnly Products As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EditableProductsGrid, EditableProductsGrid.DetailsClass, Global.LightSwitchApplication.Product).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EditableProductsGrid, EditableProductsGrid.DetailsClass, Global.LightSwitchApplication.Product).Entry("Products", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of EditableProductsGrid.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EditableProductsGrid, EditableProductsGrid.DetailsClass, Global.LightSwitchApplication.Product).Data)(AddressOf _Products_Stub), AddressOf _Products_Validate, AddressOf _Products_CreateQuery, AddressOf _Products_SelectionChanged, AddressOf _Products_OnCollectionChanged, AddressOf _Products_OnLoaded)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Private Shared Sub _Products_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of EditableProductsGrid.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of EditableProductsGrid, EditableProductsGrid.DetailsClass, Global.LightSwitchApplication.Product).Data), ByVal details As EditableProductsGrid.DetailsClass, ByVal state As Object)
                callback(details, details._Products, state)
            End Sub
            
            Private Shared Sub _Products_Validate(ByVal screen As EditableProductsGrid, ByVal results As Global.Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            
            Private Shared Function _Products_CreateQuery(ByVal details As EditableProductsGrid.DetailsClass, ByVal args As Object()) As Global.Microsoft.LightSwitch.IDataServiceQueryable
                Return details.ProductsQuery()
            End Function
            
            Private Shared Sub _Products_SelectionChanged(ByVal screen As EditableProductsGrid)
            End Sub
            
            Private Shared Sub _Products_OnCollectionChanged(ByVal screen As EditableProductsGrid, ByVal e As Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub
            
            Private Shared Sub _Products_OnLoaded(ByVal screen As EditableProductsGrid, ByVal succeeded As Boolean)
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
