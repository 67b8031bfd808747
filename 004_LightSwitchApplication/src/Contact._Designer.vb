' Defines a contact as a LightSwitch entity whose fourteen public properties keep no values of
' their own: every get and set goes through EntityDetails, passing a per-property Entry taken from
' PropertySetProperties. The nested DetailsClass holds one storage field per property, plus a
' shared Entry whose delegates create a contact, finish its creation and answer whether it may be
' saved with errors. Each property Entry bundles a name with six delegates: reach the storage
' field, report read-only, validate, read and write the IImplementation backing object, and react
' to a change. The shared constructor of DetailsClass touches PropertySetProperties so that all
' those entries exist before the framework uses DetailsClass.
Imports System
Imports System.ComponentModel
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework
Imports Microsoft.LightSwitch.Details.Framework
Imports Microsoft.LightSwitch.Details.Framework.Base
Imports Microsoft.LightSwitch.Framework.Base

''' <summary>
''' The class is NotInheritable, so no subtype of contact can exist. Its base is closed over Contact
''' and the nested DetailsClass, which ties the base's typed helpers to exactly this pair.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
Public NotInheritable Class Contact
    Inherits EntityObject(Of Contact, Contact.DetailsClass)

#Region "Constructors"

    ''' <summary>
    '''     Public constructor.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCodeAttribute()>
    Public Sub New()
        ' Delegates to the entity-set constructor with Nothing. Both construction paths therefore
        ' end in the same Initialize call, and a contact built this way starts with no entity set.
        Me.New(CType(Nothing, EntitySet(Of Contact)))
    End Sub

    ''' <summary>
    '''     Entity set constructor.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCodeAttribute()>
    Public Sub New(ByVal entitySet As EntitySet(Of Contact))
        ' Visual Basic requires the base constructor call to come first. The set is handed to the
        ' base before the details are initialized below.
        MyBase.New(entitySet)
        ' Runs in every construction path, including __Contact_CreateNew and the parameterless
        ' constructor. Every contact is therefore initialized before its constructor returns, and
        ' the accessors below, which all route through EntityDetails for this instance, are used
        ' only after this step.
        EntityDetails(Of Contact, Contact.DetailsClass).Initialize(Me)
    End Sub

    ''' <summary>
    '''     Application object with the correct data workspace type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCodeAttribute()>
    Private ReadOnly Property Application() As IApplication(Of DataWorkspace)
        Get
            ' DirectCast performs no conversion. If the current application object is not an
            ' IApplication(Of DataWorkspace), this throws InvalidCastException; a Nothing value
            ' passes through as Nothing.
            Return DirectCast(LightSwitchApplication.Application.Current, IApplication(Of DataWorkspace))
        End Get
    End Property

    ''' <summary>
    '''     DataWorkspace object with the correct data workspace type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCodeAttribute()>
    Private ReadOnly Property DataWorkspace() As DataWorkspace
        Get
            ' Walks from this contact to its entity set, to that set's data service, to the
            ' service's workspace, then casts to the typed DataWorkspace. Each hop relies on the
            ' previous Details object being present, and a mismatched workspace type throws
            ' InvalidCastException.
            Return DirectCast(Me.Details.EntitySet.Details.DataService.Details.DataWorkspace, DataWorkspace)
        End Get
    End Property

#End Region

#Region "Entity Properties"

    ''' <summary>
    '''     Id Property
    ''' </summary>
    <DebuggerNonUserCodeAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property Id() As Global.System.Int32
        Get
            ' Reads by handing EntityDetails this contact and the shared Id entry. The entry, not
            ' this accessor, carries the delegates that reach the _Id storage field and
            ' ImplementationEntity.Id.
            Return EntityDetails(Of Contact, Contact.DetailsClass).GetValue(Of Global.System.Int32)(Me, Contact.DetailsClass.PropertySetProperties.Id)
        End Get
        Set(ByVal value As Global.System.Int32)
            ' Writes through the same Id entry. Its _Id_ComputeIsReadOnly hook answers False, so
            ' nothing in this file marks Id as read-only, and assigning 7 here hands 7 to SetValue
            ' unchanged.
            EntityDetails(Of Contact, Contact.DetailsClass).SetValue(Of Global.System.Int32)(Me, Contact.DetailsClass.PropertySetProperties.Id, value)
        End Set
    End Property

    ''' <summary>
    '''     LastName Property
    ''' </summary>
    <DebuggerNonUserCodeAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property LastName() As Global.System.String
        Get
            ' The type argument String matches the one on the LastName entry. A change to this
            ' property's type must be made here, in the setter, in the entry, in the _LastName
            ' storage field, in PropertySet.LastName and in IImplementation together.
            Return EntityDetails(Of Contact, Contact.DetailsClass).GetValue(Of Global.System.String)(Me, Contact.DetailsClass.PropertySetProperties.LastName)
        End Get
        Set(ByVal value As Global.System.String)
            ' String admits Nothing. This file adds no rule against Nothing or empty text, because
            ' _LastName_Validate is empty.
            EntityDetails(Of Contact, Contact.DetailsClass).SetValue(Of Global.System.String)(Me, Contact.DetailsClass.PropertySetProperties.LastName, value)
        End Set
    End Property

    ''' <summary>
    '''     FirstName Property
    ''' </summary>
    <DebuggerNonUserCodeAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property FirstName() As Global.System.String
        Get
            ' Same route as LastName. The FirstName entry is what selects the _FirstName field and
            ' ImplementationEntity.FirstName, so pairing this accessor with the wrong entry would
            ' read another property.
            Return EntityDetails(Of Contact, Contact.DetailsClass).GetValue(Of Global.System.String)(Me, Contact.DetailsClass.PropertySetProperties.FirstName)
        End Get
        Set(ByVal value As Global.System.String)
            ' Example: assigning "x" passes this contact, the FirstName entry and "x" to SetValue.
            ' In this file, the only code that writes ImplementationEntity.FirstName is the
            ' entry's delegate _FirstName_SetImplementationValue.
            EntityDetails(Of Contact, Contact.DetailsClass).SetValue(Of Global.System.String)(Me, Contact.DetailsClass.PropertySetProperties.FirstName, value)
        End Set
    End Property

    ''' <summary>
    '''     Age Property
    ''' </summary>
    <DebuggerNonUserCodeAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property Age() As Global.System.Nullable(Of Global.System.Int32)
        Get
            ' Age is Nullable(Of Int32). Nothing means no age is held, and a caller must check
            ' HasValue before reading Value, or Value throws InvalidOperationException.
            Return EntityDetails(Of Contact, Contact.DetailsClass).GetValue(Of Global.System.Nullable(Of Global.System.Int32))(Me, Contact.DetailsClass.PropertySetProperties.Age)
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            ' There is no range check in this file: _Age_Validate is empty, so 30, 0 and -5 all go
            ' to SetValue as given.
            EntityDetails(Of Contact, Contact.DetailsClass).SetValue(Of Global.System.Nullable(Of Global.System.Int32))(Me, Contact.DetailsClass.PropertySetProperties.Age, value)
        End Set
    End Property

    ''' <summary>
    '''     Address Property
    ''' </summary>
    <DebuggerNonUserCodeAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property Address() As Global.System.String
        Get
            ' Address is a plain String routed through the Address entry. There is no length limit
            ' here.
            Return EntityDetails(Of Contact, Contact.DetailsClass).GetValue(Of Global.System.String)(Me, Contact.DetailsClass.PropertySetProperties.Address)
        End Get
        Set(ByVal value As Global.System.String)
            ' Writes go through the Address entry. The framework receives the value unchanged,
            ' with no trimming or case change in this file.
            EntityDetails(Of Contact, Contact.DetailsClass).SetValue(Of Global.System.String)(Me, Contact.DetailsClass.PropertySetProperties.Address, value)
        End Set
    End Property

    ''' <summary>
    '''     City Property
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCodeAttribute()>
    Public Property City() As Global.System.String
        Get
            ' City follows the same String pattern, using the City entry for both storage access
            ' and the backing value.
            Return EntityDetails(Of Contact, Contact.DetailsClass).GetValue(Of Global.System.String)(Me, Contact.DetailsClass.PropertySetProperties.City)
        End Get
        Set(ByVal value As Global.System.String)
            ' An empty string and Nothing are distinct values here. This file does not convert one
            ' into the other before SetValue.
            EntityDetails(Of Contact, Contact.DetailsClass).SetValue(Of Global.System.String)(Me, Contact.DetailsClass.PropertySetProperties.City, value)
        End Set
    End Property

    ''' <summary>
    '''     Country Property
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCodeAttribute()>
    Public Property Country() As Global.System.String
        Get
            ' Country is read through its own entry. Nothing in this file relates it to City or
            ' PostalCode.
            Return EntityDetails(Of Contact, Contact.DetailsClass).GetValue(Of Global.System.String)(Me, Contact.DetailsClass.PropertySetProperties.Country)
        End Get
        Set(ByVal value As Global.System.String)
            ' This setter does nothing beyond SetValue, and _Country_OnValueChanged is empty, so
            ' changing Country triggers no extra work in this file.
            EntityDetails(Of Contact, Contact.DetailsClass).SetValue(Of Global.System.String)(Me, Contact.DetailsClass.PropertySetProperties.Country, value)
        End Set
    End Property

    ''' <summary>
    '''     PostalCode Property
    ''' </summary>
    <DebuggerNonUserCodeAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property PostalCode() As Global.System.String
        Get
            ' PostalCode is held as a String rather than a number, so leading zeros, as in
            ' "01234", are kept as written.
            Return EntityDetails(Of Contact, Contact.DetailsClass).GetValue(Of Global.System.String)(Me, Contact.DetailsClass.PropertySetProperties.PostalCode)
        End Get
        Set(ByVal value As Global.System.String)
            ' There is no format check on the postal code: _PostalCode_Validate is empty.
            EntityDetails(Of Contact, Contact.DetailsClass).SetValue(Of Global.System.String)(Me, Contact.DetailsClass.PropertySetProperties.PostalCode, value)
        End Set
    End Property

    ''' <summary>
    '''     Email Property
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCodeAttribute()>
    Public Property Email() As Global.System.String
        Get
            ' Email is read through the Email entry like any other String field.
            Return EntityDetails(Of Contact, Contact.DetailsClass).GetValue(Of Global.System.String)(Me, Contact.DetailsClass.PropertySetProperties.Email)
        End Get
        Set(ByVal value As Global.System.String)
            ' Any string reaches SetValue, including one without an @ sign, because
            ' _Email_Validate adds no results.
            EntityDetails(Of Contact, Contact.DetailsClass).SetValue(Of Global.System.String)(Me, Contact.DetailsClass.PropertySetProperties.Email, value)
        End Set
    End Property

    ''' <summary>
    '''     HomePhone Property
    ''' </summary>
    <DebuggerNonUserCodeAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property HomePhone() As Global.System.String
        Get
            ' HomePhone is text, so symbols such as "+" or spaces are kept as written.
            Return EntityDetails(Of Contact, Contact.DetailsClass).GetValue(Of Global.System.String)(Me, Contact.DetailsClass.PropertySetProperties.HomePhone)
        End Get
        Set(ByVal value As Global.System.String)
            ' Writes go through the HomePhone entry, with no normalization in this file.
            EntityDetails(Of Contact, Contact.DetailsClass).SetValue(Of Global.System.String)(Me, Contact.DetailsClass.PropertySetProperties.HomePhone, value)
        End Set
    End Property

    ''' <summary>
    '''     OfficePhone Property
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCodeAttribute()>
    Public Property OfficePhone() As Global.System.String
        Get
            ' OfficePhone shares the String pattern and has its own entry and storage field.
            Return EntityDetails(Of Contact, Contact.DetailsClass).GetValue(Of Global.System.String)(Me, Contact.DetailsClass.PropertySetProperties.OfficePhone)
        End Get
        Set(ByVal value As Global.System.String)
            ' This setter follows the same path as HomePhone but uses the OfficePhone entry.
            ' Mixing up the two entries would swap where the values land.
            EntityDetails(Of Contact, Contact.DetailsClass).SetValue(Of Global.System.String)(Me, Contact.DetailsClass.PropertySetProperties.OfficePhone, value)
        End Set
    End Property

    ''' <summary>
    '''     MobilePhone Property
    ''' </summary>
    <DebuggerNonUserCodeAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property MobilePhone() As Global.System.String
        Get
            ' MobilePhone is read through the MobilePhone entry.
            Return EntityDetails(Of Contact, Contact.DetailsClass).GetValue(Of Global.System.String)(Me, Contact.DetailsClass.PropertySetProperties.MobilePhone)
        End Get
        Set(ByVal value As Global.System.String)
            ' The value is passed to SetValue as given; _MobilePhone_Validate is empty.
            EntityDetails(Of Contact, Contact.DetailsClass).SetValue(Of Global.System.String)(Me, Contact.DetailsClass.PropertySetProperties.MobilePhone, value)
        End Set
    End Property

    ''' <summary>
    '''     Picture Property
    ''' </summary>
    <DebuggerNonUserCodeAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property Picture() As Global.System.Byte()
        Get
            ' Picture is a Byte array and may be Nothing. This file applies no size or format
            ' check to its bytes.
            Return EntityDetails(Of Contact, Contact.DetailsClass).GetValue(Of Global.System.Byte())(Me, Contact.DetailsClass.PropertySetProperties.Picture)
        End Get
        Set(ByVal value As Global.System.Byte())
            ' The array reference goes to SetValue through the Picture entry.
            ' _Picture_SetImplementationValue assigns that reference to
            ' ImplementationEntity.Picture.
            EntityDetails(Of Contact, Contact.DetailsClass).SetValue(Of Global.System.Byte())(Me, Contact.DetailsClass.PropertySetProperties.Picture, value)
        End Set
    End Property

    ''' <summary>
    '''     JobRole Property
    ''' </summary>
    <DebuggerNonUserCodeAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property JobRole() As Global.System.String
        Get
            ' JobRole is free text read through the JobRole entry, not a choice from a fixed list
            ' in this file.
            Return EntityDetails(Of Contact, Contact.DetailsClass).GetValue(Of Global.System.String)(Me, Contact.DetailsClass.PropertySetProperties.JobRole)
        End Get
        Set(ByVal value As Global.System.String)
            ' Last of the fourteen property setters. Each setter pairs with the same-named entry
            ' in PropertySetProperties.
            EntityDetails(Of Contact, Contact.DetailsClass).SetValue(Of Global.System.String)(Me, Contact.DetailsClass.PropertySetProperties.JobRole, value)
        End Set
    End Property

#End Region

#Region "Entry Points"

    ''' <summary>
    ''' Holds the per-contact state and the shared lookup data for the framework. Its six type
    ''' arguments link the entity, this class, the backing-object interface, the typed PropertySet
    ''' and the command and method sets. EditorBrowsable Never hides it from editor completion
    ''' lists.
    ''' </summary>
    <DebuggerNonUserCodeAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public NotInheritable Class DetailsClass
        Inherits EntityDetails(Of Contact, Contact.DetailsClass, Contact.DetailsClass.IImplementation, Contact.DetailsClass.PropertySet, EntityCommandSet(Of Contact, DetailsClass), EntityMethodSet(Of Contact, DetailsClass))

        ''' <summary>
        ''' A single shared entry for the whole class, built from three delegates: one to create a
        ''' contact, one run after creation, and one that answers whether a contact with errors may
        ''' be saved.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private Shared ReadOnly __ContactEntry As EntityDetails(Of Contact, Contact.DetailsClass).Entry = New EntityDetails(Of Contact, Contact.DetailsClass).Entry(AddressOf __Contact_CreateNew, AddressOf __Contact_Created, AddressOf __Contact_AllowSaveWithErrors)

        ''' <summary>
        ''' Storage for Id. Like every field below, it is Private, and in this file it is touched
        ''' only by its _Id_Stub method in the nested PropertySetProperties class.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _Id As EntityStorageProperty(Of Contact, DetailsClass, Global.System.Int32).Data
        ''' <summary>
        ''' Storage for LastName, typed to the String value it holds and reached through
        ''' _LastName_Stub.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _LastName As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Data
        ''' <summary>
        ''' Storage for FirstName, reached through _FirstName_Stub.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _FirstName As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Data
        ''' <summary>
        ''' Storage for Age. Its type argument is Nullable(Of Int32), matching the public Age
        ''' property.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _Age As EntityStorageProperty(Of Contact, DetailsClass, Global.System.Nullable(Of Global.System.Int32)).Data
        ''' <summary>
        ''' Storage for Address.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _Address As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Data
        ''' <summary>
        ''' Storage for City.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _City As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Data
        ''' <summary>
        ''' Storage for Country.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _Country As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Data
        ''' <summary>
        ''' Storage for PostalCode.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _PostalCode As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Data
        ''' <summary>
        ''' Storage for Email.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _Email As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Data
        ''' <summary>
        ''' Storage for HomePhone.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _HomePhone As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Data
        ''' <summary>
        ''' Storage for OfficePhone.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _OfficePhone As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Data
        ''' <summary>
        ''' Storage for MobilePhone.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _MobilePhone As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Data
        ''' <summary>
        ''' Storage for Picture, typed to Byte() to match the public property.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _Picture As EntityStorageProperty(Of Contact, DetailsClass, Global.System.Byte()).Data
        ''' <summary>
        ''' Storage for JobRole, reached through _JobRole_Stub.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _JobRole As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Data

        ''' <summary>
        ''' Runs once, before DetailsClass is first used.
        ''' </summary>
        Shared Sub New()
            ' The local is never read. Reading PropertySetProperties.Id forces that class's type
            ' initialization, which creates all fourteen shared entries in declaration order
            ' before any of them is needed.
            Dim initializeEntry As EntityStorageProperty(Of Contact, DetailsClass, Global.System.Int32).Entry = PropertySetProperties.Id
        End Sub

        ''' <summary>
        ''' Factory delegate stored in __ContactEntry. It receives the target entity set, which may
        ''' be Nothing.
        ''' </summary>
        Private Shared Function __Contact_CreateNew(ByVal es As EntitySet(Of Contact)) As Contact
            ' Uses the entity-set constructor, so the new contact is bound to the given set and
            ' passes through Initialize.
            Return New Contact(es)
        End Function

        ''' <summary>
        ''' Post-creation hook. It is empty, so a newly created contact gets no default values from
        ''' this file; defaults would be assigned here.
        ''' </summary>
        Private Shared Sub __Contact_Created(ByVal e As Contact)
        End Sub

        ''' <summary>
        ''' Save hook consulted through __ContactEntry.
        ''' </summary>
        Private Shared Function __Contact_AllowSaveWithErrors(ByVal e As Contact) As Boolean
            ' Fixed to False for every contact. No condition on the contact is examined.
            Dim __result As Boolean = False
            ' Returning True here would allow saving a contact that has validation errors.
            Return __result
        End Function

        ''' <summary>
        ''' Parameterless constructor that only calls the base. All per-contact state lives in the
        ''' storage fields above.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Shadows the base Commands so that callers get the set typed for Contact and this class
        ''' without a cast.
        ''' </summary>
        Public Shadows ReadOnly Property Commands() As EntityCommandSet(Of Contact, DetailsClass)
            Get
                ' Returns the base instance itself; no new set is built.
                Return MyBase.Commands
            End Get
        End Property

        ''' <summary>
        ''' Shadows the base Methods with the typed EntityMethodSet.
        ''' </summary>
        Public Shadows ReadOnly Property Methods() As EntityMethodSet(Of Contact, DetailsClass)
            Get
                ' Returns the base instance itself.
                Return MyBase.Methods
            End Get
        End Property

        ''' <summary>
        ''' Shadows Properties so that callers get PropertySet and its typed accessors, such as
        ''' Properties.Age.
        ''' </summary>
        Public Shadows ReadOnly Property Properties() As PropertySet
            Get
                ' Returns the base Properties as the PropertySet type named in the base's type
                ' arguments.
                Return MyBase.Properties
            End Get
        End Property

        ''' <summary>
        ''' Typed view over the property collection. Each accessor looks up an item by its shared
        ''' entry and casts it to the matching EntityStorageProperty type.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        <DebuggerNonUserCodeAttribute()>
        Public NotInheritable Class PropertySet
            Inherits EntityPropertySet(Of Contact, DetailsClass)

            ''' <summary>
            ''' The base constructor does all the setup; this class adds no fields.
            ''' </summary>
            Public Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Shadows any base member named Id with a typed accessor.
            ''' </summary>
            Public Shadows ReadOnly Property Id() As EntityStorageProperty(Of Contact, DetailsClass, Global.System.Int32)
                Get
                    ' GetItem finds the item registered for the Id entry. CType throws
                    ' InvalidCastException if that item is not an EntityStorageProperty over
                    ' Int32.
                    Return CType(MyBase.GetItem(PropertySetProperties.Id), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Contact, DetailsClass, Global.System.Int32))
                End Get
            End Property

            ''' <summary>
            ''' Typed accessor for LastName.
            ''' </summary>
            Public Shadows ReadOnly Property LastName() As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String)
                Get
                    ' Looks up by the LastName entry and casts to the String storage type.
                    Return CType(MyBase.GetItem(PropertySetProperties.LastName), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Contact, DetailsClass, Global.System.String))
                End Get
            End Property

            ''' <summary>
            ''' Typed accessor for FirstName.
            ''' </summary>
            Public Shadows ReadOnly Property FirstName() As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String)
                Get
                    ' The entry and the cast's type argument must agree, here String.
                    Return CType(MyBase.GetItem(PropertySetProperties.FirstName), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Contact, DetailsClass, Global.System.String))
                End Get
            End Property

            ''' <summary>
            ''' Typed accessor for Age.
            ''' </summary>
            Public Shadows ReadOnly Property Age() As EntityStorageProperty(Of Contact, DetailsClass, Global.System.Nullable(Of Global.System.Int32))
                Get
                    ' The cast targets the Nullable(Of Int32) storage type, not plain Int32,
                    ' matching the Age entry.
                    Return CType(MyBase.GetItem(PropertySetProperties.Age), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Contact, DetailsClass, Global.System.Nullable(Of Global.System.Int32)))
                End Get
            End Property

            ''' <summary>
            ''' Typed accessor for Address.
            ''' </summary>
            Public Shadows ReadOnly Property Address() As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String)
                Get
                    ' Same lookup-and-cast pattern, using the Address entry.
                    Return CType(MyBase.GetItem(PropertySetProperties.Address), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Contact, DetailsClass, Global.System.String))
                End Get
            End Property

            ''' <summary>
            ''' Typed accessor for City.
            ''' </summary>
            Public Shadows ReadOnly Property City() As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String)
                Get
                    ' Uses the City entry.
                    Return CType(MyBase.GetItem(PropertySetProperties.City), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Contact, DetailsClass, Global.System.String))
                End Get
            End Property

            ''' <summary>
            ''' Typed accessor for Country.
            ''' </summary>
            Public Shadows ReadOnly Property Country() As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String)
                Get
                    ' Uses the Country entry.
                    Return CType(MyBase.GetItem(PropertySetProperties.Country), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Contact, DetailsClass, Global.System.String))
                End Get
            End Property

            ''' <summary>
            ''' Typed accessor for PostalCode.
            ''' </summary>
            Public Shadows ReadOnly Property PostalCode() As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String)
                Get
                    ' Uses the PostalCode entry.
                    Return CType(MyBase.GetItem(PropertySetProperties.PostalCode), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Contact, DetailsClass, Global.System.String))
                End Get
            End Property

            ''' <summary>
            ''' Typed accessor for Email.
            ''' </summary>
            Public Shadows ReadOnly Property Email() As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String)
                Get
                    ' Uses the Email entry.
                    Return CType(MyBase.GetItem(PropertySetProperties.Email), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Contact, DetailsClass, Global.System.String))
                End Get
            End Property

            ''' <summary>
            ''' Typed accessor for HomePhone.
            ''' </summary>
            Public Shadows ReadOnly Property HomePhone() As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String)
                Get
                    ' Uses the HomePhone entry.
                    Return CType(MyBase.GetItem(PropertySetProperties.HomePhone), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Contact, DetailsClass, Global.System.String))
                End Get
            End Property

            ''' <summary>
            ''' Typed accessor for OfficePhone.
            ''' </summary>
            Public Shadows ReadOnly Property OfficePhone() As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String)
                Get
                    ' Uses the OfficePhone entry.
                    Return CType(MyBase.GetItem(PropertySetProperties.OfficePhone), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Contact, DetailsClass, Global.System.String))
                End Get
            End Property

            ''' <summary>
            ''' Typed accessor for MobilePhone.
            ''' </summary>
            Public Shadows ReadOnly Property MobilePhone() As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String)
                Get
                    ' Uses the MobilePhone entry.
                    Return CType(MyBase.GetItem(PropertySetProperties.MobilePhone), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Contact, DetailsClass, Global.System.String))
                End Get
            End Property

            ''' <summary>
            ''' Typed accessor for Picture.
            ''' </summary>
            Public Shadows ReadOnly Property Picture() As EntityStorageProperty(Of Contact, DetailsClass, Global.System.Byte())
                Get
                    ' The cast targets Byte() storage.
                    Return CType(MyBase.GetItem(PropertySetProperties.Picture), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Contact, DetailsClass, Global.System.Byte()))
                End Get
            End Property

            ''' <summary>
            ''' Typed accessor for JobRole.
            ''' </summary>
            Public Shadows ReadOnly Property JobRole() As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String)
                Get
                    ' Uses the JobRole entry; this is the last of the fourteen accessors.
                    Return CType(MyBase.GetItem(PropertySetProperties.JobRole), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Contact, DetailsClass, Global.System.String))
                End Get
            End Property

        End Class

#Region "Property Set Properties"

        ''' <summary>
        ''' Friend class that holds one shared Entry per property, together with the shared
        ''' delegates each entry points to. Its shared fields are what the public properties and
        ''' PropertySet pass to the framework.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        <DebuggerNonUserCodeAttribute()>
        Friend Class PropertySetProperties

            ''' <summary>
            ''' An explicit shared constructor, even an empty one, makes the runtime initialize this
            ''' class's shared fields when a shared member is first accessed. The access in
            ''' DetailsClass's shared constructor relies on this.
            ''' </summary>
            Shared Sub New()
            End Sub

            ''' <summary>
            ''' Every member is Shared, so an instance serves no purpose for the entries.
            ''' </summary>
            <DebuggerNonUserCodeAttribute()>
            Public Sub New()
            End Sub

            ''' <summary>
            ''' Entry for Id. In order, it gives the name string, the stub to the storage field, the
            ''' read-only test, the validator, the backing-value getter and setter, and the change
            ''' hook. Any new property needs the same six delegates in this order.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Id As EntityStorageProperty(Of Contact, DetailsClass, Global.System.Int32).Entry = _
                    New EntityStorageProperty(Of Contact, DetailsClass, Global.System.Int32).Entry( _
                        "Id", _
                        AddressOf _Id_Stub, _
                        AddressOf _Id_ComputeIsReadOnly, _
                        AddressOf _Id_Validate, _
                        AddressOf _Id_GetImplementationValue, _
                        AddressOf _Id_SetImplementationValue, _
                        AddressOf _Id_OnValueChanged)

            ''' <summary>
            ''' Lets the framework reach this instance's _Id field. It invokes the given callback
            ''' with the details object, that field and the sf argument unchanged.
            ''' </summary>
            Private Shared Sub _Id_Stub( _
                    ByVal c As DetailsCallback(Of Contact.DetailsClass, EntityStorageProperty(Of Contact, Contact.DetailsClass, Global.System.Int32).Data), _
                    ByVal d As Contact.DetailsClass, _
                    ByVal sf As Object)
                ' This is the only link between the shared entry and the per-contact field,
                ' because _Id is Private to DetailsClass.
                c.Invoke(d, d._Id, sf)
            End Sub

            ''' <summary>
            ''' Answers False for every contact, so Id is never reported read-only by this hook.
            ''' </summary>
            Private Shared Function _Id_ComputeIsReadOnly(ByVal e As Contact) As Boolean
                ' Condition-free; a rule based on the contact's state would go here.
                Dim __result As Boolean = False
                Return __result
            End Function

            ''' <summary>
            ''' Adds nothing to the results builder, so Id has no custom validation here. Rules
            ''' would be added through r.
            ''' </summary>
            Private Shared Sub _Id_Validate(ByVal e As Contact, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Reads Id from the backing object exposed as ImplementationEntity on the details
            ''' object.
            ''' </summary>
            Private Shared Function _Id_GetImplementationValue(ByVal d As Contact.DetailsClass) As Global.System.Int32
                Return d.ImplementationEntity.Id
            End Function

            ''' <summary>
            ''' Writes the value straight to the backing object's Id, with no conversion.
            ''' </summary>
            Private Shared Sub _Id_SetImplementationValue(ByVal d As Contact.DetailsClass, ByVal v As Global.System.Int32)
                d.ImplementationEntity.Id = v
            End Sub

            ''' <summary>
            ''' Change hook for Id. It is empty, so a change to Id runs no extra code.
            ''' </summary>
            Private Shared Sub _Id_OnValueChanged(ByVal e As Contact)
            End Sub

            ''' <summary>
            ''' Entry for LastName, with the same six-delegate layout as Id.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly LastName As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Entry = _
                    New EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Entry( _
                        "LastName", _
                        AddressOf _LastName_Stub, _
                        AddressOf _LastName_ComputeIsReadOnly, _
                        AddressOf _LastName_Validate, _
                        AddressOf _LastName_GetImplementationValue, _
                        AddressOf _LastName_SetImplementationValue, _
                        AddressOf _LastName_OnValueChanged)

            ''' <summary>
            ''' Passes _LastName to the callback.
            ''' </summary>
            Private Shared Sub _LastName_Stub( _
                    ByVal c As DetailsCallback(Of Contact.DetailsClass, EntityStorageProperty(Of Contact, Contact.DetailsClass, Global.System.String).Data), _
                    ByVal d As Contact.DetailsClass, _
                    ByVal sf As Object)
                ' Each stub must pass its own property's field; passing a different field would
                ' make the entry operate on the wrong storage.
                c.Invoke(d, d._LastName, sf)
            End Sub

            ''' <summary>
            ''' Always False.
            ''' </summary>
            Private Shared Function _LastName_ComputeIsReadOnly(ByVal e As Contact) As Boolean
                Dim __result As Boolean = False
                Return __result
            End Function

            ''' <summary>
            ''' No rules, so empty text passes.
            ''' </summary>
            Private Shared Sub _LastName_Validate(ByVal e As Contact, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Reads ImplementationEntity.LastName.
            ''' </summary>
            Private Shared Function _LastName_GetImplementationValue(ByVal d As Contact.DetailsClass) As Global.System.String
                Return d.ImplementationEntity.LastName
            End Function

            ''' <summary>
            ''' Writes ImplementationEntity.LastName.
            ''' </summary>
            Private Shared Sub _LastName_SetImplementationValue(ByVal d As Contact.DetailsClass, ByVal v As Global.System.String)
                d.ImplementationEntity.LastName = v
            End Sub

            ''' <summary>
            ''' Empty change hook.
            ''' </summary>
            Private Shared Sub _LastName_OnValueChanged(ByVal e As Contact)
            End Sub

            ''' <summary>
            ''' Entry for FirstName.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly FirstName As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Entry = _
                    New EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Entry( _
                        "FirstName", _
                        AddressOf _FirstName_Stub, _
                        AddressOf _FirstName_ComputeIsReadOnly, _
                        AddressOf _FirstName_Validate, _
                        AddressOf _FirstName_GetImplementationValue, _
                        AddressOf _FirstName_SetImplementationValue, _
                        AddressOf _FirstName_OnValueChanged)

            ''' <summary>
            ''' Passes _FirstName to the callback.
            ''' </summary>
            Private Shared Sub _FirstName_Stub( _
                    ByVal c As DetailsCallback(Of Contact.DetailsClass, EntityStorageProperty(Of Contact, Contact.DetailsClass, Global.System.String).Data), _
                    ByVal d As Contact.DetailsClass, _
                    ByVal sf As Object)
                c.Invoke(d, d._FirstName, sf)
            End Sub

            ''' <summary>
            ''' FirstName is never read-only by this hook.
            ''' </summary>
            Private Shared Function _FirstName_ComputeIsReadOnly(ByVal e As Contact) As Boolean
                Dim __result As Boolean = False
                Return __result
            End Function

            ''' <summary>
            ''' No validation for FirstName.
            ''' </summary>
            Private Shared Sub _FirstName_Validate(ByVal e As Contact, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Reads the backing FirstName.
            ''' </summary>
            Private Shared Function _FirstName_GetImplementationValue(ByVal d As Contact.DetailsClass) As Global.System.String
                Return d.ImplementationEntity.FirstName
            End Function

            ''' <summary>
            ''' Writes the backing FirstName.
            ''' </summary>
            Private Shared Sub _FirstName_SetImplementationValue(ByVal d As Contact.DetailsClass, ByVal v As Global.System.String)
                d.ImplementationEntity.FirstName = v
            End Sub

            ''' <summary>
            ''' Empty change hook.
            ''' </summary>
            Private Shared Sub _FirstName_OnValueChanged(ByVal e As Contact)
            End Sub

            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Age As EntityStorageProperty(Of Contact, DetailsClass, Global.System.Nullable(Of Global.System.Int32)).Entry = _
                    New EntityStorageProperty(Of Contact, DetailsClass, Global.System.Nullable(Of Global.System.Int32)).Entry( _
                        "Age", _
                        AddressOf _Age_Stub, _
                        AddressOf _Age_ComputeIsReadOnly, _
                        AddressOf _Age_Validate, _
                        AddressOf _Age_GetImplementationValue, _
                        AddressOf _Age_SetImplementationValue, _
                        AddressOf _Age_OnValueChanged)

            ''' <summary>
            ''' Passes _Age to the callback.
            ''' </summary>
            Private Shared Sub _Age_Stub( _
                    ByVal c As DetailsCallback(Of Contact.DetailsClass, EntityStorageProperty(Of Contact, Contact.DetailsClass, Global.System.Nullable(Of Global.System.Int32)).Data), _
                    ByVal d As Contact.DetailsClass, _
                    ByVal sf As Object)
                c.Invoke(d, d._Age, sf)
            End Sub

            ''' <summary>
            ''' Always False for Age.
            ''' </summary>
            Private Shared Function _Age_ComputeIsReadOnly(ByVal e As Contact) As Boolean
                Dim __result As Boolean = False
                Return __result
            End Function

            ''' <summary>
            ''' Empty, so a value such as -5 or 500 adds no result here. A range check would use r.
            ''' </summary>
            Private Shared Sub _Age_Validate(ByVal e As Contact, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Returns the backing Age, which may be Nothing.
            ''' </summary>
            Private Shared Function _Age_GetImplementationValue(ByVal d As Contact.DetailsClass) As Global.System.Nullable(Of Global.System.Int32)
                Return d.ImplementationEntity.Age
            End Function

            ''' <summary>
            ''' Stores v as given, including Nothing.
            ''' </summary>
            Private Shared Sub _Age_SetImplementationValue(ByVal d As Contact.DetailsClass, ByVal v As Global.System.Nullable(Of Global.System.Int32))
                d.ImplementationEntity.Age = v
            End Sub

            ''' <summary>
            ''' Empty change hook.
            ''' </summary>
            Private Shared Sub _Age_OnValueChanged(ByVal e As Contact)
            End Sub

            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Address As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Entry = _
                    New EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Entry( _
                        "Address", _
                        AddressOf _Address_Stub, _
                        AddressOf _Address_ComputeIsReadOnly, _
                        AddressOf _Address_Validate, _
                        AddressOf _Address_GetImplementationValue, _
                        AddressOf _Address_SetImplementationValue, _
                        AddressOf _Address_OnValueChanged)

            ''' <summary>
            ''' Passes _Address.
            ''' </summary>
            Private Shared Sub _Address_Stub( _
                    ByVal c As DetailsCallback(Of Contact.DetailsClass, EntityStorageProperty(Of Contact, Contact.DetailsClass, Global.System.String).Data), _
                    ByVal d As Contact.DetailsClass, _
                    ByVal sf As Object)
                c.Invoke(d, d._Address, sf)
            End Sub

            ''' <summary>
            ''' Always False.
            ''' </summary>
            Private Shared Function _Address_ComputeIsReadOnly(ByVal e As Contact) As Boolean
                Dim __result As Boolean = False
                Return __result
            End Function

            ''' <summary>
            ''' No validation.
            ''' </summary>
            Private Shared Sub _Address_Validate(ByVal e As Contact, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Reads the backing Address.
            ''' </summary>
            Private Shared Function _Address_GetImplementationValue(ByVal d As Contact.DetailsClass) As Global.System.String
                Return d.ImplementationEntity.Address
            End Function

            ''' <summary>
            ''' Writes the backing Address.
            ''' </summary>
            Private Shared Sub _Address_SetImplementationValue(ByVal d As Contact.DetailsClass, ByVal v As Global.System.String)
                d.ImplementationEntity.Address = v
            End Sub

            Private Shared Sub _Address_OnValueChanged(ByVal e As Contact)
            End Sub

            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly City As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Entry = _
                    New EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Entry( _
                        "City", _
                        AddressOf _City_Stub, _
                        AddressOf _City_ComputeIsReadOnly, _
                        AddressOf _City_Validate, _
                        AddressOf _City_GetImplementationValue, _
                        AddressOf _City_SetImplementationValue, _
                        AddressOf _City_OnValueChanged)

            ''' <summary>
            ''' Passes _City.
            ''' </summary>
            Private Shared Sub _City_Stub( _
                    ByVal c As DetailsCallback(Of Contact.DetailsClass, EntityStorageProperty(Of Contact, Contact.DetailsClass, Global.System.String).Data), _
                    ByVal d As Contact.DetailsClass, _
                    ByVal sf As Object)
                c.Invoke(d, d._City, sf)
            End Sub

            ''' <summary>
            ''' Always False.
            ''' </summary>
            Private Shared Function _City_ComputeIsReadOnly(ByVal e As Contact) As Boolean
                Dim __result As Boolean = False
                Return __result
            End Function

            Private Shared Sub _City_Validate(ByVal e As Contact, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Reads the backing City.
            ''' </summary>
            Private Shared Function _City_GetImplementationValue(ByVal d As Contact.DetailsClass) As Global.System.String
                Return d.ImplementationEntity.City
            End Function

            ''' <summary>
            ''' Writes the backing City.
            ''' </summary>
            Private Shared Sub _City_SetImplementationValue(ByVal d As Contact.DetailsClass, ByVal v As Global.System.String)
                d.ImplementationEntity.City = v
            End Sub

            Private Shared Sub _City_OnValueChanged(ByVal e As Contact)
            End Sub

            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Country As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Entry = _
                    New EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Entry( _
                        "Country", _
                        AddressOf _Country_Stub, _
                        AddressOf _Country_ComputeIsReadOnly, _
                        AddressOf _Country_Validate, _
                        AddressOf _Country_GetImplementationValue, _
                        AddressOf _Country_SetImplementationValue, _
                        AddressOf _Country_OnValueChanged)

            ''' <summary>
            ''' Passes _Country.
            ''' </summary>
            Private Shared Sub _Country_Stub( _
                    ByVal c As DetailsCallback(Of Contact.DetailsClass, EntityStorageProperty(Of Contact, Contact.DetailsClass, Global.System.String).Data), _
                    ByVal d As Contact.DetailsClass, _
                    ByVal sf As Object)
                c.Invoke(d, d._Country, sf)
            End Sub

            ''' <summary>
            ''' Always False.
            ''' </summary>
            Private Shared Function _Country_ComputeIsReadOnly(ByVal e As Contact) As Boolean
                Dim __result As Boolean = False
                Return __result
            End Function

            Private Shared Sub _Country_Validate(ByVal e As Contact, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Reads the backing Country.
            ''' </summary>
            Private Shared Function _Country_GetImplementationValue(ByVal d As Contact.DetailsClass) As Global.System.String
                Return d.ImplementationEntity.Country
            End Function

            ''' <summary>
            ''' Writes the backing Country.
            ''' </summary>
            Private Shared Sub _Country_SetImplementationValue(ByVal d As Contact.DetailsClass, ByVal v As Global.System.String)
                d.ImplementationEntity.Country = v
            End Sub

            Private Shared Sub _Country_OnValueChanged(ByVal e As Contact)
            End Sub

            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly PostalCode As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Entry = _
                    New EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Entry( _
                        "PostalCode", _
                        AddressOf _PostalCode_Stub, _
                        AddressOf _PostalCode_ComputeIsReadOnly, _
                        AddressOf _PostalCode_Validate, _
                        AddressOf _PostalCode_GetImplementationValue, _
                        AddressOf _PostalCode_SetImplementationValue, _
                        AddressOf _PostalCode_OnValueChanged)

            ''' <summary>
            ''' Passes _PostalCode.
            ''' </summary>
            Private Shared Sub _PostalCode_Stub( _
                    ByVal c As DetailsCallback(Of Contact.DetailsClass, EntityStorageProperty(Of Contact, Contact.DetailsClass, Global.System.String).Data), _
                    ByVal d As Contact.DetailsClass, _
                    ByVal sf As Object)
                c.Invoke(d, d._PostalCode, sf)
            End Sub

            Private Shared Function _PostalCode_ComputeIsReadOnly(ByVal e As Contact) As Boolean
                Dim __result As Boolean = False
                Return __result
            End Function

            ''' <summary>
            ''' No format check.
            ''' </summary>
            Private Shared Sub _PostalCode_Validate(ByVal e As Contact, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Reads the backing PostalCode.
            ''' </summary>
            Private Shared Function _PostalCode_GetImplementationValue(ByVal d As Contact.DetailsClass) As Global.System.String
                Return d.ImplementationEntity.PostalCode
            End Function

            ''' <summary>
            ''' Writes the backing PostalCode.
            ''' </summary>
            Private Shared Sub _PostalCode_SetImplementationValue(ByVal d As Contact.DetailsClass, ByVal v As Global.System.String)
                d.ImplementationEntity.PostalCode = v
            End Sub

            Private Shared Sub _PostalCode_OnValueChanged(ByVal e As Contact)
            End Sub

            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Email As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Entry = _
                    New EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Entry( _
                        "Email", _
                        AddressOf _Email_Stub, _
                        AddressOf _Email_ComputeIsReadOnly, _
                        AddressOf _Email_Validate, _
                        AddressOf _Email_GetImplementationValue, _
                        AddressOf _Email_SetImplementationValue, _
                        AddressOf _Email_OnValueChanged)

            ''' <summary>
            ''' Passes _Email.
            ''' </summary>
            Private Shared Sub _Email_Stub( _
                    ByVal c As DetailsCallback(Of Contact.DetailsClass, EntityStorageProperty(Of Contact, Contact.DetailsClass, Global.System.String).Data), _
                    ByVal d As Contact.DetailsClass, _
                    ByVal sf As Object)
                c.Invoke(d, d._Email, sf)
            End Sub

            Private Shared Function _Email_ComputeIsReadOnly(ByVal e As Contact) As Boolean
                Dim __result As Boolean = False
                Return __result
            End Function

            ''' <summary>
            ''' Empty, so any text is accepted by this hook.
            ''' </summary>
            Private Shared Sub _Email_Validate(ByVal e As Contact, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Reads the backing Email.
            ''' </summary>
            Private Shared Function _Email_GetImplementationValue(ByVal d As Contact.DetailsClass) As Global.System.String
                Return d.ImplementationEntity.Email
            End Function

            ''' <summary>
            ''' Writes the backing Email.
            ''' </summary>
            Private Shared Sub _Email_SetImplementationValue(ByVal d As Contact.DetailsClass, ByVal v As Global.System.String)
                d.ImplementationEntity.Email = v
            End Sub

            Private Shared Sub _Email_OnValueChanged(ByVal e As Contact)
            End Sub

            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly HomePhone As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Entry = _
                    New EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Entry( _
                        "HomePhone", _
                        AddressOf _HomePhone_Stub, _
                        AddressOf _HomePhone_ComputeIsReadOnly, _
                        AddressOf _HomePhone_Validate, _
                        AddressOf _HomePhone_GetImplementationValue, _
                        AddressOf _HomePhone_SetImplementationValue, _
                        AddressOf _HomePhone_OnValueChanged)

            ''' <summary>
            ''' Passes _HomePhone.
            ''' </summary>
            Private Shared Sub _HomePhone_Stub( _
                    ByVal c As DetailsCallback(Of Contact.DetailsClass, EntityStorageProperty(Of Contact, Contact.DetailsClass, Global.System.String).Data), _
                    ByVal d As Contact.DetailsClass, _
                    ByVal sf As Object)
                c.Invoke(d, d._HomePhone, sf)
            End Sub

            Private Shared Function _HomePhone_ComputeIsReadOnly(ByVal e As Contact) As Boolean
                Dim __result As Boolean = False
                Return __result
            End Function

            Private Shared Sub _HomePhone_Validate(ByVal e As Contact, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Reads the backing HomePhone.
            ''' </summary>
            Private Shared Function _HomePhone_GetImplementationValue(ByVal d As Contact.DetailsClass) As Global.System.String
                Return d.ImplementationEntity.HomePhone
            End Function

            ''' <summary>
            ''' Writes the backing HomePhone.
            ''' </summary>
            Private Shared Sub _HomePhone_SetImplementationValue(ByVal d As Contact.DetailsClass, ByVal v As Global.System.String)
                d.ImplementationEntity.HomePhone = v
            End Sub

            Private Shared Sub _HomePhone_OnValueChanged(ByVal e As Contact)
            End Sub

            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly OfficePhone As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Entry = _
                    New EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Entry( _
                        "OfficePhone", _
                        AddressOf _OfficePhone_Stub, _
                        AddressOf _OfficePhone_ComputeIsReadOnly, _
                        AddressOf _OfficePhone_Validate, _
                        AddressOf _OfficePhone_GetImplementationValue, _
                        AddressOf _OfficePhone_SetImplementationValue, _
                        AddressOf _OfficePhone_OnValueChanged)

            ''' <summary>
            ''' Passes _OfficePhone.
            ''' </summary>
            Private Shared Sub _OfficePhone_Stub( _
                    ByVal c As DetailsCallback(Of Contact.DetailsClass, EntityStorageProperty(Of Contact, Contact.DetailsClass, Global.System.String).Data), _
                    ByVal d As Contact.DetailsClass, _
                    ByVal sf As Object)
                c.Invoke(d, d._OfficePhone, sf)
            End Sub

            Private Shared Function _OfficePhone_ComputeIsReadOnly(ByVal e As Contact) As Boolean
                Dim __result As Boolean = False
                Return __result
            End Function

            Private Shared Sub _OfficePhone_Validate(ByVal e As Contact, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Reads the backing OfficePhone.
            ''' </summary>
            Private Shared Function _OfficePhone_GetImplementationValue(ByVal d As Contact.DetailsClass) As Global.System.String
                Return d.ImplementationEntity.OfficePhone
            End Function

            ''' <summary>
            ''' Writes the backing OfficePhone.
            ''' </summary>
            Private Shared Sub _OfficePhone_SetImplementationValue(ByVal d As Contact.DetailsClass, ByVal v As Global.System.String)
                d.ImplementationEntity.OfficePhone = v
            End Sub

            Private Shared Sub _OfficePhone_OnValueChanged(ByVal e As Contact)
            End Sub

            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly MobilePhone As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Entry = _
                    New EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Entry( _
                        "MobilePhone", _
                        AddressOf _MobilePhone_Stub, _
                        AddressOf _MobilePhone_ComputeIsReadOnly, _
                        AddressOf _MobilePhone_Validate, _
                        AddressOf _MobilePhone_GetImplementationValue, _
                        AddressOf _MobilePhone_SetImplementationValue, _
                        AddressOf _MobilePhone_OnValueChanged)

            ''' <summary>
            ''' Passes _MobilePhone.
            ''' </summary>
            Private Shared Sub _MobilePhone_Stub( _
                    ByVal c As DetailsCallback(Of Contact.DetailsClass, EntityStorageProperty(Of Contact, Contact.DetailsClass, Global.System.String).Data), _
                    ByVal d As Contact.DetailsClass, _
                    ByVal sf As Object)
                c.Invoke(d, d._MobilePhone, sf)
            End Sub

            Private Shared Function _MobilePhone_ComputeIsReadOnly(ByVal e As Contact) As Boolean
                Dim __result As Boolean = False
                Return __result
            End Function

            Private Shared Sub _MobilePhone_Validate(ByVal e As Contact, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Reads the backing MobilePhone.
            ''' </summary>
            Private Shared Function _MobilePhone_GetImplementationValue(ByVal d As Contact.DetailsClass) As Global.System.String
                Return d.ImplementationEntity.MobilePhone
            End Function

            ''' <summary>
            ''' Writes the backing MobilePhone.
            ''' </summary>
            Private Shared Sub _MobilePhone_SetImplementationValue(ByVal d As Contact.DetailsClass, ByVal v As Global.System.String)
                d.ImplementationEntity.MobilePhone = v
            End Sub

            Private Shared Sub _MobilePhone_OnValueChanged(ByVal e As Contact)
            End Sub

            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Picture As EntityStorageProperty(Of Contact, DetailsClass, Global.System.Byte()).Entry = _
                    New EntityStorageProperty(Of Contact, DetailsClass, Global.System.Byte()).Entry( _
                        "Picture", _
                        AddressOf _Picture_Stub, _
                        AddressOf _Picture_ComputeIsReadOnly, _
                        AddressOf _Picture_Validate, _
                        AddressOf _Picture_GetImplementationValue, _
                        AddressOf _Picture_SetImplementationValue, _
                        AddressOf _Picture_OnValueChanged)

            ''' <summary>
            ''' Passes _Picture.
            ''' </summary>
            Private Shared Sub _Picture_Stub( _
                    ByVal c As DetailsCallback(Of Contact.DetailsClass, EntityStorageProperty(Of Contact, Contact.DetailsClass, Global.System.Byte()).Data), _
                    ByVal d As Contact.DetailsClass, _
                    ByVal sf As Object)
                c.Invoke(d, d._Picture, sf)
            End Sub

            Private Shared Function _Picture_ComputeIsReadOnly(ByVal e As Contact) As Boolean
                Dim __result As Boolean = False
                Return __result
            End Function

            ''' <summary>
            ''' No size or content check on the bytes.
            ''' </summary>
            Private Shared Sub _Picture_Validate(ByVal e As Contact, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Returns the backing array reference, which may be Nothing.
            ''' </summary>
            Private Shared Function _Picture_GetImplementationValue(ByVal d As Contact.DetailsClass) As Global.System.Byte()
                Return d.ImplementationEntity.Picture
            End Function

            ''' <summary>
            ''' Assigns the given array reference to the backing object.
            ''' </summary>
            Private Shared Sub _Picture_SetImplementationValue(ByVal d As Contact.DetailsClass, ByVal v As Global.System.Byte())
                d.ImplementationEntity.Picture = v
            End Sub

            Private Shared Sub _Picture_OnValueChanged(ByVal e As Contact)
            End Sub

            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly JobRole As EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Entry = _
                    New EntityStorageProperty(Of Contact, DetailsClass, Global.System.String).Entry( _
                        "JobRole", _
                        AddressOf _JobRole_Stub, _
                        AddressOf _JobRole_ComputeIsReadOnly, _
                        AddressOf _JobRole_Validate, _
                        AddressOf _JobRole_GetImplementationValue, _
                        AddressOf _JobRole_SetImplementationValue, _
                        AddressOf _JobRole_OnValueChanged)

            ''' <summary>
            ''' Passes _JobRole.
            ''' </summary>
            Private Shared Sub _JobRole_Stub( _
                    ByVal c As DetailsCallback(Of Contact.DetailsClass, EntityStorageProperty(Of Contact, Contact.DetailsClass, Global.System.String).Data), _
                    ByVal d As Contact.DetailsClass, _
                    ByVal sf As Object)
                c.Invoke(d, d._JobRole, sf)
            End Sub

            ''' <summary>
            ''' Always False.
            ''' </summary>
            Private Shared Function _JobRole_ComputeIsReadOnly(ByVal e As Contact) As Boolean
                Dim __result As Boolean = False
                Return __result
            End Function

            Private Shared Sub _JobRole_Validate(ByVal e As Contact, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Reads the backing JobRole.
            ''' </summary>
            Private Shared Function _JobRole_GetImplementationValue(ByVal d As Contact.DetailsClass) As Global.System.String
                Return d.ImplementationEntity.JobRole
            End Function

            ''' <summary>
            ''' Writes the backing JobRole.
            ''' </summary>
            Private Shared Sub _JobRole_SetImplementationValue(ByVal d As Contact.DetailsClass, ByVal v As Global.System.String)
                d.ImplementationEntity.JobRole = v
            End Sub

            ''' <summary>
            ''' Empty change hook, the last of the fourteen.
            ''' </summary>
            Private Shared Sub _JobRole_OnValueChanged(ByVal e As Contact)
            End Sub

        End Class

#End Region

#Region "IEntityObject Members"

        ''' <summary>
        ''' Contract that the backing object behind ImplementationEntity must meet: one read-write
        ''' property per entity property, with matching types. The Get and Set implementation
        ''' delegates above use nothing else.
        ''' </summary>
        Public Interface IImplementation
            Inherits Global.Microsoft.LightSwitch.Internal.IEntityImplementation

            ''' <summary>
            ''' Non-nullable Int32, matching the public Id property.
            ''' </summary>
            Property Id() As Global.System.Int32
            Property LastName() As Global.System.String
            Property FirstName() As Global.System.String
            ''' <summary>
            ''' Nullable here too, so a missing age can be stored.
            ''' </summary>
            Property Age() As Global.System.Nullable(Of Global.System.Int32)
            Property Address() As Global.System.String
            Property City() As Global.System.String
            Property Country() As Global.System.String
            Property PostalCode() As Global.System.String
            Property Email() As Global.System.String
            Property HomePhone() As Global.System.String
            Property OfficePhone() As Global.System.String
            Property MobilePhone() As Global.System.String
            ''' <summary>
            ''' A byte array, matching the Picture storage type.
            ''' </summary>
            Property Picture() As Global.System.Byte()
            ''' <summary>
            ''' The last member. A property added to the entity needs a member here as well as its
            ''' accessor, storage field, entry and typed PropertySet accessor.
            ''' </summary>
            Property JobRole() As Global.System.String

        End Interface

#End Region

    End Class

#End Region

End Class
