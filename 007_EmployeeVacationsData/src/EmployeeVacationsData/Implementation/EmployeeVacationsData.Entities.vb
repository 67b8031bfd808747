' Defines the UserInformationList entity for the EmployeeVacationsData model, plus an
' ObjectContext that exposes the Calendars and UserInformationLists entity sets. Each mapped
' scalar lives in a private field. Its public setter wraps the write in ReportPropertyChanging and
' ReportPropertyChanged, and the OnPropertyChanged override forwards each reported name to a host
' object stored by Initialize. Private explicit interface members map the host-facing interface
' onto the same public properties, so writes from either side follow one notification path.
' Navigation properties and collections go through the RelationshipManager, keyed by association
' name and role. The context creates its object sets lazily and records a weak reference to each
' new instance in a shared list.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel.DataAnnotations
Imports Microsoft.LightSwitch.Internal

Namespace EmployeeVacationsData.Implementation
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
 System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 EdmEntityTypeAttribute(NamespaceName:="EmployeeVacationsData", Name:="UserInformationList"),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true),  _
 System.Serializable(),  _
 MetadataType(GetType(UserInformationList.Metadata))>  _
Public Class UserInformationList
    Inherits EntityObject
    Implements LightSwitchApplication.UserInformationList.DetailsClass.IImplementation, Global.Microsoft.LightSwitch.Internal.IAstoriaEntityImplementation
    
    ''' <summary>
    ''' Auto-implemented and carrying no EdmScalarProperty attribute, so, unlike the mapped scalars
    ''' below, setting it raises no change report and no host notification. It is only serialized as
    ''' a data member.
    ''' </summary>
    <DataMemberAttribute()>  _
    Public Property ETag() As String Implements Global.Microsoft.LightSwitch.Internal.IAstoriaEntityImplementation.ETag
    
    ''' <summary>
    ''' These private members exist only to satisfy the interface. Each forwards to the public
    ''' property of the same name, so a write through the interface runs the public setter and
    ''' produces the same Changing/Changed reports and host forwarding as a direct write.
    ''' </summary>
    Private Property IImplementation_ContentType() As String Implements LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.ContentType
        Get
            Return ContentType
        End Get
        Set
            ContentType = value
        End Set
    End Property
    
    Private Property IImplementation_Name() As String Implements LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.Name
        Get
            Return Name
        End Get
        Set
            Name = value
        End Set
    End Property
    
    Private Property IImplementation_EMail() As String Implements LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.EMail
        Get
            Return EMail
        End Get
        Set
            EMail = value
        End Set
    End Property
    
    Private Property IImplementation_MobileNumber() As String Implements LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.MobileNumber
        Get
            Return MobileNumber
        End Get
        Set
            MobileNumber = value
        End Set
    End Property
    
    Private Property IImplementation_AboutMe() As String Implements LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.AboutMe
        Get
            Return AboutMe
        End Get
        Set
            AboutMe = value
        End Set
    End Property
    
    Private Property IImplementation_SIPAddress() As String Implements LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.SIPAddress
        Get
            Return SIPAddress
        End Get
        Set
            SIPAddress = value
        End Set
    End Property
    
    Private Property IImplementation_Picture() As String Implements LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.Picture
        Get
            Return Picture
        End Get
        Set
            Picture = value
        End Set
    End Property
    
    Private Property IImplementation_Department() As String Implements LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.Department
        Get
            Return Department
        End Get
        Set
            Department = value
        End Set
    End Property
    
    Private Property IImplementation_JobTitle() As String Implements LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.JobTitle
        Get
            Return JobTitle
        End Get
        Set
            JobTitle = value
        End Set
    End Property
    
    ''' <summary>
    ''' From here through IImplementation_Deleted the interface exposes getters only, while the
    ''' matching public properties keep their setters. Code holding the concrete entity can still
    ''' change these values directly.
    ''' </summary>
    Private ReadOnly Property IImplementation_Id() As Integer Implements LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.Id
        Get
            Return Id
        End Get
    End Property
    
    Private ReadOnly Property IImplementation_ContentTypeID() As String Implements LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.ContentTypeID
        Get
            Return ContentTypeID
        End Get
    End Property
    
    Private ReadOnly Property IImplementation_Modified() As System.Nullable(Of Date) Implements LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.Modified
        Get
            Return Modified
        End Get
    End Property
    
    Private ReadOnly Property IImplementation_Created() As System.Nullable(Of Date) Implements LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.Created
        Get
            Return Created
        End Get
    End Property
    
    Private ReadOnly Property IImplementation_Owshiddenversion() As System.Nullable(Of Integer) Implements LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.Owshiddenversion
        Get
            Return Owshiddenversion
        End Get
    End Property
    
    Private ReadOnly Property IImplementation_Version() As String Implements LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.Version
        Get
            Return Version
        End Get
    End Property
    
    Private ReadOnly Property IImplementation_Path() As String Implements LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.Path
        Get
            Return Path
        End Get
    End Property
    
    Private ReadOnly Property IImplementation_Account() As String Implements LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.Account
        Get
            Return Account
        End Get
    End Property
    
    Private ReadOnly Property IImplementation_IsSiteAdmin() As System.Nullable(Of Boolean) Implements LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.IsSiteAdmin
        Get
            Return IsSiteAdmin
        End Get
    End Property
    
    Private ReadOnly Property IImplementation_Deleted() As System.Nullable(Of Boolean) Implements LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.Deleted
        Get
            Return Deleted
        End Get
    End Property
    
    ''' <summary>
    ''' Accepts the general entity-implementation type and narrows it to UserInformationList.
    ''' </summary>
    Private Property IImplementation_CreatedBy() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation Implements LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.CreatedBy
        Get
            Return CreatedBy
        End Get
        Set
            ' CType throws InvalidCastException if the value is some other implementation type.
            ' Nothing passes the cast and clears the reference through the CreatedBy setter.
            CreatedBy = CType(value,UserInformationList)
            
            ' Raised by hand because the CreatedBy setter writes through the RelationshipManager
            ' rather than ReportPropertyChanged, so OnPropertyChanged does not forward this name
            ' to the host. Before Initialize has run, __host is Nothing and the notification is
            ' skipped.
            If (__host IsNot Nothing) Then
                __host.RaisePropertyChanged("CreatedBy")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Called from the CreatedById setter after the key field has been written. Host listeners
    ''' bound to the CreatedBy navigation are therefore told to refresh even when only the
    ''' foreign-key value changed. Without a host it does nothing.
    ''' </summary>
    Private Sub OnCreatedByIdChanged()
        If (__host IsNot Nothing) Then
            __host.RaisePropertyChanged("CreatedBy")
        End If
    End Sub
    
    ''' <summary>
    ''' Same scheme as IImplementation_CreatedBy, for the ModifiedBy reference: a narrowing cast on
    ''' set, then an explicit host notification because the navigation write bypasses
    ''' ReportPropertyChanged.
    ''' </summary>
    Private Property IImplementation_ModifiedBy() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation Implements LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.ModifiedBy
        Get
            Return ModifiedBy
        End Get
        Set
            ModifiedBy = CType(value,UserInformationList)
            
            If (__host IsNot Nothing) Then
                __host.RaisePropertyChanged("ModifiedBy")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Counterpart of OnCreatedByIdChanged, called at the end of the ModifiedById setter so that
    ''' the ModifiedBy navigation is re-announced to the host.
    ''' </summary>
    Private Sub OnModifiedByIdChanged()
        If (__host IsNot Nothing) Then
            __host.RaisePropertyChanged("ModifiedBy")
        End If
    End Sub
    
    ''' <summary>
    ''' Returns Nothing until Initialize has been called, because nothing else assigns __host.
    ''' </summary>
    Private ReadOnly Property Global_Microsoft_LightSwitch_Internal_IEntityImplementation_Host() As Global.Microsoft.LightSwitch.Internal.IEntityImplementationHost Implements Global.Microsoft.LightSwitch.Internal.IEntityImplementation.Host
        Get
            Return __host
        End Get
    End Property
    
    Private Sub Global_Microsoft_LightSwitch_Internal_IEntityImplementation_Initialize(ByVal host As Global.Microsoft.LightSwitch.Internal.IEntityImplementationHost) Implements Global.Microsoft.LightSwitch.Internal.IEntityImplementation.Initialize
        ' Stores the host that every notification path checks. Changes made before this call reach
        ' only the base EntityObject's own PropertyChanged subscribers, and the host is never told
        ' of them afterwards.
        __host = host
    End Sub
    
    ''' <summary>
    ''' Shared by OnPropertyChanged, both navigation setters and both On...IdChanged handlers. Each
    ''' of them guards against it being Nothing.
    ''' </summary>
    Private __host As Global.Microsoft.LightSwitch.Internal.IEntityImplementationHost
    
    ''' <summary>
    ''' EntityObject calls this hook from ReportPropertyChanged. For example, setting Name to "x"
    ''' runs ReportPropertyChanging("Name"), writes _Name, then ReportPropertyChanged("Name"), which
    ''' arrives here as "Name". The base call comes first so the entity's ordinary PropertyChanged
    ''' subscribers are notified before the host receives the same name.
    ''' </summary>
    Protected Overrides Sub OnPropertyChanged(ByVal propertyName As String)
        MyBase.OnPropertyChanged(propertyName)
        
        If (__host IsNot Nothing) Then
            __host.RaisePropertyChanged(propertyName)
        End If
    End Sub
    
    ''' <summary>
    ''' Create a new UserInformationList object.
    ''' </summary>
    ''' <param name="id">Initial value of the Id property.</param>
    Public Shared Function CreateUserInformationList(ByVal id As Integer) As UserInformationList
        ' Only the key is assigned. Every other scalar stays Nothing, which their IsNullable:=true
        ' mappings allow. Passing 0 raises no change report, because the Id setter skips equal
        ' values and a new instance already holds 0.
        Dim UserInformationList As New UserInformationList()
        UserInformationList.Id = id
        Return UserInformationList
    End Function
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property ContentType() As String
        Get
            Return Me._ContentType
        End Get
        Set
            ' Unlike Id, this setter has no equality check, so assigning the value it already
            ' holds still reports Changing and Changed to state tracking and forwards
            ' "ContentType" to the host. The other nullable scalar setters below follow the same
            ' unconditional pattern.
            Me.ReportPropertyChanging("ContentType")
            Me._ContentType = value
            Me.ReportPropertyChanged("ContentType")
        End Set
    End Property
    Private _ContentType As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set
            ' Same unconditional report-write-report sequence as ContentType. The property name
            ' string must match the EDM property name exactly, or the report refers to a property
            ' the entity does not have.
            Me.ReportPropertyChanging("Name")
            Me._Name = value
            Me.ReportPropertyChanged("Name")
        End Set
    End Property
    Private _Name As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property EMail() As String
        Get
            Return Me._EMail
        End Get
        Set
            Me.ReportPropertyChanging("EMail")
            Me._EMail = value
            Me.ReportPropertyChanged("EMail")
        End Set
    End Property
    Private _EMail As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property MobileNumber() As String
        Get
            Return Me._MobileNumber
        End Get
        Set
            Me.ReportPropertyChanging("MobileNumber")
            Me._MobileNumber = value
            Me.ReportPropertyChanged("MobileNumber")
        End Set
    End Property
    Private _MobileNumber As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property AboutMe() As String
        Get
            Return Me._AboutMe
        End Get
        Set
            Me.ReportPropertyChanging("AboutMe")
            Me._AboutMe = value
            Me.ReportPropertyChanged("AboutMe")
        End Set
    End Property
    Private _AboutMe As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property SIPAddress() As String
        Get
            Return Me._SIPAddress
        End Get
        Set
            Me.ReportPropertyChanging("SIPAddress")
            Me._SIPAddress = value
            Me.ReportPropertyChanged("SIPAddress")
        End Set
    End Property
    Private _SIPAddress As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property Picture() As String
        Get
            Return Me._Picture
        End Get
        Set
            Me.ReportPropertyChanging("Picture")
            Me._Picture = value
            Me.ReportPropertyChanged("Picture")
        End Set
    End Property
    Private _Picture As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property Department() As String
        Get
            Return Me._Department
        End Get
        Set
            Me.ReportPropertyChanging("Department")
            Me._Department = value
            Me.ReportPropertyChanged("Department")
        End Set
    End Property
    Private _Department As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property JobTitle() As String
        Get
            Return Me._JobTitle
        End Get
        Set
            Me.ReportPropertyChanging("JobTitle")
            Me._JobTitle = value
            Me.ReportPropertyChanged("JobTitle")
        End Set
    End Property
    Private _JobTitle As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    Public Property Id() As Integer
        Get
            Return Me._Id
        End Get
        Set
            ' The entity key (EntityKeyProperty:=true, not nullable) is the only scalar guarded by
            ' an equality test. Assigning 5 to an entity whose Id is already 5 reports nothing,
            ' while assigning 6 reports Changing("Id"), writes, then Changed("Id").
            If (Me._Id <> value) Then
                Me.ReportPropertyChanging("Id")
                Me._Id = value
                Me.ReportPropertyChanged("Id")
            End If
        End Set
    End Property
    Private _Id As Integer
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property ContentTypeID() As String
        Get
            Return Me._ContentTypeID
        End Get
        Set
            ' Publicly writable here even though the host-facing interface exposes ContentTypeID
            ' as read-only.
            Me.ReportPropertyChanging("ContentTypeID")
            Me._ContentTypeID = value
            Me.ReportPropertyChanged("ContentTypeID")
        End Set
    End Property
    Private _ContentTypeID As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property Modified() As System.Nullable(Of Date)
        Get
            Return Me._Modified
        End Get
        Set
            ' Nullable Date, so Nothing is a valid stored value and is reported like any other
            ' assignment.
            Me.ReportPropertyChanging("Modified")
            Me._Modified = value
            Me.ReportPropertyChanged("Modified")
        End Set
    End Property
    Private _Modified As System.Nullable(Of Date)
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property Created() As System.Nullable(Of Date)
        Get
            Return Me._Created
        End Get
        Set
            Me.ReportPropertyChanging("Created")
            Me._Created = value
            Me.ReportPropertyChanged("Created")
        End Set
    End Property
    Private _Created As System.Nullable(Of Date)
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property Owshiddenversion() As System.Nullable(Of Integer)
        Get
            Return Me._Owshiddenversion
        End Get
        Set
            ' Nullable Integer, exposed read-only through the interface but writable here, with
            ' the same unconditional change report.
            Me.ReportPropertyChanging("Owshiddenversion")
            Me._Owshiddenversion = value
            Me.ReportPropertyChanged("Owshiddenversion")
        End Set
    End Property
    Private _Owshiddenversion As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property Version() As String
        Get
            Return Me._Version
        End Get
        Set
            Me.ReportPropertyChanging("Version")
            Me._Version = value
            Me.ReportPropertyChanged("Version")
        End Set
    End Property
    Private _Version As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property Path() As String
        Get
            Return Me._Path
        End Get
        Set
            Me.ReportPropertyChanging("Path")
            Me._Path = value
            Me.ReportPropertyChanged("Path")
        End Set
    End Property
    Private _Path As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property Account() As String
        Get
            Return Me._Account
        End Get
        Set
            Me.ReportPropertyChanging("Account")
            ' Account has a public setter but is read-only through the interface. Each write still
            ' reaches the host through OnPropertyChanged.
            Me._Account = value
            Me.ReportPropertyChanged("Account")
        End Set
    End Property
    Private _Account As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property IsSiteAdmin() As System.Nullable(Of Boolean)
        Get
            Return Me._IsSiteAdmin
        End Get
        Set
            Me.ReportPropertyChanging("IsSiteAdmin")
            Me._IsSiteAdmin = value
            Me.ReportPropertyChanged("IsSiteAdmin")
        End Set
    End Property
    Private _IsSiteAdmin As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property Deleted() As System.Nullable(Of Boolean)
        Get
            Return Me._Deleted
        End Get
        Set
            Me.ReportPropertyChanging("Deleted")
            ' Nullable Boolean with three states, True, False and Nothing, each stored and
            ' reported as given.
            Me._Deleted = value
            Me.ReportPropertyChanged("Deleted")
        End Set
    End Property
    Private _Deleted As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property CreatedById() As System.Nullable(Of Integer)
        Get
            Return Me._CreatedById
        End Get
        Set
            ' The order is Changing, field write, Changed (forwarded to the host as
            ' "CreatedById"), then OnCreatedByIdChanged. A host therefore sees "CreatedById" first
            ' and "CreatedBy" second, both after the new key value is in place.
            Me.ReportPropertyChanging("CreatedById")
            Me._CreatedById = value
            Me.ReportPropertyChanged("CreatedById")
            Me.OnCreatedByIdChanged
        End Set
    End Property
    Private _CreatedById As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property ModifiedById() As System.Nullable(Of Integer)
        Get
            Return Me._ModifiedById
        End Get
        Set
            ' Mirrors CreatedById. The host receives "ModifiedById" through OnPropertyChanged and
            ' then "ModifiedBy" from OnModifiedByIdChanged.
            Me.ReportPropertyChanging("ModifiedById")
            Me._ModifiedById = value
            Me.ReportPropertyChanged("ModifiedById")
            Me.OnModifiedByIdChanged
        End Set
    End Property
    Private _ModifiedById As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("EmployeeVacationsData", "UserInformationListItem_CreatedBy", "CreatedBy"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute()>  _
    Public Property CreatedBy() As UserInformationList
        Get
            ' Looks up the EntityReference for role "CreatedBy" of the self-referencing
            ' association UserInformationListItem_CreatedBy and returns its Value. The result is
            ' another UserInformationList, or Nothing if there is no related entity or it has not
            ' been loaded.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of UserInformationList)("EmployeeVacationsData.UserInformationListItem_CreatedBy", "CreatedBy").Value
        End Get
        Set
            ' Assigning Value lets the RelationshipManager fix up both ends. Setting a.CreatedBy =
            ' b also makes a appear in b's UserInformationListItem_CreatedBy_UserInformationList
            ' collection. Nothing clears the relationship.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of UserInformationList)("EmployeeVacationsData.UserInformationListItem_CreatedBy", "CreatedBy").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property CreatedByReference() As EntityReference(Of UserInformationList)
        Get
            ' Exposes the reference object itself, for callers that need Load or IsLoaded rather
            ' than the related entity. Browsable false keeps it out of designers and property
            ' grids.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of UserInformationList)("EmployeeVacationsData.UserInformationListItem_CreatedBy", "CreatedBy")
        End Get
        Set
            ' Nothing is ignored and the existing reference is kept. A non-null value is handed to
            ' InitializeRelatedReference for the same association and role that the getter reads.
            If (value IsNot Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of UserInformationList)("EmployeeVacationsData.UserInformationListItem_CreatedBy", "CreatedBy", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("EmployeeVacationsData", "UserInformationListItem_ModifiedBy", "ModifiedBy"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute()>  _
    Public Property ModifiedBy() As UserInformationList
        Get
            ' Same lookup as CreatedBy but on the UserInformationListItem_ModifiedBy association,
            ' so the two audit links are kept as separate relationships that can point to
            ' different users.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of UserInformationList)("EmployeeVacationsData.UserInformationListItem_ModifiedBy", "ModifiedBy").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of UserInformationList)("EmployeeVacationsData.UserInformationListItem_ModifiedBy", "ModifiedBy").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property ModifiedByReference() As EntityReference(Of UserInformationList)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of UserInformationList)("EmployeeVacationsData.UserInformationListItem_ModifiedBy", "ModifiedBy")
        End Get
        Set
            ' As with CreatedByReference, a Nothing assignment leaves the current reference
            ' untouched.
            If (value IsNot Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of UserInformationList)("EmployeeVacationsData.UserInformationListItem_ModifiedBy", "ModifiedBy", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("EmployeeVacationsData", "CalendarItem_CreatedBy", "CalendarItem"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute()>  _
    Public Property CalendarItem_CreatedBy_Calendar() As EntityCollection(Of Calendar)
        Get
            ' Calendar entities on the "CalendarItem" end of CalendarItem_CreatedBy, that is,
            ' calendars whose creator link points at this user. The collection comes from the
            ' RelationshipManager on each get, not from a field.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Calendar)("EmployeeVacationsData.CalendarItem_CreatedBy", "CalendarItem")
        End Get
        Set
            ' A Nothing value is ignored. Otherwise the supplied collection is installed for this
            ' association end through InitializeRelatedCollection.
            If (value IsNot Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Calendar)("EmployeeVacationsData.CalendarItem_CreatedBy", "CalendarItem", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("EmployeeVacationsData", "CalendarItem_ModifiedBy", "CalendarItem"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute()>  _
    Public Property CalendarItem_ModifiedBy_Calendar() As EntityCollection(Of Calendar)
        Get
            ' Same as the CreatedBy calendar collection but over CalendarItem_ModifiedBy, so a
            ' user can appear as creator and modifier of different calendars independently.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Calendar)("EmployeeVacationsData.CalendarItem_ModifiedBy", "CalendarItem")
        End Get
        Set
            If (value IsNot Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Calendar)("EmployeeVacationsData.CalendarItem_ModifiedBy", "CalendarItem", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("EmployeeVacationsData", "UserInformationListItem_CreatedBy", "UserInformationListItem"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute()>  _
    Public Property UserInformationListItem_CreatedBy_UserInformationList() As EntityCollection(Of UserInformationList)
        Get
            ' The many-side of the association that CreatedBy reads. Both ends belong to this
            ' class, so it lists the other UserInformationList rows whose CreatedBy is this
            ' entity.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of UserInformationList)("EmployeeVacationsData.UserInformationListItem_CreatedBy", "UserInformationListItem")
        End Get
        Set
            If (value IsNot Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of UserInformationList)("EmployeeVacationsData.UserInformationListItem_CreatedBy", "UserInformationListItem", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("EmployeeVacationsData", "UserInformationListItem_ModifiedBy", "UserInformationListItem"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute()>  _
    Public Property UserInformationListItem_ModifiedBy_UserInformationList() As EntityCollection(Of UserInformationList)
        Get
            ' Many-side of UserInformationListItem_ModifiedBy: the UserInformationList rows whose
            ' ModifiedBy link points at this entity.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of UserInformationList)("EmployeeVacationsData.UserInformationListItem_ModifiedBy", "UserInformationListItem")
        End Get
        Set
            ' Ignores Nothing, like every collection setter in this class, so a cleared value
            ' never detaches the existing related collection.
            If (value IsNot Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of UserInformationList)("EmployeeVacationsData.UserInformationListItem_ModifiedBy", "UserInformationListItem", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Linked to the entity through the MetadataType attribute on the class. Its properties are
    ''' never read as data; they only carry attributes for CreatedBy and ModifiedBy.
    ''' IncludeAttribute asks the domain service layer to send the related users along with the
    ''' entity.
    ''' </summary>
    Friend Class Metadata
        
        <System.ServiceModel.DomainServices.Server.IncludeAttribute()>  _
        Public Property CreatedBy() As UserInformationList
        
        <System.ServiceModel.DomainServices.Server.IncludeAttribute()>  _
        Public Property ModifiedBy() As UserInformationList
        
    End Class
    
End Class

''' <summary>
''' Typed ObjectContext whose constructors all pass "EmployeeVacationsDataObjectContext" as the
''' default container name. That is what lets the set names "Calendars" and "UserInformationLists"
''' resolve in the calls below.
''' </summary>
Public Class EmployeeVacationsDataObjectContext
    Inherits System.Data.Objects.ObjectContext
    ''' <summary>
    ''' Shared across all instances and holds weak references, so being listed here does not keep a
    ''' context alive or block its collection.
    ''' </summary>
    Private Shared __ENCList As New System.Collections.Generic.List(Of System.WeakReference)
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Shared Sub __ENCAddToList(ByVal value As Object)
        ' Locked because constructors on different threads can add to the same shared list at
        ' once.
        SyncLock __ENCList
            ' Compaction runs only when the list is full, just before Add would grow the backing
            ' array. An empty list has Count and Capacity both 0, so the loop is skipped and
            ' nothing is removed.
            If __ENCList.Count = __ENCList.Capacity Then
                Dim __ENCIndex As Integer = 0
                ' Moves live references down in their original order and counts them in
                ' __ENCIndex. For example, with capacity 4 holding live, dead, live, dead, the two
                ' live entries end up in slots 0 and 1 and __ENCIndex becomes 2.
                For i as Integer = 0 To __ENCList.Count - 1
                    Dim __ENCItem As System.WeakReference = __ENCList.Item(i)
                    If __ENCItem.IsAlive Then
                        If i <> __ENCIndex Then
                            __ENCList.Item(__ENCIndex) = __ENCList.Item(i)
                        End If
                        __ENCIndex = __ENCIndex + 1
                    End If
                Next
                ' Drops the tail left after compaction. In the example, RemoveRange(2, 2) leaves
                ' two entries. If every entry is alive, the range is empty and nothing is removed.
                __ENCList.RemoveRange(__ENCIndex, __ENCList.Count - __ENCIndex)
                ' Shrinks the backing array to the surviving count, so the next Add grows it again
                ' and the full check can fire once more later.
                __ENCList.Capacity = __ENCList.Count
            End If
            ' A weak reference is added for every new context, including the first one, after any
            ' compaction.
            __ENCList.Add(New System.WeakReference(value))
        End SyncLock
    End Sub
    Public Sub New()
        ' "name=" makes the base class resolve the connection string from the application
        ' configuration under that key.
        MyBase.New("name=EmployeeVacationsDataObjectContext", "EmployeeVacationsDataObjectContext")
        __ENCAddToList(Me)
    End Sub
    Public Sub New(ByVal connectionString As String)
        ' Uses the caller's connection string as given, either a full entity connection string or
        ' a "name=" lookup, together with the same container name as the other constructors.
        MyBase.New(connectionString, "EmployeeVacationsDataObjectContext")
        __ENCAddToList(Me)
    End Sub
    Public Sub New(ByVal connection As System.Data.EntityClient.EntityConnection)
        ' Builds the context on a connection the caller already has, so the caller decides how
        ' that connection is configured.
        MyBase.New(connection, "EmployeeVacationsDataObjectContext")
        __ENCAddToList(Me)
    End Sub
    Public ReadOnly Property Calendars() As System.Data.Objects.ObjectSet(Of Calendar)
        Get
            ' Lazy creation: the first access builds the ObjectSet for entity set "Calendars", and
            ' later accesses return that same instance from the field.
            If (Me._Calendars Is Nothing) Then
                Me._Calendars = MyBase.CreateObjectSet(Of Calendar)("Calendars")
            End If
            Return Me._Calendars
        End Get
    End Property
    Private _Calendars As System.Data.Objects.ObjectSet(Of Calendar)
    Public ReadOnly Property UserInformationLists() As System.Data.Objects.ObjectSet(Of UserInformationList)
        Get
            ' Same lazy pattern as Calendars, keyed by the entity set name "UserInformationLists".
            ' That name must match the one used by AddToUserInformationLists.
            If (Me._UserInformationLists Is Nothing) Then
                Me._UserInformationLists = MyBase.CreateObjectSet(Of UserInformationList)("UserInformationLists")
            End If
            Return Me._UserInformationLists
        End Get
    End Property
    Private _UserInformationLists As System.Data.Objects.ObjectSet(Of UserInformationList)
    Public Sub AddToCalendars(ByVal calendar As Calendar)
        ' Adds the entity to the "Calendars" set in the Added state. It is inserted when the
        ' context's changes are saved.
        MyBase.AddObject("Calendars", calendar)
    End Sub
    Public Sub AddToUserInformationLists(ByVal userInformationList As UserInformationList)
        ' Adds to "UserInformationLists" by set name, so it goes to the same entity set the
        ' UserInformationLists property returns.
        MyBase.AddObject("UserInformationLists", userInformationList)
    End Sub
End Class
End Namespace
