Option Strict On
Option Explicit On

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Partial Public NotInheritable Class InvoicesListDetail
    Inherits Global.Microsoft.LightSwitch.Framework.Client.ScreenObject(Of InvoicesListDetail, InvoicesListDetail.DetailsClass)
    
    '''<summary>
    '''The default constructor for InvoicesListDetail
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub New()
        MyBase.New("LightSwitchApplication:InvoicesListDetail")
        Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of InvoicesListDetail, InvoicesListDetail.DetailsClass).Initialize(Me)
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Shared Function CreateInstance() As InvoicesListDetail
        Return New InvoicesListDetail()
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
    Public ReadOnly Property Invoices() As Global.Microsoft.LightSwitch.Framework.Client.VisualCollection(Of Global.LightSwitchApplication.Invoice)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of InvoicesListDetail, InvoicesListDetail.DetailsClass).GetValue(Of Global.LightSwitchApplication.Invoice)(Me, InvoicesListDetail.DetailsClass.PropertySetProperties.Invoices)
        End Get
    End Property
    
    '''<summary>
    '''The Details class for InvoicesListDetail
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of InvoicesListDetail, InvoicesListDetail.DetailsClass, InvoicesListDetail.DetailsClass.PropertySet, InvoicesListDetail.DetailsClass.CommandSet, InvoicesListDetail.DetailsClass.MethodSet)
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __InvoicesListDetailEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of InvoicesListDetail, InvoicesListDetail.DetailsClass).Entry
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Invoices As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of InvoicesListDetail, InvoicesListDetail.DetailsClass, Global.LightSwitchApplication.Invoice).Data
        
        Shared Sub New()
            __InvoicesListDetailEntry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of InvoicesListDetail, InvoicesListDetail.DetailsClass).Entry(AddressOf __InvoicesListDetail_InvokeInitializeDataWorkspace, AddressOf __InvoicesListDetail_InvokeSavingEvent, AddressOf __InvoicesListDetail_InvokeSavedEvent, AddressOf __InvoicesListDetail_InvokeClosingEvent, AddressOf __InvoicesListDetail_InvokeCreated, AddressOf __InvoicesListDetail_InvokeActivated, AddressOf __InvoicesListDetail_InvokeSaveErrorEvent)
            Dim initEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of InvoicesListDetail, InvoicesListDetail.DetailsClass, Global.LightSwitchApplication.Invoice).Entry = InvoicesListDetail.DetailsClass.PropertySetProperties.Invoices
        End Sub
        
        Private Shared Sub __InvoicesListDetail_InvokeInitializeDataWorkspace(ByVal screen As InvoicesListDetail, ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
        End Sub
        
        Private Shared Function __InvoicesListDetail_InvokeSavingEvent(ByVal screen As InvoicesListDetail) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __InvoicesListDetail_InvokeSavedEvent(ByVal screen As InvoicesListDetail)
        End Sub
        
        Private Shared Function __InvoicesListDetail_InvokeClosingEvent(ByVal screen As InvoicesListDetail) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __InvoicesListDetail_InvokeCreated(ByVal screen As InvoicesListDetail)
        End Sub
        
        Private Shared Sub __InvoicesListDetail_InvokeActivated(ByVal screen As InvoicesListDetail)
        End Sub
        
        Private Shared Function __InvoicesListDetail_InvokeSaveErrorEvent(ByVal screen As InvoicesListDetail, ByVal ex As Global.System.Exception) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Public Sub New()
        End Sub
        
        Public Shadows ReadOnly Property Properties() As InvoicesListDetail.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
        
        Public Shadows ReadOnly Property Commands() As InvoicesListDetail.DetailsClass.CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property
        
        Public Shadows ReadOnly Property Methods() As InvoicesListDetail.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of InvoicesListDetail, InvoicesListDetail.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Public ReadOnly Property Invoices() As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of InvoicesListDetail, InvoicesListDetail.DetailsClass, Global.LightSwitchApplication.Invoice)
                Get
                    Return CType(MyBase.GetItem(InvoicesListDetail.DetailsClass.PropertySetProperties.Invoices), Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of InvoicesListDetail, InvoicesListDetail.DetailsClass, Global.LightSwitchApplication.Invoice))
                End Get
            End Property
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class CommandSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of InvoicesListDetail, InvoicesListDetail.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class MethodSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of InvoicesListDetail, InvoicesListDetail.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend NotInheritable Class PropertySetProperties
            
            Public Shared ReadOnly Invoices As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of InvoicesListDetail, InvoicesListDetail.DetailsClass, Global.LightSwitchApplication.Invoice).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of InvoicesListDetail, InvoicesListDetail.DetailsClass, Global.LightSwitchApplication.Invoice).Entry("Invoices", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of InvoicesListDetail.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of InvoicesListDetail, InvoicesListDetail.DetailsClass, Global.LightSwitchApplication.Invoice).Data)(AddressOf _Invoices_Stub), AddressOf _Invoices_Validate, AddressOf _Invoices_CreateQuery, AddressOf _Invoices_SelectionChanged, AddressOf _Invoices_OnCollectionChanged, AddressOf _Invoices_OnLoaded)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Private Shared Sub _Invoices_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of InvoicesListDetail.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of InvoicesListDetail, InvoicesListDetail.DetailsClass, Global.LightSwitchApplication.Invoice).Data), ByVal details As InvoicesListDetail.DetailsClass, ByVal state As Object)
                callback(details, details._Invoices, state)
            End Sub
            
            Private Shared Sub _Invoices_Validate(ByVal screen As InvoicesListDetail, ByVal results As Global.Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            
            Private Shared Function _Invoices_CreateQuery(ByVal details As InvoicesListDetail.DetailsClass, ByVal args As Object()) As Global.Microsoft.LightSwitch.IDataServiceQueryable
                Return details.InvoicesQuery()
            End Function
            
            Private Shared Sub _Invoices_SelectionChanged(ByVal screen As InvoicesListDetail)
            End Sub
            
            Private Shared Sub _Invoices_OnCollectionChanged(ByVal screen As InvoicesListDetail, ByVal e As Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub
            
            Private Shared Sub _Invoices_OnLoaded(ByVal screen As InvoicesListDetail, ByVal succeeded As Boolean)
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
