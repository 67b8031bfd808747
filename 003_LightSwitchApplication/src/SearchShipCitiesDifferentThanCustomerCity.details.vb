' Defines a client screen that shows a collection of OrderHeader rows returned by the
' ShipCitiesDifferentThanCustomerCity query on the ApplicationData source, with each row's
' Customer and Invoice requested as well. The outer screen class is a thin typed front: its
' constructor attaches a DetailsClass, and its properties read the workspace and the collection
' through that details object. DetailsClass holds a shared Entry of lifecycle delegates and a
' private backing field for the collection. The nested PropertySetProperties class registers the
' collection's delegates (stub, validate, query factory, selection, change and load callbacks)
' under one shared Entry. That Entry is the key every accessor uses to look the property up.
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework.Client
Imports Microsoft.LightSwitch.Presentation
Imports Microsoft.LightSwitch.Utilities

''' <summary>
''' Screen object that ties itself to its own DetailsClass through the generic base, so the
''' framework can reach the typed property, command and method sets without casts.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
Public NotInheritable Class SearchShipCitiesDifferentThanCustomerCity
    Inherits Global.Microsoft.LightSwitch.Framework.Client.ScreenObject(Of SearchShipCitiesDifferentThanCustomerCity, SearchShipCitiesDifferentThanCustomerCity.DetailsClass)

    #Region "Generated Code"
    
    ''' <summary>
    ''' Private so instances come only from CreateInstance; the order below matters, because the
    ''' base must be built with the screen identifier before details can be attached.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private Sub New()
        ' The identifier string is the application name and the screen name joined by a colon; it
        ' must match the screen's registered name for the framework to find its definition.
        MyBase.New("LightSwitchApplication:SearchShipCitiesDifferentThanCustomerCity")
        ' Creates and attaches the DetailsClass for this instance; the Details-based accessors
        ' below, such as DataWorkspace and the collection property, read through what this call
        ' attaches.
        Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchShipCitiesDifferentThanCustomerCity, SearchShipCitiesDifferentThanCustomerCity.DetailsClass).Initialize(Me)
    End Sub
    
    ''' <summary>
    ''' Factory entry point, hidden from IntelliSense, that gives outside callers a way to build the
    ''' screen despite the private constructor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Shared Function CreateInstance() As SearchShipCitiesDifferentThanCustomerCity
        Return New SearchShipCitiesDifferentThanCustomerCity()
    End Function
    
    ''' <summary>
    ''' Shortcut to the running application object, read fresh on each access rather than stored.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private ReadOnly Property Application() As Global.LightSwitchApplication.Application
        Get
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property
    
    ''' <summary>
    ''' Gives screen code a typed data workspace, taken from the details object rather than held in
    ''' a field.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private ReadOnly Property DataWorkspace() As Global.LightSwitchApplication.DataWorkspace
        Get
            ' The details object is viewed through IScreenDetails to reach its DataWorkspace,
            ' which is then narrowed to this application's DataWorkspace type; both casts assume
            ' Initialize has already run in the constructor.
            Return CType(CType(Me.Details, Global.Microsoft.LightSwitch.Details.Client.IScreenDetails).DataWorkspace, Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property
    
    ''' <summary>
    ''' Read-only visual collection bound to the screen; callers never set it, they only read or
    ''' page the rows loaded by the query below.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public ReadOnly Property ShipCitiesDifferentThanCustomerCity() As Global.Microsoft.LightSwitch.Framework.Client.VisualCollection(Of Global.LightSwitchApplication.OrderHeader)
        Get
            ' Looks up the value by the shared Entry declared in PropertySetProperties, so that
            ' Entry is the single key linking this getter, the property set and the backing field.
            Return Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity, Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass).GetValue(Of Global.LightSwitchApplication.OrderHeader)(Me, DetailsClass.PropertySetProperties.ShipCitiesDifferentThanCustomerCity)
        End Get
    End Property
    
    ''' <summary>
    ''' Per-screen details object, hidden from the editor; it carries the lifecycle hooks, the
    ''' backing storage and the query for the collection.
    ''' </summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity, Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass, Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass.PropertySet, Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass.CommandSet, Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass.MethodSet)
        
        ''' <summary>
        ''' Shared table of seven lifecycle delegates (workspace setup, saving, saved, closing,
        ''' created, activated, save error) handed to the framework once for every instance of this
        ''' screen; each handler below has no body beyond its default result.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private Shared ReadOnly __SearchShipCitiesDifferentThanCustomerCityEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity, Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity, Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass).Entry(AddressOf __SearchShipCitiesDifferentThanCustomerCity_InvokeInitializeDataWorkspace, AddressOf __SearchShipCitiesDifferentThanCustomerCity_InvokeSavingEvent, AddressOf __SearchShipCitiesDifferentThanCustomerCity_InvokeSavedEvent, AddressOf __SearchShipCitiesDifferentThanCustomerCity_InvokeClosingEvent, AddressOf __SearchShipCitiesDifferentThanCustomerCity_InvokeCreated, AddressOf __SearchShipCitiesDifferentThanCustomerCity_InvokeActivated, AddressOf __SearchShipCitiesDifferentThanCustomerCity_InvokeSaveErrorEvent)
        
        ''' <summary>
        ''' Storage for the collection's data, reachable by the framework only through the stub
        ''' delegate registered in PropertySetProperties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _ShipCitiesDifferentThanCustomerCity As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity, Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass, Global.LightSwitchApplication.OrderHeader).Data
        
        ''' <summary>
        ''' Shared constructor runs before the first use of DetailsClass.
        ''' </summary>
        Shared Sub New()
            ' Reading the shared Entry forces PropertySetProperties to initialise its field, so
            ' the collection property is registered before any details instance needs it; the
            ' local itself is never used.
            Dim temp1 As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity, Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass, Global.LightSwitchApplication.OrderHeader).Entry = Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass.PropertySetProperties.ShipCitiesDifferentThanCustomerCity
        End Sub
        
        ''' <summary>
        ''' Leaves saveChangesTo unchanged, so no extra data services are added for the save.
        ''' </summary>
        Private Shared Sub __SearchShipCitiesDifferentThanCustomerCity_InvokeInitializeDataWorkspace(ByVal s As Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity, ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
        End Sub
        ''' <summary>
        ''' Result starts and stays False; nothing in the screen changes this answer before it is
        ''' returned.
        ''' </summary>
        Private Shared Function __SearchShipCitiesDifferentThanCustomerCity_InvokeSavingEvent(ByVal s As Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity) As Boolean
            Dim result As Boolean = False
            
            Return result
        End Function
        ''' <summary>
        ''' Runs after a save with no screen-specific work.
        ''' </summary>
        Private Shared Sub __SearchShipCitiesDifferentThanCustomerCity_InvokeSavedEvent(ByVal s As Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity)
        End Sub
        ''' <summary>
        ''' Returns False with no checks, so the screen state never changes what the closing hook
        ''' reports.
        ''' </summary>
        Private Shared Function __SearchShipCitiesDifferentThanCustomerCity_InvokeClosingEvent(ByVal s As Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity) As Boolean
            Dim result As Boolean = False
            
            Return result
        End Function
        ''' <summary>
        ''' No setup is done when the screen is created.
        ''' </summary>
        Private Shared Sub __SearchShipCitiesDifferentThanCustomerCity_InvokeCreated(ByVal s As Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity)
        End Sub
        ''' <summary>
        ''' No work is done on activation.
        ''' </summary>
        Private Shared Sub __SearchShipCitiesDifferentThanCustomerCity_InvokeActivated(ByVal s As Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity)
        End Sub
        ''' <summary>
        ''' The exception is received but neither inspected nor logged, and False is returned for
        ''' every error.
        ''' </summary>
        Private Shared Function __SearchShipCitiesDifferentThanCustomerCity_InvokeSaveErrorEvent(ByVal s As Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity, ByVal ex As Global.System.Exception) As Boolean
            Dim result As Boolean = False
            
            Return result
        End Function
        
        ''' <summary>
        ''' Public parameterless constructor, needed because the base creates details instances
        ''' itself rather than receiving one.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        
        ''' <summary>
        ''' Shadows the base member to return the concrete PropertySet, so callers can reach the
        ''' collection property without a cast.
        ''' </summary>
        Public Shadows ReadOnly Property Properties() As Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
        
        ''' <summary>
        ''' Typed view of the command set; the set declares no commands of its own.
        ''' </summary>
        Public Shadows ReadOnly Property Commands() As Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass.CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property
        
        ''' <summary>
        ''' Typed view of the method set, which likewise declares no members.
        ''' </summary>
        Public Shadows ReadOnly Property Methods() As Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property
        
        ''' <summary>
        ''' Builds the query that fills the collection; it is reached only through the CreateQuery
        ''' delegate registered below.
        ''' </summary>
        Private Function ShipCitiesDifferentThanCustomerCityQuery() As Global.Microsoft.LightSwitch.IDataServiceQueryable
            ' Include is applied twice, the inner call for Customer and the outer for Invoice, so
            ' each returned OrderHeader comes with both related entities; the names must match
            ' OrderHeader's navigation properties.
            Return Global.Microsoft.LightSwitch.DataServiceQueryable.Include(Global.Microsoft.LightSwitch.DataServiceQueryable.Include(Me.Screen.DataWorkspace.ApplicationData.ShipCitiesDifferentThanCustomerCity(), "Customer"), "Invoice")
        End Function
        
        ''' <summary>
        ''' Typed property set for the screen; it holds no fields and resolves each property by its
        ''' Entry.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity, Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()
                MyBase.New()
            End Sub
            
            ''' <summary>
            ''' Returns the framework's property object (with loading and selection state) rather
            ''' than the visual collection exposed on the screen.
            ''' </summary>
            Public ReadOnly Property ShipCitiesDifferentThanCustomerCity() As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity, Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass, Global.LightSwitchApplication.OrderHeader)
                Get
                    ' GetItem is keyed by the same shared Entry as the screen getter, and the cast
                    ' assumes that Entry was registered with the OrderHeader collection type.
                    Return CType(Me.GetItem(SearchShipCitiesDifferentThanCustomerCity.DetailsClass.PropertySetProperties.ShipCitiesDifferentThanCustomerCity), Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity, Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass, Global.LightSwitchApplication.OrderHeader))
                End Get
            End Property
        End Class
        
        ''' <summary>
        ''' Command set with no commands; only the base behaviour applies.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Public NotInheritable Class CommandSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity, Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()
                MyBase.New()
            End Sub
            
        End Class
        
        ''' <summary>
        ''' Method set with no methods; only the base behaviour applies.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Public NotInheritable Class MethodSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity, Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()
                MyBase.New()
            End Sub
            
        End Class
        
        ''' <summary>
        ''' Registry of the shared property entries, visible only within this assembly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Friend NotInheritable Class PropertySetProperties
            
            ''' <summary>
            ''' Registers the collection under its screen name with six delegates: the stub for
            ''' storage access, then the validate, create-query, selection-changed,
            ''' collection-changed and loaded handlers, in the order the Entry constructor expects.
            ''' </summary>
            Public Shared ReadOnly ShipCitiesDifferentThanCustomerCity As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity, Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass, Global.LightSwitchApplication.OrderHeader).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity, Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass, Global.LightSwitchApplication.OrderHeader).Entry("ShipCitiesDifferentThanCustomerCity", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity, Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass, Global.LightSwitchApplication.OrderHeader).Data)(AddressOf _ShipCitiesDifferentThanCustomerCity_Stub), AddressOf _ShipCitiesDifferentThanCustomerCity_Validate, AddressOf _ShipCitiesDifferentThanCustomerCity_CreateQuery, AddressOf _ShipCitiesDifferentThanCustomerCity_SelectionChanged, AddressOf _ShipCitiesDifferentThanCustomerCity_OnCollectionChanged, AddressOf _ShipCitiesDifferentThanCustomerCity_OnLoaded)
            
            ''' <summary>
            ''' Instance constructor is never needed for lookups, since every member used is shared.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()
                MyBase.New()
            End Sub
            
            ''' <summary>
            ''' Lets the framework work with the private backing field of a given details instance
            ''' without the field being exposed.
            ''' </summary>
            Private Shared Sub _ShipCitiesDifferentThanCustomerCity_Stub(ByVal caller As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity, Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass, Global.LightSwitchApplication.OrderHeader).Data), ByVal screenDetails As Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass, ByVal state As Object)
                ' Passes the details instance, its backing field and the caller's state straight
                ' through; the stub itself adds no logic.
                caller.Invoke(screenDetails, screenDetails._ShipCitiesDifferentThanCustomerCity, state)
            End Sub
            ''' <summary>
            ''' Adds no results to the builder, so this collection reports no validation errors of
            ''' its own.
            ''' </summary>
            Private Shared Sub _ShipCitiesDifferentThanCustomerCity_Validate(ByVal s As Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity, ByVal results As Global.Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' The args array is ignored; the query takes no parameters and is rebuilt from the
            ''' current workspace on each call.
            ''' </summary>
            Private Shared Function _ShipCitiesDifferentThanCustomerCity_CreateQuery(ByVal screenDetails As Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity.DetailsClass, ByVal args() As Object) As Global.Microsoft.LightSwitch.IDataServiceQueryable
                ' Defers to the instance method so the query is built against that screen's own
                ' DataWorkspace.
                Return screenDetails.ShipCitiesDifferentThanCustomerCityQuery()
            End Function
            ''' <summary>
            ''' Selection changes trigger no screen-specific work.
            ''' </summary>
            Private Shared Sub _ShipCitiesDifferentThanCustomerCity_SelectionChanged(ByVal s As Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity)
            End Sub
            ''' <summary>
            ''' The change arguments are received but no additions or removals are acted on.
            ''' </summary>
            Private Shared Sub _ShipCitiesDifferentThanCustomerCity_OnCollectionChanged(ByVal s As Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity, ByVal e As Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub
            ''' <summary>
            ''' The succeeded flag is ignored, so a failed load and a successful one are handled the
            ''' same way here.
            ''' </summary>
            Private Shared Sub _ShipCitiesDifferentThanCustomerCity_OnLoaded(ByVal s As Global.LightSwitchApplication.SearchShipCitiesDifferentThanCustomerCity, ByVal succeeded As Boolean)
            End Sub
        End Class
        
        ''' <summary>
        ''' Holds no command entries; it mirrors PropertySetProperties for the empty command set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Friend NotInheritable Class CommandSetProperties
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()
                MyBase.New()
            End Sub
            
        End Class
        
        ''' <summary>
        ''' Holds no method entries; it mirrors PropertySetProperties for the empty method set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Friend NotInheritable Class MethodSetProperties
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()
                MyBase.New()
            End Sub
            
        End Class
        
    End Class
    #End Region
End Class
