' Defines the Employee entity for a LightSwitch application as a typed front over storage that the
' framework manages. Every public property on Employee forwards to EntityDetails.GetValue,
' SetValue or GetQuery and passes a shared Entry from PropertySetProperties. That Entry names the
' property and carries its callbacks. The callbacks read and write either the private Data fields
' of the nested DetailsClass or the matching member of the IImplementation object reached through
' ImplementationEntity. DetailsClass's shared constructor builds the entity-level Entry and
' touches PropertySetProperties, so the property entries exist before any instance is used.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Model
Imports Microsoft.LightSwitch.Details.Framework
Imports Microsoft.LightSwitch.Details.Framework.Base
Imports Microsoft.LightSwitch.Framework
Imports Microsoft.LightSwitch.Framework.Base

''' <summary>
''' Sealed entity type. Its generic base is bound to its own nested DetailsClass, so the base-class
''' helpers are typed to Employee. The class declares no fields of its own. Every value is reached
''' by passing Me and an Entry to the static helpers on EntityDetails(Of Employee,
''' Employee.DetailsClass).
''' </summary>
<GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
Public NotInheritable Class Employee
    Inherits EntityObject(Of Employee, Employee.DetailsClass)

    ''' <summary>
    ''' Parameterless constructor. It chains to the entity-set constructor with Nothing, so an
    ''' employee made this way belongs to no entity set yet but still goes through the same details
    ''' initialization as one created for a set.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Sub New()
        ' Passing Nothing here, rather than duplicating the body, keeps a single construction
        ' path. Initialize therefore runs for both constructors.
        Me.New(Nothing)
    End Sub

    ''' <summary>
    ''' Main constructor. The factory __Employee_CreateNew also calls it with the set it is given,
    ''' so entities created by the framework and entities created in code are wired the same way.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Sub New(ByVal entitySet As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Employee))
        ' VB requires the base constructor call to be the first statement. The base therefore
        ' receives the entity set before the details wiring below runs.
        MyBase.New(entitySet)
        ' Attaches this instance's DetailsClass state. It comes after MyBase.New because it works
        ' on the already constructed base object. If it were removed, the GetValue and SetValue
        ' calls in the properties below would have no per-instance details to work on.
        EntityDetails(Of Employee, Employee.DetailsClass).Initialize(Me)
    End Sub

    ''' <summary>
    ''' Convenience accessor typed to this application's DataWorkspace. It returns the shared
    ''' Application.Current, so every Employee instance sees the same application object.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private ReadOnly Property Application() As IApplication(Of Global.LightSwitchApplication.DataWorkspace)
        Get
            ' Reads the global application rather than anything held by this entity, so its value
            ' does not depend on which entity set the employee belongs to.
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property

    ''' <summary>
    ''' Finds the data workspace that owns this entity by walking from the entity to its entity set,
    ''' from the set to its data service, and from the service to the workspace.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private ReadOnly Property DataWorkspace() As Global.LightSwitchApplication.DataWorkspace
        Get
            ' The inner cast to Object lets the outer DirectCast convert to the application's own
            ' DataWorkspace type. The compiler accepts the cast from Object, and at run time it
            ' throws InvalidCastException if the object is of another type. The chain needs an
            ' entity set, so an employee built with the parameterless constructor reaches this
            ' line with no set behind it.
            Return DirectCast(DirectCast(Me.Details.EntitySet.Details.DataService.Details.DataWorkspace, Object), Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property

    ''' <summary>
    ''' Read-only key value. There is no setter because the EmployeeID Entry is built with Nothing
    ''' in its set-implementation slot and IImplementation declares the property ReadOnly.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public ReadOnly Property EmployeeID() As Integer
        Get
            ' The value comes from the EmployeeID Entry, whose get callback returns
            ' ImplementationEntity.EmployeeID. Code in this file never writes the key.
            Return EntityDetails(Of Employee, Employee.DetailsClass).GetValue(Me, Employee.DetailsClass.PropertySetProperties.EmployeeID)
        End Get
    End Property

    ''' <summary>
    ''' Same pattern as every scalar property below. The getter and setter hand the shared LastName
    ''' Entry to EntityDetails, and that Entry carries _LastName_GetImplementationValue and
    ''' _LastName_SetImplementationValue, which read and write ImplementationEntity.LastName.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property LastName() As String
        Get
            ' The getter passes Me and the shared Entry. The Entry is per type and Me selects the
            ' instance, so one Entry serves every employee.
            Return EntityDetails(Of Employee, Employee.DetailsClass).GetValue(Me, Employee.DetailsClass.PropertySetProperties.LastName)
        End Get
        Set(ByVal value As String)
            ' The value is passed through unchanged. This file applies no trimming, length check
            ' or validation rule to LastName, because _LastName_Validate is empty.
            EntityDetails(Of Employee, Employee.DetailsClass).SetValue(Me, Employee.DetailsClass.PropertySetProperties.LastName, value)
        End Set
    End Property

    ''' <summary>
    ''' String property with the same get and set path as LastName, keyed on the FirstName Entry.
    ''' Nothing passes through as given.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property FirstName() As String
        Get
            Return EntityDetails(Of Employee, Employee.DetailsClass).GetValue(Me, Employee.DetailsClass.PropertySetProperties.FirstName)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Employee, Employee.DetailsClass).SetValue(Me, Employee.DetailsClass.PropertySetProperties.FirstName, value)
        End Set
    End Property

    ''' <summary>
    ''' String property keyed on the Title Entry. Its callbacks map straight onto
    ''' ImplementationEntity.Title with no conversion.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Title() As String
        Get
            Return EntityDetails(Of Employee, Employee.DetailsClass).GetValue(Me, Employee.DetailsClass.PropertySetProperties.Title)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Employee, Employee.DetailsClass).SetValue(Me, Employee.DetailsClass.PropertySetProperties.Title, value)
        End Set
    End Property

    ''' <summary>
    ''' String property keyed on the TitleOfCourtesy Entry. Like the other strings, it is stored
    ''' exactly as assigned.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property TitleOfCourtesy() As String
        Get
            Return EntityDetails(Of Employee, Employee.DetailsClass).GetValue(Me, Employee.DetailsClass.PropertySetProperties.TitleOfCourtesy)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Employee, Employee.DetailsClass).SetValue(Me, Employee.DetailsClass.PropertySetProperties.TitleOfCourtesy, value)
        End Set
    End Property

    ''' <summary>
    ''' Nullable date, so Nothing means no birth date. Unlike the string properties, the set
    ''' callback behind this Entry passes the value through TruncateDate before it reaches the
    ''' implementation.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property BirthDate() As Date?
        Get
            Return EntityDetails(Of Employee, Employee.DetailsClass).GetValue(Me, Employee.DetailsClass.PropertySetProperties.BirthDate)
        End Get
        Set(ByVal value As Date?)
            ' The assigned value goes to the BirthDate Entry. Its
            ' _BirthDate_SetImplementationValue applies TruncateDate, so reading the property back
            ' can return a value that differs from the one assigned.
            EntityDetails(Of Employee, Employee.DetailsClass).SetValue(Me, Employee.DetailsClass.PropertySetProperties.BirthDate, value)
        End Set
    End Property

    ''' <summary>
    ''' Nullable date handled like BirthDate. The HireDate Entry's set callback also runs
    ''' TruncateDate before storing.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property HireDate() As Date?
        Get
            Return EntityDetails(Of Employee, Employee.DetailsClass).GetValue(Me, Employee.DetailsClass.PropertySetProperties.HireDate)
        End Get
        Set(ByVal value As Date?)
            EntityDetails(Of Employee, Employee.DetailsClass).SetValue(Me, Employee.DetailsClass.PropertySetProperties.HireDate, value)
        End Set
    End Property

    ''' <summary>
    ''' String property keyed on the Address Entry. It is stored as given, and empty validation
    ''' means any string or Nothing is accepted here.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Address() As String
        Get
            Return EntityDetails(Of Employee, Employee.DetailsClass).GetValue(Me, Employee.DetailsClass.PropertySetProperties.Address)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Employee, Employee.DetailsClass).SetValue(Me, Employee.DetailsClass.PropertySetProperties.Address, value)
        End Set
    End Property

    ''' <summary>
    ''' String property keyed on the City Entry with the same direct mapping to
    ''' ImplementationEntity.City.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property City() As String
        Get
            Return EntityDetails(Of Employee, Employee.DetailsClass).GetValue(Me, Employee.DetailsClass.PropertySetProperties.City)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Employee, Employee.DetailsClass).SetValue(Me, Employee.DetailsClass.PropertySetProperties.City, value)
        End Set
    End Property

    ''' <summary>
    ''' String property keyed on the Region Entry. Its callbacks read and write
    ''' ImplementationEntity.Region.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Region() As String
        Get
            Return EntityDetails(Of Employee, Employee.DetailsClass).GetValue(Me, Employee.DetailsClass.PropertySetProperties.Region)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Employee, Employee.DetailsClass).SetValue(Me, Employee.DetailsClass.PropertySetProperties.Region, value)
        End Set
    End Property

    ''' <summary>
    ''' String property keyed on the PostalCode Entry. It is held as a string, so this file does not
    ''' check its format.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property PostalCode() As String
        Get
            Return EntityDetails(Of Employee, Employee.DetailsClass).GetValue(Me, Employee.DetailsClass.PropertySetProperties.PostalCode)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Employee, Employee.DetailsClass).SetValue(Me, Employee.DetailsClass.PropertySetProperties.PostalCode, value)
        End Set
    End Property

    ''' <summary>
    ''' String property keyed on the Country Entry with the same pass-through get and set callbacks.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Country() As String
        Get
            Return EntityDetails(Of Employee, Employee.DetailsClass).GetValue(Me, Employee.DetailsClass.PropertySetProperties.Country)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Employee, Employee.DetailsClass).SetValue(Me, Employee.DetailsClass.PropertySetProperties.Country, value)
        End Set
    End Property

    ''' <summary>
    ''' String property keyed on the HomePhone Entry. It is stored as text, and this file imposes no
    ''' pattern on it.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property HomePhone() As String
        Get
            Return EntityDetails(Of Employee, Employee.DetailsClass).GetValue(Me, Employee.DetailsClass.PropertySetProperties.HomePhone)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Employee, Employee.DetailsClass).SetValue(Me, Employee.DetailsClass.PropertySetProperties.HomePhone, value)
        End Set
    End Property

    ''' <summary>
    ''' String property keyed on the Extension Entry. It maps straight onto
    ''' ImplementationEntity.Extension.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Extension() As String
        Get
            Return EntityDetails(Of Employee, Employee.DetailsClass).GetValue(Me, Employee.DetailsClass.PropertySetProperties.Extension)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Employee, Employee.DetailsClass).SetValue(Me, Employee.DetailsClass.PropertySetProperties.Extension, value)
        End Set
    End Property

    ''' <summary>
    ''' Binary property typed Byte(). The set callback behind the Photo Entry assigns the array to
    ''' ImplementationEntity.Photo with no conversion in this file, and Nothing is accepted by the
    ''' type.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Photo() As Byte()
        Get
            Return EntityDetails(Of Employee, Employee.DetailsClass).GetValue(Me, Employee.DetailsClass.PropertySetProperties.Photo)
        End Get
        Set(ByVal value As Byte())
            EntityDetails(Of Employee, Employee.DetailsClass).SetValue(Me, Employee.DetailsClass.PropertySetProperties.Photo, value)
        End Set
    End Property

    ''' <summary>
    ''' String property keyed on the Notes Entry. It is handled exactly like the other strings.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Notes() As String
        Get
            Return EntityDetails(Of Employee, Employee.DetailsClass).GetValue(Me, Employee.DetailsClass.PropertySetProperties.Notes)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Employee, Employee.DetailsClass).SetValue(Me, Employee.DetailsClass.PropertySetProperties.Notes, value)
        End Set
    End Property

    ''' <summary>
    ''' String property keyed on the PhotoPath Entry. It is stored separately from Photo, and
    ''' nothing in this file keeps the two consistent.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property PhotoPath() As String
        Get
            Return EntityDetails(Of Employee, Employee.DetailsClass).GetValue(Me, Employee.DetailsClass.PropertySetProperties.PhotoPath)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Employee, Employee.DetailsClass).SetValue(Me, Employee.DetailsClass.PropertySetProperties.PhotoPath, value)
        End Set
    End Property

    ''' <summary>
    ''' Collection of other Employee entities. It is read-only here, so callers cannot replace the
    ''' collection object through this property. The Employees Entry it uses has no read-only or
    ''' validation callback, only stub, referenced-entities and collection getters.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public ReadOnly Property Employees() As EntityCollection(Of Employee)
        Get
            ' GetValue(Of Employee) is the generic overload used for navigation collections. It
            ' returns an EntityCollection rather than a scalar.
            Return EntityDetails(Of Employee, Employee.DetailsClass).GetValue(Of Employee)(Me, Employee.DetailsClass.PropertySetProperties.Employees)
        End Get
    End Property

    ''' <summary>
    ''' Same relationship as Employees and the same Entry, but GetQuery returns an
    ''' IDataServiceQueryable. Callers can compose a query against the data service instead of
    ''' working with the loaded collection.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public ReadOnly Property EmployeesQuery() As IDataServiceQueryable(Of Employee)
        Get
            ' Both this property and Employees pass PropertySetProperties.Employees. Changing that
            ' Entry changes both views together.
            Return EntityDetails(Of Employee, Employee.DetailsClass).GetQuery(Of Employee)(Me, Employee.DetailsClass.PropertySetProperties.Employees)
        End Get
    End Property

    ''' <summary>
    ''' Single reference to another Employee of the same type. Unlike the collections it has a
    ''' setter, and its Entry carries extra core-value and refresh callbacks for navigation.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Employee1() As Employee
        Get
            ' Reads through the Employee1 reference Entry, whose typed getter resolves the raw
            ' implementation object to an Employee via GetImplementationValue.
            Return EntityDetails(Of Employee, Employee.DetailsClass).GetValue(Of Employee)(Me, Employee.DetailsClass.PropertySetProperties.Employee1)
        End Get
        Set(ByVal value As Employee)
            ' The setter goes through _Employee1_SetImplementationValue. That callback writes the
            ' implementation-side reference by way of the lambda in PropertySetProperties.
            EntityDetails(Of Employee, Employee.DetailsClass).SetValue(Of Employee)(Me, Employee.DetailsClass.PropertySetProperties.Employee1, value)
        End Set
    End Property

    ''' <summary>
    ''' Collection of OrderHeader entities built on a virtual collection Entry. That Entry carries
    ''' only a stub, and IImplementation has no matching member.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public ReadOnly Property OrderHeader() As EntityCollection(Of Global.LightSwitchApplication.OrderHeader)
        Get
            ' Uses the generic GetValue overload typed to OrderHeader. The collection is reached
            ' through the OrderHeader Entry and this instance's _OrderHeader data.
            Return EntityDetails(Of Employee, Employee.DetailsClass).GetValue(Of Global.LightSwitchApplication.OrderHeader)(Me, Employee.DetailsClass.PropertySetProperties.OrderHeader)
        End Get
    End Property

    ''' <summary>
    ''' Queryable form of the OrderHeader relationship, keyed on the same Entry as the OrderHeader
    ''' property.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public ReadOnly Property OrderHeaderQuery() As IDataServiceQueryable(Of Global.LightSwitchApplication.OrderHeader)
        Get
            Return EntityDetails(Of Employee, Employee.DetailsClass).GetQuery(Of Global.LightSwitchApplication.OrderHeader)(Me, Employee.DetailsClass.PropertySetProperties.OrderHeader)
        End Get
    End Property

    ''' <summary>
    ''' Collection of Calendar entities, also a virtual collection whose Entry carries only a stub.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public ReadOnly Property Calendars() As EntityCollection(Of Global.LightSwitchApplication.Calendar)
        Get
            Return EntityDetails(Of Employee, Employee.DetailsClass).GetValue(Of Global.LightSwitchApplication.Calendar)(Me, Employee.DetailsClass.PropertySetProperties.Calendars)
        End Get
    End Property

    ''' <summary>
    ''' Queryable form of Calendars. It shares the Calendars Entry with the collection property
    ''' above.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public ReadOnly Property CalendarsQuery() As IDataServiceQueryable(Of Global.LightSwitchApplication.Calendar)
        Get
            Return EntityDetails(Of Employee, Employee.DetailsClass).GetQuery(Of Global.LightSwitchApplication.Calendar)(Me, Employee.DetailsClass.PropertySetProperties.Calendars)
        End Get
    End Property

''' <summary>
''' Per-instance details object for Employee. Its generic base ties together the entity type, the
''' IImplementation contract, PropertySet, and the command and method sets. It holds one private
''' Data field per property, and the shared entries reach those fields through stub callbacks.
''' </summary>
<GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), EditorBrowsable(EditorBrowsableState.Never), DebuggerNonUserCode()> _
Public NotInheritable Class DetailsClass
    Inherits EntityDetails(Of Employee, DetailsClass, DetailsClass.IImplementation, DetailsClass.PropertySet, EntityCommandSet(Of Employee, DetailsClass), EntityMethodSet(Of Employee, DetailsClass))

    ''' <summary>
    ''' Shared entity-level Entry for Employee. It is built once in the shared constructor and
    ''' bundles the factory, created and save-with-errors callbacks.
    ''' </summary>
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
    Private Shared ReadOnly __EmployeeEntry As EntityDetails(Of Employee, DetailsClass).Entry
    ''' <summary>
    ''' Per-instance storage for the key. Like every Data field here it is private, and only
    ''' _EmployeeID_Stub hands it to framework code.
    ''' </summary>
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
    Private _EmployeeID As EntityStorageProperty(Of Employee, DetailsClass, Integer).Data
    ''' <summary>
    ''' Storage for LastName. The framework reaches it only through _LastName_Stub.
    ''' </summary>
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
    Private _LastName As EntityStorageProperty(Of Employee, DetailsClass, String).Data
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
    Private _FirstName As EntityStorageProperty(Of Employee, DetailsClass, String).Data
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
    Private _Title As EntityStorageProperty(Of Employee, DetailsClass, String).Data
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
    Private _TitleOfCourtesy As EntityStorageProperty(Of Employee, DetailsClass, String).Data
    ''' <summary>
    ''' Storage for BirthDate, typed Date? so an absent value is Nothing rather than a default date.
    ''' </summary>
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
    Private _BirthDate As EntityStorageProperty(Of Employee, DetailsClass, Date?).Data
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
    Private _HireDate As EntityStorageProperty(Of Employee, DetailsClass, Date?).Data
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
    Private _Address As EntityStorageProperty(Of Employee, DetailsClass, String).Data
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
    Private _City As EntityStorageProperty(Of Employee, DetailsClass, String).Data
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
    Private _Region As EntityStorageProperty(Of Employee, DetailsClass, String).Data
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
    Private _PostalCode As EntityStorageProperty(Of Employee, DetailsClass, String).Data
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
    Private _Country As EntityStorageProperty(Of Employee, DetailsClass, String).Data
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
    Private _HomePhone As EntityStorageProperty(Of Employee, DetailsClass, String).Data
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
    Private _Extension As EntityStorageProperty(Of Employee, DetailsClass, String).Data
    ''' <summary>
    ''' Storage for Photo, typed as a byte array like the public property.
    ''' </summary>
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
    Private _Photo As EntityStorageProperty(Of Employee, DetailsClass, Byte()).Data
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
    Private _Notes As EntityStorageProperty(Of Employee, DetailsClass, String).Data
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
    Private _PhotoPath As EntityStorageProperty(Of Employee, DetailsClass, String).Data
    ''' <summary>
    ''' Collection data for the Employees relationship. It is used by _Employees_Stub and by
    ''' GetReferencedEntities in _Employees_GetReferencedEntities.
    ''' </summary>
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
    Private _Employees As EntityCollectionProperty(Of Employee, DetailsClass, Employee).Data
    ''' <summary>
    ''' Reference data for Employee1. It is passed to GetImplementationValue, SetImplementationValue
    ''' and RefreshNavigationProperty together with the Employee1 Entry.
    ''' </summary>
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
    Private _Employee1 As EntityReferenceProperty(Of Employee, DetailsClass, Employee).Data
    ''' <summary>
    ''' Virtual collection data for OrderHeader. It is reachable only through _OrderHeader_Stub.
    ''' </summary>
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
    Private _OrderHeader As EntityVirtualCollectionProperty(Of Employee, DetailsClass, Global.LightSwitchApplication.OrderHeader).Data
    ''' <summary>
    ''' Virtual collection data for Calendars. It is reachable only through _Calendars_Stub.
    ''' </summary>
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
    Private _Calendars As EntityVirtualCollectionProperty(Of Employee, DetailsClass, Global.LightSwitchApplication.Calendar).Data

    ''' <summary>
    ''' Runs once per application domain, before DetailsClass is first used. It fixes the
    ''' entity-level Entry and forces the property entries into existence.
    ''' </summary>
    Shared Sub New()
        ' Binds the three entity-level callbacks by AddressOf. Factory creation, post-creation and
        ' save-with-errors decisions therefore all come from the shared methods just below.
        __EmployeeEntry = New EntityDetails(Of Employee, DetailsClass).Entry(AddressOf __Employee_CreateNew, AddressOf __Employee_Created, AddressOf __Employee_AllowSaveWithErrors)
        ' Reading one shared field of PropertySetProperties makes the runtime run that class's
        ' shared initializers now. Every property Entry is therefore built as part of
        ' DetailsClass's own type initialization instead of on first property access.
        Dim c As EntityStorageProperty(Of Employee, DetailsClass, Integer).Entry = PropertySetProperties.EmployeeID
    End Sub

    ''' <summary>
    ''' Factory handed to the entity Entry. It creates an Employee for the given set through the
    ''' public constructor, so framework-created entities also run EntityDetails.Initialize.
    ''' </summary>
    Private Shared Function __Employee_CreateNew(ByVal es As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Employee)) As Employee
        ' Passes es straight to the constructor. A Nothing set here behaves like the parameterless
        ' constructor.
        Return New Employee(es)
    End Function
    ''' <summary>
    ''' Post-creation hook given to the Entry. Its body is empty, so newly created employees receive
    ''' no default values from this class.
    ''' </summary>
    Private Shared Sub __Employee_Created(ByVal e As Employee)
    End Sub
    ''' <summary>
    ''' Answers the save-with-errors question for a given employee. It ignores e and returns False
    ''' for every employee.
    ''' </summary>
    Private Shared Function __Employee_AllowSaveWithErrors(ByVal e As Employee) As Boolean
        ' The result is fixed at False. No property of the entity is consulted.
        Dim r As Boolean = False
        Return r
    End Function

    ''' <summary>
    ''' Typed view of the base Commands. The return type is the EntityCommandSet named in the
    ''' generic base, so callers need no cast.
    ''' </summary>
    Public ReadOnly Property Commands() As EntityCommandSet(Of Employee, DetailsClass)
        Get
            ' Returns the base value unchanged. The typing comes from the generic arguments of
            ' DetailsClass's base class.
            Return MyBase.Commands
        End Get
    End Property
    ''' <summary>
    ''' Typed view of the base Methods, using the EntityMethodSet named in the generic base.
    ''' </summary>
    Public ReadOnly Property Methods() As EntityMethodSet(Of Employee, DetailsClass)
        Get
            Return MyBase.Methods
        End Get
    End Property
    ''' <summary>
    ''' Overloads the base Properties so that callers get PropertySet with its named per-property
    ''' accessors instead of a general property set.
    ''' </summary>
    Public Overloads ReadOnly Property Properties() As PropertySet
        Get
            ' The base already holds a PropertySet, because PropertySet is one of the generic
            ' arguments of EntityDetails. No conversion is needed here.
            Return MyBase.Properties
        End Get
    End Property

    ''' <summary>
    ''' Typed lookup over the entity's property objects. Each accessor fetches the item registered
    ''' under a PropertySetProperties Entry and casts it to the matching property kind.
    ''' </summary>
    <DebuggerNonUserCode(), GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), EditorBrowsable(EditorBrowsableState.Never)> _
    Public NotInheritable Class PropertySet
        Inherits EntityPropertySet(Of Employee, DetailsClass)

        ''' <summary>
        ''' Accessor for the key's property object. It is keyed on the same EmployeeID Entry that
        ''' the Employee property uses.
        ''' </summary>
        Public ReadOnly Property EmployeeID As EntityStorageProperty(Of Employee, DetailsClass, Integer)
            Get
                ' TryCast returns Nothing instead of throwing if the item stored under this key is
                ' not an Integer storage property. A caller can therefore receive Nothing rather
                ' than an exception.
                Return TryCast(MyBase.GetItem(PropertySetProperties.EmployeeID), EntityStorageProperty(Of Employee, DetailsClass, Integer))
            End Get
        End Property
        ''' <summary>
        ''' LastName property object. Like every accessor here it looks up by Entry and casts with
        ''' TryCast.
        ''' </summary>
        Public ReadOnly Property LastName As EntityStorageProperty(Of Employee, DetailsClass, String)
            Get
                Return TryCast(MyBase.GetItem(PropertySetProperties.LastName), EntityStorageProperty(Of Employee, DetailsClass, String))
            End Get
        End Property
        Public ReadOnly Property FirstName As EntityStorageProperty(Of Employee, DetailsClass, String)
            Get
                Return TryCast(MyBase.GetItem(PropertySetProperties.FirstName), EntityStorageProperty(Of Employee, DetailsClass, String))
            End Get
        End Property
        Public ReadOnly Property Title As EntityStorageProperty(Of Employee, DetailsClass, String)
            Get
                Return TryCast(MyBase.GetItem(PropertySetProperties.Title), EntityStorageProperty(Of Employee, DetailsClass, String))
            End Get
        End Property
        Public ReadOnly Property TitleOfCourtesy As EntityStorageProperty(Of Employee, DetailsClass, String)
            Get
                Return TryCast(MyBase.GetItem(PropertySetProperties.TitleOfCourtesy), EntityStorageProperty(Of Employee, DetailsClass, String))
            End Get
        End Property
        ''' <summary>
        ''' BirthDate property object, typed to Date? to match the storage field and the Entry.
        ''' </summary>
        Public ReadOnly Property BirthDate As EntityStorageProperty(Of Employee, DetailsClass, Date?)
            Get
                Return TryCast(MyBase.GetItem(PropertySetProperties.BirthDate), EntityStorageProperty(Of Employee, DetailsClass, Date?))
            End Get
        End Property
        Public ReadOnly Property HireDate As EntityStorageProperty(Of Employee, DetailsClass, Date?)
            Get
                Return TryCast(MyBase.GetItem(PropertySetProperties.HireDate), EntityStorageProperty(Of Employee, DetailsClass, Date?))
            End Get
        End Property
        Public ReadOnly Property Address As EntityStorageProperty(Of Employee, DetailsClass, String)
            Get
                Return TryCast(MyBase.GetItem(PropertySetProperties.Address), EntityStorageProperty(Of Employee, DetailsClass, String))
            End Get
        End Property
        Public ReadOnly Property City As EntityStorageProperty(Of Employee, DetailsClass, String)
            Get
                Return TryCast(MyBase.GetItem(PropertySetProperties.City), EntityStorageProperty(Of Employee, DetailsClass, String))
            End Get
        End Property
        Public ReadOnly Property Region As EntityStorageProperty(Of Employee, DetailsClass, String)
            Get
                Return TryCast(MyBase.GetItem(PropertySetProperties.Region), EntityStorageProperty(Of Employee, DetailsClass, String))
            End Get
        End Property
        Public ReadOnly Property PostalCode As EntityStorageProperty(Of Employee, DetailsClass, String)
            Get
                Return TryCast(MyBase.GetItem(PropertySetProperties.PostalCode), EntityStorageProperty(Of Employee, DetailsClass, String))
            End Get
        End Property
        Public ReadOnly Property Country As EntityStorageProperty(Of Employee, DetailsClass, String)
            Get
                Return TryCast(MyBase.GetItem(PropertySetProperties.Country), EntityStorageProperty(Of Employee, DetailsClass, String))
            End Get
        End Property
        Public ReadOnly Property HomePhone As EntityStorageProperty(Of Employee, DetailsClass, String)
            Get
                Return TryCast(MyBase.GetItem(PropertySetProperties.HomePhone), EntityStorageProperty(Of Employee, DetailsClass, String))
            End Get
        End Property
        Public ReadOnly Property Extension As EntityStorageProperty(Of Employee, DetailsClass, String)
            Get
                Return TryCast(MyBase.GetItem(PropertySetProperties.Extension), EntityStorageProperty(Of Employee, DetailsClass, String))
            End Get
        End Property
        ''' <summary>
        ''' Photo property object, typed to Byte() to match the storage field.
        ''' </summary>
        Public ReadOnly Property Photo As EntityStorageProperty(Of Employee, DetailsClass, Byte())
            Get
                Return TryCast(MyBase.GetItem(PropertySetProperties.Photo), EntityStorageProperty(Of Employee, DetailsClass, Byte()))
            End Get
        End Property
        Public ReadOnly Property Notes As EntityStorageProperty(Of Employee, DetailsClass, String)
            Get
                Return TryCast(MyBase.GetItem(PropertySetProperties.Notes), EntityStorageProperty(Of Employee, DetailsClass, String))
            End Get
        End Property
        Public ReadOnly Property PhotoPath As EntityStorageProperty(Of Employee, DetailsClass, String)
            Get
                Return TryCast(MyBase.GetItem(PropertySetProperties.PhotoPath), EntityStorageProperty(Of Employee, DetailsClass, String))
            End Get
        End Property
        ''' <summary>
        ''' Employees accessor. It is cast to EntityCollectionProperty rather than a storage
        ''' property because its Entry was built as a collection entry.
        ''' </summary>
        Public ReadOnly Property Employees As EntityCollectionProperty(Of Employee, DetailsClass, Employee)
            Get
                Return TryCast(MyBase.GetItem(PropertySetProperties.Employees), EntityCollectionProperty(Of Employee, DetailsClass, Employee))
            End Get
        End Property
        ''' <summary>
        ''' Employee1 accessor, cast to EntityReferenceProperty to match its reference Entry.
        ''' </summary>
        Public ReadOnly Property Employee1 As EntityReferenceProperty(Of Employee, DetailsClass, Employee)
            Get
                Return TryCast(MyBase.GetItem(PropertySetProperties.Employee1), EntityReferenceProperty(Of Employee, DetailsClass, Employee))
            End Get
        End Property
        ''' <summary>
        ''' OrderHeader accessor, cast to the virtual collection property type.
        ''' </summary>
        Public ReadOnly Property OrderHeader As EntityVirtualCollectionProperty(Of Employee, DetailsClass, Global.LightSwitchApplication.OrderHeader)
            Get
                Return TryCast(MyBase.GetItem(PropertySetProperties.OrderHeader), EntityVirtualCollectionProperty(Of Employee, DetailsClass, Global.LightSwitchApplication.OrderHeader))
            End Get
        End Property
        ''' <summary>
        ''' Calendars accessor, cast to the virtual collection property type like OrderHeader.
        ''' </summary>
        Public ReadOnly Property Calendars As EntityVirtualCollectionProperty(Of Employee, DetailsClass, Global.LightSwitchApplication.Calendar)
            Get
                Return TryCast(MyBase.GetItem(PropertySetProperties.Calendars), EntityVirtualCollectionProperty(Of Employee, DetailsClass, Global.LightSwitchApplication.Calendar))
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Holds one shared Entry per property. Each Entry pairs the property's name with delegates to
    ''' the shared callbacks below. The Employee properties, PropertySet and the callbacks all key
    ''' on these fields, so each one must stay matched to its callbacks and name.
    ''' </summary>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), EditorBrowsable(EditorBrowsableState.Never), DebuggerNonUserCode()> _
    Friend Class PropertySetProperties

        ''' <summary>
        ''' The set-implementation slot is Nothing, so this Entry offers no way to write the key to
        ''' the implementation. This matches the read-only EmployeeID on Employee and on
        ''' IImplementation.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Public Shared ReadOnly EmployeeID As EntityStorageProperty(Of Employee, DetailsClass, Integer).Entry = New EntityStorageProperty(Of Employee, DetailsClass, Integer).Entry("EmployeeID", AddressOf _EmployeeID_Stub, AddressOf _EmployeeID_ComputeIsReadOnly, AddressOf _EmployeeID_Validate, AddressOf _EmployeeID_GetImplementationValue, Nothing, AddressOf _EmployeeID_OnValueChanged)
        ''' <summary>
        ''' Callback order for a writable storage Entry is name, stub, read-only check, validation,
        ''' get implementation value, set implementation value, value-changed. A callback placed in
        ''' the wrong slot would be called for the wrong purpose.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Public Shared ReadOnly LastName As EntityStorageProperty(Of Employee, DetailsClass, String).Entry = New EntityStorageProperty(Of Employee, DetailsClass, String).Entry("LastName", AddressOf _LastName_Stub, AddressOf _LastName_ComputeIsReadOnly, AddressOf _LastName_Validate, AddressOf _LastName_GetImplementationValue, AddressOf _LastName_SetImplementationValue, AddressOf _LastName_OnValueChanged)
        ''' <summary>
        ''' FirstName Entry wired in the same slot order as LastName, all pointing at _FirstName_
        ''' callbacks.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Public Shared ReadOnly FirstName As EntityStorageProperty(Of Employee, DetailsClass, String).Entry = New EntityStorageProperty(Of Employee, DetailsClass, String).Entry("FirstName", AddressOf _FirstName_Stub, AddressOf _FirstName_ComputeIsReadOnly, AddressOf _FirstName_Validate, AddressOf _FirstName_GetImplementationValue, AddressOf _FirstName_SetImplementationValue, AddressOf _FirstName_OnValueChanged)
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Public Shared ReadOnly Title As EntityStorageProperty(Of Employee, DetailsClass, String).Entry = New EntityStorageProperty(Of Employee, DetailsClass, String).Entry("Title", AddressOf _Title_Stub, AddressOf _Title_ComputeIsReadOnly, AddressOf _Title_Validate, AddressOf _Title_GetImplementationValue, AddressOf _Title_SetImplementationValue, AddressOf _Title_OnValueChanged)
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Public Shared ReadOnly TitleOfCourtesy As EntityStorageProperty(Of Employee, DetailsClass, String).Entry = New EntityStorageProperty(Of Employee, DetailsClass, String).Entry("TitleOfCourtesy", AddressOf _TitleOfCourtesy_Stub, AddressOf _TitleOfCourtesy_ComputeIsReadOnly, AddressOf _TitleOfCourtesy_Validate, AddressOf _TitleOfCourtesy_GetImplementationValue, AddressOf _TitleOfCourtesy_SetImplementationValue, AddressOf _TitleOfCourtesy_OnValueChanged)
        ''' <summary>
        ''' BirthDate Entry. Its set slot points at the callback that applies TruncateDate, which is
        ''' what distinguishes the date properties from the strings.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Public Shared ReadOnly BirthDate As EntityStorageProperty(Of Employee, DetailsClass, Date?).Entry = New EntityStorageProperty(Of Employee, DetailsClass, Date?).Entry("BirthDate", AddressOf _BirthDate_Stub, AddressOf _BirthDate_ComputeIsReadOnly, AddressOf _BirthDate_Validate, AddressOf _BirthDate_GetImplementationValue, AddressOf _BirthDate_SetImplementationValue, AddressOf _BirthDate_OnValueChanged)
        ''' <summary>
        ''' HireDate Entry, wired like BirthDate with its own truncating set callback.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Public Shared ReadOnly HireDate As EntityStorageProperty(Of Employee, DetailsClass, Date?).Entry = New EntityStorageProperty(Of Employee, DetailsClass, Date?).Entry("HireDate", AddressOf _HireDate_Stub, AddressOf _HireDate_ComputeIsReadOnly, AddressOf _HireDate_Validate, AddressOf _HireDate_GetImplementationValue, AddressOf _HireDate_SetImplementationValue, AddressOf _HireDate_OnValueChanged)
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Public Shared ReadOnly Address As EntityStorageProperty(Of Employee, DetailsClass, String).Entry = New EntityStorageProperty(Of Employee, DetailsClass, String).Entry("Address", AddressOf _Address_Stub, AddressOf _Address_ComputeIsReadOnly, AddressOf _Address_Validate, AddressOf _Address_GetImplementationValue, AddressOf _Address_SetImplementationValue, AddressOf _Address_OnValueChanged)
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Public Shared ReadOnly City As EntityStorageProperty(Of Employee, DetailsClass, String).Entry = New EntityStorageProperty(Of Employee, DetailsClass, String).Entry("City", AddressOf _City_Stub, AddressOf _City_ComputeIsReadOnly, AddressOf _City_Validate, AddressOf _City_GetImplementationValue, AddressOf _City_SetImplementationValue, AddressOf _City_OnValueChanged)
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Public Shared ReadOnly Region As EntityStorageProperty(Of Employee, DetailsClass, String).Entry = New EntityStorageProperty(Of Employee, DetailsClass, String).Entry("Region", AddressOf _Region_Stub, AddressOf _Region_ComputeIsReadOnly, AddressOf _Region_Validate, AddressOf _Region_GetImplementationValue, AddressOf _Region_SetImplementationValue, AddressOf _Region_OnValueChanged)
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Public Shared ReadOnly PostalCode As EntityStorageProperty(Of Employee, DetailsClass, String).Entry = New EntityStorageProperty(Of Employee, DetailsClass, String).Entry("PostalCode", AddressOf _PostalCode_Stub, AddressOf _PostalCode_ComputeIsReadOnly, AddressOf _PostalCode_Validate, AddressOf _PostalCode_GetImplementationValue, AddressOf _PostalCode_SetImplementationValue, AddressOf _PostalCode_OnValueChanged)
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Public Shared ReadOnly Country As EntityStorageProperty(Of Employee, DetailsClass, String).Entry = New EntityStorageProperty(Of Employee, DetailsClass, String).Entry("Country", AddressOf _Country_Stub, AddressOf _Country_ComputeIsReadOnly, AddressOf _Country_Validate, AddressOf _Country_GetImplementationValue, AddressOf _Country_SetImplementationValue, AddressOf _Country_OnValueChanged)
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Public Shared ReadOnly HomePhone As EntityStorageProperty(Of Employee, DetailsClass, String).Entry = New EntityStorageProperty(Of Employee, DetailsClass, String).Entry("HomePhone", AddressOf _HomePhone_Stub, AddressOf _HomePhone_ComputeIsReadOnly, AddressOf _HomePhone_Validate, AddressOf _HomePhone_GetImplementationValue, AddressOf _HomePhone_SetImplementationValue, AddressOf _HomePhone_OnValueChanged)
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Public Shared ReadOnly Extension As EntityStorageProperty(Of Employee, DetailsClass, String).Entry = New EntityStorageProperty(Of Employee, DetailsClass, String).Entry("Extension", AddressOf _Extension_Stub, AddressOf _Extension_ComputeIsReadOnly, AddressOf _Extension_Validate, AddressOf _Extension_GetImplementationValue, AddressOf _Extension_SetImplementationValue, AddressOf _Extension_OnValueChanged)
        ''' <summary>
        ''' Photo Entry, typed to Byte() throughout so the stub, getter and setter agree on the
        ''' array type.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Public Shared ReadOnly Photo As EntityStorageProperty(Of Employee, DetailsClass, Byte()).Entry = New EntityStorageProperty(Of Employee, DetailsClass, Byte()).Entry("Photo", AddressOf _Photo_Stub, AddressOf _Photo_ComputeIsReadOnly, AddressOf _Photo_Validate, AddressOf _Photo_GetImplementationValue, AddressOf _Photo_SetImplementationValue, AddressOf _Photo_OnValueChanged)
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Public Shared ReadOnly Notes As EntityStorageProperty(Of Employee, DetailsClass, String).Entry = New EntityStorageProperty(Of Employee, DetailsClass, String).Entry("Notes", AddressOf _Notes_Stub, AddressOf _Notes_ComputeIsReadOnly, AddressOf _Notes_Validate, AddressOf _Notes_GetImplementationValue, AddressOf _Notes_SetImplementationValue, AddressOf _Notes_OnValueChanged)
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Public Shared ReadOnly PhotoPath As EntityStorageProperty(Of Employee, DetailsClass, String).Entry = New EntityStorageProperty(Of Employee, DetailsClass, String).Entry("PhotoPath", AddressOf _PhotoPath_Stub, AddressOf _PhotoPath_ComputeIsReadOnly, AddressOf _PhotoPath_Validate, AddressOf _PhotoPath_GetImplementationValue, AddressOf _PhotoPath_SetImplementationValue, AddressOf _PhotoPath_OnValueChanged)
        ''' <summary>
        ''' Collection Entry with only three callbacks: stub, referenced entities and the raw
        ''' collection getter. It has no read-only, validation or change callbacks.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Public Shared ReadOnly Employees As EntityCollectionProperty(Of Employee, DetailsClass, Employee).Entry = New EntityCollectionProperty(Of Employee, DetailsClass, Employee).Entry("Employees", AddressOf _Employees_Stub, AddressOf _Employees_GetReferencedEntities, AddressOf _Employees_GetEntityCollection)
        ''' <summary>
        ''' Reference Entry order is name, stub, read-only, validation, core (untyped) getter, typed
        ''' getter, setter, refresh, value-changed. This gives it two more slots than a storage
        ''' Entry.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Public Shared ReadOnly Employee1 As EntityReferenceProperty(Of Employee, DetailsClass, Employee).Entry = New EntityReferenceProperty(Of Employee, DetailsClass, Employee).Entry("Employee1", AddressOf _Employee1_Stub, AddressOf _Employee1_ComputeIsReadOnly, AddressOf _Employee1_Validate, AddressOf _Employee1_GetCoreImplementationValue, AddressOf _Employee1_GetImplementationValue, AddressOf _Employee1_SetImplementationValue, AddressOf _Employee1_Refresh, AddressOf _Employee1_OnValueChanged)
        ''' <summary>
        ''' Virtual collection Entry given only a name and stub. No implementation getter exists for
        ''' OrderHeader.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Public Shared ReadOnly OrderHeader As EntityVirtualCollectionProperty(Of Employee, DetailsClass, Global.LightSwitchApplication.OrderHeader).Entry = New EntityVirtualCollectionProperty(Of Employee, DetailsClass, Global.LightSwitchApplication.OrderHeader).Entry("OrderHeader", AddressOf _OrderHeader_Stub)
        ''' <summary>
        ''' Calendars Entry, built the same way as OrderHeader with only name and stub.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Public Shared ReadOnly Calendars As EntityVirtualCollectionProperty(Of Employee, DetailsClass, Global.LightSwitchApplication.Calendar).Entry = New EntityVirtualCollectionProperty(Of Employee, DetailsClass, Global.LightSwitchApplication.Calendar).Entry("Calendars", AddressOf _Calendars_Stub)

        ''' <summary>
        ''' Stub pattern used for every property. Framework code holding only the shared Entry calls
        ''' this with a callback, a DetailsClass instance and an opaque state object. The stub then
        ''' invokes the callback with that instance's private Data field.
        ''' </summary>
        Private Shared Sub _EmployeeID_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Employee, DetailsClass, Integer).Data), ByVal d As DetailsClass, ByVal sf As Object)
            ' Passes d._EmployeeID to c along with d and sf unchanged. This gives the callback
            ' access to the private per-instance field without it being exposed on DetailsClass.
            c(d, d._EmployeeID, sf)
        End Sub
        ''' <summary>
        ''' Read-only check for the key. It ignores e and always yields False, so no per-entity
        ''' condition locks the key through this callback.
        ''' </summary>
        Private Shared Function _EmployeeID_ComputeIsReadOnly(ByVal e As Employee) As Boolean
            ' The result does not depend on the entity. Every read-only check in this class
            ' follows the same fixed-False form.
            Dim c As Boolean = False
            Return c
        End Function
        ''' <summary>
        ''' Validation callback for the key. The body is empty, so it adds nothing to the results
        ''' builder r.
        ''' </summary>
        Private Shared Sub _EmployeeID_Validate(ByVal e As Employee, ByVal r As EntityValidationResultsBuilder)
        End Sub
        ''' <summary>
        ''' Reads the key straight from the implementation object behind the details.
        ''' </summary>
        Private Shared Function _EmployeeID_GetImplementationValue(ByVal d As DetailsClass) As Integer
            ' ImplementationEntity is typed through IImplementation, so this reaches
            ' IImplementation.EmployeeID.
            Return d.ImplementationEntity.EmployeeID
        End Function
        ''' <summary>
        ''' Empty change callback. Nothing in this class reacts when the key's value is reported as
        ''' changed.
        ''' </summary>
        Private Shared Sub _EmployeeID_OnValueChanged(ByVal e As Employee)
        End Sub

        ''' <summary>
        ''' Stub for LastName. It hands d._LastName to the callback so the framework can work with
        ''' this instance's LastName data.
        ''' </summary>
        Private Shared Sub _LastName_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Employee, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
            c(d, d._LastName, sf)
        End Sub
        ''' <summary>
        ''' Read-only check for LastName. It returns False for every employee.
        ''' </summary>
        Private Shared Function _LastName_ComputeIsReadOnly(ByVal e As Employee) As Boolean
            Dim c As Boolean = False
            Return c
        End Function
        ''' <summary>
        ''' Empty validation. This file places no rule on LastName's content.
        ''' </summary>
        Private Shared Sub _LastName_Validate(ByVal e As Employee, ByVal r As EntityValidationResultsBuilder)
        End Sub
        ''' <summary>
        ''' Get callback that returns the implementation's LastName as stored.
        ''' </summary>
        Private Shared Function _LastName_GetImplementationValue(ByVal d As DetailsClass) As String
            Return d.ImplementationEntity.LastName
        End Function
        ''' <summary>
        ''' Set callback. It writes v directly into the implementation with no conversion.
        ''' </summary>
        Private Shared Sub _LastName_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
            d.ImplementationEntity.LastName = v
        End Sub
        ''' <summary>
        ''' Empty change callback for LastName.
        ''' </summary>
        Private Shared Sub _LastName_OnValueChanged(ByVal e As Employee)
        End Sub

        ''' <summary>
        ''' Stub for FirstName, giving the callback the _FirstName data of instance d.
        ''' </summary>
        Private Shared Sub _FirstName_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Employee, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
            c(d, d._FirstName, sf)
        End Sub
        ''' <summary>
        ''' Read-only check for FirstName, fixed at False.
        ''' </summary>
        Private Shared Function _FirstName_ComputeIsReadOnly(ByVal e As Employee) As Boolean
            Dim c As Boolean = False
            Return c
        End Function
        ''' <summary>
        ''' Empty validation for FirstName.
        ''' </summary>
        Private Shared Sub _FirstName_Validate(ByVal e As Employee, ByVal r As EntityValidationResultsBuilder)
        End Sub
        ''' <summary>
        ''' Reads FirstName from the implementation.
        ''' </summary>
        Private Shared Function _FirstName_GetImplementationValue(ByVal d As DetailsClass) As String
            Return d.ImplementationEntity.FirstName
        End Function
        ''' <summary>
        ''' Writes FirstName to the implementation unchanged.
        ''' </summary>
        Private Shared Sub _FirstName_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
            d.ImplementationEntity.FirstName = v
        End Sub
        Private Shared Sub _FirstName_OnValueChanged(ByVal e As Employee)
        End Sub

        ''' <summary>
        ''' Stub for Title. It passes d._Title to the callback.
        ''' </summary>
        Private Shared Sub _Title_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Employee, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
            c(d, d._Title, sf)
        End Sub
        ''' <summary>
        ''' Read-only check for Title, fixed at False.
        ''' </summary>
        Private Shared Function _Title_ComputeIsReadOnly(ByVal e As Employee) As Boolean
            Dim c As Boolean = False
            Return c
        End Function
        Private Shared Sub _Title_Validate(ByVal e As Employee, ByVal r As EntityValidationResultsBuilder)
        End Sub
        ''' <summary>
        ''' Reads Title from the implementation object.
        ''' </summary>
        Private Shared Function _Title_GetImplementationValue(ByVal d As DetailsClass) As String
            Return d.ImplementationEntity.Title
        End Function
        ''' <summary>
        ''' Writes Title to the implementation as given.
        ''' </summary>
        Private Shared Sub _Title_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
            d.ImplementationEntity.Title = v
        End Sub
        Private Shared Sub _Title_OnValueChanged(ByVal e As Employee)
        End Sub

        ''' <summary>
        ''' Stub for TitleOfCourtesy, passing d._TitleOfCourtesy.
        ''' </summary>
        Private Shared Sub _TitleOfCourtesy_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Employee, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
            c(d, d._TitleOfCourtesy, sf)
        End Sub
        ''' <summary>
        ''' Read-only check for TitleOfCourtesy, fixed at False.
        ''' </summary>
        Private Shared Function _TitleOfCourtesy_ComputeIsReadOnly(ByVal e As Employee) As Boolean
            Dim c As Boolean = False
            Return c
        End Function
        Private Shared Sub _TitleOfCourtesy_Validate(ByVal e As Employee, ByVal r As EntityValidationResultsBuilder)
        End Sub
        ''' <summary>
        ''' Reads TitleOfCourtesy from the implementation.
        ''' </summary>
        Private Shared Function _TitleOfCourtesy_GetImplementationValue(ByVal d As DetailsClass) As String
            Return d.ImplementationEntity.TitleOfCourtesy
        End Function
        ''' <summary>
        ''' Writes TitleOfCourtesy without conversion.
        ''' </summary>
        Private Shared Sub _TitleOfCourtesy_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
            d.ImplementationEntity.TitleOfCourtesy = v
        End Sub
        Private Shared Sub _TitleOfCourtesy_OnValueChanged(ByVal e As Employee)
        End Sub

        ''' <summary>
        ''' Stub for BirthDate, passing the Date? data field.
        ''' </summary>
        Private Shared Sub _BirthDate_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Employee, DetailsClass, Date?).Data), ByVal d As DetailsClass, ByVal sf As Object)
            c(d, d._BirthDate, sf)
        End Sub
        ''' <summary>
        ''' Read-only check for BirthDate, fixed at False.
        ''' </summary>
        Private Shared Function _BirthDate_ComputeIsReadOnly(ByVal e As Employee) As Boolean
            Dim c As Boolean = False
            Return c
        End Function
        ''' <summary>
        ''' Empty validation. This file does not check whether a birth date is in a sensible range.
        ''' </summary>
        Private Shared Sub _BirthDate_Validate(ByVal e As Employee, ByVal r As EntityValidationResultsBuilder)
        End Sub
        ''' <summary>
        ''' Reads the stored nullable date. A value that was set through this Entry has already
        ''' passed through TruncateDate.
        ''' </summary>
        Private Shared Function _BirthDate_GetImplementationValue(ByVal d As DetailsClass) As Date?
            Return d.ImplementationEntity.BirthDate
        End Function
        ''' <summary>
        ''' Set callback for BirthDate. It differs from the string setters by routing the value
        ''' through TruncateDate on BusinessDetails before storing it.
        ''' </summary>
        Private Shared Sub _BirthDate_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Date?)
            ' The implementation receives TruncateDate's result, not v itself. Code that needs the
            ' exact assigned value must not rely on reading it back.
            d.ImplementationEntity.BirthDate = BusinessDetails(Of Employee, DetailsClass).TruncateDate(v)
        End Sub
        Private Shared Sub _BirthDate_OnValueChanged(ByVal e As Employee)
        End Sub

        ''' <summary>
        ''' Stub for HireDate, passing the Date? data field.
        ''' </summary>
        Private Shared Sub _HireDate_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Employee, DetailsClass, Date?).Data), ByVal d As DetailsClass, ByVal sf As Object)
            c(d, d._HireDate, sf)
        End Sub
        ''' <summary>
        ''' Read-only check for HireDate, fixed at False.
        ''' </summary>
        Private Shared Function _HireDate_ComputeIsReadOnly(ByVal e As Employee) As Boolean
            Dim c As Boolean = False
            Return c
        End Function
        ''' <summary>
        ''' Empty validation. No ordering between HireDate and BirthDate is enforced here.
        ''' </summary>
        Private Shared Sub _HireDate_Validate(ByVal e As Employee, ByVal r As EntityValidationResultsBuilder)
        End Sub
        ''' <summary>
        ''' Reads the stored nullable HireDate.
        ''' </summary>
        Private Shared Function _HireDate_GetImplementationValue(ByVal d As DetailsClass) As Date?
            Return d.ImplementationEntity.HireDate
        End Function
        ''' <summary>
        ''' Set callback for HireDate. Like BirthDate, it routes through TruncateDate.
        ''' </summary>
        Private Shared Sub _HireDate_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Date?)
            ' Stores TruncateDate's result for HireDate.
            d.ImplementationEntity.HireDate = BusinessDetails(Of Employee, DetailsClass).TruncateDate(v)
        End Sub
        Private Shared Sub _HireDate_OnValueChanged(ByVal e As Employee)
        End Sub

        ''' <summary>
        ''' Stub for Address, passing d._Address.
        ''' </summary>
        Private Shared Sub _Address_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Employee, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
            c(d, d._Address, sf)
        End Sub
        ''' <summary>
        ''' Read-only check for Address, fixed at False.
        ''' </summary>
        Private Shared Function _Address_ComputeIsReadOnly(ByVal e As Employee) As Boolean
            Dim c As Boolean = False
            Return c
        End Function
        Private Shared Sub _Address_Validate(ByVal e As Employee, ByVal r As EntityValidationResultsBuilder)
        End Sub
        ''' <summary>
        ''' Reads Address from the implementation.
        ''' </summary>
        Private Shared Function _Address_GetImplementationValue(ByVal d As DetailsClass) As String
            Return d.ImplementationEntity.Address
        End Function
        ''' <summary>
        ''' Writes Address unchanged.
        ''' </summary>
        Private Shared Sub _Address_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
            d.ImplementationEntity.Address = v
        End Sub
        Private Shared Sub _Address_OnValueChanged(ByVal e As Employee)
        End Sub

        ''' <summary>
        ''' Stub for City, passing d._City.
        ''' </summary>
        Private Shared Sub _City_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Employee, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
            c(d, d._City, sf)
        End Sub
        ''' <summary>
        ''' Read-only check for City, fixed at False.
        ''' </summary>
        Private Shared Function _City_ComputeIsReadOnly(ByVal e As Employee) As Boolean
            Dim c As Boolean = False
            Return c
        End Function
        Private Shared Sub _City_Validate(ByVal e As Employee, ByVal r As EntityValidationResultsBuilder)
        End Sub
        ''' <summary>
        ''' Reads City from the implementation.
        ''' </summary>
        Private Shared Function _City_GetImplementationValue(ByVal d As DetailsClass) As String
            Return d.ImplementationEntity.City
        End Function
        ''' <summary>
        ''' Writes City unchanged.
        ''' </summary>
        Private Shared Sub _City_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
            d.ImplementationEntity.City = v
        End Sub
        Private Shared Sub _City_OnValueChanged(ByVal e As Employee)
        End Sub

        ''' <summary>
        ''' Stub for Region, passing d._Region.
        ''' </summary>
        Private Shared Sub _Region_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Employee, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
            c(d, d._Region, sf)
        End Sub
        ''' <summary>
        ''' Read-only check for Region, fixed at False.
        ''' </summary>
        Private Shared Function _Region_ComputeIsReadOnly(ByVal e As Employee) As Boolean
            Dim c As Boolean = False
            Return c
        End Function
        Private Shared Sub _Region_Validate(ByVal e As Employee, ByVal r As EntityValidationResultsBuilder)
        End Sub
        ''' <summary>
        ''' Reads Region from the implementation.
        ''' </summary>
        Private Shared Function _Region_GetImplementationValue(ByVal d As DetailsClass) As String
            Return d.ImplementationEntity.Region
        End Function
        ''' <summary>
        ''' Writes Region unchanged.
        ''' </summary>
        Private Shared Sub _Region_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
            d.ImplementationEntity.Region = v
        End Sub
        Private Shared Sub _Region_OnValueChanged(ByVal e As Employee)
        End Sub

        ''' <summary>
        ''' Stub for PostalCode, passing d._PostalCode.
        ''' </summary>
        Private Shared Sub _PostalCode_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Employee, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
            c(d, d._PostalCode, sf)
        End Sub
        ''' <summary>
        ''' Read-only check for PostalCode, fixed at False.
        ''' </summary>
        Private Shared Function _PostalCode_ComputeIsReadOnly(ByVal e As Employee) As Boolean
            Dim c As Boolean = False
            Return c
        End Function
        ''' <summary>
        ''' Empty validation. No postal-code format is checked here.
        ''' </summary>
        Private Shared Sub _PostalCode_Validate(ByVal e As Employee, ByVal r As EntityValidationResultsBuilder)
        End Sub
        ''' <summary>
        ''' Reads PostalCode from the implementation.
        ''' </summary>
        Private Shared Function _PostalCode_GetImplementationValue(ByVal d As DetailsClass) As String
            Return d.ImplementationEntity.PostalCode
        End Function
        ''' <summary>
        ''' Writes PostalCode unchanged.
        ''' </summary>
        Private Shared Sub _PostalCode_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
            d.ImplementationEntity.PostalCode = v
        End Sub
        Private Shared Sub _PostalCode_OnValueChanged(ByVal e As Employee)
        End Sub

        ''' <summary>
        ''' Stub for Country, passing d._Country.
        ''' </summary>
        Private Shared Sub _Country_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Employee, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
            c(d, d._Country, sf)
        End Sub
        ''' <summary>
        ''' Read-only check for Country, fixed at False.
        ''' </summary>
        Private Shared Function _Country_ComputeIsReadOnly(ByVal e As Employee) As Boolean
            Dim c As Boolean = False
            Return c
        End Function
        Private Shared Sub _Country_Validate(ByVal e As Employee, ByVal r As EntityValidationResultsBuilder)
        End Sub
        ''' <summary>
        ''' Reads Country from the implementation.
        ''' </summary>
        Private Shared Function _Country_GetImplementationValue(ByVal d As DetailsClass) As String
            Return d.ImplementationEntity.Country
        End Function
        ''' <summary>
        ''' Writes Country unchanged.
        ''' </summary>
        Private Shared Sub _Country_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
            d.ImplementationEntity.Country = v
        End Sub
        Private Shared Sub _Country_OnValueChanged(ByVal e As Employee)
        End Sub

        ''' <summary>
        ''' Stub for HomePhone, passing d._HomePhone.
        ''' </summary>
        Private Shared Sub _HomePhone_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Employee, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
            c(d, d._HomePhone, sf)
        End Sub
        ''' <summary>
        ''' Read-only check for HomePhone, fixed at False.
        ''' </summary>
        Private Shared Function _HomePhone_ComputeIsReadOnly(ByVal e As Employee) As Boolean
            Dim c As Boolean = False
            Return c
        End Function
        Private Shared Sub _HomePhone_Validate(ByVal e As Employee, ByVal r As EntityValidationResultsBuilder)
        End Sub
        ''' <summary>
        ''' Reads HomePhone from the implementation.
        ''' </summary>
        Private Shared Function _HomePhone_GetImplementationValue(ByVal d As DetailsClass) As String
            Return d.ImplementationEntity.HomePhone
        End Function
        ''' <summary>
        ''' Writes HomePhone unchanged.
        ''' </summary>
        Private Shared Sub _HomePhone_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
            d.ImplementationEntity.HomePhone = v
        End Sub
        Private Shared Sub _HomePhone_OnValueChanged(ByVal e As Employee)
        End Sub

        ''' <summary>
        ''' Stub for Extension, passing d._Extension.
        ''' </summary>
        Private Shared Sub _Extension_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Employee, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
            c(d, d._Extension, sf)
        End Sub
        ''' <summary>
        ''' Read-only check for Extension, fixed at False.
        ''' </summary>
        Private Shared Function _Extension_ComputeIsReadOnly(ByVal e As Employee) As Boolean
            Dim c As Boolean = False
            Return c
        End Function
        Private Shared Sub _Extension_Validate(ByVal e As Employee, ByVal r As EntityValidationResultsBuilder)
        End Sub
        ''' <summary>
        ''' Reads Extension from the implementation.
        ''' </summary>
        Private Shared Function _Extension_GetImplementationValue(ByVal d As DetailsClass) As String
            Return d.ImplementationEntity.Extension
        End Function
        ''' <summary>
        ''' Writes Extension unchanged.
        ''' </summary>
        Private Shared Sub _Extension_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
            d.ImplementationEntity.Extension = v
        End Sub
        Private Shared Sub _Extension_OnValueChanged(ByVal e As Employee)
        End Sub

        ''' <summary>
        ''' Stub for Photo, passing the Byte() data field.
        ''' </summary>
        Private Shared Sub _Photo_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Employee, DetailsClass, Byte()).Data), ByVal d As DetailsClass, ByVal sf As Object)
            c(d, d._Photo, sf)
        End Sub
        ''' <summary>
        ''' Read-only check for Photo, fixed at False.
        ''' </summary>
        Private Shared Function _Photo_ComputeIsReadOnly(ByVal e As Employee) As Boolean
            Dim c As Boolean = False
            Return c
        End Function
        ''' <summary>
        ''' Empty validation. No size limit on the photo bytes is applied here.
        ''' </summary>
        Private Shared Sub _Photo_Validate(ByVal e As Employee, ByVal r As EntityValidationResultsBuilder)
        End Sub
        ''' <summary>
        ''' Returns the implementation's Photo array.
        ''' </summary>
        Private Shared Function _Photo_GetImplementationValue(ByVal d As DetailsClass) As Byte()
            Return d.ImplementationEntity.Photo
        End Function
        ''' <summary>
        ''' Assigns v to the implementation's Photo with no conversion.
        ''' </summary>
        Private Shared Sub _Photo_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Byte())
            d.ImplementationEntity.Photo = v
        End Sub
        Private Shared Sub _Photo_OnValueChanged(ByVal e As Employee)
        End Sub

        ''' <summary>
        ''' Stub for Notes, passing d._Notes.
        ''' </summary>
        Private Shared Sub _Notes_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Employee, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
            c(d, d._Notes, sf)
        End Sub
        ''' <summary>
        ''' Read-only check for Notes, fixed at False.
        ''' </summary>
        Private Shared Function _Notes_ComputeIsReadOnly(ByVal e As Employee) As Boolean
            Dim c As Boolean = False
            Return c
        End Function
        Private Shared Sub _Notes_Validate(ByVal e As Employee, ByVal r As EntityValidationResultsBuilder)
        End Sub
        ''' <summary>
        ''' Reads Notes from the implementation.
        ''' </summary>
        Private Shared Function _Notes_GetImplementationValue(ByVal d As DetailsClass) As String
            Return d.ImplementationEntity.Notes
        End Function
        ''' <summary>
        ''' Writes Notes unchanged.
        ''' </summary>
        Private Shared Sub _Notes_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
            d.ImplementationEntity.Notes = v
        End Sub
        Private Shared Sub _Notes_OnValueChanged(ByVal e As Employee)
        End Sub

        ''' <summary>
        ''' Stub for PhotoPath, passing d._PhotoPath.
        ''' </summary>
        Private Shared Sub _PhotoPath_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Employee, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
            c(d, d._PhotoPath, sf)
        End Sub
        ''' <summary>
        ''' Read-only check for PhotoPath, fixed at False.
        ''' </summary>
        Private Shared Function _PhotoPath_ComputeIsReadOnly(ByVal e As Employee) As Boolean
            Dim c As Boolean = False
            Return c
        End Function
        Private Shared Sub _PhotoPath_Validate(ByVal e As Employee, ByVal r As EntityValidationResultsBuilder)
        End Sub
        ''' <summary>
        ''' Reads PhotoPath from the implementation.
        ''' </summary>
        Private Shared Function _PhotoPath_GetImplementationValue(ByVal d As DetailsClass) As String
            Return d.ImplementationEntity.PhotoPath
        End Function
        ''' <summary>
        ''' Writes PhotoPath unchanged.
        ''' </summary>
        Private Shared Sub _PhotoPath_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
            d.ImplementationEntity.PhotoPath = v
        End Sub
        Private Shared Sub _PhotoPath_OnValueChanged(ByVal e As Employee)
        End Sub

        ''' <summary>
        ''' Stub for the Employees collection. It hands d._Employees, a collection Data field, to
        ''' the callback.
        ''' </summary>
        Private Shared Sub _Employees_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityCollectionProperty(Of Employee, DetailsClass, Employee).Data), ByVal d As DetailsClass, ByVal sf As Object)
            c(d, d._Employees, sf)
        End Sub
        ''' <summary>
        ''' Returns the Employee entities related through this collection. It delegates to
        ''' GetReferencedEntities with the shared Employees Entry and this instance's _Employees
        ''' data.
        ''' </summary>
        Private Shared Function _Employees_GetReferencedEntities(ByVal d As DetailsClass) As IEnumerable(Of Employee)
            ' The type arguments fix both the element type and the details type as Employee and
            ' DetailsClass, so the result comes back already typed as IEnumerable(Of Employee).
            Return d.GetReferencedEntities(Of Employee, DetailsClass)(Employees, d._Employees)
        End Function
        ''' <summary>
        ''' Returns the raw collection from the implementation. It is typed as non-generic
        ''' IEnumerable because that is how IImplementation declares Employees.
        ''' </summary>
        Private Shared Function _Employees_GetEntityCollection(ByVal d As DetailsClass) As System.Collections.IEnumerable
            ' No wrapping or filtering is done here. Converting to Employee entities is left to
            ' GetReferencedEntities above.
            Return d.ImplementationEntity.Employees
        End Function

        ''' <summary>
        ''' Stub for the Employee1 reference. It passes d._Employee1 to the callback.
        ''' </summary>
        Private Shared Sub _Employee1_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityReferenceProperty(Of Employee, DetailsClass, Employee).Data), ByVal d As DetailsClass, ByVal sf As Object)
            c(d, d._Employee1, sf)
        End Sub
        ''' <summary>
        ''' Read-only check for Employee1. It returns False, so the reference can be reassigned.
        ''' </summary>
        Private Shared Function _Employee1_ComputeIsReadOnly(ByVal e As Employee) As Boolean
            Dim c As Boolean = False
            Return c
        End Function
        ''' <summary>
        ''' Empty validation. Nothing in this file prevents an employee from referring to itself
        ''' through Employee1.
        ''' </summary>
        Private Shared Sub _Employee1_Validate(ByVal e As Employee, ByVal r As EntityValidationResultsBuilder)
        End Sub
        ''' <summary>
        ''' Core getter. It returns the untyped implementation object held by the implementation's
        ''' Employee1, before any conversion to an Employee entity.
        ''' </summary>
        Private Shared Function _Employee1_GetCoreImplementationValue(ByVal d As DetailsClass) As Global.Microsoft.LightSwitch.Internal.IEntityImplementation
            Return d.ImplementationEntity.Employee1
        End Function
        ''' <summary>
        ''' Typed getter. GetImplementationValue uses the Employee1 Entry and this instance's
        ''' reference data to produce an Employee, which Employee.Employee1 exposes.
        ''' </summary>
        Private Shared Function _Employee1_GetImplementationValue(ByVal d As DetailsClass) As Employee
            Return d.GetImplementationValue(Of Employee, DetailsClass)(Employee1, d._Employee1)
        End Function
        ''' <summary>
        ''' Typed setter. It hands the details helper the Entry, the reference data, a lambda that
        ''' performs the implementation-side assignment, and the new Employee.
        ''' </summary>
        Private Shared Sub _Employee1_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Employee)
            ' The lambda receives the implementation i and an implementation value ev and assigns
            ' ev to i.Employee1. The conversion from Employee v to ev is left to
            ' SetImplementationValue.
            d.SetImplementationValue(Of Employee, DetailsClass)(Employee1, d._Employee1, Sub(i As IImplementation, ev As Global.Microsoft.LightSwitch.Internal.IEntityImplementation) i.Employee1 = ev, v)
        End Sub
        ''' <summary>
        ''' Refresh callback. It asks the details helper to refresh the Employee1 navigation using
        ''' the same Entry and data field as the getter and setter.
        ''' </summary>
        Private Shared Sub _Employee1_Refresh(ByVal d As DetailsClass)
            ' Typed to Employee so the refreshed navigation value matches the reference's element
            ' type.
            d.RefreshNavigationProperty(Of Employee)(Employee1, d._Employee1)
        End Sub
        ''' <summary>
        ''' Empty change callback for Employee1. Nothing here reacts when the reference is reported
        ''' as changed.
        ''' </summary>
        Private Shared Sub _Employee1_OnValueChanged(ByVal e As Employee)
        End Sub

        ''' <summary>
        ''' Stub for the OrderHeader virtual collection. It is the only callback that collection's
        ''' Entry carries.
        ''' </summary>
        Private Shared Sub _OrderHeader_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityVirtualCollectionProperty(Of Employee, DetailsClass, Global.LightSwitchApplication.OrderHeader).Data), ByVal d As DetailsClass, ByVal sf As Object)
            ' Passes this instance's _OrderHeader data to the callback with the state sf
            ' unchanged.
            c(d, d._OrderHeader, sf)
        End Sub

        ''' <summary>
        ''' Stub for the Calendars virtual collection, matching the OrderHeader pattern.
        ''' </summary>
        Private Shared Sub _Calendars_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityVirtualCollectionProperty(Of Employee, DetailsClass, Global.LightSwitchApplication.Calendar).Data), ByVal d As DetailsClass, ByVal sf As Object)
            ' Passes this instance's _Calendars data to the callback.
            c(d, d._Calendars, sf)
        End Sub

    End Class

    ''' <summary>
    ''' Contract the implementation object must meet. Every get and set callback above reaches
    ''' ImplementationEntity through these members. Adding or retyping a property means keeping this
    ''' interface, the Entry and the callbacks in step.
    ''' </summary>
    Public Interface IImplementation
        Inherits Global.Microsoft.LightSwitch.Internal.IEntityImplementation

        ''' <summary>
        ''' Read-only here, matching the Entry's missing set callback and the read-only
        ''' Employee.EmployeeID.
        ''' </summary>
        ReadOnly Property EmployeeID As Integer
        Property LastName As String
        Property FirstName As String
        Property Title As String
        Property TitleOfCourtesy As String
        ''' <summary>
        ''' Nullable date, like HireDate. Truncated values set through the Entry land here.
        ''' </summary>
        Property BirthDate As Date?
        Property HireDate As Date?
        Property Address As String
        Property City As String
        Property Region As String
        Property PostalCode As String
        Property Country As String
        Property HomePhone As String
        Property Extension As String
        ''' <summary>
        ''' Byte array member that the Photo get and set callbacks use directly.
        ''' </summary>
        Property Photo As Byte()
        Property Notes As String
        Property PhotoPath As String
        ''' <summary>
        ''' Non-generic and read-only. _Employees_GetEntityCollection returns it as is, and typed
        ''' access goes through GetReferencedEntities.
        ''' </summary>
        ReadOnly Property Employees As System.Collections.IEnumerable
        ''' <summary>
        ''' Typed as the framework's IEntityImplementation rather than Employee. The Employee1
        ''' callbacks convert between this raw value and the typed entity.
        ''' </summary>
        Property Employee1 As Global.Microsoft.LightSwitch.Internal.IEntityImplementation
    End Interface

End Class

End Class
