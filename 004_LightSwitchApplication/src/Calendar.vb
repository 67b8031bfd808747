Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework
Imports Microsoft.LightSwitch.Framework.Base
Imports Microsoft.LightSwitch.Details.Framework
Imports Microsoft.LightSwitch.Details.Framework.Base
Imports Microsoft.LightSwitch.Internal

''' <summary>
''' Calendar holds no field values itself. Every property reads and writes through EntityDetails
''' with an entry from PropertySetProperties, so a new property needs an entry, a backing data
''' field, a PropertySet getter and, for stored values, an IImplementation member.
''' </summary>
<GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
Public NotInheritable Class Calendar
    Inherits EntityObject(Of Calendar, Calendar.DetailsClass)

    ''' <summary>
    ''' Parameterless constructor. All setup happens in the overload below, so an entity built
    ''' either way runs the same Initialize call before any property is used.
    ''' </summary>
    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub New()
        ' Chains with a Nothing entity set, so this entity is not created through any set.
        ' DataWorkspace below reaches the workspace only through Details.EntitySet.
        Me.New(CType(Nothing, EntitySet(Of Calendar)))
    End Sub

    ''' <summary>
    ''' The factory __Calendar_CreateNew in DetailsClass calls this constructor with the set the
    ''' entity is created for. The set goes to the base EntityObject as given.
    ''' </summary>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCode()>
    Public Sub New(ByVal entitySet As EntitySet(Of Calendar))
        ' The base constructor must run before Initialize, which works on this instance's details.
        MyBase.New(entitySet)
        ' Sets up the per-instance details object. Every property accessor in this class goes
        ' through EntityDetails, so no property can be used before this line.
        EntityDetails(Of Calendar, Calendar.DetailsClass).Initialize(Me)
    End Sub

#Region "Business Methods"
'
' Business methods related to this entity can be added below. 
'
#End Region

    ''' <summary>
    ''' Resolves to the running application instance each time it is read; no value is cached.
    ''' </summary>
    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Private ReadOnly Property Application As IApplication(Of DataWorkspace)
        Get
            ' Reads LightSwitchApplication.Application.Current on every access and returns it as
            ' IApplication(Of DataWorkspace), so members of this class get the application typed
            ' to this project's DataWorkspace without a cast.
            Return LightSwitchApplication.Application.Current
        End Get
    End Property
    ''' <summary>
    ''' Private route to the data workspace for code added in the Business Methods region. Unlike
    ''' Application, which reads a global, it depends on the set this particular entity belongs to.
    ''' </summary>
    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Private ReadOnly Property DataWorkspace As DataWorkspace
        Get
            ' The workspace is found by walking from the entity set to its data service and then
            ' to that service's workspace. The walk uses the set this entity belongs to.
            Dim _entitySet As EntitySet(Of Calendar) = Me.Details.EntitySet
            ' Me.Details.EntitySet is read once into a local. If that local is Nothing, the
            ' .Details access here throws NullReferenceException before the DirectCast below is
            ' reached.
            Dim _dataService = _entitySet.Details.DataService
            ' DirectCast throws if the service's workspace is not this application's DataWorkspace
            ' type; it does not return Nothing.
            Return DirectCast(_dataService.Details.DataWorkspace, DataWorkspace)
        End Get
    End Property

    ''' <summary>
    ''' Plain String column with no read-only rule, no validation rule and an empty change hook. The
    ''' Title entry's callbacks copy the value to and from ImplementationEntity.Title.
    ''' </summary>
    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property Title As String
        Get
            ' Getter and setter must use the same entry. A mismatched entry would read one column
            ' and write another.
            Return EntityDetails(Of Calendar, Calendar.DetailsClass).GetValue(Of String)(Me, Calendar.DetailsClass.PropertySetProperties.Title)
        End Get
        Set(ByVal value As String)
            ' Passing Me lets the single, per-type Title entry act on this instance's own
            ' DetailsClass, whose _Title field holds the per-instance data.
            EntityDetails(Of Calendar, Calendar.DetailsClass).SetValue(Of String)(Me, Calendar.DetailsClass.PropertySetProperties.Title, value)
        End Set
    End Property

    ''' <summary>
    ''' Follows the Title pattern: a writable String column whose callbacks copy the value to and
    ''' from ImplementationEntity.Location with no change.
    ''' </summary>
    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property Location As String
        Get
            ' The Location callbacks substitute no default, so this returns Nothing whenever the
            ' stored item holds no location.
            Return EntityDetails(Of Calendar, Calendar.DetailsClass).GetValue(Of String)(Me, Calendar.DetailsClass.PropertySetProperties.Location)
        End Get
        Set(ByVal value As String)
            ' No trimming or length check happens on this path. _Location_Validate is empty, so
            ' any string, including Nothing, is stored.
            EntityDetails(Of Calendar, Calendar.DetailsClass).SetValue(Of String)(Me, Calendar.DetailsClass.PropertySetProperties.Location, value)
        End Set
    End Property

    ''' <summary>
    ''' Date? column. On the way in, its value passes through ClearDateTimeKind. On the way out,
    ''' reads return whatever ImplementationEntity.StartTime holds.
    ''' </summary>
    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property StartTime As Date?
        Get
            ' Nullable: Nothing means no start time is set.
            Return EntityDetails(Of Calendar, Calendar.DetailsClass).GetValue(Of Date?)(Me, Calendar.DetailsClass.PropertySetProperties.StartTime)
        End Get
        Set(ByVal value As Date?)
            ' Assigning Nothing clears the start time. Any value set here goes to storage through
            ' _StartTime_SetImplementationValue in PropertySetProperties.
            EntityDetails(Of Calendar, Calendar.DetailsClass).SetValue(Of Date?)(Me, Calendar.DetailsClass.PropertySetProperties.StartTime, value)
        End Set
    End Property

    ''' <summary>
    ''' EndTime mirrors StartTime: it is nullable and writable, and its stored value also passes
    ''' through ClearDateTimeKind.
    ''' </summary>
    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property EndTime As Date?
        Get
            ' Nothing means no end time is set, the same convention StartTime uses.
            Return EntityDetails(Of Calendar, Calendar.DetailsClass).GetValue(Of Date?)(Me, Calendar.DetailsClass.PropertySetProperties.EndTime)
        End Get
        Set(ByVal value As Date?)
            ' Setting EndTime alone leaves StartTime untouched. The two are independent columns
            ' with separate entries, backing data and empty change hooks.
            EntityDetails(Of Calendar, Calendar.DetailsClass).SetValue(Of Date?)(Me, Calendar.DetailsClass.PropertySetProperties.EndTime, value)
        End Set
    End Property

    ''' <summary>
    ''' Free-text String column. The Description callbacks store it and read it back without change.
    ''' </summary>
    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property Description As String
        Get
            ' Returns whatever ImplementationEntity.Description holds, including Nothing.
            Return EntityDetails(Of Calendar, Calendar.DetailsClass).GetValue(Of String)(Me, Calendar.DetailsClass.PropertySetProperties.Description)
        End Get
        Set(ByVal value As String)
            ' No length or content rule is applied on this path, because _Description_Validate is
            ' empty.
            EntityDetails(Of Calendar, Calendar.DetailsClass).SetValue(Of String)(Me, Calendar.DetailsClass.PropertySetProperties.Description, value)
        End Set
    End Property

    ''' <summary>
    ''' Nullable flag: Nothing is distinct from False, so check HasValue before treating it as a yes
    ''' or no.
    ''' </summary>
    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property AllDayEvent As Boolean?
        Get
            ' In VB, an If on a Boolean? that is Nothing takes the Else branch, the same as False,
            ' so a plain If test cannot tell those two states apart.
            Return EntityDetails(Of Calendar, Calendar.DetailsClass).GetValue(Of Boolean?)(Me, Calendar.DetailsClass.PropertySetProperties.AllDayEvent)
        End Get
        Set(ByVal value As Boolean?)
            ' Stores the value as given. Nothing, True and False all reach
            ' ImplementationEntity.AllDayEvent with no change.
            EntityDetails(Of Calendar, Calendar.DetailsClass).SetValue(Of Boolean?)(Me, Calendar.DetailsClass.PropertySetProperties.AllDayEvent, value)
        End Set
    End Property

    ''' <summary>
    ''' Nullable flag like AllDayEvent. Nothing is not the same as False.
    ''' </summary>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCode()>
    Public Property Recurrence As Boolean?
        Get
            ' Read through the Recurrence entry. No default replaces Nothing on the way out.
            Return EntityDetails(Of Calendar, Calendar.DetailsClass).GetValue(Of Boolean?)(Me, Calendar.DetailsClass.PropertySetProperties.Recurrence)
        End Get
        Set(ByVal value As Boolean?)
            ' Written without change to ImplementationEntity.Recurrence.
            ' _Recurrence_OnValueChanged is empty, so setting this updates no other column.
            EntityDetails(Of Calendar, Calendar.DetailsClass).SetValue(Of Boolean?)(Me, Calendar.DetailsClass.PropertySetProperties.Recurrence, value)
        End Set
    End Property

    ''' <summary>
    ''' Nullable flag: Nothing, True and False are three separate states.
    ''' </summary>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCode()>
    Public Property Workspace As Boolean?
        Get
            ' This Boolean? column is distinct from the private DataWorkspace property above,
            ' which is the data workspace reached through the entity set.
            Return EntityDetails(Of Calendar, Calendar.DetailsClass).GetValue(Of Boolean?)(Me, Calendar.DetailsClass.PropertySetProperties.Workspace)
        End Get
        Set(ByVal value As Boolean?)
            ' Written without change to ImplementationEntity.Workspace.
            EntityDetails(Of Calendar, Calendar.DetailsClass).SetValue(Of Boolean?)(Me, Calendar.DetailsClass.PropertySetProperties.Workspace, value)
        End Set
    End Property

    ''' <summary>
    ''' String column with no list of allowed values enforced here. Any string, or Nothing, is
    ''' stored.
    ''' </summary>
    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property Category As String
        Get
            ' Read through the Category entry from ImplementationEntity.Category.
            Return EntityDetails(Of Calendar, Calendar.DetailsClass).GetValue(Of String)(Me, Calendar.DetailsClass.PropertySetProperties.Category)
        End Get
        Set(ByVal value As String)
            ' Stored as given. No rule here ties Category to ContentType or to any other column.
            EntityDetails(Of Calendar, Calendar.DetailsClass).SetValue(Of String)(Me, Calendar.DetailsClass.PropertySetProperties.Category, value)
        End Set
    End Property

    ''' <summary>
    ''' Writable String column with the same plain get and set path as Title.
    ''' </summary>
    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property LastName As String
        Get
            ' Reads ImplementationEntity.LastName through the LastName entry.
            Return EntityDetails(Of Calendar, Calendar.DetailsClass).GetValue(Of String)(Me, Calendar.DetailsClass.PropertySetProperties.LastName)
        End Get
        Set(ByVal value As String)
            ' No link is kept between LastName and the Employee reference. Both change hooks are
            ' empty, so setting one does not change the other.
            EntityDetails(Of Calendar, Calendar.DetailsClass).SetValue(Of String)(Me, Calendar.DetailsClass.PropertySetProperties.LastName, value)
        End Set
    End Property

    ''' <summary>
    ''' Writable String, unlike ContentTypeID below, which lacks a setter at all three of its
    ''' layers.
    ''' </summary>
    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property ContentType As String
        Get
            ' Reads ImplementationEntity.ContentType without change.
            Return EntityDetails(Of Calendar, Calendar.DetailsClass).GetValue(Of String)(Me, Calendar.DetailsClass.PropertySetProperties.ContentType)
        End Get
        Set(ByVal value As String)
            ' Changing ContentType does not touch ContentTypeID. They are separate entries, and
            ' _ContentType_OnValueChanged is empty.
            EntityDetails(Of Calendar, Calendar.DetailsClass).SetValue(Of String)(Me, Calendar.DetailsClass.PropertySetProperties.ContentType, value)
        End Set
    End Property

    ''' <summary>
    ''' Exposed without a setter. The value comes only from storage.
    ''' </summary>
    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public ReadOnly Property ContentTypeID As String
        Get
            ' The ContentTypeID entry was built with a Nothing set callback, so reading is the
            ' only operation this property offers.
            Return EntityDetails(Of Calendar, Calendar.DetailsClass).GetValue(Of String)(Me, Calendar.DetailsClass.PropertySetProperties.ContentTypeID)
        End Get
    End Property

    ''' <summary>
    ''' Read-only and non-nullable. It reads 0 before storage assigns one.
    ''' </summary>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCode()>
    Public ReadOnly Property Id As Integer
        Get
            ' GetValue(Of Integer) yields a plain number, so code looking for an unsaved entity
            ' cannot test Id Is Nothing the way it can with the Date? columns.
            Return EntityDetails(Of Calendar, Calendar.DetailsClass).GetValue(Of Integer)(Me, Calendar.DetailsClass.PropertySetProperties.Id)
        End Get
    End Property

    ''' <summary>
    ''' Read-only timestamp supplied by storage. Nothing until the entry has been stored.
    ''' </summary>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCode()>
    Public ReadOnly Property Modified As Date?
        Get
            ' No ClearDateTimeKind step applies here, unlike the writable StartTime and EndTime,
            ' because no set callback exists for Modified.
            Return EntityDetails(Of Calendar, Calendar.DetailsClass).GetValue(Of Date?)(Me, Calendar.DetailsClass.PropertySetProperties.Modified)
        End Get
    End Property

    ''' <summary>
    ''' Read-only Date? supplied by storage, following the Modified pattern: Nothing until a value
    ''' has been stored.
    ''' </summary>
    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public ReadOnly Property Created As Date?
        Get
            ' With no set callback, the value returned is the one ImplementationEntity.Created
            ' reports.
            Return EntityDetails(Of Calendar, Calendar.DetailsClass).GetValue(Of Date?)(Me, Calendar.DetailsClass.PropertySetProperties.Created)
        End Get
    End Property

    ''' <summary>
    ''' Read-only Integer?. Unlike the non-nullable Id, it can be Nothing.
    ''' </summary>
    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public ReadOnly Property Owshiddenversion As Integer?
        Get
            ' Read through the Owshiddenversion entry from ImplementationEntity.Owshiddenversion.
            Return EntityDetails(Of Calendar, Calendar.DetailsClass).GetValue(Of Integer?)(Me, Calendar.DetailsClass.PropertySetProperties.Owshiddenversion)
        End Get
    End Property

    ''' <summary>
    ''' Read-only String supplied by storage. It is separate from Owshiddenversion, which is an
    ''' Integer?.
    ''' </summary>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCode()>
    Public ReadOnly Property Version As String
        Get
            ' Returns ImplementationEntity.Version as a String. It is not parsed into a number
            ' here.
            Return EntityDetails(Of Calendar, Calendar.DetailsClass).GetValue(Of String)(Me, Calendar.DetailsClass.PropertySetProperties.Version)
        End Get
    End Property

    ''' <summary>
    ''' Read-only String supplied by storage through ImplementationEntity.Path.
    ''' </summary>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCode()>
    Public ReadOnly Property Path As String
        Get
            ' Path has no setter on Calendar, IImplementation or its entry, so this read is the
            ' only access.
            Return EntityDetails(Of Calendar, Calendar.DetailsClass).GetValue(Of String)(Me, Calendar.DetailsClass.PropertySetProperties.Path)
        End Get
    End Property

    ''' <summary>
    ''' Reference to a user entry. Setting it goes through _CreatedBy_SetImplementationValue, which
    ''' also updates the raw link.
    ''' </summary>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCode()>
    Public Property CreatedBy As UserInformationList
        Get
            ' Returns a typed UserInformationList, which _CreatedBy_GetImplementationValue
            ' resolves from the entry and the _CreatedBy backing data.
            Return EntityDetails(Of Calendar, Calendar.DetailsClass).GetValue(Of UserInformationList)(Me, Calendar.DetailsClass.PropertySetProperties.CreatedBy)
        End Get
        Set(ByVal value As UserInformationList)
            ' Unlike the Created timestamp, CreatedBy is writable: its entry supplies both a set
            ' callback and a refresh callback.
            EntityDetails(Of Calendar, Calendar.DetailsClass).SetValue(Of UserInformationList)(Me, Calendar.DetailsClass.PropertySetProperties.CreatedBy, value)
        End Set
    End Property

    ''' <summary>
    ''' Reference to a UserInformationList entry. It is handled the same way as CreatedBy, but
    ''' through the ModifiedBy entry and the _ModifiedBy data.
    ''' </summary>
    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property ModifiedBy As UserInformationList
        Get
            ' Resolves the typed value through _ModifiedBy_GetImplementationValue.
            Return EntityDetails(Of Calendar, Calendar.DetailsClass).GetValue(Of UserInformationList)(Me, Calendar.DetailsClass.PropertySetProperties.ModifiedBy)
        End Get
        Set(ByVal value As UserInformationList)
            ' Routed to _ModifiedBy_SetImplementationValue, whose lambda writes i.ModifiedBy. The
            ' Modified timestamp has no setter, so this call cannot update it.
            EntityDetails(Of Calendar, Calendar.DetailsClass).SetValue(Of UserInformationList)(Me, Calendar.DetailsClass.PropertySetProperties.ModifiedBy, value)
        End Set
    End Property

    ''' <summary>
    ''' Virtual reference. Its value is not stored on IImplementation.
    ''' </summary>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCode()>
    Public Property Employee As Employee
        Get
            ' The Employee entry has only four callbacks: stub, read-only check, validate and
            ' change hook. No get callback reads ImplementationEntity for this value.
            Return EntityDetails(Of Calendar, Calendar.DetailsClass).GetValue(Of Employee)(Me, Calendar.DetailsClass.PropertySetProperties.Employee)
        End Get
        Set(ByVal value As Employee)
            ' This assignment cannot reach IImplementation, which has no Employee member, and the
            ' Employee entry has no set callback to call.
            EntityDetails(Of Calendar, Calendar.DetailsClass).SetValue(Of Employee)(Me, Calendar.DetailsClass.PropertySetProperties.Employee, value)
        End Set
    End Property

    ''' <summary>
    ''' Per-entity state object. It owns one backing data field per property and is created through
    ''' EntityDetails.Initialize.
    ''' </summary>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCode()>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public NotInheritable Class DetailsClass
        Inherits EntityDetails(Of Calendar, Calendar.DetailsClass, Calendar.DetailsClass.IImplementation, Calendar.DetailsClass.PropertySet, EntityCommandSet(Of Calendar, Calendar.DetailsClass), EntityMethodSet(Of Calendar, Calendar.DetailsClass))

        ''' <summary>
        ''' Assigned once in the shared constructor and never reassigned.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private Shared ReadOnly __CalendarEntry As EntityDetails(Of Calendar, Calendar.DetailsClass).Entry
        ''' <summary>
        ''' Per-instance data for Title, handed out only through _Title_Stub. Each storage field
        ''' here pairs with exactly one entry in PropertySetProperties.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _Title As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Data
        ''' <summary>
        ''' Per-instance data for Location, handed out only through _Location_Stub.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _Location As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Data
        ''' <summary>
        ''' The Date? type argument here must match the StartTime entry and the PropertySet getter,
        ''' or the stub's DetailsCallback type would not line up.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _StartTime As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Date?).Data
        ''' <summary>
        ''' Per-instance data for EndTime, with the same Date? type as _StartTime.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _EndTime As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Date?).Data
        ''' <summary>
        ''' Per-instance data for Description, handed out through _Description_Stub.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _Description As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Data
        ''' <summary>
        ''' Boolean? data for AllDayEvent. The nullable type keeps the Nothing state distinct from
        ''' False.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _AllDayEvent As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Boolean?).Data
        ''' <summary>
        ''' Boolean? data for Recurrence, handed out through _Recurrence_Stub.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _Recurrence As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Boolean?).Data
        ''' <summary>
        ''' Boolean? data for Workspace, handed out through _Workspace_Stub.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _Workspace As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Boolean?).Data
        ''' <summary>
        ''' String data for Category, handed out through _Category_Stub.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _Category As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Data
        ''' <summary>
        ''' String data for LastName, handed out through _LastName_Stub.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _LastName As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Data
        ''' <summary>
        ''' String data for ContentType, handed out through _ContentType_Stub.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _ContentType As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Data
        ''' <summary>
        ''' String data for ContentTypeID. It exists even though the property is read-only, because
        ''' the entry's stub still needs a field to pass.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _ContentTypeID As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Data
        ''' <summary>
        ''' Integer data for Id. The non-nullable type matches both the Id entry and the getter on
        ''' Calendar.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _Id As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Integer).Data
        ''' <summary>
        ''' Date? data for Modified, handed out through _Modified_Stub.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _Modified As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Date?).Data
        ''' <summary>
        ''' Date? data for Created, handed out through _Created_Stub.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _Created As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Date?).Data
        ''' <summary>
        ''' Integer? data for Owshiddenversion, handed out through _Owshiddenversion_Stub.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _Owshiddenversion As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Integer?).Data
        ''' <summary>
        ''' String data for Version, handed out through _Version_Stub.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _Version As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Data
        ''' <summary>
        ''' String data for Path, handed out through _Path_Stub.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _Path As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Data
        ''' <summary>
        ''' Backing data for the CreatedBy reference, shared by its get, set and refresh callbacks.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _CreatedBy As EntityReferenceProperty(Of Calendar, Calendar.DetailsClass, UserInformationList).Data
        ''' <summary>
        ''' Reference data for ModifiedBy. Its type is EntityReferenceProperty Data rather than
        ''' storage Data, because the get, set and refresh callbacks pass it to the base-class
        ''' reference helpers.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _ModifiedBy As EntityReferenceProperty(Of Calendar, Calendar.DetailsClass, UserInformationList).Data
        ''' <summary>
        ''' Backing data for the Employee virtual reference. It is used only through _Employee_Stub.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _Employee As EntityVirtualReferenceProperty(Of Calendar, Calendar.DetailsClass, Employee).Data

        ''' <summary>
        ''' Runs once per AppDomain, before the first use of DetailsClass. It registers the create,
        ''' created and save-with-errors hooks for the entity type.
        ''' </summary>
        Shared Sub New()
            ' Builds the per-type entry from three shared members below: a factory, a created hook
            ' and a save-with-errors check. The entry sits in a Shared ReadOnly field, so it is
            ' built once for the type, not once per instance.
            __CalendarEntry = New EntityDetails(Of Calendar, Calendar.DetailsClass).Entry(AddressOf __Calendar_CreateNew, AddressOf __Calendar_Created, AddressOf __Calendar_AllowSaveWithErrors)
            ' Reading one shared field of PropertySetProperties runs that class's shared
            ' initializers, so every property entry exists before any Calendar is built. The local
            ' is never read; the assignment is there only to trigger that initialization. Keep it
            ' after the __CalendarEntry assignment above.
            Dim initializeEntry As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Entry = Calendar.DetailsClass.PropertySetProperties.Title
        End Sub

        ''' <summary>
        ''' Factory registered in the shared constructor. The new entity is tied to the given set
        ''' es.
        ''' </summary>
        Private Shared Function __Calendar_CreateNew(ByVal es As EntitySet(Of Calendar)) As Calendar
            ' Forwards es to the set-taking constructor, so an entity made by this factory runs
            ' Initialize like any other Calendar.
            Return New Calendar(es)
        End Function

        ''' <summary>
        ''' Runs after a new Calendar is created. It is empty, so new entries get no default values
        ''' here: dates and flags start as Nothing.
        ''' </summary>
        Private Shared Sub __Calendar_Created(ByVal e As Calendar)
        End Sub

        ''' <summary>
        ''' This hook always returns False. A Calendar with validation errors is never allowed to
        ''' save through this path.
        ''' </summary>
        Private Shared Function __Calendar_AllowSaveWithErrors(ByVal e As Calendar) As Boolean
            ' The hook ignores e. It is registered once for the type, so any change to this result
            ' would apply to every Calendar.
            Dim result As Boolean = False
            Return result
        End Function

        ''' <summary>
        ''' DetailsClass is built by EntityDetails, not by callers.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Shadows the base member only to expose it with the Calendar-specific type; it returns
        ''' the same object.
        ''' </summary>
        Public Shadows ReadOnly Property Commands As EntityCommandSet(Of Calendar, Calendar.DetailsClass)
            Get
                ' Code holding this object through the base EntityDetails type calls the base
                ' Commands instead, because Shadows hides by name rather than overriding. Here
                ' both return the same object.
                Return MyBase.Commands
            End Get
        End Property

        ''' <summary>
        ''' Same retyping as Commands, for the method set.
        ''' </summary>
        Public Shadows ReadOnly Property Methods As EntityMethodSet(Of Calendar, Calendar.DetailsClass)
            Get
                ' Same Shadows behavior as Commands: through a base-typed reference, the base
                ' Methods member is the one called.
                Return MyBase.Methods
            End Get
        End Property

        ''' <summary>
        ''' Retypes the base property set so callers get the named Title, StartTime and other
        ''' members without a cast.
        ''' </summary>
        Public Shadows ReadOnly Property Properties As Calendar.DetailsClass.PropertySet
            Get
                ' PropertySet is one of the type arguments in the Inherits clause of DetailsClass.
                ' This member presents the base property set under that type.
                Return MyBase.Properties
            End Get
        End Property

        ''' <summary>
        ''' Typed view over the entity's properties. Each member looks up its entry by key.
        ''' </summary>
        <DebuggerNonUserCode()>
        <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public NotInheritable Class PropertySet
            Inherits EntityPropertySet(Of Calendar, Calendar.DetailsClass)

            ''' <summary>
            ''' Does no setup. Each member below looks its item up through GetItem on every call, so
            ''' nothing is cached in this class.
            ''' </summary>
            Public Sub New()
            End Sub

            ''' <summary>
            ''' Returns the property object for Title, not its value. The value itself is read
            ''' through Calendar.Title.
            ''' </summary>
            Public ReadOnly Property Title As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String)
                Get
                    ' TryCast returns Nothing instead of throwing if the stored item is not a
                    ' String storage property for Title. Each getter here must use its own entry
                    ' and matching generic type.
                    Return TryCast(MyBase.GetItem(Calendar.DetailsClass.PropertySetProperties.Title), EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String))
                End Get
            End Property

            ''' <summary>
            ''' Same lookup as Title, for Location. The String type argument must match the Location
            ''' entry.
            ''' </summary>
            Public ReadOnly Property Location As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Calendar.DetailsClass.PropertySetProperties.Location), EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String))
                End Get
            End Property

            ''' <summary>
            ''' Lookup for StartTime. The cast uses Date?, matching the StartTime entry and the
            ''' _StartTime data.
            ''' </summary>
            Public ReadOnly Property StartTime As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Date?)
                Get
                    Return TryCast(MyBase.GetItem(Calendar.DetailsClass.PropertySetProperties.StartTime), EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Date?))
                End Get
            End Property

            ''' <summary>
            ''' Lookup for EndTime, cast with Date? like StartTime.
            ''' </summary>
            Public ReadOnly Property EndTime As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Date?)
                Get
                    Return TryCast(MyBase.GetItem(Calendar.DetailsClass.PropertySetProperties.EndTime), EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Date?))
                End Get
            End Property

            ''' <summary>
            ''' Lookup for Description, cast with String.
            ''' </summary>
            Public ReadOnly Property Description As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Calendar.DetailsClass.PropertySetProperties.Description), EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String))
                End Get
            End Property

            ''' <summary>
            ''' Lookup for AllDayEvent, cast with Boolean?. Casting to the Boolean form would name a
            ''' different closed generic type, so TryCast would yield Nothing.
            ''' </summary>
            Public ReadOnly Property AllDayEvent As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Boolean?)
                Get
                    Return TryCast(MyBase.GetItem(Calendar.DetailsClass.PropertySetProperties.AllDayEvent), EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Boolean?))
                End Get
            End Property

            ''' <summary>
            ''' Lookup for Recurrence, cast with Boolean?.
            ''' </summary>
            Public ReadOnly Property Recurrence As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Boolean?)
                Get
                    Return TryCast(MyBase.GetItem(Calendar.DetailsClass.PropertySetProperties.Recurrence), EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Boolean?))
                End Get
            End Property

            ''' <summary>
            ''' Lookup for Workspace, cast with Boolean?.
            ''' </summary>
            Public ReadOnly Property Workspace As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Boolean?)
                Get
                    Return TryCast(MyBase.GetItem(Calendar.DetailsClass.PropertySetProperties.Workspace), EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Boolean?))
                End Get
            End Property

            ''' <summary>
            ''' Lookup for Category, cast with String.
            ''' </summary>
            Public ReadOnly Property Category As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Calendar.DetailsClass.PropertySetProperties.Category), EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String))
                End Get
            End Property

            ''' <summary>
            ''' Lookup for LastName, cast with String.
            ''' </summary>
            Public ReadOnly Property LastName As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Calendar.DetailsClass.PropertySetProperties.LastName), EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String))
                End Get
            End Property

            ''' <summary>
            ''' Lookup for ContentType, cast with String.
            ''' </summary>
            Public ReadOnly Property ContentType As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Calendar.DetailsClass.PropertySetProperties.ContentType), EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String))
                End Get
            End Property

            ''' <summary>
            ''' Lookup for ContentTypeID. The property object is available even though its entry has
            ''' no set callback.
            ''' </summary>
            Public ReadOnly Property ContentTypeID As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Calendar.DetailsClass.PropertySetProperties.ContentTypeID), EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String))
                End Get
            End Property

            ''' <summary>
            ''' Lookup for Id, cast with the non-nullable Integer to match the Id entry.
            ''' </summary>
            Public ReadOnly Property Id As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Integer)
                Get
                    Return TryCast(MyBase.GetItem(Calendar.DetailsClass.PropertySetProperties.Id), EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Integer))
                End Get
            End Property

            ''' <summary>
            ''' Lookup for Modified, cast with Date?.
            ''' </summary>
            Public ReadOnly Property Modified As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Date?)
                Get
                    Return TryCast(MyBase.GetItem(Calendar.DetailsClass.PropertySetProperties.Modified), EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Date?))
                End Get
            End Property

            ''' <summary>
            ''' Lookup for Created, cast with Date?.
            ''' </summary>
            Public ReadOnly Property Created As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Date?)
                Get
                    Return TryCast(MyBase.GetItem(Calendar.DetailsClass.PropertySetProperties.Created), EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Date?))
                End Get
            End Property

            ''' <summary>
            ''' Lookup for Owshiddenversion, cast with Integer? rather than the Integer used for Id.
            ''' </summary>
            Public ReadOnly Property Owshiddenversion As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Integer?)
                Get
                    Return TryCast(MyBase.GetItem(Calendar.DetailsClass.PropertySetProperties.Owshiddenversion), EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Integer?))
                End Get
            End Property

            ''' <summary>
            ''' Lookup for Version, cast with String.
            ''' </summary>
            Public ReadOnly Property Version As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Calendar.DetailsClass.PropertySetProperties.Version), EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String))
                End Get
            End Property

            ''' <summary>
            ''' Lookup for Path, cast with String.
            ''' </summary>
            Public ReadOnly Property Path As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Calendar.DetailsClass.PropertySetProperties.Path), EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String))
                End Get
            End Property

            ''' <summary>
            ''' CreatedBy is cast to EntityReferenceProperty, not EntityStorageProperty, matching
            ''' the kind of entry built for it in PropertySetProperties.
            ''' </summary>
            Public ReadOnly Property CreatedBy As EntityReferenceProperty(Of Calendar, Calendar.DetailsClass, UserInformationList)
                Get
                    Return TryCast(MyBase.GetItem(Calendar.DetailsClass.PropertySetProperties.CreatedBy), EntityReferenceProperty(Of Calendar, Calendar.DetailsClass, UserInformationList))
                End Get
            End Property

            ''' <summary>
            ''' ModifiedBy uses the same reference-property cast as CreatedBy.
            ''' </summary>
            Public ReadOnly Property ModifiedBy As EntityReferenceProperty(Of Calendar, Calendar.DetailsClass, UserInformationList)
                Get
                    Return TryCast(MyBase.GetItem(Calendar.DetailsClass.PropertySetProperties.ModifiedBy), EntityReferenceProperty(Of Calendar, Calendar.DetailsClass, UserInformationList))
                End Get
            End Property

            ''' <summary>
            ''' Employee is cast to EntityVirtualReferenceProperty, the third property kind in this
            ''' class. A storage or reference cast here would return Nothing.
            ''' </summary>
            Public ReadOnly Property Employee As EntityVirtualReferenceProperty(Of Calendar, Calendar.DetailsClass, Employee)
                Get
                    Return TryCast(MyBase.GetItem(Calendar.DetailsClass.PropertySetProperties.Employee), EntityVirtualReferenceProperty(Of Calendar, Calendar.DetailsClass, Employee))
                End Get
            End Property
        End Class

        ''' <summary>
        ''' Static registry of property entries. Each entry binds a property name string to its
        ''' callbacks, so the name passed must match the property.
        ''' </summary>
        <DebuggerNonUserCode()>
        <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Friend Class PropertySetProperties

            ''' <summary>
            ''' Argument order for storage entries: name, stub, read-only check, validate, get, set,
            ''' changed.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Title As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Entry = New EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Entry("Title", AddressOf _Title_Stub, AddressOf _Title_ComputeIsReadOnly, AddressOf _Title_Validate, AddressOf _Title_GetImplementationValue, AddressOf _Title_SetImplementationValue, AddressOf _Title_OnValueChanged)
            ''' <summary>
            ''' Location entry, in the same seven-argument storage form as Title. The name string
            ''' "Location" must match the property it serves.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Location As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Entry = New EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Entry("Location", AddressOf _Location_Stub, AddressOf _Location_ComputeIsReadOnly, AddressOf _Location_Validate, AddressOf _Location_GetImplementationValue, AddressOf _Location_SetImplementationValue, AddressOf _Location_OnValueChanged)
            ''' <summary>
            ''' StartTime entry, typed Date?. Its set callback is one of the two that apply
            ''' ClearDateTimeKind.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly StartTime As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Date?).Entry = New EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Date?).Entry("StartTime", AddressOf _StartTime_Stub, AddressOf _StartTime_ComputeIsReadOnly, AddressOf _StartTime_Validate, AddressOf _StartTime_GetImplementationValue, AddressOf _StartTime_SetImplementationValue, AddressOf _StartTime_OnValueChanged)
            ''' <summary>
            ''' EndTime entry, typed Date?. Its set callback also applies ClearDateTimeKind.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly EndTime As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Date?).Entry = New EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Date?).Entry("EndTime", AddressOf _EndTime_Stub, AddressOf _EndTime_ComputeIsReadOnly, AddressOf _EndTime_Validate, AddressOf _EndTime_GetImplementationValue, AddressOf _EndTime_SetImplementationValue, AddressOf _EndTime_OnValueChanged)
            ''' <summary>
            ''' Description entry, a writable String with all seven callbacks supplied.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Description As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Entry = New EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Entry("Description", AddressOf _Description_Stub, AddressOf _Description_ComputeIsReadOnly, AddressOf _Description_Validate, AddressOf _Description_GetImplementationValue, AddressOf _Description_SetImplementationValue, AddressOf _Description_OnValueChanged)
            ''' <summary>
            ''' AllDayEvent entry, typed Boolean? so that Nothing survives the round trip to
            ''' storage.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly AllDayEvent As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Boolean?).Entry = New EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Boolean?).Entry("AllDayEvent", AddressOf _AllDayEvent_Stub, AddressOf _AllDayEvent_ComputeIsReadOnly, AddressOf _AllDayEvent_Validate, AddressOf _AllDayEvent_GetImplementationValue, AddressOf _AllDayEvent_SetImplementationValue, AddressOf _AllDayEvent_OnValueChanged)
            ''' <summary>
            ''' Recurrence entry, typed Boolean? like AllDayEvent.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Recurrence As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Boolean?).Entry = New EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Boolean?).Entry("Recurrence", AddressOf _Recurrence_Stub, AddressOf _Recurrence_ComputeIsReadOnly, AddressOf _Recurrence_Validate, AddressOf _Recurrence_GetImplementationValue, AddressOf _Recurrence_SetImplementationValue, AddressOf _Recurrence_OnValueChanged)
            ''' <summary>
            ''' Workspace entry, typed Boolean?, with a full set of callbacks.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Workspace As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Boolean?).Entry = New EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Boolean?).Entry("Workspace", AddressOf _Workspace_Stub, AddressOf _Workspace_ComputeIsReadOnly, AddressOf _Workspace_Validate, AddressOf _Workspace_GetImplementationValue, AddressOf _Workspace_SetImplementationValue, AddressOf _Workspace_OnValueChanged)
            ''' <summary>
            ''' Category entry, a writable String.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Category As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Entry = New EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Entry("Category", AddressOf _Category_Stub, AddressOf _Category_ComputeIsReadOnly, AddressOf _Category_Validate, AddressOf _Category_GetImplementationValue, AddressOf _Category_SetImplementationValue, AddressOf _Category_OnValueChanged)
            ''' <summary>
            ''' LastName entry, a writable String.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly LastName As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Entry = New EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Entry("LastName", AddressOf _LastName_Stub, AddressOf _LastName_ComputeIsReadOnly, AddressOf _LastName_Validate, AddressOf _LastName_GetImplementationValue, AddressOf _LastName_SetImplementationValue, AddressOf _LastName_OnValueChanged)
            ''' <summary>
            ''' ContentType entry, a writable String. Compare the ContentTypeID entry below, which
            ''' passes Nothing for its setter.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly ContentType As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Entry = New EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Entry("ContentType", AddressOf _ContentType_Stub, AddressOf _ContentType_ComputeIsReadOnly, AddressOf _ContentType_Validate, AddressOf _ContentType_GetImplementationValue, AddressOf _ContentType_SetImplementationValue, AddressOf _ContentType_OnValueChanged)
            ''' <summary>
            ''' ContentTypeID passes Nothing as its setter. This matches ReadOnly in IImplementation
            ''' and the missing Set on Calendar.ContentTypeID, so no code path writes it back to
            ''' storage. To make it writable, change all three places together.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly ContentTypeID As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Entry = New EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Entry("ContentTypeID", AddressOf _ContentTypeID_Stub, AddressOf _ContentTypeID_ComputeIsReadOnly, AddressOf _ContentTypeID_Validate, AddressOf _ContentTypeID_GetImplementationValue, CType(Nothing, Action(Of Calendar.DetailsClass, String)), AddressOf _ContentTypeID_OnValueChanged)
            ''' <summary>
            ''' Id has no setter and is a non-nullable Integer. A new entity reads as 0 until
            ''' storage gives it a value.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Id As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Integer).Entry = New EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Integer).Entry("Id", AddressOf _Id_Stub, AddressOf _Id_ComputeIsReadOnly, AddressOf _Id_Validate, AddressOf _Id_GetImplementationValue, CType(Nothing, Action(Of Calendar.DetailsClass, Integer)), AddressOf _Id_OnValueChanged)
            ''' <summary>
            ''' Modified, Created, Owshiddenversion, Version and Path follow the same read-only
            ''' pattern as ContentTypeID: the storage supplies them and nothing here writes them.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Modified As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Date?).Entry = New EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Date?).Entry("Modified", AddressOf _Modified_Stub, AddressOf _Modified_ComputeIsReadOnly, AddressOf _Modified_Validate, AddressOf _Modified_GetImplementationValue, CType(Nothing, Action(Of Calendar.DetailsClass, Date?)), AddressOf _Modified_OnValueChanged)
            ''' <summary>
            ''' Created entry. CType(Nothing, ...) gives the empty setter the delegate type
            ''' Action(Of DetailsClass, Date?), which is the type the writable Date? entries pass in
            ''' the same position.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Created As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Date?).Entry = New EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Date?).Entry("Created", AddressOf _Created_Stub, AddressOf _Created_ComputeIsReadOnly, AddressOf _Created_Validate, AddressOf _Created_GetImplementationValue, CType(Nothing, Action(Of Calendar.DetailsClass, Date?)), AddressOf _Created_OnValueChanged)
            ''' <summary>
            ''' Owshiddenversion entry, typed Integer?, with a Nothing setter like the other
            ''' storage-supplied columns.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Owshiddenversion As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Integer?).Entry = New EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Integer?).Entry("Owshiddenversion", AddressOf _Owshiddenversion_Stub, AddressOf _Owshiddenversion_ComputeIsReadOnly, AddressOf _Owshiddenversion_Validate, AddressOf _Owshiddenversion_GetImplementationValue, CType(Nothing, Action(Of Calendar.DetailsClass, Integer?)), AddressOf _Owshiddenversion_OnValueChanged)
            ''' <summary>
            ''' Version entry, typed String, with a Nothing setter.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Version As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Entry = New EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Entry("Version", AddressOf _Version_Stub, AddressOf _Version_ComputeIsReadOnly, AddressOf _Version_Validate, AddressOf _Version_GetImplementationValue, CType(Nothing, Action(Of Calendar.DetailsClass, String)), AddressOf _Version_OnValueChanged)
            ''' <summary>
            ''' Path entry, typed String, with a Nothing setter.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Path As EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Entry = New EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Entry("Path", AddressOf _Path_Stub, AddressOf _Path_ComputeIsReadOnly, AddressOf _Path_Validate, AddressOf _Path_GetImplementationValue, CType(Nothing, Action(Of Calendar.DetailsClass, String)), AddressOf _Path_OnValueChanged)
            ''' <summary>
            ''' Reference entries take two extra callbacks compared with storage entries: a core
            ''' getter for the raw link and a refresh.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly CreatedBy As EntityReferenceProperty(Of Calendar, Calendar.DetailsClass, UserInformationList).Entry = New EntityReferenceProperty(Of Calendar, Calendar.DetailsClass, UserInformationList).Entry("CreatedBy", AddressOf _CreatedBy_Stub, AddressOf _CreatedBy_ComputeIsReadOnly, AddressOf _CreatedBy_Validate, AddressOf _CreatedBy_GetCoreImplementationValue, AddressOf _CreatedBy_GetImplementationValue, AddressOf _CreatedBy_SetImplementationValue, AddressOf _CreatedBy_Refresh, AddressOf _CreatedBy_OnValueChanged)
            ''' <summary>
            ''' ModifiedBy entry, with the nine-argument reference order: name, stub, read-only
            ''' check, validate, core get, typed get, set, refresh, changed.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly ModifiedBy As EntityReferenceProperty(Of Calendar, Calendar.DetailsClass, UserInformationList).Entry = New EntityReferenceProperty(Of Calendar, Calendar.DetailsClass, UserInformationList).Entry("ModifiedBy", AddressOf _ModifiedBy_Stub, AddressOf _ModifiedBy_ComputeIsReadOnly, AddressOf _ModifiedBy_Validate, AddressOf _ModifiedBy_GetCoreImplementationValue, AddressOf _ModifiedBy_GetImplementationValue, AddressOf _ModifiedBy_SetImplementationValue, AddressOf _ModifiedBy_Refresh, AddressOf _ModifiedBy_OnValueChanged)
            ''' <summary>
            ''' Employee is a virtual reference. Its entry has no get, set or refresh callbacks, and
            ''' IImplementation has no Employee member, so its value does not pass through
            ''' ImplementationEntity the way CreatedBy and ModifiedBy do.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Employee As EntityVirtualReferenceProperty(Of Calendar, Calendar.DetailsClass, Employee).Entry = New EntityVirtualReferenceProperty(Of Calendar, Calendar.DetailsClass, Employee).Entry("Employee", AddressOf _Employee_Stub, AddressOf _Employee_ComputeIsReadOnly, AddressOf _Employee_Validate, AddressOf _Employee_OnValueChanged)

            ''' <summary>
            ''' Every member of this class is Shared, so an instance is never needed and this
            ''' constructor does no work.
            ''' </summary>
            <DebuggerNonUserCode()>
            Public Sub New()
            End Sub

            ''' <summary>
            ''' Hands the callback this entity's own _Title data. Every stub must pass its own
            ''' field; a wrong field would route one property's data to another.
            ''' </summary>
            Private Shared Sub _Title_Stub(ByVal c As DetailsCallback(Of Calendar.DetailsClass, EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Data), ByVal d As Calendar.DetailsClass, ByVal sf As Object)
                ' sf is passed through untouched. The stub's only job is to choose which backing
                ' field the callback receives.
                c.Invoke(d, d._Title, sf)
            End Sub
            ''' <summary>
            ''' Returning False adds no extra read-only rule here. Whether the value can be written
            ''' depends on the setter passed to the entry.
            ''' </summary>
            Private Shared Function _Title_ComputeIsReadOnly(ByVal e As Calendar) As Boolean
                ' Never looks at e, so the answer is the same for every Calendar in every state.
                Dim result As Boolean = False
                Return result
            End Function
            ''' <summary>
            ''' Validation rules for Title go here, reported through r. It is empty, so Title has no
            ''' rule of its own: it may be Nothing or empty.
            ''' </summary>
            Private Shared Sub _Title_Validate(ByVal e As Calendar, ByVal r As EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' Sits in the get-callback slot of the Title entry. d is the details object of the
            ''' entity being read.
            ''' </summary>
            Private Shared Function _Title_GetImplementationValue(ByVal d As Calendar.DetailsClass) As String
                ' Reads straight from the stored item, with no conversion.
                Return d.ImplementationEntity.Title
            End Function
            ''' <summary>
            ''' Sits in the set-callback slot of the Title entry and receives the entity's details d
            ''' and the new value v.
            ''' </summary>
            Private Shared Sub _Title_SetImplementationValue(ByVal d As Calendar.DetailsClass, ByVal v As String)
                ' Stores the value unchanged; Nothing and empty strings pass through as given.
                d.ImplementationEntity.Title = v
            End Sub
            ''' <summary>
            ''' Hook run after Title changes. It is empty, so a change here updates nothing else.
            ''' </summary>
            Private Shared Sub _Title_OnValueChanged(ByVal e As Calendar)
            End Sub

            ''' <summary>
            ''' Stub for Location. It hands c this instance's _Location data together with sf.
            ''' </summary>
            Private Shared Sub _Location_Stub(ByVal c As DetailsCallback(Of Calendar.DetailsClass, EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Data), ByVal d As Calendar.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Location, sf)
            End Sub
            ''' <summary>
            ''' No Location-specific read-only rule. It returns False for any e.
            ''' </summary>
            Private Shared Function _Location_ComputeIsReadOnly(ByVal e As Calendar) As Boolean
                Dim result As Boolean = False
                Return result
            End Function
            ''' <summary>
            ''' Empty, so Location has no validation rule, and Nothing or an empty string is
            ''' accepted.
            ''' </summary>
            Private Shared Sub _Location_Validate(ByVal e As Calendar, ByVal r As EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' Reads ImplementationEntity.Location with no conversion.
            ''' </summary>
            Private Shared Function _Location_GetImplementationValue(ByVal d As Calendar.DetailsClass) As String
                Return d.ImplementationEntity.Location
            End Function
            ''' <summary>
            ''' Writes v to ImplementationEntity.Location as given.
            ''' </summary>
            Private Shared Sub _Location_SetImplementationValue(ByVal d As Calendar.DetailsClass, ByVal v As String)
                d.ImplementationEntity.Location = v
            End Sub
            ''' <summary>
            ''' Empty change hook, so a Location change updates nothing else.
            ''' </summary>
            Private Shared Sub _Location_OnValueChanged(ByVal e As Calendar)
            End Sub

            ''' <summary>
            ''' Stub for StartTime. It hands c the Date? data in _StartTime.
            ''' </summary>
            Private Shared Sub _StartTime_Stub(ByVal c As DetailsCallback(Of Calendar.DetailsClass, EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Date?).Data), ByVal d As Calendar.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._StartTime, sf)
            End Sub
            ''' <summary>
            ''' No StartTime-specific read-only rule. It returns False for any e.
            ''' </summary>
            Private Shared Function _StartTime_ComputeIsReadOnly(ByVal e As Calendar) As Boolean
                Dim result As Boolean = False
                Return result
            End Function
            ''' <summary>
            ''' No rule for StartTime is applied here, so Nothing is accepted.
            ''' </summary>
            Private Shared Sub _StartTime_Validate(ByVal e As Calendar, ByVal r As EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' Returns the stored value as it is. ClearDateTimeKind is applied only on the write
            ''' path.
            ''' </summary>
            Private Shared Function _StartTime_GetImplementationValue(ByVal d As Calendar.DetailsClass) As Date?
                Return d.ImplementationEntity.StartTime
            End Function
            Private Shared Sub _StartTime_SetImplementationValue(ByVal d As Calendar.DetailsClass, ByVal v As Date?)
                ' StartTime passes through ClearDateTimeKind before it reaches storage. Only
                ' StartTime and EndTime do this; every other setter stores the value exactly as
                ' given. Nothing remains as Nothing.
                d.ImplementationEntity.StartTime = BusinessDetails(Of Calendar, Calendar.DetailsClass).ClearDateTimeKind(v)
            End Sub
            ''' <summary>
            ''' Empty, so changing StartTime does not adjust EndTime or AllDayEvent.
            ''' </summary>
            Private Shared Sub _StartTime_OnValueChanged(ByVal e As Calendar)
            End Sub

            ''' <summary>
            ''' Stub for EndTime. It hands c the Date? data in _EndTime.
            ''' </summary>
            Private Shared Sub _EndTime_Stub(ByVal c As DetailsCallback(Of Calendar.DetailsClass, EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Date?).Data), ByVal d As Calendar.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._EndTime, sf)
            End Sub
            ''' <summary>
            ''' No EndTime-specific read-only rule. It returns False for any e.
            ''' </summary>
            Private Shared Function _EndTime_ComputeIsReadOnly(ByVal e As Calendar) As Boolean
                Dim result As Boolean = False
                Return result
            End Function
            ''' <summary>
            ''' No rule here compares EndTime with StartTime; both are validated as empty hooks.
            ''' </summary>
            Private Shared Sub _EndTime_Validate(ByVal e As Calendar, ByVal r As EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' Returns the stored EndTime as it is, with no kind handling on read.
            ''' </summary>
            Private Shared Function _EndTime_GetImplementationValue(ByVal d As Calendar.DetailsClass) As Date?
                Return d.ImplementationEntity.EndTime
            End Function
            Private Shared Sub _EndTime_SetImplementationValue(ByVal d As Calendar.DetailsClass, ByVal v As Date?)
                ' Same handling as StartTime. The two date setters must stay alike, or values
                ' compared across the two fields may carry different DateTimeKind settings.
                d.ImplementationEntity.EndTime = BusinessDetails(Of Calendar, Calendar.DetailsClass).ClearDateTimeKind(v)
            End Sub
            ''' <summary>
            ''' Empty, so changing EndTime does not adjust StartTime.
            ''' </summary>
            Private Shared Sub _EndTime_OnValueChanged(ByVal e As Calendar)
            End Sub

            ''' <summary>
            ''' Stub for Description. It hands c the _Description data.
            ''' </summary>
            Private Shared Sub _Description_Stub(ByVal c As DetailsCallback(Of Calendar.DetailsClass, EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Data), ByVal d As Calendar.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Description, sf)
            End Sub
            ''' <summary>
            ''' No Description-specific read-only rule. It returns False for any e.
            ''' </summary>
            Private Shared Function _Description_ComputeIsReadOnly(ByVal e As Calendar) As Boolean
                Dim result As Boolean = False
                Return result
            End Function
            ''' <summary>
            ''' Empty, so Description has no validation rule of its own.
            ''' </summary>
            Private Shared Sub _Description_Validate(ByVal e As Calendar, ByVal r As EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' Reads ImplementationEntity.Description with no conversion.
            ''' </summary>
            Private Shared Function _Description_GetImplementationValue(ByVal d As Calendar.DetailsClass) As String
                Return d.ImplementationEntity.Description
            End Function
            ''' <summary>
            ''' Writes v to ImplementationEntity.Description as given, Nothing included.
            ''' </summary>
            Private Shared Sub _Description_SetImplementationValue(ByVal d As Calendar.DetailsClass, ByVal v As String)
                d.ImplementationEntity.Description = v
            End Sub
            ''' <summary>
            ''' Empty change hook for Description.
            ''' </summary>
            Private Shared Sub _Description_OnValueChanged(ByVal e As Calendar)
            End Sub

            ''' <summary>
            ''' Stub for AllDayEvent. It hands c the Boolean? data in _AllDayEvent.
            ''' </summary>
            Private Shared Sub _AllDayEvent_Stub(ByVal c As DetailsCallback(Of Calendar.DetailsClass, EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Boolean?).Data), ByVal d As Calendar.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._AllDayEvent, sf)
            End Sub
            ''' <summary>
            ''' No AllDayEvent-specific read-only rule. It returns False for any e.
            ''' </summary>
            Private Shared Function _AllDayEvent_ComputeIsReadOnly(ByVal e As Calendar) As Boolean
                Dim result As Boolean = False
                Return result
            End Function
            ''' <summary>
            ''' Empty, so all three states of AllDayEvent are accepted.
            ''' </summary>
            Private Shared Sub _AllDayEvent_Validate(ByVal e As Calendar, ByVal r As EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' Returns the stored Boolean? as it is. Nothing is not turned into False.
            ''' </summary>
            Private Shared Function _AllDayEvent_GetImplementationValue(ByVal d As Calendar.DetailsClass) As Boolean?
                Return d.ImplementationEntity.AllDayEvent
            End Function
            ''' <summary>
            ''' Writes v to ImplementationEntity.AllDayEvent as given.
            ''' </summary>
            Private Shared Sub _AllDayEvent_SetImplementationValue(ByVal d As Calendar.DetailsClass, ByVal v As Boolean?)
                d.ImplementationEntity.AllDayEvent = v
            End Sub
            ''' <summary>
            ''' Empty, so setting AllDayEvent does not change StartTime or EndTime.
            ''' </summary>
            Private Shared Sub _AllDayEvent_OnValueChanged(ByVal e As Calendar)
            End Sub

            ''' <summary>
            ''' Stub for Recurrence. It hands c the Boolean? data in _Recurrence.
            ''' </summary>
            Private Shared Sub _Recurrence_Stub(ByVal c As DetailsCallback(Of Calendar.DetailsClass, EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Boolean?).Data), ByVal d As Calendar.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Recurrence, sf)
            End Sub
            ''' <summary>
            ''' No Recurrence-specific read-only rule. It returns False for any e.
            ''' </summary>
            Private Shared Function _Recurrence_ComputeIsReadOnly(ByVal e As Calendar) As Boolean
                Dim result As Boolean = False
                Return result
            End Function
            ''' <summary>
            ''' Empty, so all three states of Recurrence are accepted.
            ''' </summary>
            Private Shared Sub _Recurrence_Validate(ByVal e As Calendar, ByVal r As EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' Returns the stored Boolean? as it is.
            ''' </summary>
            Private Shared Function _Recurrence_GetImplementationValue(ByVal d As Calendar.DetailsClass) As Boolean?
                Return d.ImplementationEntity.Recurrence
            End Function
            ''' <summary>
            ''' Writes v to ImplementationEntity.Recurrence as given.
            ''' </summary>
            Private Shared Sub _Recurrence_SetImplementationValue(ByVal d As Calendar.DetailsClass, ByVal v As Boolean?)
                d.ImplementationEntity.Recurrence = v
            End Sub
            ''' <summary>
            ''' Empty change hook for Recurrence.
            ''' </summary>
            Private Shared Sub _Recurrence_OnValueChanged(ByVal e As Calendar)
            End Sub

            ''' <summary>
            ''' Stub for Workspace. It hands c the Boolean? data in _Workspace.
            ''' </summary>
            Private Shared Sub _Workspace_Stub(ByVal c As DetailsCallback(Of Calendar.DetailsClass, EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Boolean?).Data), ByVal d As Calendar.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Workspace, sf)
            End Sub
            ''' <summary>
            ''' No Workspace-specific read-only rule. It returns False for any e.
            ''' </summary>
            Private Shared Function _Workspace_ComputeIsReadOnly(ByVal e As Calendar) As Boolean
                Dim result As Boolean = False
                Return result
            End Function
            ''' <summary>
            ''' Empty, so all three states of Workspace are accepted.
            ''' </summary>
            Private Shared Sub _Workspace_Validate(ByVal e As Calendar, ByVal r As EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' Returns the stored Boolean? as it is.
            ''' </summary>
            Private Shared Function _Workspace_GetImplementationValue(ByVal d As Calendar.DetailsClass) As Boolean?
                Return d.ImplementationEntity.Workspace
            End Function
            ''' <summary>
            ''' Writes v to ImplementationEntity.Workspace as given.
            ''' </summary>
            Private Shared Sub _Workspace_SetImplementationValue(ByVal d As Calendar.DetailsClass, ByVal v As Boolean?)
                d.ImplementationEntity.Workspace = v
            End Sub
            ''' <summary>
            ''' Empty change hook for Workspace.
            ''' </summary>
            Private Shared Sub _Workspace_OnValueChanged(ByVal e As Calendar)
            End Sub

            ''' <summary>
            ''' Stub for Category. It hands c the _Category data.
            ''' </summary>
            Private Shared Sub _Category_Stub(ByVal c As DetailsCallback(Of Calendar.DetailsClass, EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Data), ByVal d As Calendar.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Category, sf)
            End Sub
            ''' <summary>
            ''' No Category-specific read-only rule. It returns False for any e.
            ''' </summary>
            Private Shared Function _Category_ComputeIsReadOnly(ByVal e As Calendar) As Boolean
                Dim result As Boolean = False
                Return result
            End Function
            ''' <summary>
            ''' Empty, so any Category string, or Nothing, passes.
            ''' </summary>
            Private Shared Sub _Category_Validate(ByVal e As Calendar, ByVal r As EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' Reads ImplementationEntity.Category with no conversion.
            ''' </summary>
            Private Shared Function _Category_GetImplementationValue(ByVal d As Calendar.DetailsClass) As String
                Return d.ImplementationEntity.Category
            End Function
            ''' <summary>
            ''' Writes v to ImplementationEntity.Category as given.
            ''' </summary>
            Private Shared Sub _Category_SetImplementationValue(ByVal d As Calendar.DetailsClass, ByVal v As String)
                d.ImplementationEntity.Category = v
            End Sub
            ''' <summary>
            ''' Empty change hook for Category.
            ''' </summary>
            Private Shared Sub _Category_OnValueChanged(ByVal e As Calendar)
            End Sub

            ''' <summary>
            ''' Stub for LastName. It hands c the _LastName data.
            ''' </summary>
            Private Shared Sub _LastName_Stub(ByVal c As DetailsCallback(Of Calendar.DetailsClass, EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Data), ByVal d As Calendar.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._LastName, sf)
            End Sub
            ''' <summary>
            ''' No LastName-specific read-only rule. It returns False for any e.
            ''' </summary>
            Private Shared Function _LastName_ComputeIsReadOnly(ByVal e As Calendar) As Boolean
                Dim result As Boolean = False
                Return result
            End Function
            ''' <summary>
            ''' Empty, so LastName has no validation rule of its own.
            ''' </summary>
            Private Shared Sub _LastName_Validate(ByVal e As Calendar, ByVal r As EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' Reads ImplementationEntity.LastName with no conversion.
            ''' </summary>
            Private Shared Function _LastName_GetImplementationValue(ByVal d As Calendar.DetailsClass) As String
                Return d.ImplementationEntity.LastName
            End Function
            ''' <summary>
            ''' Writes v to ImplementationEntity.LastName as given.
            ''' </summary>
            Private Shared Sub _LastName_SetImplementationValue(ByVal d As Calendar.DetailsClass, ByVal v As String)
                d.ImplementationEntity.LastName = v
            End Sub
            ''' <summary>
            ''' Empty, so a LastName change does not touch Employee.
            ''' </summary>
            Private Shared Sub _LastName_OnValueChanged(ByVal e As Calendar)
            End Sub

            ''' <summary>
            ''' Stub for ContentType. It hands c the _ContentType data.
            ''' </summary>
            Private Shared Sub _ContentType_Stub(ByVal c As DetailsCallback(Of Calendar.DetailsClass, EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Data), ByVal d As Calendar.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._ContentType, sf)
            End Sub
            ''' <summary>
            ''' No ContentType-specific read-only rule. It returns False for any e.
            ''' </summary>
            Private Shared Function _ContentType_ComputeIsReadOnly(ByVal e As Calendar) As Boolean
                Dim result As Boolean = False
                Return result
            End Function
            ''' <summary>
            ''' Empty, so ContentType has no validation rule of its own.
            ''' </summary>
            Private Shared Sub _ContentType_Validate(ByVal e As Calendar, ByVal r As EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' Reads ImplementationEntity.ContentType with no conversion.
            ''' </summary>
            Private Shared Function _ContentType_GetImplementationValue(ByVal d As Calendar.DetailsClass) As String
                Return d.ImplementationEntity.ContentType
            End Function
            ''' <summary>
            ''' Writes v to ImplementationEntity.ContentType as given. ContentTypeID is not touched.
            ''' </summary>
            Private Shared Sub _ContentType_SetImplementationValue(ByVal d As Calendar.DetailsClass, ByVal v As String)
                d.ImplementationEntity.ContentType = v
            End Sub
            ''' <summary>
            ''' Empty change hook for ContentType.
            ''' </summary>
            Private Shared Sub _ContentType_OnValueChanged(ByVal e As Calendar)
            End Sub

            ''' <summary>
            ''' The stub exists even though ContentTypeID has no setter, because the storage entry
            ''' constructor takes a stub in its second position.
            ''' </summary>
            Private Shared Sub _ContentTypeID_Stub(ByVal c As DetailsCallback(Of Calendar.DetailsClass, EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Data), ByVal d As Calendar.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._ContentTypeID, sf)
            End Sub
            ''' <summary>
            ''' Returns False. Writes are still impossible, because the ContentTypeID entry passes
            ''' Nothing in the set-callback slot.
            ''' </summary>
            Private Shared Function _ContentTypeID_ComputeIsReadOnly(ByVal e As Calendar) As Boolean
                Dim result As Boolean = False
                Return result
            End Function
            ''' <summary>
            ''' Empty validation hook for ContentTypeID.
            ''' </summary>
            Private Shared Sub _ContentTypeID_Validate(ByVal e As Calendar, ByVal r As EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' Reads ImplementationEntity.ContentTypeID, which is ReadOnly on the interface.
            ''' </summary>
            Private Shared Function _ContentTypeID_GetImplementationValue(ByVal d As Calendar.DetailsClass) As String
                Return d.ImplementationEntity.ContentTypeID
            End Function
            ''' <summary>
            ''' The ContentTypeID entry constructor takes a change hook, so this empty one is
            ''' supplied even though this code never writes the value.
            ''' </summary>
            Private Shared Sub _ContentTypeID_OnValueChanged(ByVal e As Calendar)
            End Sub

            ''' <summary>
            ''' Stub for Id. It hands c the non-nullable Integer data in _Id.
            ''' </summary>
            Private Shared Sub _Id_Stub(ByVal c As DetailsCallback(Of Calendar.DetailsClass, EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Integer).Data), ByVal d As Calendar.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Id, sf)
            End Sub
            ''' <summary>
            ''' Returns False like the others. Id still cannot be written, because its entry has no
            ''' setter.
            ''' </summary>
            Private Shared Function _Id_ComputeIsReadOnly(ByVal e As Calendar) As Boolean
                Dim result As Boolean = False
                Return result
            End Function
            ''' <summary>
            ''' Empty validation hook for Id.
            ''' </summary>
            Private Shared Sub _Id_Validate(ByVal e As Calendar, ByVal r As EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' Reads the Integer from ImplementationEntity.Id. The non-nullable return type means
            ''' no Nothing can come back here.
            ''' </summary>
            Private Shared Function _Id_GetImplementationValue(ByVal d As Calendar.DetailsClass) As Integer
                Return d.ImplementationEntity.Id
            End Function
            ''' <summary>
            ''' Empty change hook for Id.
            ''' </summary>
            Private Shared Sub _Id_OnValueChanged(ByVal e As Calendar)
            End Sub

            ''' <summary>
            ''' Stub for Modified. It hands c the Date? data in _Modified.
            ''' </summary>
            Private Shared Sub _Modified_Stub(ByVal c As DetailsCallback(Of Calendar.DetailsClass, EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Date?).Data), ByVal d As Calendar.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Modified, sf)
            End Sub
            ''' <summary>
            ''' Returns False. Modified stays unwritable because its entry has no setter.
            ''' </summary>
            Private Shared Function _Modified_ComputeIsReadOnly(ByVal e As Calendar) As Boolean
                Dim result As Boolean = False
                Return result
            End Function
            ''' <summary>
            ''' Empty validation hook for Modified.
            ''' </summary>
            Private Shared Sub _Modified_Validate(ByVal e As Calendar, ByVal r As EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' Reads ImplementationEntity.Modified as it is, with no ClearDateTimeKind step.
            ''' </summary>
            Private Shared Function _Modified_GetImplementationValue(ByVal d As Calendar.DetailsClass) As Date?
                Return d.ImplementationEntity.Modified
            End Function
            ''' <summary>
            ''' Empty change hook for Modified.
            ''' </summary>
            Private Shared Sub _Modified_OnValueChanged(ByVal e As Calendar)
            End Sub

            ''' <summary>
            ''' Stub for Created. It hands c the Date? data in _Created.
            ''' </summary>
            Private Shared Sub _Created_Stub(ByVal c As DetailsCallback(Of Calendar.DetailsClass, EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Date?).Data), ByVal d As Calendar.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Created, sf)
            End Sub
            ''' <summary>
            ''' Returns False. Created stays unwritable because its entry has no setter.
            ''' </summary>
            Private Shared Function _Created_ComputeIsReadOnly(ByVal e As Calendar) As Boolean
                Dim result As Boolean = False
                Return result
            End Function
            ''' <summary>
            ''' Empty validation hook for Created.
            ''' </summary>
            Private Shared Sub _Created_Validate(ByVal e As Calendar, ByVal r As EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' Reads ImplementationEntity.Created as it is.
            ''' </summary>
            Private Shared Function _Created_GetImplementationValue(ByVal d As Calendar.DetailsClass) As Date?
                Return d.ImplementationEntity.Created
            End Function
            ''' <summary>
            ''' Empty change hook for Created.
            ''' </summary>
            Private Shared Sub _Created_OnValueChanged(ByVal e As Calendar)
            End Sub

            ''' <summary>
            ''' Stub for Owshiddenversion. It hands c the Integer? data.
            ''' </summary>
            Private Shared Sub _Owshiddenversion_Stub(ByVal c As DetailsCallback(Of Calendar.DetailsClass, EntityStorageProperty(Of Calendar, Calendar.DetailsClass, Integer?).Data), ByVal d As Calendar.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Owshiddenversion, sf)
            End Sub
            ''' <summary>
            ''' Returns False. The value stays unwritable because the entry has no setter.
            ''' </summary>
            Private Shared Function _Owshiddenversion_ComputeIsReadOnly(ByVal e As Calendar) As Boolean
                Dim result As Boolean = False
                Return result
            End Function
            ''' <summary>
            ''' Empty validation hook for Owshiddenversion.
            ''' </summary>
            Private Shared Sub _Owshiddenversion_Validate(ByVal e As Calendar, ByVal r As EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' Reads ImplementationEntity.Owshiddenversion, which may be Nothing.
            ''' </summary>
            Private Shared Function _Owshiddenversion_GetImplementationValue(ByVal d As Calendar.DetailsClass) As Integer?
                Return d.ImplementationEntity.Owshiddenversion
            End Function
            ''' <summary>
            ''' Empty change hook for Owshiddenversion.
            ''' </summary>
            Private Shared Sub _Owshiddenversion_OnValueChanged(ByVal e As Calendar)
            End Sub

            ''' <summary>
            ''' Stub for Version. It hands c the _Version data.
            ''' </summary>
            Private Shared Sub _Version_Stub(ByVal c As DetailsCallback(Of Calendar.DetailsClass, EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Data), ByVal d As Calendar.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Version, sf)
            End Sub
            ''' <summary>
            ''' Returns False. Version stays unwritable because its entry has no setter.
            ''' </summary>
            Private Shared Function _Version_ComputeIsReadOnly(ByVal e As Calendar) As Boolean
                Dim result As Boolean = False
                Return result
            End Function
            ''' <summary>
            ''' Empty validation hook for Version.
            ''' </summary>
            Private Shared Sub _Version_Validate(ByVal e As Calendar, ByVal r As EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' Reads ImplementationEntity.Version as a String.
            ''' </summary>
            Private Shared Function _Version_GetImplementationValue(ByVal d As Calendar.DetailsClass) As String
                Return d.ImplementationEntity.Version
            End Function
            ''' <summary>
            ''' Empty change hook for Version.
            ''' </summary>
            Private Shared Sub _Version_OnValueChanged(ByVal e As Calendar)
            End Sub

            ''' <summary>
            ''' Stub for Path. It hands c the _Path data.
            ''' </summary>
            Private Shared Sub _Path_Stub(ByVal c As DetailsCallback(Of Calendar.DetailsClass, EntityStorageProperty(Of Calendar, Calendar.DetailsClass, String).Data), ByVal d As Calendar.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Path, sf)
            End Sub
            ''' <summary>
            ''' Returns False. Path stays unwritable because its entry has no setter.
            ''' </summary>
            Private Shared Function _Path_ComputeIsReadOnly(ByVal e As Calendar) As Boolean
                Dim result As Boolean = False
                Return result
            End Function
            ''' <summary>
            ''' Empty validation hook for Path.
            ''' </summary>
            Private Shared Sub _Path_Validate(ByVal e As Calendar, ByVal r As EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' Reads ImplementationEntity.Path as a String.
            ''' </summary>
            Private Shared Function _Path_GetImplementationValue(ByVal d As Calendar.DetailsClass) As String
                Return d.ImplementationEntity.Path
            End Function
            ''' <summary>
            ''' Empty change hook for Path.
            ''' </summary>
            Private Shared Sub _Path_OnValueChanged(ByVal e As Calendar)
            End Sub

            ''' <summary>
            ''' Stub for CreatedBy. The data passed is reference Data, matching the DetailsCallback
            ''' type the reference entry expects.
            ''' </summary>
            Private Shared Sub _CreatedBy_Stub(ByVal c As DetailsCallback(Of Calendar.DetailsClass, EntityReferenceProperty(Of Calendar, Calendar.DetailsClass, UserInformationList).Data), ByVal d As Calendar.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._CreatedBy, sf)
            End Sub
            ''' <summary>
            ''' No CreatedBy-specific read-only rule. It returns False for any e.
            ''' </summary>
            Private Shared Function _CreatedBy_ComputeIsReadOnly(ByVal e As Calendar) As Boolean
                Dim result As Boolean = False
                Return result
            End Function
            ''' <summary>
            ''' Empty, so CreatedBy may be left as Nothing without a validation error from this
            ''' hook.
            ''' </summary>
            Private Shared Sub _CreatedBy_Validate(ByVal e As Calendar, ByVal r As EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' Returns the raw IEntityImplementation link without wrapping it. The typed value
            ''' comes from _CreatedBy_GetImplementationValue.
            ''' </summary>
            Private Shared Function _CreatedBy_GetCoreImplementationValue(ByVal d As Calendar.DetailsClass) As IEntityImplementation
                Return d.ImplementationEntity.CreatedBy
            End Function
            ''' <summary>
            ''' Typed getter behind Calendar.CreatedBy. CreatedBy here is the shared entry field of
            ''' PropertySetProperties, not the Calendar property.
            ''' </summary>
            Private Shared Function _CreatedBy_GetImplementationValue(ByVal d As Calendar.DetailsClass) As UserInformationList
                ' Resolves the typed UserInformationList through the base class, using this entry
                ' and the _CreatedBy backing data, rather than reading ImplementationEntity
                ' directly.
                Return d.GetImplementationValue(Of UserInformationList, UserInformationList.DetailsClass)(CreatedBy, d._CreatedBy)
            End Function
            ''' <summary>
            ''' v may be a UserInformationList or Nothing. Both are passed with the entry and
            ''' backing data to the base SetImplementationValue.
            ''' </summary>
            Private Shared Sub _CreatedBy_SetImplementationValue(ByVal d As Calendar.DetailsClass, ByVal v As UserInformationList)
                ' The lambda is the only place that writes the raw link onto
                ' IImplementation.CreatedBy. SetImplementationValue gets the UserInformationList
                ' and the backing data, so the wrapper and the raw link are set in one call.
                d.SetImplementationValue(Of UserInformationList, UserInformationList.DetailsClass)(CreatedBy, d._CreatedBy, New Action(Of Calendar.DetailsClass.IImplementation, IEntityImplementation)(Sub(i, ev) i.CreatedBy = ev), v)
            End Sub
            ''' <summary>
            ''' Refresh callback for the CreatedBy entry. Reusing the CreatedBy entry and _CreatedBy
            ''' data here keeps the refresh aligned with the get and set paths above.
            ''' </summary>
            Private Shared Sub _CreatedBy_Refresh(ByVal d As Calendar.DetailsClass)
                ' Reloads the navigation value for CreatedBy. The entry and the data field must
                ' belong to the same property.
                d.RefreshNavigationProperty(Of UserInformationList)(CreatedBy, d._CreatedBy)
            End Sub
            ''' <summary>
            ''' Empty change hook for CreatedBy.
            ''' </summary>
            Private Shared Sub _CreatedBy_OnValueChanged(ByVal e As Calendar)
            End Sub

            ''' <summary>
            ''' Stub for ModifiedBy. It hands c the reference data in _ModifiedBy.
            ''' </summary>
            Private Shared Sub _ModifiedBy_Stub(ByVal c As DetailsCallback(Of Calendar.DetailsClass, EntityReferenceProperty(Of Calendar, Calendar.DetailsClass, UserInformationList).Data), ByVal d As Calendar.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._ModifiedBy, sf)
            End Sub
            ''' <summary>
            ''' No ModifiedBy-specific read-only rule. It returns False for any e.
            ''' </summary>
            Private Shared Function _ModifiedBy_ComputeIsReadOnly(ByVal e As Calendar) As Boolean
                Dim result As Boolean = False
                Return result
            End Function
            ''' <summary>
            ''' Empty validation hook for ModifiedBy.
            ''' </summary>
            Private Shared Sub _ModifiedBy_Validate(ByVal e As Calendar, ByVal r As EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' Raw ModifiedBy link, untyped, as stored on IImplementation.
            ''' </summary>
            Private Shared Function _ModifiedBy_GetCoreImplementationValue(ByVal d As Calendar.DetailsClass) As IEntityImplementation
                ' Same raw-link read as for CreatedBy, from the ModifiedBy member of
                ' IImplementation.
                Return d.ImplementationEntity.ModifiedBy
            End Function
            ''' <summary>
            ''' Typed getter behind Calendar.ModifiedBy. ModifiedBy here refers to the shared entry
            ''' field.
            ''' </summary>
            Private Shared Function _ModifiedBy_GetImplementationValue(ByVal d As Calendar.DetailsClass) As UserInformationList
                ' Same resolution as CreatedBy, with the ModifiedBy entry and the _ModifiedBy
                ' backing data.
                Return d.GetImplementationValue(Of UserInformationList, UserInformationList.DetailsClass)(ModifiedBy, d._ModifiedBy)
            End Function
            ''' <summary>
            ''' Like the CreatedBy setter, it passes the entry, the backing data, a lambda for the
            ''' raw link, and v to the base helper in one call.
            ''' </summary>
            Private Shared Sub _ModifiedBy_SetImplementationValue(ByVal d As Calendar.DetailsClass, ByVal v As UserInformationList)
                ' Mirrors the CreatedBy setter. The lambda writes i.ModifiedBy, and it must not be
                ' pointed at CreatedBy when copying this pattern.
                d.SetImplementationValue(Of UserInformationList, UserInformationList.DetailsClass)(ModifiedBy, d._ModifiedBy, New Action(Of Calendar.DetailsClass.IImplementation, IEntityImplementation)(Sub(i, ev) i.ModifiedBy = ev), v)
            End Sub
            ''' <summary>
            ''' Refresh callback for the ModifiedBy entry, paired with the _ModifiedBy data.
            ''' </summary>
            Private Shared Sub _ModifiedBy_Refresh(ByVal d As Calendar.DetailsClass)
                ' Reloads the navigation value for ModifiedBy.
                d.RefreshNavigationProperty(Of UserInformationList)(ModifiedBy, d._ModifiedBy)
            End Sub
            ''' <summary>
            ''' Empty change hook for ModifiedBy.
            ''' </summary>
            Private Shared Sub _ModifiedBy_OnValueChanged(ByVal e As Calendar)
            End Sub

            ''' <summary>
            ''' Stub for Employee and the only member that hands out the _Employee data.
            ''' </summary>
            Private Shared Sub _Employee_Stub(ByVal c As DetailsCallback(Of Calendar.DetailsClass, EntityVirtualReferenceProperty(Of Calendar, Calendar.DetailsClass, Employee).Data), ByVal d As Calendar.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Employee, sf)
            End Sub
            ''' <summary>
            ''' No Employee-specific read-only rule. It returns False for any e.
            ''' </summary>
            Private Shared Function _Employee_ComputeIsReadOnly(ByVal e As Calendar) As Boolean
                Dim result As Boolean = False
                Return result
            End Function
            ''' <summary>
            ''' Empty, so Employee may be left as Nothing without an error from this hook.
            ''' </summary>
            Private Shared Sub _Employee_Validate(ByVal e As Calendar, ByVal r As EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' Empty, so setting Employee updates no other column, LastName included.
            ''' </summary>
            Private Shared Sub _Employee_OnValueChanged(ByVal e As Calendar)
            End Sub
        End Class

        ''' <summary>
        ''' The contract the stored list item must meet. ReadOnly members line up with entries that
        ''' pass Nothing as their setter. CreatedBy and ModifiedBy are typed as
        ''' IEntityImplementation, not UserInformationList. Employee is absent because it is a
        ''' virtual reference.
        ''' </summary>
        Public Interface IImplementation
            Inherits IEntityImplementation
            ''' <summary>
            ''' Read and written by the Title callbacks. The implementing type supplies the storage
            ''' behind it.
            ''' </summary>
            Property Title As String
            ''' <summary>
            ''' Read and written by the Location callbacks.
            ''' </summary>
            Property Location As String
            ''' <summary>
            ''' Written only through ClearDateTimeKind by the StartTime set callback.
            ''' </summary>
            Property StartTime As Date?
            ''' <summary>
            ''' Written only through ClearDateTimeKind by the EndTime set callback.
            ''' </summary>
            Property EndTime As Date?
            ''' <summary>
            ''' Read and written by the Description callbacks.
            ''' </summary>
            Property Description As String
            ''' <summary>
            ''' Boolean? so that the Nothing state set on Calendar.AllDayEvent is kept in storage.
            ''' </summary>
            Property AllDayEvent As Boolean?
            ''' <summary>
            ''' Boolean? for the same reason as AllDayEvent.
            ''' </summary>
            Property Recurrence As Boolean?
            ''' <summary>
            ''' Boolean? flag, read and written by the Workspace callbacks.
            ''' </summary>
            Property Workspace As Boolean?
            ''' <summary>
            ''' Read and written by the Category callbacks.
            ''' </summary>
            Property Category As String
            ''' <summary>
            ''' Read and written by the LastName callbacks.
            ''' </summary>
            Property LastName As String
            ''' <summary>
            ''' Writable here, unlike ContentTypeID below.
            ''' </summary>
            Property ContentType As String
            ''' <summary>
            ''' Read-only here, matching the Nothing setter on the ContentTypeID entry.
            ''' </summary>
            ReadOnly Property ContentTypeID As String
            ''' <summary>
            ''' A non-nullable Integer with no setter, matching the Id entry's Nothing setter and
            ''' the Integer data field.
            ''' </summary>
            ReadOnly Property Id As Integer
            ''' <summary>
            ''' Read-only Date?, read by _Modified_GetImplementationValue.
            ''' </summary>
            ReadOnly Property Modified As Date?
            ''' <summary>
            ''' Read-only Date?, read by _Created_GetImplementationValue.
            ''' </summary>
            ReadOnly Property Created As Date?
            ''' <summary>
            ''' Read-only Integer?, read by _Owshiddenversion_GetImplementationValue.
            ''' </summary>
            ReadOnly Property Owshiddenversion As Integer?
            ''' <summary>
            ''' Read-only String, read by _Version_GetImplementationValue.
            ''' </summary>
            ReadOnly Property Version As String
            ''' <summary>
            ''' Read-only String, read by _Path_GetImplementationValue.
            ''' </summary>
            ReadOnly Property Path As String
            ''' <summary>
            ''' Untyped link. The typed UserInformationList is produced by the CreatedBy callbacks
            ''' in PropertySetProperties.
            ''' </summary>
            Property CreatedBy As IEntityImplementation
            ''' <summary>
            ''' Untyped ModifiedBy link. In this code it is written only by the lambda in
            ''' _ModifiedBy_SetImplementationValue and read by
            ''' _ModifiedBy_GetCoreImplementationValue.
            ''' </summary>
            Property ModifiedBy As IEntityImplementation
        End Interface
    End Class
End Class
