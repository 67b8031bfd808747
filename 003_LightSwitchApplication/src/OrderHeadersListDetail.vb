' Defines a client screen that shows a list of order headers beside the detail lines of the
' selected header. The outer screen class stores no data itself: its Orders and OrderDetails
' getters read values through ScreenDetails, keyed by shared entries in PropertySetProperties.
' Each entry ties a collection name to its storage stub and its query function. Orders is loaded
' from OrderHeaders along with Customer and Invoice, and OrderDetails comes from the selected
' header's navigation loader along with Product. Screen lifecycle callbacks are registered once in
' DetailsClass's shared constructor. Instances come only from CreateInstance, which runs the base
' constructor and then Initialize.
Option Strict On
Option Explicit On

Imports System
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework.Client
Imports System.Collections.Generic

''' <summary>
''' The screen object itself. Its two public collections read their data through
''' ScreenDetails.GetValue from the nested DetailsClass instance, keyed by the shared entries in
''' PropertySetProperties.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Public NotInheritable Class OrderHeadersListDetail
    Inherits Microsoft.LightSwitch.Framework.Client.ScreenObject(Of OrderHeadersListDetail, OrderHeadersListDetail.DetailsClass)

    ''' <summary>
    ''' Private, so code outside this class gets instances only through CreateInstance.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub New()
        ' The base constructor receives the screen's qualified name. Initialize then runs on the
        ' constructed object, and the getters below reach their values only through ScreenDetails
        ' and Details.
        MyBase.New("LightSwitchApplication:OrderHeadersListDetail")
Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of OrderHeadersListDetail, OrderHeadersListDetail.DetailsClass).Initialize(Me)
    End Sub
    ''' <summary>
    ''' Factory hidden from editor completion. Because New is Private, this is the only way for
    ''' outside code to build a new screen.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function CreateInstance() As OrderHeadersListDetail
        Return New OrderHeadersListDetail
    End Function
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private ReadOnly Property Application() As Global.LightSwitchApplication.Application
        Get
            ' Returns the running application's shared instance rather than holding a reference of
            ' its own.
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private ReadOnly Property DataWorkspace() As Global.LightSwitchApplication.DataWorkspace
        Get
            ' Details is typed as the generic details class, so it is first cast to IScreenDetails
            ' to reach DataWorkspace and then converted to this application's workspace type.
            ' CType throws InvalidCastException if the workspace is of another type.
            Return CType(DirectCast(Details, Microsoft.LightSwitch.Details.Client.IScreenDetails).DataWorkspace,Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property
    ''' <summary>
    ''' The Orders list as bound on screen. The value is looked up through the shared Orders entry
    ''' on every call and is not cached here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Orders() As Microsoft.LightSwitch.Framework.Client.VisualCollection(Of OrderHeader)
        Get
            Return Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of OrderHeadersListDetail, OrderHeadersListDetail.DetailsClass).GetValue(Of OrderHeader)(Me, DetailsClass.PropertySetProperties.Orders)
        End Get
    End Property
    ''' <summary>
    ''' Uses the same lookup pattern for the detail lines. Their contents follow the query from
    ''' OrderDetailsQuery, which depends on the current Orders selection.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property OrderDetails() As Microsoft.LightSwitch.Framework.Client.VisualCollection(Of OrderDetail)
        Get
            Return Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of OrderHeadersListDetail, OrderHeadersListDetail.DetailsClass).GetValue(Of OrderDetail)(Me, DetailsClass.PropertySetProperties.OrderDetails)
        End Get
    End Property
    ''' <summary>
    ''' Per-screen details object. It owns the private storage for both collections, builds their
    ''' queries and supplies the typed property, command and method sets that the base class is
    ''' parameterized with.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of OrderHeadersListDetail, OrderHeadersListDetail.DetailsClass, OrderHeadersListDetail.DetailsClass.PropertySet, OrderHeadersListDetail.DetailsClass.CommandSet, OrderHeadersListDetail.DetailsClass.MethodSet)

        ''' <summary>
        ''' A single Entry for the whole screen type, built once in the shared constructor and
        ''' holding the lifecycle callbacks.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __OrderHeadersListDetailEntry As Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of OrderHeadersListDetail, OrderHeadersListDetail.DetailsClass).Entry
        ''' <summary>
        ''' Storage for the Orders collection. Framework code reaches it only through _Orders_Stub.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Orders As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of OrderHeadersListDetail, OrderHeadersListDetail.DetailsClass, OrderHeader).Data
        ''' <summary>
        ''' Storage for the OrderDetails collection, reached only through _OrderDetails_Stub.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _OrderDetails As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of OrderHeadersListDetail, OrderHeadersListDetail.DetailsClass, OrderDetail).Data

        Shared Sub New()
            ' The Entry takes its callbacks by position: data workspace setup, saving, saved,
            ' closing, created, activated and save error. Reordering these lines could bind a
            ' handler to the wrong event and still compile; Saving and Closing, for example, share
            ' the same signature.
            __OrderHeadersListDetailEntry = New Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of OrderHeadersListDetail, OrderHeadersListDetail.DetailsClass).Entry( _
                                AddressOf __OrderHeadersListDetail_InvokeInitializeDataWorkspace, _
                                AddressOf __OrderHeadersListDetail_InvokeSavingEvent, _
                                AddressOf __OrderHeadersListDetail_InvokeSavedEvent, _
                                AddressOf __OrderHeadersListDetail_InvokeClosingEvent, _
                                AddressOf __OrderHeadersListDetail_InvokeCreated, _
                                AddressOf __OrderHeadersListDetail_InvokeActivated, _
                                AddressOf __OrderHeadersListDetail_InvokeSaveErrorEvent)

            ' Reading this shared field runs PropertySetProperties' shared initializers. As a
            ' result, both collection entries exist before any DetailsClass instance is made.
            Dim ordersEntry = PropertySetProperties.Orders
        End Sub
        ''' <summary>
        ''' Receives the screen and the list of data services to save to. No service is added to
        ''' that list here.
        ''' </summary>
        Private Shared Sub __OrderHeadersListDetail_InvokeInitializeDataWorkspace(s As OrderHeadersListDetail, saveChangesTo As System.Collections.Generic.List(Of Microsoft.LightSwitch.IDataService))
        End Sub
        ''' <summary>
        ''' The three Boolean handlers (saving, closing and save error) each return False, and that
        ''' value is what the framework receives for this screen.
        ''' </summary>
        Private Shared Function __OrderHeadersListDetail_InvokeSavingEvent(s As OrderHeadersListDetail) As Boolean
            Return False
        End Function
        Private Shared Sub __OrderHeadersListDetail_InvokeSavedEvent(s As OrderHeadersListDetail)
        End Sub
        Private Shared Function __OrderHeadersListDetail_InvokeClosingEvent(s As OrderHeadersListDetail) As Boolean
            Return False
        End Function
        Private Shared Sub __OrderHeadersListDetail_InvokeCreated(s As OrderHeadersListDetail)
        End Sub
        Private Shared Sub __OrderHeadersListDetail_InvokeActivated(s As OrderHeadersListDetail)
        End Sub
        ''' <summary>
        ''' Receives the exception from a failed save together with the screen; ex is not inspected.
        ''' </summary>
        Private Shared Function __OrderHeadersListDetail_InvokeSaveErrorEvent(s As OrderHeadersListDetail, ex As System.Exception) As Boolean
            Return False
        End Function
        ''' <summary>
        ''' The parameterless constructor is needed because the base class is generic over this type
        ''' and creates it itself.
        ''' </summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Shadows the base Properties with the concrete PropertySet. The base is generic over that
        ''' type, so MyBase.Properties needs no cast under Option Strict.
        ''' </summary>
        Public Overloads ReadOnly Property Properties() As Global.LightSwitchApplication.OrderHeadersListDetail.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
        ''' <summary>
        ''' Applies the same typed shadowing to commands; CommandSet declares none.
        ''' </summary>
        Public Overloads ReadOnly Property Commands() As Global.LightSwitchApplication.OrderHeadersListDetail.DetailsClass.CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property
        ''' <summary>
        ''' Applies the same typed shadowing to methods; MethodSet declares none.
        ''' </summary>
        Public Overloads ReadOnly Property Methods() As Global.LightSwitchApplication.OrderHeadersListDetail.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property
        ''' <summary>
        ''' Builds the query for the Orders collection and is called only through
        ''' _Orders_CreateQuery.
        ''' </summary>
        Private Function OrdersQuery() As Microsoft.LightSwitch.IDataServiceQueryable
            ' Starts from the OrderHeaders set and requests each header's Customer (inner call)
            ' and Invoice (outer call) along with it. The navigation names are plain strings, so a
            ' renamed relationship is not caught by the compiler.
            Return Microsoft.LightSwitch.DataServiceQueryable.Include(Microsoft.LightSwitch.DataServiceQueryable.[Include](Me.Screen.DataWorkspace.ApplicationData.OrderHeaders, "Customer"), "Invoice")
        End Function
        ''' <summary>
        ''' Builds the OrderDetails query from the order picked in Orders, so the detail list
        ''' follows the selection.
        ''' </summary>
        Private Function OrderDetailsQuery() As Microsoft.LightSwitch.IDataServiceQueryable
            ' When no order is selected, the framework receives Nothing instead of a query.
            If Me.Screen.Orders.SelectedItem Is Nothing Then
                Return Nothing
            End If
            ' Takes the loader behind the selected header's own OrderDetails navigation property,
            ' which already limits rows to that header. For example, selecting one order yields
            ' only the detail lines linked to it. CType throws if the loader is not a queryable of
            ' OrderDetail.
            Dim _query = CType(DirectCast(Me.Screen.Orders.SelectedItem.Details.Properties.OrderDetails, Microsoft.LightSwitch.Details.ILoadableProperty).Loader, Microsoft.LightSwitch.IDataServiceQueryable(Of Global.LightSwitchApplication.OrderDetail))
            ' A navigation property without a loader also yields Nothing.
            If (_query Is Nothing) Then
                Return Nothing
            End If
            ' Adds each detail line's Product to the result.
            Return Microsoft.LightSwitch.DataServiceQueryable.Include(_query, "Product")
        End Function

        ''' <summary>
        ''' Gives typed access to the two collection properties held by the base property set.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class PropertySet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of OrderHeadersListDetail, OrderHeadersListDetail.DetailsClass)

            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            Public ReadOnly Property Orders() As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of OrderHeadersListDetail, OrderHeadersListDetail.DetailsClass, OrderHeader)
                Get
                    ' GetItem is keyed by the shared Orders entry. DirectCast throws
                    ' InvalidCastException if the stored item is not a collection property of
                    ' OrderHeader.
                    Return DirectCast(MyBase.GetItem(PropertySetProperties.Orders), Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of OrderHeadersListDetail, OrderHeadersListDetail.DetailsClass, OrderHeader))
                End Get
            End Property
            Public ReadOnly Property OrderDetails() As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of OrderHeadersListDetail, OrderHeadersListDetail.DetailsClass, OrderDetail)
                Get
                    ' Works the same way, keyed by the OrderDetails entry and checked against
                    ' OrderDetail.
                    Return DirectCast(MyBase.GetItem(PropertySetProperties.OrderDetails), Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of OrderHeadersListDetail, OrderHeadersListDetail.DetailsClass, OrderDetail))
                End Get
            End Property
        End Class

        ''' <summary>
        ''' Declares no commands, so the screen adds none of its own.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class CommandSet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of OrderHeadersListDetail, OrderHeadersListDetail.DetailsClass)

            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class

        ''' <summary>
        ''' Declares no methods.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class MethodSet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of OrderHeadersListDetail, OrderHeadersListDetail.DetailsClass)

            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class

        ''' <summary>
        ''' Shared registry of the screen's collection entries. The outer getters and PropertySet
        ''' both look items up by these field references, so the same instance serves as the key
        ''' everywhere.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Friend NotInheritable Class PropertySetProperties
            ''' <summary>
            ''' Each Entry binds a name to six callbacks by position: storage stub, validation,
            ''' query, selection changed, collection changed and loaded. The name "Orders" matches
            ''' the public property of the same name.
            ''' </summary>
            Public Shared ReadOnly Orders As New Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of OrderHeadersListDetail, OrderHeadersListDetail.DetailsClass, OrderHeader).Entry( _
                                    "Orders", _
                                    AddressOf _Orders_Stub, _
                                    AddressOf _Orders_Validate, _
                                    AddressOf _Orders_CreateQuery, _
                                    AddressOf _Orders_SelectionChanged, _
                                    AddressOf _Orders_OnCollectionChanged, _
                                    AddressOf _Orders_OnLoaded)
            ''' <summary>
            ''' Uses the same layout for OrderDetails. Its query callback is the one that reads the
            ''' Orders selection.
            ''' </summary>
            Public Shared ReadOnly OrderDetails As New Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of OrderHeadersListDetail, OrderHeadersListDetail.DetailsClass, OrderDetail).Entry( _
                                    "OrderDetails", _
                                    AddressOf _OrderDetails_Stub, _
                                    AddressOf _OrderDetails_Validate, _
                                    AddressOf _OrderDetails_CreateQuery, _
                                    AddressOf _OrderDetails_SelectionChanged, _
                                    AddressOf _OrderDetails_OnCollectionChanged, _
                                    AddressOf _OrderDetails_OnLoaded)

            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub

            ''' <summary>
            ''' Hands the callback the details object together with its private _Orders field. This
            ''' lets framework code work on the storage while the field stays private.
            ''' </summary>
            Private Shared Sub _Orders_Stub(c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of OrderHeadersListDetail.DetailsClass, Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of OrderHeadersListDetail, OrderHeadersListDetail.DetailsClass, OrderHeader).Data), d As Global.LightSwitchApplication.OrderHeadersListDetail.DetailsClass, sf As Object)
                c(d, d._Orders, sf)
            End Sub
            ''' <summary>
            ''' Adds no validation results for Orders.
            ''' </summary>
            Private Shared Sub _Orders_Validate(s As OrderHeadersListDetail, r As Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' args is not read, so the query is the same whatever arguments are passed.
            ''' </summary>
            Private Shared Function _Orders_CreateQuery(d As Global.LightSwitchApplication.OrderHeadersListDetail.DetailsClass, args As Object()) As Microsoft.LightSwitch.IDataServiceQueryable
                Return d.OrdersQuery
            End Function
            ''' <summary>
            ''' Needs no work on a selection change, because OrderDetailsQuery reads the current
            ''' selection whenever it is called.
            ''' </summary>
            Private Shared Sub _Orders_SelectionChanged(s As OrderHeadersListDetail)
            End Sub
            Private Shared Sub _Orders_OnCollectionChanged(s As OrderHeadersListDetail, e As System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub
            Private Shared Sub _Orders_OnLoaded(s As OrderHeadersListDetail, succeeded As Boolean)
            End Sub
            ''' <summary>
            ''' Follows the same pattern as _Orders_Stub, for the _OrderDetails field.
            ''' </summary>
            Private Shared Sub _OrderDetails_Stub(c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of OrderHeadersListDetail.DetailsClass, Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of OrderHeadersListDetail, OrderHeadersListDetail.DetailsClass, OrderDetail).Data), d As Global.LightSwitchApplication.OrderHeadersListDetail.DetailsClass, sf As Object)
                c(d, d._OrderDetails, sf)
            End Sub
            Private Shared Sub _OrderDetails_Validate(s As OrderHeadersListDetail, r As Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' Forwards to OrderDetailsQuery, so it can return Nothing when no order is selected or
            ''' the navigation has no loader.
            ''' </summary>
            Private Shared Function _OrderDetails_CreateQuery(d As Global.LightSwitchApplication.OrderHeadersListDetail.DetailsClass, args As Object()) As Microsoft.LightSwitch.IDataServiceQueryable
                Return d.OrderDetailsQuery
            End Function
            Private Shared Sub _OrderDetails_SelectionChanged(s As OrderHeadersListDetail)
            End Sub
            Private Shared Sub _OrderDetails_OnCollectionChanged(s As OrderHeadersListDetail, e As System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub
            Private Shared Sub _OrderDetails_OnLoaded(s As OrderHeadersListDetail, succeeded As Boolean)
            End Sub
        End Class

        ''' <summary>
        ''' Declares no command entries.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Friend NotInheritable Class CommandSetProperties
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class

        ''' <summary>
        ''' Declares no method entries.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Friend NotInheritable Class MethodSetProperties
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
    End Class
End Class
