' Defines a LightSwitch screen with a single collection of Contact entities, filled from the
' Contacts set of the ApplicationData source. Outside code creates the screen through
' CreateInstance, whose private constructor passes a screen identifier to the base and then
' attaches a DetailsClass instance. The DetailsClass shared constructor registers the screen's
' lifecycle callbacks. PropertySetProperties registers the Contacts property's storage,
' validation, query factory and change hooks. Every screen hook here is empty or returns False, so
' behaviour comes from the framework base classes.
Imports System.CodeDom.Compiler
Imports System.Collections.Specialized
Imports System.ComponentModel
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Details.Framework.Base
Imports Microsoft.LightSwitch.Details.Framework.Client
Imports Microsoft.LightSwitch.Framework.Client

<GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
Public NotInheritable Class SearchContacts
    Inherits ScreenObject(Of SearchContacts, SearchContacts.DetailsClass)

#Region "Generated code"

    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCode()>
    Private Sub New()
        MyBase.New("LightSwitchApplication:SearchContacts")
        ' Initialize attaches the details object to this screen. Both the Contacts getter and the
        ' DataWorkspace property read through the details, so this step runs inside the
        ' constructor, before any caller can touch them.
        ScreenDetails(Of SearchContacts, SearchContacts.DetailsClass).Initialize(Me)
    End Sub

    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <DebuggerNonUserCode()>
    Public Shared Function CreateInstance() As SearchContacts
        ' The constructor is private, so this shared factory is the only way to create the screen
        ' from outside the class. EditorBrowsable(Never) keeps it out of IntelliSense listings.
        Return New SearchContacts()
    End Function

    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Private ReadOnly Property Application As LightSwitchApplication.Application
        Get
            ' Reads Application.Current on every access rather than caching it.
            Return LightSwitchApplication.Application.Current
        End Get
    End Property

    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCode()>
    Private ReadOnly Property DataWorkspace As DataWorkspace
        Get
            ' Details is first cast to IScreenDetails to reach its workspace, then cast to this
            ' application's DataWorkspace type. DirectCast throws InvalidCastException if either
            ' object is of another type.
            Return DirectCast(DirectCast(MyBase.Details, Microsoft.LightSwitch.Details.Client.IScreenDetails).DataWorkspace, DataWorkspace)
        End Get
    End Property

    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public ReadOnly Property Contacts As VisualCollection(Of Contact)
        Get
            ' The value is looked up through the shared Contacts entry on each read. The screen
            ' itself keeps no backing field; the data lives in DetailsClass._Contacts.
            Return ScreenDetails(Of SearchContacts, SearchContacts.DetailsClass).GetValue(Of Contact)(Me, SearchContacts.DetailsClass.PropertySetProperties.Contacts)
        End Get
    End Property

    ''' <summary>
    ''' Holds the screen's per-instance property storage and the shared registration that tells the
    ''' base class which callbacks and queries belong to this screen.
    ''' </summary>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCode()>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public NotInheritable Class DetailsClass
        Inherits ScreenDetails(Of SearchContacts, SearchContacts.DetailsClass, SearchContacts.DetailsClass.PropertySet, SearchContacts.DetailsClass.CommandSet, SearchContacts.DetailsClass.MethodSet)

        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private Shared ReadOnly __SearchContactsEntry As ScreenDetails(Of SearchContacts, SearchContacts.DetailsClass).Entry

        ''' <summary>
        ''' Per-instance storage for the Contacts collection, reached only through _Contacts_Stub.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _Contacts As ScreenCollectionProperty(Of SearchContacts, SearchContacts.DetailsClass, Contact).Data

        Shared Sub New()
            ' The delegates are positional and follow the Entry constructor's order: workspace
            ' initialisation, saving, saved, closing, created, activated, save error. Swapping two
            ' of the same delegate type would still compile but would attach a hook to the wrong
            ' event.
            __SearchContactsEntry = New ScreenDetails(Of SearchContacts, SearchContacts.DetailsClass).Entry(
                New System.Action(Of SearchContacts, List(Of IDataService))(AddressOf __SearchContacts_InvokeInitializeDataWorkspace),
                New System.Func(Of SearchContacts, Boolean)(AddressOf __SearchContacts_InvokeSavingEvent),
                New System.Action(Of SearchContacts)(AddressOf __SearchContacts_InvokeSavedEvent),
                New System.Func(Of SearchContacts, Boolean)(AddressOf __SearchContacts_InvokeClosingEvent),
                New System.Action(Of SearchContacts)(AddressOf __SearchContacts_InvokeCreated),
                New System.Action(Of SearchContacts)(AddressOf __SearchContacts_InvokeActivated),
                New System.Func(Of SearchContacts, System.Exception, Boolean)(AddressOf __SearchContacts_InvokeSaveErrorEvent))
            ' Reading this shared field forces PropertySetProperties to initialise its Contacts
            ' entry at the same time as DetailsClass's own static state.
            Dim contactsEntry As ScreenCollectionProperty(Of SearchContacts, SearchContacts.DetailsClass, Contact).Entry = SearchContacts.DetailsClass.PropertySetProperties.Contacts
        End Sub

        ''' <summary>
        ''' Adds nothing to saveChangesTo, so the list of data services to save stays as the caller
        ''' passed it.
        ''' </summary>
        Private Shared Sub __SearchContacts_InvokeInitializeDataWorkspace(s As SearchContacts, saveChangesTo As List(Of IDataService))
        End Sub

        Private Shared Function __SearchContacts_InvokeSavingEvent(s As SearchContacts) As Boolean
            ' Returns False, reporting the saving event as not handled by this screen. The closing
            ' and save-error handlers below follow the same pattern.
            Dim handled As Boolean = False
            Return handled
        End Function

        Private Shared Sub __SearchContacts_InvokeSavedEvent(s As SearchContacts)
        End Sub

        Private Shared Function __SearchContacts_InvokeClosingEvent(s As SearchContacts) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function

        Private Shared Sub __SearchContacts_InvokeCreated(s As SearchContacts)
        End Sub

        Private Shared Sub __SearchContacts_InvokeActivated(s As SearchContacts)
        End Sub

        Private Shared Function __SearchContacts_InvokeSaveErrorEvent(s As SearchContacts, ex As System.Exception) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Shadows re-exposes the base Properties with its concrete PropertySet type, so callers
        ''' reach Contacts without a cast. Commands and Methods below do the same.
        ''' </summary>
        Public Shadows ReadOnly Property Properties As SearchContacts.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

        Public Shadows ReadOnly Property Commands As SearchContacts.DetailsClass.CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property

        Public Shadows ReadOnly Property Methods As SearchContacts.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property

        Private Function ContactsQuery() As IDataServiceQueryable
            ' Returns the whole Contacts set of ApplicationData in this screen's workspace, with
            ' no filter or sort. It is private, and only _Contacts_CreateQuery calls it.
            Return MyBase.Screen.DataWorkspace.ApplicationData.Contacts
        End Function

        <DebuggerNonUserCode()>
        <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public NotInheritable Class PropertySet
            Inherits ScreenPropertySet(Of SearchContacts, SearchContacts.DetailsClass)

            <DebuggerNonUserCode()>
            Public Sub New()
            End Sub

            Public ReadOnly Property Contacts As ScreenCollectionProperty(Of SearchContacts, SearchContacts.DetailsClass, Contact)
                Get
                    ' Fetches the item registered under the Contacts entry and casts it to the
                    ' collection property type. DirectCast throws if a different kind of item was
                    ' registered under that entry.
                    Return DirectCast(MyBase.GetItem(SearchContacts.DetailsClass.PropertySetProperties.Contacts), ScreenCollectionProperty(Of SearchContacts, SearchContacts.DetailsClass, Contact))
                End Get
            End Property
        End Class

        <DebuggerNonUserCode()>
        <EditorBrowsable(EditorBrowsableState.Never)>
        <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        Public NotInheritable Class CommandSet
            Inherits ScreenCommandSet(Of SearchContacts, SearchContacts.DetailsClass)

            <DebuggerNonUserCode()>
            Public Sub New()
            End Sub
        End Class

        <EditorBrowsable(EditorBrowsableState.Never)>
        <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        <DebuggerNonUserCode()>
        Public NotInheritable Class MethodSet
            Inherits ScreenMethodSet(Of SearchContacts, SearchContacts.DetailsClass)

            <DebuggerNonUserCode()>
            Public Sub New()
            End Sub
        End Class

        <DebuggerNonUserCode()>
        <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Friend NotInheritable Class PropertySetProperties

            ''' <summary>
            ''' Arguments are positional: the property name, then the storage stub, validation,
            ''' query factory, selection-changed, collection-changed and loaded callbacks. The name
            ''' string and the stub must refer to the same property for storage to line up.
            ''' </summary>
            Public Shared ReadOnly Contacts As ScreenCollectionProperty(Of SearchContacts, SearchContacts.DetailsClass, Contact).Entry = New ScreenCollectionProperty(Of SearchContacts, SearchContacts.DetailsClass, Contact).Entry(
                "Contacts",
                New DetailsStub(Of SearchContacts.DetailsClass, ScreenCollectionProperty(Of SearchContacts, SearchContacts.DetailsClass, Contact).Data)(AddressOf _Contacts_Stub),
                New System.Action(Of SearchContacts, ScreenValidationResultsBuilder)(AddressOf _Contacts_Validate),
                New System.Func(Of SearchContacts.DetailsClass, Object(), IDataServiceQueryable)(AddressOf _Contacts_CreateQuery),
                New System.Action(Of SearchContacts)(AddressOf _Contacts_SelectionChanged),
                New System.Action(Of SearchContacts, NotifyCollectionChangedEventArgs)(AddressOf _Contacts_OnCollectionChanged),
                New System.Action(Of SearchContacts, Boolean)(AddressOf _Contacts_OnLoaded))

            <DebuggerNonUserCode()>
            Public Sub New()
            End Sub

            Private Shared Sub _Contacts_Stub(c As DetailsCallback(Of SearchContacts.DetailsClass, ScreenCollectionProperty(Of SearchContacts, SearchContacts.DetailsClass, Contact).Data), d As SearchContacts.DetailsClass, sf As Object)
                ' Hands the callback the details object, its private _Contacts field and sf, so
                ' the base class can act on the storage. It can reach the private field because
                ' this class is nested inside DetailsClass.
                c.Invoke(d, d._Contacts, sf)
            End Sub

            ''' <summary>
            ''' Adds no results to r, so the collection reports no screen-level validation errors of
            ''' its own.
            ''' </summary>
            Private Shared Sub _Contacts_Validate(s As SearchContacts, r As ScreenValidationResultsBuilder)
            End Sub

            Private Shared Function _Contacts_CreateQuery(d As SearchContacts.DetailsClass, args As Object()) As IDataServiceQueryable
                ' The args array is ignored because the query takes no parameters. Each call
                ' builds the query from the current DataWorkspace.
                Return d.ContactsQuery()
            End Function

            Private Shared Sub _Contacts_SelectionChanged(s As SearchContacts)
            End Sub

            ''' <summary>
            ''' Empty; collection changes are not observed by this screen.
            ''' </summary>
            Private Shared Sub _Contacts_OnCollectionChanged(s As SearchContacts, e As NotifyCollectionChangedEventArgs)
            End Sub

            ''' <summary>
            ''' The succeeded flag is ignored, so a failed load raises no extra handling here.
            ''' </summary>
            Private Shared Sub _Contacts_OnLoaded(s As SearchContacts, succeeded As Boolean)
            End Sub
        End Class

        ''' <summary>
        ''' Has no members because the screen declares no commands. MethodSetProperties below is
        ''' empty for the same reason with respect to methods.
        ''' </summary>
        <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        <EditorBrowsable(EditorBrowsableState.Never)>
        <DebuggerNonUserCode()>
        Friend NotInheritable Class CommandSetProperties
            <DebuggerNonUserCode()>
            Public Sub New()
            End Sub
        End Class

        <DebuggerNonUserCode()>
        <EditorBrowsable(EditorBrowsableState.Never)>
        <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        Friend NotInheritable Class MethodSetProperties
            <DebuggerNonUserCode()>
            Public Sub New()
            End Sub
        End Class
    End Class

#End Region

End Class
