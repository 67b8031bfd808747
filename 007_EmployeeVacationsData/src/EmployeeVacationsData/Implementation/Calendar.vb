' Defines the Entity Framework entity for one calendar item and exposes it to LightSwitch through
' explicit interface members that forward to the public mapped properties. Each public scalar
' setter wraps its field write in ReportPropertyChanging and ReportPropertyChanged, and the
' OnPropertyChanged override relays every reported name to the LightSwitch host once Initialize
' has stored one. The two user links, CreatedBy and ModifiedBy, are read and written through the
' entity's RelationshipManager rather than through fields. Their foreign key setters also raise
' the navigation name on the host. A nested metadata class marks both links for inclusion by the
' domain service.
Imports System.ServiceModel.DomainServices.Server

Namespace EmployeeVacationsData.Implementation

    ''' <summary>
    ''' MetadataTypeAttribute points at the nested Metadata class, so attributes declared there
    ''' count as attributes of this entity. DataContract with IsReference true makes the serializer
    ''' keep object identity, so a user referenced by both CreatedBy and ModifiedBy is written once
    ''' rather than duplicated. EdmEntityType binds the class to the conceptual type Calendar in the
    ''' EmployeeVacationsData model.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(IsReference:=true),  _
     System.Serializable(),  _
     System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="EmployeeVacationsData", Name:="Calendar"),  _
     System.ComponentModel.DataAnnotations.MetadataTypeAttribute(GetType(Calendar.Metadata))> _
    Public Class Calendar
        Inherits System.Data.Objects.DataClasses.EntityObject
        Implements LightSwitchApplication.Calendar.DetailsClass.IImplementation, Microsoft.LightSwitch.Internal.IAstoriaEntityImplementation
    
        ''' <summary>
        ''' ETag is stored in a plain field with no change reporting. Assigning it calls neither
        ''' ReportPropertyChanging nor the host, so the change tracker and any bound UI never learn
        ''' that it changed. It is still a DataMember, so it travels with the serialized entity.
        ''' </summary>
        <System.Runtime.Serialization.DataMember()>  _
        Public Property ETag() As String Implements Microsoft.LightSwitch.Internal.IAstoriaEntityImplementation.ETag
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Get
                Return Me.___ETag
            End Get
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Set(ByVal value As String)
                Me.___ETag = value
            End Set
        End Property
        ''' <summary>
        ''' Hidden from the debugger's variable views, so inspect the ETag property instead when
        ''' debugging.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private ___ETag As String
    
        ''' <summary>
        ''' Each IImplementation property is private and only reachable through the interface. It
        ''' forwards to the matching public property, so a write made by LightSwitch runs the same
        ''' setter as direct code. That setter does the change tracking and, through
        ''' OnPropertyChanged, the host notification.
        ''' </summary>
        Private Property IImplementation_Title() As String Implements LightSwitchApplication.Calendar.DetailsClass.IImplementation.Title
            Get
                Return Me.Title
            End Get
            Set(ByVal value As String)
                Me.Title = value
            End Set
        End Property
    
        ''' <summary>
        ''' Forwards to Location, so interface writes get the same reporting as direct ones.
        ''' </summary>
        Private Property IImplementation_Location() As String Implements LightSwitchApplication.Calendar.DetailsClass.IImplementation.Location
            Get
                Return Me.Location
            End Get
            Set(ByVal value As String)
                Me.Location = value
            End Set
        End Property
    
        ''' <summary>
        ''' Forwards the nullable start time unchanged. Nothing passes through and is stored as
        ''' Nothing.
        ''' </summary>
        Private Property IImplementation_StartTime() As System.Nullable(Of Date) Implements LightSwitchApplication.Calendar.DetailsClass.IImplementation.StartTime
            Get
                Return Me.StartTime
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                Me.StartTime = value
            End Set
        End Property
    
        ''' <summary>
        ''' Forwards the nullable end time. No comparison with StartTime happens here or in the
        ''' public setter, so an end before the start is accepted.
        ''' </summary>
        Private Property IImplementation_EndTime() As System.Nullable(Of Date) Implements LightSwitchApplication.Calendar.DetailsClass.IImplementation.EndTime
            Get
                Return Me.EndTime
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                Me.EndTime = value
            End Set
        End Property
    
        Private Property IImplementation_Description() As String Implements LightSwitchApplication.Calendar.DetailsClass.IImplementation.Description
            Get
                Return Me.Description
            End Get
            Set(ByVal value As String)
                Me.Description = value
            End Set
        End Property
    
        ''' <summary>
        ''' The interface type is a nullable Boolean, so AllDayEvent can be True, False or Nothing,
        ''' and all three are passed through as is.
        ''' </summary>
        Private Property IImplementation_AllDayEvent() As System.Nullable(Of Boolean) Implements LightSwitchApplication.Calendar.DetailsClass.IImplementation.AllDayEvent
            Get
                Return Me.AllDayEvent
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                Me.AllDayEvent = value
            End Set
        End Property
    
        Private Property IImplementation_Recurrence() As System.Nullable(Of Boolean) Implements LightSwitchApplication.Calendar.DetailsClass.IImplementation.Recurrence
            Get
                Return Me.Recurrence
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                Me.Recurrence = value
            End Set
        End Property
    
        Private Property IImplementation_Workspace() As System.Nullable(Of Boolean) Implements LightSwitchApplication.Calendar.DetailsClass.IImplementation.Workspace
            Get
                Return Me.Workspace
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                Me.Workspace = value
            End Set
        End Property
    
        Private Property IImplementation_Category() As String Implements LightSwitchApplication.Calendar.DetailsClass.IImplementation.Category
            Get
                Return Me.Category
            End Get
            Set(ByVal value As String)
                Me.Category = value
            End Set
        End Property
    
        Private Property IImplementation_LastName() As String Implements LightSwitchApplication.Calendar.DetailsClass.IImplementation.LastName
            Get
                Return Me.LastName
            End Get
            Set(ByVal value As String)
                Me.LastName = value
            End Set
        End Property
    
        Private Property IImplementation_ContentType() As String Implements LightSwitchApplication.Calendar.DetailsClass.IImplementation.ContentType
            Get
                Return Me.ContentType
            End Get
            Set(ByVal value As String)
                Me.ContentType = value
            End Set
        End Property
    
        ''' <summary>
        ''' From here the interface members are read-only. ContentTypeID, Id, Modified, Created,
        ''' Owshiddenversion, Version and Path can be read by LightSwitch but not set through the
        ''' interface, although the public class properties still have setters.
        ''' </summary>
        Private ReadOnly Property IImplementation_ContentTypeID() As String Implements LightSwitchApplication.Calendar.DetailsClass.IImplementation.ContentTypeID
            Get
                Return Me.ContentTypeID
            End Get
        End Property
    
        ''' <summary>
        ''' Returns the key. Because the interface has no setter, only code holding the concrete
        ''' Calendar can change the Id.
        ''' </summary>
        Private ReadOnly Property IImplementation_Id() As Integer Implements LightSwitchApplication.Calendar.DetailsClass.IImplementation.Id
            Get
                Return Me.Id
            End Get
        End Property
    
        Private ReadOnly Property IImplementation_Modified() As System.Nullable(Of Date) Implements LightSwitchApplication.Calendar.DetailsClass.IImplementation.Modified
            Get
                Return Me.Modified
            End Get
        End Property
    
        Private ReadOnly Property IImplementation_Created() As System.Nullable(Of Date) Implements LightSwitchApplication.Calendar.DetailsClass.IImplementation.Created
            Get
                Return Me.Created
            End Get
        End Property
    
        Private ReadOnly Property IImplementation_Owshiddenversion() As System.Nullable(Of Integer) Implements LightSwitchApplication.Calendar.DetailsClass.IImplementation.Owshiddenversion
            Get
                Return Me.Owshiddenversion
            End Get
        End Property
    
        Private ReadOnly Property IImplementation_Version() As String Implements LightSwitchApplication.Calendar.DetailsClass.IImplementation.Version
            Get
                Return Me.Version
            End Get
        End Property
    
        Private ReadOnly Property IImplementation_Path() As String Implements LightSwitchApplication.Calendar.DetailsClass.IImplementation.Path
            Get
                Return Me.Path
            End Get
        End Property
    
        ''' <summary>
        ''' DirectCast succeeds only for a UserInformationList or Nothing; any other
        ''' IEntityImplementation throws InvalidCastException before anything is assigned. After the
        ''' relationship is updated, the host is told "CreatedBy" changed, but only when Initialize
        ''' has attached a host.
        ''' </summary>
        Private Property IImplementation_CreatedBy() As Microsoft.LightSwitch.Internal.IEntityImplementation Implements LightSwitchApplication.Calendar.DetailsClass.IImplementation.CreatedBy
            Get
                Return Me.CreatedBy
            End Get
            Set(ByVal value As Microsoft.LightSwitch.Internal.IEntityImplementation)
                Me.CreatedBy = DirectCast(value, UserInformationList)
                If (Not (Me.__host) Is Nothing) Then
                    Me.__host.RaisePropertyChanged("CreatedBy")
                End If
            End Set
        End Property
    
        ''' <summary>
        ''' Called from the CreatedById setter after the foreign key is written. Changing only the
        ''' key then also raises "CreatedBy" on the host, so anything bound to the navigation
        ''' property is refreshed. With no host attached it does nothing.
        ''' </summary>
        Private Sub OnCreatedByIdChanged()
            If (Not (Me.__host) Is Nothing) Then
                Me.__host.RaisePropertyChanged("CreatedBy")
            End If
        End Sub
    
        ''' <summary>
        ''' Same pattern as IImplementation_CreatedBy. A value of the wrong type throws
        ''' InvalidCastException, and the host hears "ModifiedBy" only if one is attached.
        ''' </summary>
        Private Property IImplementation_ModifiedBy() As Microsoft.LightSwitch.Internal.IEntityImplementation Implements LightSwitchApplication.Calendar.DetailsClass.IImplementation.ModifiedBy
            Get
                Return Me.ModifiedBy
            End Get
            Set(ByVal value As Microsoft.LightSwitch.Internal.IEntityImplementation)
                Me.ModifiedBy = DirectCast(value, UserInformationList)
                If (Not (Me.__host) Is Nothing) Then
                    Me.__host.RaisePropertyChanged("ModifiedBy")
                End If
            End Set
        End Property
    
        ''' <summary>
        ''' Called after ModifiedById changes, so the host also refreshes the ModifiedBy navigation
        ''' name.
        ''' </summary>
        Private Sub OnModifiedByIdChanged()
            If (Not (Me.__host) Is Nothing) Then
                Me.__host.RaisePropertyChanged("ModifiedBy")
            End If
        End Sub
    
        ''' <summary>
        ''' Returns exactly what the last Initialize call stored, which is Nothing before any call.
        ''' </summary>
        Private ReadOnly Property Host() As Microsoft.LightSwitch.Internal.IEntityImplementationHost Implements Microsoft.LightSwitch.Internal.IEntityImplementation.Host
            Get
                Return Me.__host
            End Get
        End Property
    
        ''' <summary>
        ''' Nothing until Initialize runs, for example on an entity made by CreateCalendar. For that
        ''' reason every host notification in this class checks for Nothing first, so the entity
        ''' works without a host.
        ''' </summary>
        Private __host As Microsoft.LightSwitch.Internal.IEntityImplementationHost
    
        ''' <summary>
        ''' Overwrites any earlier host without a check. Passing Nothing therefore stops all later
        ''' relays from OnPropertyChanged and from the navigation setters.
        ''' </summary>
        Private Sub Initialize(ByVal host As Microsoft.LightSwitch.Internal.IEntityImplementationHost) Implements Microsoft.LightSwitch.Internal.IEntityImplementation.Initialize
            Me.__host = host
        End Sub
    
        ''' <summary>
        ''' The base call keeps the standard PropertyChanged event of the entity object. The relay
        ''' then forwards the same property name to the host, so LightSwitch sees every change that
        ''' a scalar setter reports.
        ''' </summary>
        Protected Overrides Sub OnPropertyChanged(ByVal propertyName As String)
            MyBase.OnPropertyChanged(propertyName)
    
            If (Not (Me.__host) Is Nothing) Then
                Me.__host.RaisePropertyChanged(propertyName)
            End If
        End Sub
    
        ''' <summary>
        ''' Create a new Calendar object.
        ''' </summary>
        ''' <param name="id">Initial value of the Id property.</param>
        Public Shared Function CreateCalendar(ByVal id As Integer) As Calendar
            ' Only the key is set. Every nullable scalar and both user links stay Nothing until
            ' assigned. Because _Id starts at 0, CreateCalendar(0) leaves the Id setter's
            ' inequality test false, so no change is reported. CreateCalendar(7) reports "Id"
            ' changing and changed.
            Dim newCalendar As New Calendar()
            newCalendar.Id = id
            Return newCalendar
        End Function
    
        ''' <summary>
        ''' Nullable string. Like the other non-key scalars, its setter reports even when the new
        ''' value equals the old one, so assigning the current Title still fires both notifications
        ''' and the host relay.
        ''' </summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Title() As String
            Get
                Return Me._Title
            End Get
            Set(ByVal value As String)
                ' ReportPropertyChanging must come before the field write, because the change
                ' tracker takes the original value at that moment. ReportPropertyChanged comes
                ' after it and reaches the OnPropertyChanged override, which forwards "Title" to
                ' the host. Swapping or dropping either call loses the original value or the
                ' notifications.
                Me.ReportPropertyChanging("Title")
                Me._Title = value
                Me.ReportPropertyChanged("Title")
            End Set
        End Property
        Private _Title As String
    
        ''' <summary>
        ''' Nullable string, reported on every assignment in the same Changing, write, Changed order
        ''' as Title.
        ''' </summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Location() As String
            Get
                Return Me._Location
            End Get
            Set(ByVal value As String)
                Me.ReportPropertyChanging("Location")
                Me._Location = value
                Me.ReportPropertyChanged("Location")
            End Set
        End Property
        Private _Location As String
    
        ''' <summary>
        ''' Nullable Date. No range or ordering rule is applied to it.
        ''' </summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property StartTime() As System.Nullable(Of Date)
            Get
                Return Me._StartTime
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                Me.ReportPropertyChanging("StartTime")
                Me._StartTime = value
                Me.ReportPropertyChanged("StartTime")
            End Set
        End Property
        Private _StartTime As System.Nullable(Of Date)
    
        ''' <summary>
        ''' Independent of StartTime. Setting EndTime earlier than StartTime is stored without
        ''' complaint.
        ''' </summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EndTime() As System.Nullable(Of Date)
            Get
                Return Me._EndTime
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                Me.ReportPropertyChanging("EndTime")
                Me._EndTime = value
                Me.ReportPropertyChanged("EndTime")
            End Set
        End Property
        Private _EndTime As System.Nullable(Of Date)
    
        ''' <summary>
        ''' Nullable string, with the same reporting order as the other scalars.
        ''' </summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Description() As String
            Get
                Return Me._Description
            End Get
            Set(ByVal value As String)
                Me.ReportPropertyChanging("Description")
                Me._Description = value
                Me.ReportPropertyChanged("Description")
            End Set
        End Property
        Private _Description As String
    
        ''' <summary>
        ''' Nullable Boolean, so a database null comes back as Nothing rather than False.
        ''' </summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AllDayEvent() As System.Nullable(Of Boolean)
            Get
                Return Me._AllDayEvent
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                Me.ReportPropertyChanging("AllDayEvent")
                Me._AllDayEvent = value
                Me.ReportPropertyChanged("AllDayEvent")
            End Set
        End Property
        Private _AllDayEvent As System.Nullable(Of Boolean)
    
        ''' <summary>
        ''' Nullable Boolean, reported on every assignment like the other scalars.
        ''' </summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Recurrence() As System.Nullable(Of Boolean)
            Get
                Return Me._Recurrence
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                Me.ReportPropertyChanging("Recurrence")
                Me._Recurrence = value
                Me.ReportPropertyChanged("Recurrence")
            End Set
        End Property
        Private _Recurrence As System.Nullable(Of Boolean)
    
        ''' <summary>
        ''' Nullable Boolean, with the same pattern again.
        ''' </summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Workspace() As System.Nullable(Of Boolean)
            Get
                Return Me._Workspace
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                Me.ReportPropertyChanging("Workspace")
                Me._Workspace = value
                Me.ReportPropertyChanged("Workspace")
            End Set
        End Property
        Private _Workspace As System.Nullable(Of Boolean)
    
        ''' <summary>
        ''' Nullable string, with the same reporting pattern.
        ''' </summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Category() As String
            Get
                Return Me._Category
            End Get
            Set(ByVal value As String)
                Me.ReportPropertyChanging("Category")
                Me._Category = value
                Me.ReportPropertyChanged("Category")
            End Set
        End Property
        Private _Category As String
    
        ''' <summary>
        ''' Nullable string, reported on every assignment.
        ''' </summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property LastName() As String
            Get
                Return Me._LastName
            End Get
            Set(ByVal value As String)
                Me.ReportPropertyChanging("LastName")
                Me._LastName = value
                Me.ReportPropertyChanged("LastName")
            End Set
        End Property
        Private _LastName As String
    
        ''' <summary>
        ''' Nullable string. Its partner ContentTypeID is read-only through the interface.
        ''' </summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ContentType() As String
            Get
                Return Me._ContentType
            End Get
            Set(ByVal value As String)
                Me.ReportPropertyChanging("ContentType")
                Me._ContentType = value
                Me.ReportPropertyChanged("ContentType")
            End Set
        End Property
        Private _ContentType As String
    
        ''' <summary>
        ''' The public setter allows writes, but LightSwitch can only read this value through
        ''' IImplementation_ContentTypeID.
        ''' </summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ContentTypeID() As String
            Get
                Return Me._ContentTypeID
            End Get
            Set(ByVal value As String)
                Me.ReportPropertyChanging("ContentTypeID")
                Me._ContentTypeID = value
                Me.ReportPropertyChanged("ContentTypeID")
            End Set
        End Property
        Private _ContentTypeID As String
    
        ''' <summary>
        ''' The entity key, marked EntityKeyProperty true and not nullable. It is the only scalar
        ''' whose setter first compares with the current value.
        ''' </summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Id() As Integer
            Get
                Return Me._Id
            End Get
            Set(ByVal value As Integer)
                ' Assigning the same Id skips both report calls. This matters because the
                ' framework rejects a reported change to a key property on a tracked entity, while
                ' a repeated assignment of an equal value is harmless.
                If (Me._Id <> value) Then
                    Me.ReportPropertyChanging("Id")
                    Me._Id = value
                    Me.ReportPropertyChanged("Id")
                End If
            End Set
        End Property
        Private _Id As Integer
    
        ''' <summary>
        ''' Nullable Date. It is writable here, but read-only through the interface.
        ''' </summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Modified() As System.Nullable(Of Date)
            Get
                Return Me._Modified
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                Me.ReportPropertyChanging("Modified")
                Me._Modified = value
                Me.ReportPropertyChanged("Modified")
            End Set
        End Property
        Private _Modified As System.Nullable(Of Date)
    
        ''' <summary>
        ''' Nullable Date, read-only through the interface, like Modified.
        ''' </summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Created() As System.Nullable(Of Date)
            Get
                Return Me._Created
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                Me.ReportPropertyChanging("Created")
                Me._Created = value
                Me.ReportPropertyChanged("Created")
            End Set
        End Property
        Private _Created As System.Nullable(Of Date)
    
        ''' <summary>
        ''' Nullable Integer, reported like the other scalars and read-only through the interface.
        ''' </summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Owshiddenversion() As System.Nullable(Of Integer)
            Get
                Return Me._Owshiddenversion
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.ReportPropertyChanging("Owshiddenversion")
                Me._Owshiddenversion = value
                Me.ReportPropertyChanged("Owshiddenversion")
            End Set
        End Property
        Private _Owshiddenversion As System.Nullable(Of Integer)
    
        ''' <summary>
        ''' Nullable string, read-only through the interface.
        ''' </summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Version() As String
            Get
                Return Me._Version
            End Get
            Set(ByVal value As String)
                Me.ReportPropertyChanging("Version")
                Me._Version = value
                Me.ReportPropertyChanged("Version")
            End Set
        End Property
        Private _Version As String
    
        ''' <summary>
        ''' Nullable string, read-only through the interface.
        ''' </summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Path() As String
            Get
                Return Me._Path
            End Get
            Set(ByVal value As String)
                Me.ReportPropertyChanging("Path")
                Me._Path = value
                Me.ReportPropertyChanged("Path")
            End Set
        End Property
        Private _Path As String
    
        ''' <summary>
        ''' The scalar foreign key for the CreatedBy relationship. Nothing means no creator is
        ''' linked.
        ''' </summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CreatedById() As System.Nullable(Of Integer)
            Get
                Return Me._CreatedById
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                ' Order when CreatedById is set to 5: the tracker records the old key, the field
                ' becomes 5, ReportPropertyChanged sends "CreatedById" to the host through
                ' OnPropertyChanged, and then OnCreatedByIdChanged sends "CreatedBy". The host
                ' therefore hears both names, key first.
                Me.ReportPropertyChanging("CreatedById")
                Me._CreatedById = value
                Me.ReportPropertyChanged("CreatedById")
                Me.OnCreatedByIdChanged()
            End Set
        End Property
        Private _CreatedById As System.Nullable(Of Integer)
    
        ''' <summary>
        ''' The scalar foreign key for the ModifiedBy relationship, handled the same way as
        ''' CreatedById.
        ''' </summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ModifiedById() As System.Nullable(Of Integer)
            Get
                Return Me._ModifiedById
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.ReportPropertyChanging("ModifiedById")
                Me._ModifiedById = value
                Me.ReportPropertyChanged("ModifiedById")
                ' Runs after the key's own report, so the host sees "ModifiedById" and then
                ' "ModifiedBy".
                Me.OnModifiedByIdChanged()
            End Set
        End Property
        Private _ModifiedById As System.Nullable(Of Integer)
    
        ''' <summary>
        ''' XmlIgnore and SoapIgnore keep this property out of XML and SOAP serialization, while
        ''' DataMember keeps it in data-contract serialization. The relationship name and role
        ''' strings used below must match the attribute and the model, or the lookup fails at run
        ''' time.
        ''' </summary>
        <System.Xml.Serialization.SoapIgnore(),  _
         System.Xml.Serialization.XmlIgnore(),  _
         System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("EmployeeVacationsData", "CalendarItem_CreatedBy", "CreatedBy"),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CreatedBy() As UserInformationList
            Get
                ' Looks up the reference on every get instead of caching it. The result is Nothing
                ' when no user is related or when the related user has not been loaded.
                Return CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of UserInformationList)("EmployeeVacationsData.CalendarItem_CreatedBy", "CreatedBy").Value
            End Get
            Set(ByVal value As UserInformationList)
                ' Writes through the same EntityReference, so the RelationshipManager tracks the
                ' new link. This setter does not notify the host itself; IImplementation_CreatedBy
                ' does that afterwards.
                CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of UserInformationList)("EmployeeVacationsData.CalendarItem_CreatedBy", "CreatedBy").Value = value
            End Set
        End Property
    
        ''' <summary>
        ''' Exposes the EntityReference itself, for example to check IsLoaded or call Load.
        ''' Browsable false hides it from designers, and it is still serialized as a DataMember.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(),  _
         System.ComponentModel.Browsable(false)>  _
        Public Property CreatedByReference() As System.Data.Objects.DataClasses.EntityReference(Of UserInformationList)
            Get
                Return CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of UserInformationList)("EmployeeVacationsData.CalendarItem_CreatedBy", "CreatedBy")
            End Get
            Set(ByVal value As System.Data.Objects.DataClasses.EntityReference(Of UserInformationList))
                ' Nothing is ignored, which leaves the existing reference in place. Any other
                ' value is attached with InitializeRelatedReference under the same relationship
                ' name and role as CreatedBy.
                If (Not (value) Is Nothing) Then
                    CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of UserInformationList)("EmployeeVacationsData.CalendarItem_CreatedBy", "CreatedBy", value)
                End If
            End Set
        End Property
    
        ''' <summary>
        ''' Mirrors CreatedBy for the CalendarItem_ModifiedBy relationship, with the same
        ''' serialization attributes.
        ''' </summary>
        <System.Xml.Serialization.SoapIgnore(),  _
         System.Xml.Serialization.XmlIgnore(),  _
         System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("EmployeeVacationsData", "CalendarItem_ModifiedBy", "ModifiedBy"),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ModifiedBy() As UserInformationList
            Get
                ' Returns Nothing when no modifying user is related or loaded.
                Return CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of UserInformationList)("EmployeeVacationsData.CalendarItem_ModifiedBy", "ModifiedBy").Value
            End Get
            Set(ByVal value As UserInformationList)
                ' Assigns the link through the RelationshipManager, and the host is notified only
                ' through IImplementation_ModifiedBy.
                CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of UserInformationList)("EmployeeVacationsData.CalendarItem_ModifiedBy", "ModifiedBy").Value = value
            End Set
        End Property
    
        ''' <summary>
        ''' The EntityReference for ModifiedBy, hidden from designers but still serialized.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(),  _
         System.ComponentModel.Browsable(false)>  _
        Public Property ModifiedByReference() As System.Data.Objects.DataClasses.EntityReference(Of UserInformationList)
            Get
                Return CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of UserInformationList)("EmployeeVacationsData.CalendarItem_ModifiedBy", "ModifiedBy")
            End Get
            Set(ByVal value As System.Data.Objects.DataClasses.EntityReference(Of UserInformationList))
                ' A Nothing value leaves the current reference unchanged.
                If (Not (value) Is Nothing) Then
                    CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of UserInformationList)("EmployeeVacationsData.CalendarItem_ModifiedBy", "ModifiedBy", value)
                End If
            End Set
        End Property
    
        ''' <summary>
        ''' A metadata-only class that the MetadataTypeAttribute on Calendar points to. Its
        ''' properties are never used for data; only their attributes count.
        ''' </summary>
        Friend Class Metadata
    
            ''' <summary>
            ''' Include tells the domain service to send the related CreatedBy user along with each
            ''' Calendar, instead of leaving the association empty on the client.
            ''' </summary>
            <Include()>  _
            Public Property CreatedBy() As UserInformationList
    
            ''' <summary>
            ''' Include does the same for the ModifiedBy user.
            ''' </summary>
            <Include()>  _
            Public Property ModifiedBy() As UserInformationList
    
        End Class
    
    End Class

End Namespace
