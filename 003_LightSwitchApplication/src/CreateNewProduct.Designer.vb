Option Strict On
Option Explicit On

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Partial Public NotInheritable Class CreateNewProduct
    Inherits Global.Microsoft.LightSwitch.Framework.Client.ScreenObject(Of CreateNewProduct, CreateNewProduct.DetailsClass)
    
    '''<summary>
    '''The default constructor for CreateNewProduct
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub New()
        MyBase.New("LightSwitchApplication:CreateNewProduct")
        Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewProduct, CreateNewProduct.DetailsClass).Initialize(Me)
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Shared Function CreateInstance() As CreateNewProduct
        Return New CreateNewProduct()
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
    Public Property ProductProperty() As Global.LightSwitchApplication.Product
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewProduct, CreateNewProduct.DetailsClass).GetValue(Of Global.LightSwitchApplication.Product)(Me, CreateNewProduct.DetailsClass.PropertySetProperties.ProductProperty)
        End Get
        Set
            Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewProduct, CreateNewProduct.DetailsClass).SetValue(Of Global.LightSwitchApplication.Product)(Me, CreateNewProduct.DetailsClass.PropertySetProperties.ProductProperty, value)
        End Set
    End Property
    
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Private Sub CreateNewProduct_InitializeDataWorkspace(ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
    End Sub
    
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Private Sub CreateNewProduct_Saved()
    End Sub
    
    '''<summary>
    '''The Details class for CreateNewProduct
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewProduct, CreateNewProduct.DetailsClass, CreateNewProduct.DetailsClass.PropertySet, CreateNewProduct.DetailsClass.CommandSet, CreateNewProduct.DetailsClass.MethodSet)
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __CreateNewProductEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewProduct, CreateNewProduct.DetailsClass).Entry
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _ProductProperty As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewProduct, CreateNewProduct.DetailsClass, Global.LightSwitchApplication.Product).Data
        
        Shared Sub New()
            __CreateNewProductEntry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewProduct, CreateNewProduct.DetailsClass).Entry(AddressOf __CreateNewProduct_InvokeInitializeDataWorkspace, AddressOf __CreateNewProduct_InvokeSavingEvent, AddressOf __CreateNewProduct_InvokeSavedEvent, AddressOf __CreateNewProduct_InvokeClosingEvent, AddressOf __CreateNewProduct_InvokeCreated, AddressOf __CreateNewProduct_InvokeActivated, AddressOf __CreateNewProduct_InvokeSaveErrorEvent)
            Dim initEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewProduct, CreateNewProduct.DetailsClass, Global.LightSwitchApplication.Product).Entry = CreateNewProduct.DetailsClass.PropertySetProperties.ProductProperty
        End Sub
        
        Private Shared Sub __CreateNewProduct_InvokeInitializeDataWorkspace(ByVal screen As CreateNewProduct, ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
            screen.CreateNewProduct_InitializeDataWorkspace(saveChangesTo)
        End Sub
        
        Private Shared Function __CreateNewProduct_InvokeSavingEvent(ByVal screen As CreateNewProduct) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __CreateNewProduct_InvokeSavedEvent(ByVal screen As CreateNewProduct)
            screen.CreateNewProduct_Saved()
        End Sub
        
        Private Shared Function __CreateNewProduct_InvokeClosingEvent(ByVal screen As CreateNewProduct) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __CreateNewProduct_InvokeCreated(ByVal screen As CreateNewProduct)
        End Sub
        
        Private Shared Sub __CreateNewProduct_InvokeActivated(ByVal screen As CreateNewProduct)
        End Sub
        
        Private Shared Function __CreateNewProduct_InvokeSaveErrorEvent(ByVal screen As CreateNewProduct, ByVal ex As Global.System.Exception) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Public Sub New()
        End Sub
        
        Public Shadows ReadOnly Property Properties() As CreateNewProduct.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
        
        Public Shadows ReadOnly Property Commands() As CreateNewProduct.DetailsClass.CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property
        
        Public Shadows ReadOnly Property Methods() As CreateNewProduct.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of CreateNewProduct, CreateNewProduct.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Public ReadOnly Property ProductProperty() As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewProduct, CreateNewProduct.DetailsClass, Global.LightSwitchApplication.Product)
                Get
                    Return CType(MyBase.GetItem(CreateNewProduct.DetailsClass.PropertySetProperties.ProductProperty), Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewProduct, CreateNewProduct.DetailsClass, Global.LightSwitchApplication.Product))
                End Get
            End Property
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class CommandSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of CreateNewProduct, CreateNewProduct.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class MethodSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of CreateNewProduct, CreateNewProduct.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend NotInheritable Class PropertySetProperties
            
            Public Shared ReadOnly ProductProperty As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewProduct, CreateNewProduct.DetailsClass, Global.LightSwitchApplication.Product).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewProduct, CreateNewProduct.DetailsClass, Global.LightSwitchApplication.Product).Entry("ProductProperty", False, New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of CreateNewProduct.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewProduct, CreateNewProduct.DetailsClass, Global.LightSwitchApplication.Product).Data)(AddressOf _ProductProperty_Stub), AddressOf _ProductProperty_Validate, AddressOf _ProductProperty_OnValueChanged)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Private Shared Sub _ProductProperty_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of CreateNewProduct.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewProduct, CreateNewProduct.DetailsClass, Global.LightSwitchApplication.Product).Data), ByVal details As CreateNewProduct.DetailsClass, ByVal state As Object)
                callback(details, details._ProductProperty, state)
            End Sub
            
            Private Shared Sub _ProductProperty_Validate(ByVal screen As CreateNewProduct, ByVal results As Global.Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            
            Private Shared Sub _ProductProperty_OnValueChanged(ByVal screen As CreateNewProduct)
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
