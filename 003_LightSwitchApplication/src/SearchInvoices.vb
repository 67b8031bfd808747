' Defines a client screen that holds one collection, Invoices, filled from a query over the
' ApplicationData Invoices set that also asks for each invoice's OrderHeader and Customer. Outside
' code obtains the screen only through CreateInstance, whose private constructor hands the new
' object to ScreenDetails.Initialize so the nested DetailsClass is attached. The shared
' constructor of DetailsClass registers the screen's lifecycle callbacks in one Entry.
' PropertySetProperties.Invoices registers the per-collection callbacks. SearchInvoices.Invoices
' and PropertySet.Invoices both look up that one shared entry, which is the key joining the screen
' object to its details.
Imports Microsoft.LightSwitch

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
Public NotInheritable Class SearchInvoices
    Inherits Global.Microsoft.LightSwitch.Framework.Client.ScreenObject(Of SearchInvoices, SearchInvoices.DetailsClass)

    <Global.System.Diagnostics.DebuggerNonUserCode(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private Sub New()

        ' MyBase.New must come first in a Visual Basic constructor, so the identifier
        ' "LightSwitchApplication:SearchInvoices" reaches the base before Initialize works on this
        ' instance.
        MyBase.New("LightSwitchApplication:SearchInvoices")
        ' Initialize receives Me from the private constructor, so each instance returned by
        ' CreateInstance already has its details object wired.
        Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchInvoices, SearchInvoices.DetailsClass).Initialize(Me)

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCode(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Shared Function CreateInstance() As SearchInvoices

        ' The constructor is private, so this shared factory is the only way for code outside the
        ' class to create the screen. EditorBrowsableState.Never hides it from editor completion.
        Return New SearchInvoices()

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private ReadOnly Property Application() As Application
        Get

            ' Returns the shared Application.Current rather than anything held by this screen, so
            ' each screen instance sees the same application object.
            Return Global.LightSwitchApplication.Application.Current

        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private ReadOnly Property DataWorkspace() As DataWorkspace
        Get

            ' Casts Details to IScreenDetails to reach its DataWorkspace, then converts that to
            ' the application's DataWorkspace type. CType throws InvalidCastException if the
            ' workspace is of another type.
            Return CType(CType(Me.Details, Global.Microsoft.LightSwitch.Details.Client.IScreenDetails).DataWorkspace, DataWorkspace)

        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public ReadOnly Property Invoices() As Global.Microsoft.LightSwitch.Framework.Client.VisualCollection(Of Invoice)
        Get

            ' The value is not held on this object. GetValue resolves it through the shared
            ' Invoices entry, whose stub reaches DetailsClass._Invoices.
            Return Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchInvoices, SearchInvoices.DetailsClass).GetValue(Of Invoice)(Me, SearchInvoices.DetailsClass.PropertySetProperties.Invoices)

        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchInvoices, SearchInvoices.DetailsClass, SearchInvoices.DetailsClass.PropertySet, SearchInvoices.DetailsClass.CommandSet, SearchInvoices.DetailsClass.MethodSet)

        ''' <summary>
        ''' The table of screen lifecycle callbacks. It is assigned once in the shared constructor
        ''' and cannot change afterwards.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private Shared ReadOnly __SearchInvoicesEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchInvoices, SearchInvoices.DetailsClass).Entry

        ''' <summary>
        ''' Storage for the Invoices collection property. Only _Invoices_Stub reads it, passing it
        ''' to the callback it receives.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Invoices As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchInvoices, SearchInvoices.DetailsClass, Invoice).Data

        Shared Sub New()

            ' The seven delegates are positional: workspace initialization, saving, saved,
            ' closing, created, activated and save error. Saving and closing share the signature
            ' Func(Of SearchInvoices, Boolean), so swapping them would still compile but would
            ' send each event to the other handler.
            __SearchInvoicesEntry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchInvoices, SearchInvoices.DetailsClass).Entry(
                New Global.System.Action(Of SearchInvoices, Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))(AddressOf __SearchInvoices_InvokeInitializeDataWorkspace),
                New Global.System.Func(Of SearchInvoices, Boolean)(AddressOf __SearchInvoices_InvokeSavingEvent),
                New Global.System.Action(Of SearchInvoices)(AddressOf __SearchInvoices_InvokeSavedEvent),
                New Global.System.Func(Of SearchInvoices, Boolean)(AddressOf __SearchInvoices_InvokeClosingEvent),
                New Global.System.Action(Of SearchInvoices)(AddressOf __SearchInvoices_InvokeCreated),
                New Global.System.Action(Of SearchInvoices)(AddressOf __SearchInvoices_InvokeActivated),
                New Global.System.Func(Of SearchInvoices, Global.System.Exception, Boolean)(AddressOf __SearchInvoices_InvokeSaveErrorEvent))
            ' Reading this shared field makes PropertySetProperties run its shared initializer, so
            ' the Invoices entry is built during this constructor.
            Dim invoicesEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchInvoices, SearchInvoices.DetailsClass, Invoice).Entry = SearchInvoices.DetailsClass.PropertySetProperties.Invoices

        End Sub

        ''' <summary>
        ''' Adds nothing to saveChangesTo, so the list stays exactly as the caller passed it.
        ''' </summary>
        Private Shared Sub __SearchInvoices_InvokeInitializeDataWorkspace(s As SearchInvoices, saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
        End Sub

        ''' <summary>
        ''' Returns False whatever the screen's state; s is never read.
        ''' </summary>
        Private Shared Function __SearchInvoices_InvokeSavingEvent(s As SearchInvoices) As Boolean
            Dim result As Boolean = False
            Return result
        End Function

        Private Shared Sub __SearchInvoices_InvokeSavedEvent(s As SearchInvoices)
        End Sub

        ''' <summary>
        ''' Like the saving hook, this returns False for every screen and does not read s.
        ''' </summary>
        Private Shared Function __SearchInvoices_InvokeClosingEvent(s As SearchInvoices) As Boolean
            Dim result As Boolean = False
            Return result
        End Function

        ''' <summary>
        ''' Created and activated both take the screen and do nothing with it.
        ''' </summary>
        Private Shared Sub __SearchInvoices_InvokeCreated(s As SearchInvoices)
        End Sub

        Private Shared Sub __SearchInvoices_InvokeActivated(s As SearchInvoices)
        End Sub

        ''' <summary>
        ''' The exception is not examined, so the result is False for every error passed in.
        ''' </summary>
        Private Shared Function __SearchInvoices_InvokeSaveErrorEvent(s As SearchInvoices, ex As Global.System.Exception) As Boolean
            Dim result As Boolean = False
            Return result
        End Function

        ''' <summary>
        ''' The base type's generic arguments tie this details object to the PropertySet, CommandSet
        ''' and MethodSet classes declared below.
        ''' </summary>
        Public Sub New()

            MyBase.New()

        End Sub

        ''' <summary>
        ''' Shadows re-declares Properties with the concrete PropertySet type, giving callers the
        ''' typed Invoices accessor. It returns the base object unchanged.
        ''' </summary>
        Public Shadows ReadOnly Property Properties() As PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

        ''' <summary>
        ''' Same pattern as Properties, typed as CommandSet, which declares no commands.
        ''' </summary>
        Public Shadows ReadOnly Property Commands() As CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property

        ''' <summary>
        ''' Same pattern again, typed as MethodSet, which declares no methods.
        ''' </summary>
        Public Shadows ReadOnly Property Methods() As MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property

        ''' <summary>
        ''' Starts from the screen's DataWorkspace.ApplicationData.Invoices and chains
        ''' Include("OrderHeader") and Include("Customer"), asking for those related entities
        ''' alongside each invoice. The names are plain strings the compiler does not check, so
        ''' renaming either navigation property needs a matching edit here.
        ''' </summary>
        Private Function InvoicesQuery() As IDataServiceQueryable

            Return Me.Screen.DataWorkspace.ApplicationData.Invoices.Include("OrderHeader").Include("Customer")

        End Function

        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never), Global.System.Diagnostics.DebuggerNonUserCode(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of SearchInvoices, SearchInvoices.DetailsClass)

            <Global.System.Diagnostics.DebuggerNonUserCode()> _
            Public Sub New()

                MyBase.New()

            End Sub

            ''' <summary>
            ''' Looks the property object up by the same shared entry used by
            ''' SearchInvoices.Invoices. DirectCast throws InvalidCastException if the stored item
            ''' is not a ScreenCollectionProperty of Invoice.
            ''' </summary>
            Public ReadOnly Property Invoices() As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchInvoices, SearchInvoices.DetailsClass, Invoice)
                Get

                    Return DirectCast(MyBase.GetItem(Global.LightSwitchApplication.SearchInvoices.DetailsClass.PropertySetProperties.Invoices), Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchInvoices, SearchInvoices.DetailsClass, Invoice))

                End Get
            End Property

        End Class

        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never), Global.System.Diagnostics.DebuggerNonUserCode(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Public NotInheritable Class CommandSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of SearchInvoices, SearchInvoices.DetailsClass)

            <Global.System.Diagnostics.DebuggerNonUserCode()> _
            Public Sub New()

                MyBase.New()

            End Sub

        End Class

        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never), Global.System.Diagnostics.DebuggerNonUserCode(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Public NotInheritable Class MethodSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of SearchInvoices, SearchInvoices.DetailsClass)

            <Global.System.Diagnostics.DebuggerNonUserCode()> _
            Public Sub New()

                MyBase.New()

            End Sub

        End Class

        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never), Global.System.Diagnostics.DebuggerNonUserCode(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Friend NotInheritable Class PropertySetProperties

            ''' <summary>
            ''' Arguments follow a fixed order: the name "Invoices", the stub, then the validate,
            ''' create-query, selection-changed, collection-changed and loaded handlers. As a shared
            ''' ReadOnly initializer, it is built once per application domain.
            ''' </summary>
            Public Shared ReadOnly Invoices As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchInvoices, SearchInvoices.DetailsClass, Invoice).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchInvoices, SearchInvoices.DetailsClass, Invoice).Entry("Invoices", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of SearchInvoices.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchInvoices, SearchInvoices.DetailsClass, Invoice).Data)(AddressOf SearchInvoices.DetailsClass.PropertySetProperties._Invoices_Stub), AddressOf SearchInvoices.DetailsClass.PropertySetProperties._Invoices_Validate, AddressOf SearchInvoices.DetailsClass.PropertySetProperties._Invoices_CreateQuery, AddressOf SearchInvoices.DetailsClass.PropertySetProperties._Invoices_SelectionChanged, AddressOf SearchInvoices.DetailsClass.PropertySetProperties._Invoices_OnCollectionChanged, AddressOf SearchInvoices.DetailsClass.PropertySetProperties._Invoices_OnLoaded)

            <Global.System.Diagnostics.DebuggerNonUserCode()> _
            Public Sub New()

                MyBase.New()

            End Sub

            Private Shared Sub _Invoices_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of SearchInvoices.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchInvoices, SearchInvoices.DetailsClass, Invoice).Data), d As SearchInvoices.DetailsClass, sf As Object)
                ' Gives the callback the details instance, its private _Invoices storage and sf,
                ' so the storage can be reached through this entry without being exposed.
                c.Invoke(d, d._Invoices, sf)
            End Sub

            ''' <summary>
            ''' Adds nothing to r, so the collection reports no validation results of its own.
            ''' </summary>
            Private Shared Sub _Invoices_Validate(s As SearchInvoices, r As Global.Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub

            Private Shared Function _Invoices_CreateQuery(d As SearchInvoices.DetailsClass, args As Object()) As IDataServiceQueryable
                ' Ignores args and returns InvoicesQuery. A nested class may call that private
                ' method because nested types can reach private members of the type that contains
                ' them.
                Return d.InvoicesQuery()
            End Function

            ''' <summary>
            ''' Selection changes on the collection trigger no action here.
            ''' </summary>
            Private Shared Sub _Invoices_SelectionChanged(s As SearchInvoices)
            End Sub

            ''' <summary>
            ''' The event arguments are not read, so adds, removes and resets are all treated alike.
            ''' </summary>
            Private Shared Sub _Invoices_OnCollectionChanged(s As SearchInvoices, e As Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub

            ''' <summary>
            ''' succeeded is not checked, so a failed load takes the same path as a successful one.
            ''' </summary>
            Private Shared Sub _Invoices_OnLoaded(s As SearchInvoices, succeeded As Boolean)
            End Sub

        End Class

        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never), Global.System.Diagnostics.DebuggerNonUserCode(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Friend NotInheritable Class CommandSetProperties

            <Global.System.Diagnostics.DebuggerNonUserCode()> _
            Public Sub New()

                MyBase.New()

            End Sub

        End Class

        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never), Global.System.Diagnostics.DebuggerNonUserCode(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Friend NotInheritable Class MethodSetProperties

            <Global.System.Diagnostics.DebuggerNonUserCode()> _
            Public Sub New()

                MyBase.New()

            End Sub

        End Class

    End Class

End Class
