Option Strict On
Option Explicit On

Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework.Client
Imports Microsoft.LightSwitch.Presentation
Imports Microsoft.LightSwitch.RuntimeServer.ModelSerialization

Partial Public Class SearchShippers
    Inherits Global.Microsoft.LightSwitch.Framework.Client.ScreenObject(Of SearchShippers, SearchShippers.DetailsClass)

    #Region "Created methods"

    ''' <summary>
    ''' Creates a new instance of the <see cref="SearchShippers"/> screen.
    ''' </summary>
    Public Shared Function CreateInstance() As SearchShippers
        Return New SearchShippers()
    End Function

    #End Region

    #Region "Designer generated code"

    '''<summary>
    '''The default constructor for SearchShippers
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub New()
        MyBase.New("LightSwitchApplication:SearchShippers")
        Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchShippers, SearchShippers.DetailsClass).Initialize(Me)
    End Sub
    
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
    Public ReadOnly Property Shippers() As Global.Microsoft.LightSwitch.Framework.Client.VisualCollection(Of Global.LightSwitchApplication.Shipper)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchShippers, SearchShippers.DetailsClass).GetValue(Of Global.LightSwitchApplication.Shipper)(Me, SearchShippers.DetailsClass.PropertySetProperties.Shippers)
        End Get
    End Property
    
    '''<summary>
    '''The Details class for SearchShippers
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchShippers, SearchShippers.DetailsClass, SearchShippers.DetailsClass.PropertySet, SearchShippers.DetailsClass.CommandSet, SearchShippers.DetailsClass.MethodSet)
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __SearchShippersEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchShippers, SearchShippers.DetailsClass).Entry
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Shippers As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchShippers, SearchShippers.DetailsClass, Global.LightSwitchApplication.Shipper).Data
        
        Shared Sub New()
            __SearchShippersEntry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchShippers, SearchShippers.DetailsClass).Entry(AddressOf __SearchShippers_InvokeInitializeDataWorkspace, AddressOf __SearchShippers_InvokeSavingEvent, AddressOf __SearchShippers_InvokeSavedEvent, AddressOf __SearchShippers_InvokeClosingEvent, AddressOf __SearchShippers_InvokeCreated, AddressOf __SearchShippers_InvokeActivated, AddressOf __SearchShippers_InvokeSaveErrorEvent)
            Dim initEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchShippers, SearchShippers.DetailsClass, Global.LightSwitchApplication.Shipper).Entry = SearchShippers.DetailsClass.PropertySetProperties.Shippers
        End Sub
        
        Private Shared Sub __SearchShippers_InvokeInitializeDataWorkspace(ByVal screen As SearchShippers, ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
        End Sub
        
        Private Shared Function __SearchShippers_InvokeSavingEvent(ByVal screen As SearchShippers) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __SearchShippers_InvokeSavedEvent(ByVal screen As SearchShippers)
        End Sub
        
        Private Shared Function __SearchShippers_InvokeClosingEvent(ByVal screen As SearchShippers) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __SearchShippers_InvokeCreated(ByVal screen As SearchShippers)
        End Sub
        
        Private Shared Sub __SearchShippers_InvokeActivated(ByVal screen As SearchShippers)
        End Sub
        
        Private Shared Function __SearchShippers_InvokeSaveErrorEvent(ByVal screen As SearchShippers, ByVal ex As Global.System.Exception) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Public Sub New()
        End Sub
        
        Public Shadows ReadOnly Property Properties() As SearchShippers.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
        
        Public Shadows ReadOnly Property Commands() As SearchShippers.DetailsClass.CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property
        
        Public Shadows ReadOnly Property Methods() As SearchShippers.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property
        
        Private Function ShippersQuery() As Global.Microsoft.LightSwitch.IDataServiceQueryable
            Return Me.Screen.DataWorkspace.InvoiceManagementEcosystemData.Shippers
        End Function
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of SearchShippers, SearchShippers.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Public ReadOnly Property Shippers() As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchShippers, SearchShippers.DetailsClass, Global.LightSwitchApplication.Shipper)
                Get
                    Return CType(MyBase.GetItem(SearchShippers.DetailsClass.PropertySetProperties.Shippers), Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchShippers, SearchShippers.DetailsClass, Global.LightSwitchApplication.Shipper))
                End Get
            End Property
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class CommandSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of SearchShippers, SearchShippers.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class MethodSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of SearchShippers, SearchShippers.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend NotInheritable Class PropertySetProperties
            
            Public Shared ReadOnly Shippers As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchShippers, SearchShippers.DetailsClass, Global.LightSwitchApplication.Shipper).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchShippers, SearchShippers.DetailsClass, Global.LightSwitchApplication.Shipper).Entry("Shippers", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of SearchShippers.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchShippers, SearchShippers.DetailsClass, Global.LightSwitchApplication.Shipper).Data)(AddressOf _Shippers_Stub), AddressOf _Shippers_Validate, AddressOf _Shippers_CreateQuery, AddressOf _Shippers_SelectionChanged, AddressOf _Shippers_OnCollectionChanged, AddressOf _Shippers_OnLoaded)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Private Shared Sub _Shippers_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of SearchShippers.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchShippers, SearchShippers.DetailsClass, Global.LightSwitchApplication.Shipper).Data), ByVal details As SearchShippers.DetailsClass, ByVal state As Object)
                callback(details, details._Shippers, state)
            End Sub
            
            Private Shared Sub _Shippers_Validate(ByVal screen As SearchShippers, ByVal results As Global.Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            
            Private Shared Function _Shippers_CreateQuery(ByVal details As SearchShippers.DetailsClass, ByVal args As Object()) As Global.Microsoft.LightSwitch.IDataServiceQueryable
                Return details.ShippersQuery()
            End Function
            
            Private Shared Sub _Shippers_SelectionChanged(ByVal screen As SearchShippers)
            End Sub
            
            Private Shared Sub _Shippers_OnCollectionChanged(ByVal screen As SearchShippers, ByVal e As Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub
            
            Private Shared Sub _Shippers_OnLoaded(ByVal screen As SearchShippers, ByVal succeeded As Boolean)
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

    #End Region

End Class
