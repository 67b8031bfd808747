Imports System.ComponentModel
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Details
Imports Microsoft.LightSwitch.Details.Framework
Imports Microsoft.LightSwitch.Details.Framework.Base
Imports Microsoft.LightSwitch.Framework
Imports Microsoft.LightSwitch.Framework.Base
Imports Microsoft.LightSwitch.Internal

''' <summary>
''' Entity class for one user-information record. It keeps no values in fields of its own: every
''' public property getter and setter calls a shared EntityDetails helper, passing this record and
''' one shared Entry from DetailsClass.PropertySetProperties. That entry's stub and delegates reach
''' this record's Data field and the IImplementation object behind it. A new column therefore needs
''' five matching pieces: a public property here, a Data field, an Entry with its delegates, a
''' PropertySet accessor and an IImplementation member. All of them must share the same name and
''' value type.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Public NotInheritable Class UserInformationList
    Inherits EntityObject(Of UserInformationList, UserInformationList.DetailsClass)

#Region "Constructors"
    ''' <summary>
    ''' A record built here starts with a Nothing entity set, so the private DataWorkspace property
    ''' cannot be read on it, because that property walks through Details.EntitySet. The factory in
    ''' DetailsClass does not use this constructor; it calls the one below with the set it receives.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        ' Delegates to the other constructor with no entity set, so the record starts out
        ' unattached to any set.
        Me.New(Nothing)
    End Sub

    ''' <summary>
    ''' Shared by two callers: the parameterless constructor, which passes Nothing, and
    ''' __UserInformationList_CreateNew, which passes the set it was given. Because the class is
    ''' NotInheritable, no derived constructor can add code, so the only code between MyBase.New and
    ''' the Initialize call is what appears in this body.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public Sub New(ByVal entitySet As EntitySet(Of UserInformationList))
        ' The base type is closed over this class and its nested DetailsClass. Every
        ' EntityDetails(Of ...) call in this file uses the same pair, so renaming either class
        ' means changing the Inherits clause and all of those calls together.
        MyBase.New(entitySet)
        ' VB requires MyBase.New to come first, so the record's details are initialised only
        ' after the base has taken the entity set. Every property getter and setter below
        ' depends on this call having run.
        EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).Initialize(Me)
    End Sub
#End Region

#Region "Private Properties"
    ''' <summary>
    ''' Its declared type, IApplication of DataWorkspace, names the same workspace class that the
    ''' DataWorkspace property below casts to. Renaming that workspace class means editing both
    ''' members.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Private ReadOnly Property Application As Global.Microsoft.LightSwitch.IApplication(Of Global.LightSwitchApplication.DataWorkspace)
        Get
            ' Returns the shared current application instance, not one held by this record.
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property

    ''' <summary>
    ''' The result belongs to whichever workspace owns this record's entity set. Records held in
    ''' different workspaces can therefore give different objects here, whereas Application above
    ''' reads one shared Current member for all of them.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private ReadOnly Property DataWorkspace As Global.LightSwitchApplication.DataWorkspace
        Get
            ' Walks from this record to its entity set, then to the data service, and finally
            ' to the workspace. If any link in that chain is Nothing, the call throws
            ' NullReferenceException. This can happen for a record built with the
            ' parameterless constructor and not yet attached. DirectCast throws
            ' InvalidCastException when the workspace is not this application's DataWorkspace
            ' type.
            Return DirectCast(Me.Details.EntitySet.Details.DataService.Details.DataWorkspace, Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property
#End Region

#Region "Public Properties"
    ''' <summary>
    ''' ContentType is the first of nine writable String columns, ContentType through JobTitle. Each
    ''' one pairs a GetValue and a SetValue call on a single shared Entry. The matching entries in
    ''' PropertySetProperties pass a real set delegate in the sixth argument, which the read-only
    ''' columns further down do not.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public Property ContentType As String
        Get
            ' The type argument, String here, matches the type declared on the ContentType
            ' entry. If a property's type changes, both places must change together.
            Return EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).GetValue(Of String)(Me, UserInformationList.DetailsClass.PropertySetProperties.ContentType)
        End Get
        Set(ByVal value As String)
            ' The setter goes through EntityDetails and does not touch the implementation
            ' directly, so the change passes through the entry's delegates.
            EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).SetValue(Of String)(Me, UserInformationList.DetailsClass.PropertySetProperties.ContentType, value)
        End Set
    End Property

    ''' <summary>
    ''' Name repeats the ContentType pattern exactly. The only differences are the property name and
    ''' the Entry passed to the two helper calls.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public Property Name As String
        Get
            ' The Name entry's get delegate reads ImplementationEntity.Name and applies no
            ' conversion, default or trimming of its own.
            Return EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).GetValue(Of String)(Me, UserInformationList.DetailsClass.PropertySetProperties.Name)
        End Get
        Set(ByVal value As String)
            ' The getter and setter must name the same Entry. If this line passed another entry, a
            ' value assigned to Name would land in that other column, while reads of Name kept
            ' returning the old value.
            EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).SetValue(Of String)(Me, UserInformationList.DetailsClass.PropertySetProperties.Name, value)
        End Set
    End Property

    ''' <summary>
    ''' EMail is a writable String column with the same getter and setter pairing as Name. Its
    ''' entry's validate delegate is the empty _EMail_Validate.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public Property EMail As String
        Get
            ' The String type argument here must agree with the String type in the EMail Entry
            ' declaration in PropertySetProperties and with the EMail member of IImplementation.
            Return EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).GetValue(Of String)(Me, UserInformationList.DetailsClass.PropertySetProperties.EMail)
        End Get
        Set(ByVal value As String)
            ' The EMail entry's validate and set delegates in this file place no condition on the
            ' assigned value, and that includes Nothing and the empty string.
            EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).SetValue(Of String)(Me, UserInformationList.DetailsClass.PropertySetProperties.EMail, value)
        End Set
    End Property

    ''' <summary>
    ''' MobileNumber is a String at every level: this property, its Entry, its Data field and the
    ''' IImplementation member.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property MobileNumber As String
        Get
            ' The MobileNumber entry's get delegate reads ImplementationEntity.MobileNumber and
            ' returns it without change.
            Return EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).GetValue(Of String)(Me, UserInformationList.DetailsClass.PropertySetProperties.MobileNumber)
        End Get
        Set(ByVal value As String)
            ' Assignments use the same Entry as the getter. That entry's set delegate writes the
            ' value to ImplementationEntity.MobileNumber as given.
            EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).SetValue(Of String)(Me, UserInformationList.DetailsClass.PropertySetProperties.MobileNumber, value)
        End Set
    End Property

    ''' <summary>
    ''' AboutMe is a writable String column. _AboutMe_Validate is empty, so this file places no
    ''' length or content rule on the text.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property AboutMe As String
        Get
            Return EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).GetValue(Of String)(Me, UserInformationList.DetailsClass.PropertySetProperties.AboutMe)
        End Get
        Set(ByVal value As String)
            ' Setting AboutMe goes through the AboutMe entry. Its change hook,
            ' _AboutMe_OnValueChanged, is empty, so code in this file updates no other column when
            ' it changes.
            EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).SetValue(Of String)(Me, UserInformationList.DetailsClass.PropertySetProperties.AboutMe, value)
        End Set
    End Property

    ''' <summary>
    ''' SIPAddress is stored and returned as a String. Nothing in this file parses it or splits it.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property SIPAddress As String
        Get
            ' Reads use the SIPAddress Entry, whose get delegate returns
            ' ImplementationEntity.SIPAddress.
            Return EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).GetValue(Of String)(Me, UserInformationList.DetailsClass.PropertySetProperties.SIPAddress)
        End Get
        Set(ByVal value As String)
            ' Writes use the SIPAddress Entry. That entry's read-only function returns False for
            ' every record, and its set delegate writes the value straight to the implementation.
            EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).SetValue(Of String)(Me, UserInformationList.DetailsClass.PropertySetProperties.SIPAddress, value)
        End Set
    End Property

    ''' <summary>
    ''' Picture is typed as String, not as a byte array. What it holds is text, and this file does
    ''' not interpret it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public Property Picture As String
        Get
            Return EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).GetValue(Of String)(Me, UserInformationList.DetailsClass.PropertySetProperties.Picture)
        End Get
        Set(ByVal value As String)
            ' The Picture entry's set delegate assigns ImplementationEntity.Picture directly and
            ' does no conversion.
            EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).SetValue(Of String)(Me, UserInformationList.DetailsClass.PropertySetProperties.Picture, value)
        End Set
    End Property

    ''' <summary>
    ''' Department is a writable free-text String column, built on the same Entry pattern as Name.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property Department As String
        Get
            Return EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).GetValue(Of String)(Me, UserInformationList.DetailsClass.PropertySetProperties.Department)
        End Get
        Set(ByVal value As String)
            ' Writes reach ImplementationEntity.Department through the Department entry's set
            ' delegate.
            EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).SetValue(Of String)(Me, UserInformationList.DetailsClass.PropertySetProperties.Department, value)
        End Set
    End Property

    ''' <summary>
    ''' JobTitle is the last writable scalar column. Every column declared after it, from Id through
    ''' Deleted, has only a getter.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property JobTitle As String
        Get
            Return EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).GetValue(Of String)(Me, UserInformationList.DetailsClass.PropertySetProperties.JobTitle)
        End Get
        Set(ByVal value As String)
            ' JobTitle's entry is the last one in PropertySetProperties that supplies a set
            ' delegate for a scalar value. The ten scalar entries after it pass Nothing in that
            ' position.
            EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).SetValue(Of String)(Me, UserInformationList.DetailsClass.PropertySetProperties.JobTitle, value)
        End Set
    End Property

    ''' <summary>
    ''' Id is typed Integer, not Integer?, so this getter cannot return Nothing. Its Entry passes
    ''' Nothing as the set delegate, which matches the missing setter here and the ReadOnly Id
    ''' member on IImplementation.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public ReadOnly Property Id As Integer
        Get
            ' Id has no setter here, so it can only be read through this entity.
            Return EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).GetValue(Of Integer)(Me, UserInformationList.DetailsClass.PropertySetProperties.Id)
        End Get
    End Property

    ''' <summary>
    ''' ContentTypeID is a read-only String and a separate column from the writable ContentType
    ''' above. Each has its own Entry, Data field and implementation member.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property ContentTypeID As String
        Get
            ' ContentTypeID can only be read through this entity.
            Return EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).GetValue(Of String)(Me, UserInformationList.DetailsClass.PropertySetProperties.ContentTypeID)
        End Get
    End Property

    ''' <summary>
    ''' Modified is a Date? column. Its entry has no set delegate, so code in this file reads it
    ''' from the implementation but never writes it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public ReadOnly Property Modified As Date?
        Get
            ' Nothing means no modification time is held. Compare values through HasValue, not
            ' by reading Value, which throws on Nothing.
            Return EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).GetValue(Of Date?)(Me, UserInformationList.DetailsClass.PropertySetProperties.Modified)
        End Get
    End Property

    ''' <summary>
    ''' Created follows the same pattern as Modified: a nullable Date that is read-only, with no set
    ''' delegate in its Entry.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Created As Date?
        Get
            ' Nothing means no creation time is held. Reading .Value directly throws
            ' InvalidOperationException in that case.
            Return EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).GetValue(Of Date?)(Me, UserInformationList.DetailsClass.PropertySetProperties.Created)
        End Get
    End Property

    ''' <summary>
    ''' Owshiddenversion is an Integer? column read through its own Entry. A Nothing result is not
    ''' the same as 0.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Owshiddenversion As Integer?
        Get
            ' Nullable, so Nothing is a valid result. The property has no setter here.
            Return EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).GetValue(Of Integer?)(Me, UserInformationList.DetailsClass.PropertySetProperties.Owshiddenversion)
        End Get
    End Property

    ''' <summary>
    ''' Version is a read-only String, separate from the Integer? Owshiddenversion column. The two
    ''' have separate entries and separate implementation members.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Version As String
        Get
            Return EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).GetValue(Of String)(Me, UserInformationList.DetailsClass.PropertySetProperties.Version)
        End Get
    End Property

    ''' <summary>
    ''' Path is a read-only String. Nothing in this file builds it or checks it; the getter returns
    ''' whatever the implementation holds.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public ReadOnly Property Path As String
        Get
            Return EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).GetValue(Of String)(Me, UserInformationList.DetailsClass.PropertySetProperties.Path)
        End Get
    End Property

    ''' <summary>
    ''' Account is a read-only String. It has no set delegate in its Entry and is a ReadOnly member
    ''' on IImplementation.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Account As String
        Get
            Return EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).GetValue(Of String)(Me, UserInformationList.DetailsClass.PropertySetProperties.Account)
        End Get
    End Property

    ''' <summary>
    ''' IsSiteAdmin is read-only. Its Entry passes Nothing as the set delegate, and the get delegate
    ''' is typed over Boolean?.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property IsSiteAdmin As Boolean?
        Get
            ' This is a three-state value. In VB, "If record.IsSiteAdmin Then" treats Nothing
            ' the same as False, while "record.IsSiteAdmin = False" gives Nothing, not True,
            ' when the value is Nothing. Use GetValueOrDefault or HasValue to say which
            ' meaning is intended.
            Return EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).GetValue(Of Boolean?)(Me, UserInformationList.DetailsClass.PropertySetProperties.IsSiteAdmin)
        End Get
    End Property

    ''' <summary>
    ''' Deleted is the last scalar column and is read-only, like the nine columns before it.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Deleted As Boolean?
        Get
            ' Nullable in the same way as IsSiteAdmin, so Nothing is neither True nor False.
            ' Check HasValue before relying on it.
            Return EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).GetValue(Of Boolean?)(Me, UserInformationList.DetailsClass.PropertySetProperties.Deleted)
        End Get
    End Property

    ''' <summary>
    ''' CreatedBy is one of two reference properties. Its value is another record of this same
    ''' class, and this file places no rule on which record may be linked. It reads and writes
    ''' through an EntityReferenceProperty entry rather than a storage entry.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property CreatedBy As UserInformationList
        Get
            ' This points to another UserInformationList record, so a profile links to the
            ' profile that created it. It is Nothing when no link is set.
            Return EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).GetValue(Of UserInformationList)(Me, UserInformationList.DetailsClass.PropertySetProperties.CreatedBy)
        End Get
        Set(ByVal value As UserInformationList)
            ' Unlike the scalar columns that have no setter, this link can be assigned. The
            ' write reaches the implementation through the CreatedBy entry's setter delegate.
            EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).SetValue(Of UserInformationList)(Me, UserInformationList.DetailsClass.PropertySetProperties.CreatedBy, value)
        End Set
    End Property

    ''' <summary>
    ''' ModifiedBy is built exactly like CreatedBy, but it has its own Entry and its own Data field,
    ''' so the two links are stored and refreshed separately.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property ModifiedBy As UserInformationList
        Get
            ' A link to the profile that last changed this one. It may be Nothing.
            Return EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).GetValue(Of UserInformationList)(Me, UserInformationList.DetailsClass.PropertySetProperties.ModifiedBy)
        End Get
        Set(ByVal value As UserInformationList)
            ' Can be assigned in the same way as CreatedBy, and goes through the ModifiedBy
            ' entry.
            EntityDetails(Of UserInformationList, UserInformationList.DetailsClass).SetValue(Of UserInformationList)(Me, UserInformationList.DetailsClass.PropertySetProperties.ModifiedBy, value)
        End Set
    End Property
#End Region

#Region "DetailsImplementation Class"
    ''' <summary>
    ''' DetailsClass is the per-record companion object. Its base type is closed over six types: the
    ''' entity, this class, the IImplementation contract, the typed PropertySet, and the command and
    ''' method sets. Those six fix what the Commands, Methods and Properties members below return.
    ''' The class holds one Data field per property, the shared record Entry with its create,
    ''' created and save-with-errors delegates, and the nested PropertySetProperties class with one
    ''' Entry per property. EditorBrowsable Never hides it from IntelliSense but not from code that
    ''' names it directly.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public NotInheritable Class DetailsClass
        Inherits EntityDetails(Of UserInformationList, UserInformationList.DetailsClass, UserInformationList.DetailsClass.IImplementation, UserInformationList.DetailsClass.PropertySet, EntityCommandSet(Of UserInformationList, UserInformationList.DetailsClass), EntityMethodSet(Of UserInformationList, UserInformationList.DetailsClass))

#Region "Static DetailsFactory Class"
        ''' <summary>
        ''' Reading one shared field of PropertySetProperties forces that class to run its type
        ''' initializer. As a result, all twenty property entries exist as soon as DetailsClass
        ''' is initialised, not later on the first access to a property. The value read is
        ''' discarded; only the read matters, so do not remove this line as dead code.
        ''' </summary>
        Shared Sub New()
            ' Any shared field of PropertySetProperties would do. ContentType is simply the
            ' first one declared, and reading it initialises every entry in that class at
            ' once.
            Dim initializeEntry As EntityStorageProperty(Of UserInformationList, DetailsClass, String).Entry = PropertySetProperties.ContentType
        End Sub

        ''' <summary>
        ''' This is the one shared entry that tells the details machinery how to create a
        ''' record, what to run once a record is created, and whether a record with errors may
        ''' be saved. It is built once per application domain and shared by every
        ''' UserInformationList instance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __UserInformationListEntry As New EntityDetails(Of UserInformationList, DetailsClass).Entry(New Func(Of EntitySet(Of UserInformationList), UserInformationList)(AddressOf DetailsClass.__UserInformationList_CreateNew), New Action(Of UserInformationList)(AddressOf DetailsClass.__UserInformationList_Created), New Func(Of UserInformationList, Boolean)(AddressOf DetailsClass.__UserInformationList_AllowSaveWithErrors))

        ''' <summary>
        ''' Factory for new records. It always binds the new record to the entity set it is
        ''' given, so a record made here belongs to that set from the start.
        ''' </summary>
        Private Shared Function __UserInformationList_CreateNew(ByVal es As EntitySet(Of UserInformationList)) As UserInformationList
            ' The record is created through the constructor that takes a set, so the base receives
            ' es before Initialize runs. If es is Nothing, the result is an unattached record, the
            ' same as one made with the parameterless constructor.
            Return New UserInformationList(es)
        End Function

        ''' <summary>
        ''' Hook run after a record is created. It does nothing, so new records keep whatever
        ''' starting values the storage fields hold, and no defaults are applied here.
        ''' </summary>
        Private Shared Sub __UserInformationList_Created(ByVal e As UserInformationList)
        End Sub

        ''' <summary>
        ''' Returns False for every record, with no check of the record's state. Any per-record
        ''' rule about saving with errors has to be written in this function.
        ''' </summary>
        Private Shared Function __UserInformationList_AllowSaveWithErrors(ByVal e As UserInformationList) As Boolean
            ' A local set to False and returned. The argument e is never read, so the answer is
            ' the same for a new record, an edited one or one that has validation errors.
            Dim result = False
            Return result
        End Function
#End Region

#Region "Data Fields"
        ''' <summary>
        ''' Each Data field is the per-instance state for one property. A stub hands it to the
        ''' shared entry. Every entry needs exactly one field, and the names are paired by hand
        ''' across the stub methods.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _ContentType As EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data
        ''' <summary>
        ''' _Name is handed out by _Name_Stub and by no other method. Each Data field below has
        ''' exactly one stub with the matching name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Name As EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _EMail As EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _MobileNumber As EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _AboutMe As EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _SIPAddress As EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Picture As EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Department As EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _JobTitle As EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data
        ''' <summary>
        ''' _Id is Data over Integer, which matches the Integer Entry. A Data field's type argument
        ''' must equal that of its Entry, because the stub delegate type is built from the same
        ''' EntityStorageProperty closure.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Id As EntityStorageProperty(Of UserInformationList, DetailsClass, Integer).Data
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _ContentTypeID As EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data
        ''' <summary>
        ''' _Modified is declared over Date?. The stubs below spell the same type as
        ''' Global.System.Nullable(Of Date), and the two spellings name one type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Modified As EntityStorageProperty(Of UserInformationList, DetailsClass, Date?).Data
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Created As EntityStorageProperty(Of UserInformationList, DetailsClass, Date?).Data
        ''' <summary>
        ''' _Owshiddenversion is Data over Integer?, unlike _Id, so its stub is declared over
        ''' Nullable(Of Integer).
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Owshiddenversion As EntityStorageProperty(Of UserInformationList, DetailsClass, Integer?).Data
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Version As EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Path As EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Account As EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data
        ''' <summary>
        ''' _IsSiteAdmin and _Deleted both use Boolean?, so their stubs are declared over
        ''' Nullable(Of Boolean).
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _IsSiteAdmin As EntityStorageProperty(Of UserInformationList, DetailsClass, Boolean?).Data
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Deleted As EntityStorageProperty(Of UserInformationList, DetailsClass, Boolean?).Data
        ''' <summary>
        ''' This field's type is EntityReferenceProperty Data, not storage Data, which matches
        ''' the reference entry for CreatedBy.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _CreatedBy As EntityReferenceProperty(Of UserInformationList, DetailsClass, UserInformationList).Data
        ''' <summary>
        ''' _ModifiedBy is the second reference Data field. _ModifiedBy_Stub passes it out, and the
        ''' ModifiedBy get, set and refresh methods also read it directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _ModifiedBy As EntityReferenceProperty(Of UserInformationList, DetailsClass, UserInformationList).Data
#End Region

#Region "Sets"
        ''' <summary>
        ''' Shadows re-exposes the base member under this entity's concrete command set type. It
        ''' adds no behaviour of its own.
        ''' </summary>
        Public Shadows ReadOnly Property Commands As EntityCommandSet(Of UserInformationList, UserInformationList.DetailsClass)
            Get
                ' Returns the base command set unchanged. Shadows only narrows the declared type,
                ' so callers need no cast. Because it hides the base member rather than overriding
                ' it, code that holds this object as its base type still reaches the base member.
                Return MyBase.Commands
            End Get
        End Property

        ''' <summary>
        ''' Shadows re-exposes the base member under this entity's concrete method set type.
        ''' </summary>
        Public Shadows ReadOnly Property Methods As EntityMethodSet(Of UserInformationList, UserInformationList.DetailsClass)
            Get
                ' Works the same way as Commands: it returns the base method set, declared with
                ' this entity's type arguments.
                Return MyBase.Methods
            End Get
        End Property

        ''' <summary>
        ''' Shadows gives callers the typed PropertySet, so they can reach Properties.Name and
        ''' the other members without a cast.
        ''' </summary>
        Public Shadows ReadOnly Property Properties As UserInformationList.DetailsClass.PropertySet
            Get
                ' Code that reaches DetailsClass.Properties gets the PropertySet declared below,
                ' whose accessors return typed property objects for each column.
                Return MyBase.Properties
            End Get
        End Property
#End Region

#Region "PropertySet Class"
        ''' <summary>
        ''' PropertySet gives typed access to the per-record property objects. Each accessor looks
        ''' up its object with GetItem, using the shared Entry from PropertySetProperties as the
        ''' key. It then narrows the object to the storage or reference type that entry was declared
        ''' with. No state is kept in this class; the accessors differ only in their key and target
        ''' type.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
        Public NotInheritable Class PropertySet
            Inherits EntityPropertySet(Of UserInformationList, DetailsClass)

            Public ReadOnly Property ContentType As EntityStorageProperty(Of UserInformationList, DetailsClass, String)
                Get
                    ' TryCast returns Nothing rather than throwing when the item is missing or
                    ' has another type. A mismatch between this getter's type and the entry's
                    ' type therefore shows up as Nothing, not as an exception.
                    Return TryCast(Me.GetItem(PropertySetProperties.ContentType), EntityStorageProperty(Of UserInformationList, DetailsClass, String))
                End Get
            End Property

            ''' <summary>
            ''' Name's object is found using the Name Entry as the key. Each accessor must pass its
            ''' own entry, or it would hand back another column's property object under this name.
            ''' </summary>
            Public ReadOnly Property Name As EntityStorageProperty(Of UserInformationList, DetailsClass, String)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.Name), EntityStorageProperty(Of UserInformationList, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property EMail As EntityStorageProperty(Of UserInformationList, DetailsClass, String)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.EMail), EntityStorageProperty(Of UserInformationList, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property MobileNumber As EntityStorageProperty(Of UserInformationList, DetailsClass, String)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.MobileNumber), EntityStorageProperty(Of UserInformationList, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property AboutMe As EntityStorageProperty(Of UserInformationList, DetailsClass, String)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.AboutMe), EntityStorageProperty(Of UserInformationList, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property SIPAddress As EntityStorageProperty(Of UserInformationList, DetailsClass, String)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.SIPAddress), EntityStorageProperty(Of UserInformationList, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property Picture As EntityStorageProperty(Of UserInformationList, DetailsClass, String)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.Picture), EntityStorageProperty(Of UserInformationList, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property Department As EntityStorageProperty(Of UserInformationList, DetailsClass, String)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.Department), EntityStorageProperty(Of UserInformationList, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property JobTitle As EntityStorageProperty(Of UserInformationList, DetailsClass, String)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.JobTitle), EntityStorageProperty(Of UserInformationList, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property Id As EntityStorageProperty(Of UserInformationList, DetailsClass, Integer)
                Get
                    ' This returns the Integer entry for Id, and the type here must match the
                    ' Integer type used on the entry.
                    Return TryCast(Me.GetItem(PropertySetProperties.Id), EntityStorageProperty(Of UserInformationList, DetailsClass, Integer))
                End Get
            End Property

            ''' <summary>
            ''' ContentTypeID and the accessors after it expose read-only columns. Each still
            ''' returns the same kind of storage property object as the writable columns, so the
            ''' accessor's type does not mark a column as read-only.
            ''' </summary>
            Public ReadOnly Property ContentTypeID As EntityStorageProperty(Of UserInformationList, DetailsClass, String)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.ContentTypeID), EntityStorageProperty(Of UserInformationList, DetailsClass, String))
                End Get
            End Property

            ''' <summary>
            ''' The Modified and Created accessors are typed over Date?, matching their entries.
            ''' Typing them over Date would make TryCast return Nothing, because the two closed
            ''' generic types differ.
            ''' </summary>
            Public ReadOnly Property Modified As EntityStorageProperty(Of UserInformationList, DetailsClass, Date?)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.Modified), EntityStorageProperty(Of UserInformationList, DetailsClass, Date?))
                End Get
            End Property

            Public ReadOnly Property Created As EntityStorageProperty(Of UserInformationList, DetailsClass, Date?)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.Created), EntityStorageProperty(Of UserInformationList, DetailsClass, Date?))
                End Get
            End Property

            ''' <summary>
            ''' Integer? is used here, not Integer, to match the Owshiddenversion Entry. The Id
            ''' accessor above uses plain Integer because its entry does.
            ''' </summary>
            Public ReadOnly Property Owshiddenversion As EntityStorageProperty(Of UserInformationList, DetailsClass, Integer?)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.Owshiddenversion), EntityStorageProperty(Of UserInformationList, DetailsClass, Integer?))
                End Get
            End Property

            Public ReadOnly Property Version As EntityStorageProperty(Of UserInformationList, DetailsClass, String)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.Version), EntityStorageProperty(Of UserInformationList, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property Path As EntityStorageProperty(Of UserInformationList, DetailsClass, String)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.Path), EntityStorageProperty(Of UserInformationList, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property Account As EntityStorageProperty(Of UserInformationList, DetailsClass, String)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.Account), EntityStorageProperty(Of UserInformationList, DetailsClass, String))
                End Get
            End Property

            ''' <summary>
            ''' Boolean? matches the IsSiteAdmin Entry, and the same holds for the Deleted accessor
            ''' below.
            ''' </summary>
            Public ReadOnly Property IsSiteAdmin As EntityStorageProperty(Of UserInformationList, DetailsClass, Boolean?)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.IsSiteAdmin), EntityStorageProperty(Of UserInformationList, DetailsClass, Boolean?))
                End Get
            End Property

            Public ReadOnly Property Deleted As EntityStorageProperty(Of UserInformationList, DetailsClass, Boolean?)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.Deleted), EntityStorageProperty(Of UserInformationList, DetailsClass, Boolean?))
                End Get
            End Property

            Public ReadOnly Property CreatedBy As EntityReferenceProperty(Of UserInformationList, DetailsClass, UserInformationList)
                Get
                    ' CreatedBy is returned as an EntityReferenceProperty, not as a storage
                    ' property, because it is a link to another record.
                    Return TryCast(Me.GetItem(PropertySetProperties.CreatedBy), EntityReferenceProperty(Of UserInformationList, DetailsClass, UserInformationList))
                End Get
            End Property

            ''' <summary>
            ''' ModifiedBy returns its reference property object, looked up with its own Entry as
            ''' the key.
            ''' </summary>
            Public ReadOnly Property ModifiedBy As EntityReferenceProperty(Of UserInformationList, DetailsClass, UserInformationList)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.ModifiedBy), EntityReferenceProperty(Of UserInformationList, DetailsClass, UserInformationList))
                End Get
            End Property

        End Class
#End Region

#Region "PropertySet Property Class"
        ''' <summary>
        ''' PropertySetProperties holds one shared Entry per property: nine writable String columns,
        ''' ten read-only scalar columns, and two references to other records of this class. Each
        ''' Entry is built from the property's name string and from delegates to the shared methods
        ''' below. One set of delegates therefore serves every record, and per-record state arrives
        ''' through the stub. The shared fields are created in declaration order when the class is
        ''' first initialised, and the DetailsClass shared constructor triggers that. Friend scope
        ''' keeps the class inside this assembly.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Class PropertySetProperties
            ''' <summary>
            ''' A storage Entry takes seven arguments in this order: the name, the stub, the
            ''' read-only function, the validate hook, the get delegate, the set delegate and the
            ''' change hook. The name is a string literal, so renaming the property in code does not
            ''' change it.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly ContentType As New EntityStorageProperty(Of UserInformationList, DetailsClass, String).Entry("ContentType", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data)(AddressOf PropertySetProperties._ContentType_Stub), New Func(Of UserInformationList, Boolean)(AddressOf PropertySetProperties._ContentType_ComputeIsReadOnly), New Action(Of UserInformationList, EntityValidationResultsBuilder)(AddressOf PropertySetProperties._ContentType_Validate), New Func(Of DetailsClass, String)(AddressOf PropertySetProperties._ContentType_GetImplementationValue), New Action(Of DetailsClass, String)(AddressOf PropertySetProperties._ContentType_SetImplementationValue), New Action(Of UserInformationList)(AddressOf PropertySetProperties._ContentType_OnValueChanged))
            ''' <summary>
            ''' Name follows the ContentType argument order exactly; only the name string and the
            ''' method names change.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Name As New EntityStorageProperty(Of UserInformationList, DetailsClass, String).Entry("Name", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data)(AddressOf PropertySetProperties._Name_Stub), New Func(Of UserInformationList, Boolean)(AddressOf PropertySetProperties._Name_ComputeIsReadOnly), New Action(Of UserInformationList, EntityValidationResultsBuilder)(AddressOf PropertySetProperties._Name_Validate), New Func(Of DetailsClass, String)(AddressOf PropertySetProperties._Name_GetImplementationValue), New Action(Of DetailsClass, String)(AddressOf PropertySetProperties._Name_SetImplementationValue), New Action(Of UserInformationList)(AddressOf PropertySetProperties._Name_OnValueChanged))
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly EMail As New EntityStorageProperty(Of UserInformationList, DetailsClass, String).Entry("EMail", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data)(AddressOf PropertySetProperties._EMail_Stub), New Func(Of UserInformationList, Boolean)(AddressOf PropertySetProperties._EMail_ComputeIsReadOnly), New Action(Of UserInformationList, EntityValidationResultsBuilder)(AddressOf PropertySetProperties._EMail_Validate), New Func(Of DetailsClass, String)(AddressOf PropertySetProperties._EMail_GetImplementationValue), New Action(Of DetailsClass, String)(AddressOf PropertySetProperties._EMail_SetImplementationValue), New Action(Of UserInformationList)(AddressOf PropertySetProperties._EMail_OnValueChanged))
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly MobileNumber As New EntityStorageProperty(Of UserInformationList, DetailsClass, String).Entry("MobileNumber", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data)(AddressOf PropertySetProperties._MobileNumber_Stub), New Func(Of UserInformationList, Boolean)(AddressOf PropertySetProperties._MobileNumber_ComputeIsReadOnly), New Action(Of UserInformationList, EntityValidationResultsBuilder)(AddressOf PropertySetProperties._MobileNumber_Validate), New Func(Of DetailsClass, String)(AddressOf PropertySetProperties._MobileNumber_GetImplementationValue), New Action(Of DetailsClass, String)(AddressOf PropertySetProperties._MobileNumber_SetImplementationValue), New Action(Of UserInformationList)(AddressOf PropertySetProperties._MobileNumber_OnValueChanged))
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly AboutMe As New EntityStorageProperty(Of UserInformationList, DetailsClass, String).Entry("AboutMe", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data)(AddressOf PropertySetProperties._AboutMe_Stub), New Func(Of UserInformationList, Boolean)(AddressOf PropertySetProperties._AboutMe_ComputeIsReadOnly), New Action(Of UserInformationList, EntityValidationResultsBuilder)(AddressOf PropertySetProperties._AboutMe_Validate), New Func(Of DetailsClass, String)(AddressOf PropertySetProperties._AboutMe_GetImplementationValue), New Action(Of DetailsClass, String)(AddressOf PropertySetProperties._AboutMe_SetImplementationValue), New Action(Of UserInformationList)(AddressOf PropertySetProperties._AboutMe_OnValueChanged))
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly SIPAddress As New EntityStorageProperty(Of UserInformationList, DetailsClass, String).Entry("SIPAddress", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data)(AddressOf PropertySetProperties._SIPAddress_Stub), New Func(Of UserInformationList, Boolean)(AddressOf PropertySetProperties._SIPAddress_ComputeIsReadOnly), New Action(Of UserInformationList, EntityValidationResultsBuilder)(AddressOf PropertySetProperties._SIPAddress_Validate), New Func(Of DetailsClass, String)(AddressOf PropertySetProperties._SIPAddress_GetImplementationValue), New Action(Of DetailsClass, String)(AddressOf PropertySetProperties._SIPAddress_SetImplementationValue), New Action(Of UserInformationList)(AddressOf PropertySetProperties._SIPAddress_OnValueChanged))
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Picture As New EntityStorageProperty(Of UserInformationList, DetailsClass, String).Entry("Picture", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data)(AddressOf PropertySetProperties._Picture_Stub), New Func(Of UserInformationList, Boolean)(AddressOf PropertySetProperties._Picture_ComputeIsReadOnly), New Action(Of UserInformationList, EntityValidationResultsBuilder)(AddressOf PropertySetProperties._Picture_Validate), New Func(Of DetailsClass, String)(AddressOf PropertySetProperties._Picture_GetImplementationValue), New Action(Of DetailsClass, String)(AddressOf PropertySetProperties._Picture_SetImplementationValue), New Action(Of UserInformationList)(AddressOf PropertySetProperties._Picture_OnValueChanged))
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Department As New EntityStorageProperty(Of UserInformationList, DetailsClass, String).Entry("Department", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data)(AddressOf PropertySetProperties._Department_Stub), New Func(Of UserInformationList, Boolean)(AddressOf PropertySetProperties._Department_ComputeIsReadOnly), New Action(Of UserInformationList, EntityValidationResultsBuilder)(AddressOf PropertySetProperties._Department_Validate), New Func(Of DetailsClass, String)(AddressOf PropertySetProperties._Department_GetImplementationValue), New Action(Of DetailsClass, String)(AddressOf PropertySetProperties._Department_SetImplementationValue), New Action(Of UserInformationList)(AddressOf PropertySetProperties._Department_OnValueChanged))
            ''' <summary>
            ''' JobTitle is the last entry that supplies a set delegate for a scalar column.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly JobTitle As New EntityStorageProperty(Of UserInformationList, DetailsClass, String).Entry("JobTitle", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data)(AddressOf PropertySetProperties._JobTitle_Stub), New Func(Of UserInformationList, Boolean)(AddressOf PropertySetProperties._JobTitle_ComputeIsReadOnly), New Action(Of UserInformationList, EntityValidationResultsBuilder)(AddressOf PropertySetProperties._JobTitle_Validate), New Func(Of DetailsClass, String)(AddressOf PropertySetProperties._JobTitle_GetImplementationValue), New Action(Of DetailsClass, String)(AddressOf PropertySetProperties._JobTitle_SetImplementationValue), New Action(Of UserInformationList)(AddressOf PropertySetProperties._JobTitle_OnValueChanged))
            ''' <summary>
            ''' Id's entry passes Nothing in the set-delegate position, and its get delegate returns
            ''' Integer. There is no _Id_SetImplementationValue method for that argument to point
            ''' at.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Id As New EntityStorageProperty(Of UserInformationList, DetailsClass, Integer).Entry("Id", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, Integer).Data)(AddressOf PropertySetProperties._Id_Stub), New Func(Of UserInformationList, Boolean)(AddressOf PropertySetProperties._Id_ComputeIsReadOnly), New Action(Of UserInformationList, EntityValidationResultsBuilder)(AddressOf PropertySetProperties._Id_Validate), New Func(Of DetailsClass, Integer)(AddressOf PropertySetProperties._Id_GetImplementationValue), Nothing, New Action(Of UserInformationList)(AddressOf PropertySetProperties._Id_OnValueChanged))
            ''' <summary>
            ''' ContentTypeID passes Nothing for the set delegate, as does every scalar entry after
            ''' it up to Deleted.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly ContentTypeID As New EntityStorageProperty(Of UserInformationList, DetailsClass, String).Entry("ContentTypeID", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data)(AddressOf PropertySetProperties._ContentTypeID_Stub), New Func(Of UserInformationList, Boolean)(AddressOf PropertySetProperties._ContentTypeID_ComputeIsReadOnly), New Action(Of UserInformationList, EntityValidationResultsBuilder)(AddressOf PropertySetProperties._ContentTypeID_Validate), New Func(Of DetailsClass, String)(AddressOf PropertySetProperties._ContentTypeID_GetImplementationValue), Nothing, New Action(Of UserInformationList)(AddressOf PropertySetProperties._ContentTypeID_OnValueChanged))
            ''' <summary>
            ''' Modified's get delegate is typed Func of DetailsClass and Date?, the same nullable
            ''' type that the entry uses.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Modified As New EntityStorageProperty(Of UserInformationList, DetailsClass, Date?).Entry("Modified", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, Date?).Data)(AddressOf PropertySetProperties._Modified_Stub), New Func(Of UserInformationList, Boolean)(AddressOf PropertySetProperties._Modified_ComputeIsReadOnly), New Action(Of UserInformationList, EntityValidationResultsBuilder)(AddressOf PropertySetProperties._Modified_Validate), New Func(Of DetailsClass, Date?)(AddressOf PropertySetProperties._Modified_GetImplementationValue), Nothing, New Action(Of UserInformationList)(AddressOf PropertySetProperties._Modified_OnValueChanged))
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Created As New EntityStorageProperty(Of UserInformationList, DetailsClass, Date?).Entry("Created", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, Date?).Data)(AddressOf PropertySetProperties._Created_Stub), New Func(Of UserInformationList, Boolean)(AddressOf PropertySetProperties._Created_ComputeIsReadOnly), New Action(Of UserInformationList, EntityValidationResultsBuilder)(AddressOf PropertySetProperties._Created_Validate), New Func(Of DetailsClass, Date?)(AddressOf PropertySetProperties._Created_GetImplementationValue), Nothing, New Action(Of UserInformationList)(AddressOf PropertySetProperties._Created_OnValueChanged))
            ''' <summary>
            ''' Owshiddenversion's delegates are all typed over Integer?, and its set position is
            ''' Nothing.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Owshiddenversion As New EntityStorageProperty(Of UserInformationList, DetailsClass, Integer?).Entry("Owshiddenversion", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, Integer?).Data)(AddressOf PropertySetProperties._Owshiddenversion_Stub), New Func(Of UserInformationList, Boolean)(AddressOf PropertySetProperties._Owshiddenversion_ComputeIsReadOnly), New Action(Of UserInformationList, EntityValidationResultsBuilder)(AddressOf PropertySetProperties._Owshiddenversion_Validate), New Func(Of DetailsClass, Integer?)(AddressOf PropertySetProperties._Owshiddenversion_GetImplementationValue), Nothing, New Action(Of UserInformationList)(AddressOf PropertySetProperties._Owshiddenversion_OnValueChanged))
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Version As New EntityStorageProperty(Of UserInformationList, DetailsClass, String).Entry("Version", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data)(AddressOf PropertySetProperties._Version_Stub), New Func(Of UserInformationList, Boolean)(AddressOf PropertySetProperties._Version_ComputeIsReadOnly), New Action(Of UserInformationList, EntityValidationResultsBuilder)(AddressOf PropertySetProperties._Version_Validate), New Func(Of DetailsClass, String)(AddressOf PropertySetProperties._Version_GetImplementationValue), Nothing, New Action(Of UserInformationList)(AddressOf PropertySetProperties._Version_OnValueChanged))
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Path As New EntityStorageProperty(Of UserInformationList, DetailsClass, String).Entry("Path", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data)(AddressOf PropertySetProperties._Path_Stub), New Func(Of UserInformationList, Boolean)(AddressOf PropertySetProperties._Path_ComputeIsReadOnly), New Action(Of UserInformationList, EntityValidationResultsBuilder)(AddressOf PropertySetProperties._Path_Validate), New Func(Of DetailsClass, String)(AddressOf PropertySetProperties._Path_GetImplementationValue), Nothing, New Action(Of UserInformationList)(AddressOf PropertySetProperties._Path_OnValueChanged))
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Account As New EntityStorageProperty(Of UserInformationList, DetailsClass, String).Entry("Account", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data)(AddressOf PropertySetProperties._Account_Stub), New Func(Of UserInformationList, Boolean)(AddressOf PropertySetProperties._Account_ComputeIsReadOnly), New Action(Of UserInformationList, EntityValidationResultsBuilder)(AddressOf PropertySetProperties._Account_Validate), New Func(Of DetailsClass, String)(AddressOf PropertySetProperties._Account_GetImplementationValue), Nothing, New Action(Of UserInformationList)(AddressOf PropertySetProperties._Account_OnValueChanged))
            ''' <summary>
            ''' IsSiteAdmin's entry is read-only in the same way as the others: its get delegate is
            ''' typed over Boolean?, and it passes Nothing for the set delegate.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly IsSiteAdmin As New EntityStorageProperty(Of UserInformationList, DetailsClass, Boolean?).Entry("IsSiteAdmin", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, Boolean?).Data)(AddressOf PropertySetProperties._IsSiteAdmin_Stub), New Func(Of UserInformationList, Boolean)(AddressOf PropertySetProperties._IsSiteAdmin_ComputeIsReadOnly), New Action(Of UserInformationList, EntityValidationResultsBuilder)(AddressOf PropertySetProperties._IsSiteAdmin_Validate), New Func(Of DetailsClass, Boolean?)(AddressOf PropertySetProperties._IsSiteAdmin_GetImplementationValue), Nothing, New Action(Of UserInformationList)(AddressOf PropertySetProperties._IsSiteAdmin_OnValueChanged))
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Deleted As New EntityStorageProperty(Of UserInformationList, DetailsClass, Boolean?).Entry("Deleted", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, Boolean?).Data)(AddressOf PropertySetProperties._Deleted_Stub), New Func(Of UserInformationList, Boolean)(AddressOf PropertySetProperties._Deleted_ComputeIsReadOnly), New Action(Of UserInformationList, EntityValidationResultsBuilder)(AddressOf PropertySetProperties._Deleted_Validate), New Func(Of DetailsClass, Boolean?)(AddressOf PropertySetProperties._Deleted_GetImplementationValue), Nothing, New Action(Of UserInformationList)(AddressOf PropertySetProperties._Deleted_OnValueChanged))
            ''' <summary>
            ''' A reference Entry takes nine arguments. They are the name, the stub, the read-only
            ''' function and the validate hook, followed by a core get delegate that returns the
            ''' untyped IEntityImplementation and a typed get delegate. Last come a set delegate, a
            ''' refresh delegate and the change hook. The typed get, set and refresh methods refer
            ''' back to this CreatedBy field and pass it along with the record's _CreatedBy Data
            ''' field.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly CreatedBy As New EntityReferenceProperty(Of UserInformationList, DetailsClass, UserInformationList).Entry("CreatedBy", New DetailsStub(Of DetailsClass, EntityReferenceProperty(Of UserInformationList, DetailsClass, UserInformationList).Data)(AddressOf PropertySetProperties._CreatedBy_Stub), New Func(Of UserInformationList, Boolean)(AddressOf PropertySetProperties._CreatedBy_ComputeIsReadOnly), New Action(Of UserInformationList, EntityValidationResultsBuilder)(AddressOf PropertySetProperties._CreatedBy_Validate), New Func(Of DetailsClass, IEntityImplementation)(AddressOf PropertySetProperties._CreatedBy_GetCoreImplementationValue), New Func(Of DetailsClass, UserInformationList)(AddressOf PropertySetProperties._CreatedBy_GetImplementationValue), New Action(Of DetailsClass, UserInformationList)(AddressOf PropertySetProperties._CreatedBy_SetImplementationValue), New Action(Of DetailsClass)(AddressOf PropertySetProperties._CreatedBy_Refresh), New Action(Of UserInformationList)(AddressOf PropertySetProperties._CreatedBy_OnValueChanged))
            ''' <summary>
            ''' ModifiedBy is the last shared field, so it is the last Entry created when the class
            ''' initialises. Its delegates mirror those of CreatedBy one for one.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly ModifiedBy As New EntityReferenceProperty(Of UserInformationList, DetailsClass, UserInformationList).Entry("ModifiedBy", New DetailsStub(Of DetailsClass, EntityReferenceProperty(Of UserInformationList, DetailsClass, UserInformationList).Data)(AddressOf PropertySetProperties._ModifiedBy_Stub), New Func(Of UserInformationList, Boolean)(AddressOf PropertySetProperties._ModifiedBy_ComputeIsReadOnly), New Action(Of UserInformationList, EntityValidationResultsBuilder)(AddressOf PropertySetProperties._ModifiedBy_Validate), New Func(Of DetailsClass, IEntityImplementation)(AddressOf PropertySetProperties._ModifiedBy_GetCoreImplementationValue), New Func(Of DetailsClass, UserInformationList)(AddressOf PropertySetProperties._ModifiedBy_GetImplementationValue), New Action(Of DetailsClass, UserInformationList)(AddressOf PropertySetProperties._ModifiedBy_SetImplementationValue), New Action(Of DetailsClass)(AddressOf PropertySetProperties._ModifiedBy_Refresh), New Action(Of UserInformationList)(AddressOf PropertySetProperties._ModifiedBy_OnValueChanged))

#Region "Properties"
            ''' <summary>
            ''' Three arguments arrive: the callback c, the record's details d, and sf. The stub
            ''' passes sf on untouched and adds only the field that sits between d and sf.
            ''' </summary>
            Private Shared Sub _ContentType_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                ' Hands the callback this record's own storage field for ContentType, so that
                ' one shared entry can work on per-instance data. Each stub must pass the
                ' field with its own name; passing another field would route one property's
                ' reads and writes into another property's storage.
                c(d, d._ContentType, sf)
            End Sub

            Private Shared Function _ContentType_ComputeIsReadOnly(ByVal e As UserInformationList) As Boolean
                ' Always False, for every record and in every state, so nothing here makes
                ' ContentType read-only at run time. Read-only status for the other columns
                ' comes from a missing setter, not from functions like this one.
                Dim result = False
                Return result
            End Function

            ''' <summary>
            ''' Adds no results to r, so ContentType carries no validation rule of its own. Any
            ''' rule for the property, such as a required value or a maximum length, would add
            ''' its errors to r here.
            ''' </summary>
            Private Shared Sub _ContentType_Validate(ByVal e As UserInformationList, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _ContentType_GetImplementationValue(ByVal d As DetailsClass) As String
                ' Reads straight from the implementation entity with no conversion, so a
                ' Nothing stored there comes back as Nothing.
                Return d.ImplementationEntity.ContentType
            End Function

            Private Shared Sub _ContentType_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                ' Writes v unchanged, including Nothing or an empty string. No trimming or
                ' checking is done at this point.
                d.ImplementationEntity.ContentType = v
            End Sub

            ''' <summary>
            ''' Runs after ContentType changes and does nothing. Code that must react to a
            ''' change would go in this method.
            ''' </summary>
            Private Shared Sub _ContentType_OnValueChanged(ByVal e As UserInformationList)
            End Sub

            Private Shared Sub _Name_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                ' Passes the _Name field to the callback, following the same pattern as every
                ' other stub.
                c(d, d._Name, sf)
            End Sub

            ''' <summary>
            ''' Returns False for Name for every record, the same as for ContentType.
            ''' </summary>
            Private Shared Function _Name_ComputeIsReadOnly(ByVal e As UserInformationList) As Boolean
                Dim result = False
                Return result
            End Function

            ''' <summary>
            ''' Empty, so this file gives Name no required-value or length check, and a blank name
            ''' passes this hook.
            ''' </summary>
            Private Shared Sub _Name_Validate(ByVal e As UserInformationList, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Name_GetImplementationValue(ByVal d As DetailsClass) As String
                ' Name is passed through unchanged in both directions.
                Return d.ImplementationEntity.Name
            End Function

            Private Shared Sub _Name_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.Name = v
            End Sub

            ''' <summary>
            ''' An empty change hook, so assigning Name starts no follow-up work from this file.
            ''' </summary>
            Private Shared Sub _Name_OnValueChanged(ByVal e As UserInformationList)
            End Sub

            ''' <summary>
            ''' The compiler accepts any Data field of the matching type here. Every String column's
            ''' field has the same type, so passing the wrong String field would still compile and
            ''' would swap the two columns' storage.
            ''' </summary>
            Private Shared Sub _EMail_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._EMail, sf)
            End Sub

            Private Shared Function _EMail_ComputeIsReadOnly(ByVal e As UserInformationList) As Boolean
                Dim result = False
                Return result
            End Function

            Private Shared Sub _EMail_Validate(ByVal e As UserInformationList, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _EMail_GetImplementationValue(ByVal d As DetailsClass) As String
                ' EMail is passed through as a plain string, and this file does not check its
                ' format.
                Return d.ImplementationEntity.EMail
            End Function

            ''' <summary>
            ''' Writes the value to the implementation's EMail member exactly as it was given.
            ''' </summary>
            Private Shared Sub _EMail_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.EMail = v
            End Sub

            Private Shared Sub _EMail_OnValueChanged(ByVal e As UserInformationList)
            End Sub

            ''' <summary>
            ''' _MobileNumber_Stub passes d._MobileNumber. Its Data type is over String, the same as
            ''' the nine writable columns.
            ''' </summary>
            Private Shared Sub _MobileNumber_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._MobileNumber, sf)
            End Sub

            Private Shared Function _MobileNumber_ComputeIsReadOnly(ByVal e As UserInformationList) As Boolean
                Dim result = False
                Return result
            End Function

            ''' <summary>
            ''' Empty, so MobileNumber has no pattern or length check here.
            ''' </summary>
            Private Shared Sub _MobileNumber_Validate(ByVal e As UserInformationList, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _MobileNumber_GetImplementationValue(ByVal d As DetailsClass) As String
                ' MobileNumber is kept as a string, so leading zeros and a "+" sign survive
                ' unchanged.
                Return d.ImplementationEntity.MobileNumber
            End Function

            Private Shared Sub _MobileNumber_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.MobileNumber = v
            End Sub

            Private Shared Sub _MobileNumber_OnValueChanged(ByVal e As UserInformationList)
            End Sub

            ''' <summary>
            ''' The AboutMe stub follows the same single-call form as every other stub.
            ''' </summary>
            Private Shared Sub _AboutMe_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._AboutMe, sf)
            End Sub

            Private Shared Function _AboutMe_ComputeIsReadOnly(ByVal e As UserInformationList) As Boolean
                Dim result = False
                Return result
            End Function

            Private Shared Sub _AboutMe_Validate(ByVal e As UserInformationList, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _AboutMe_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.AboutMe
            End Function

            ''' <summary>
            ''' Writes AboutMe straight to the implementation, with no length limit applied in this
            ''' file.
            ''' </summary>
            Private Shared Sub _AboutMe_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.AboutMe = v
            End Sub

            Private Shared Sub _AboutMe_OnValueChanged(ByVal e As UserInformationList)
            End Sub

            Private Shared Sub _SIPAddress_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._SIPAddress, sf)
            End Sub

            Private Shared Function _SIPAddress_ComputeIsReadOnly(ByVal e As UserInformationList) As Boolean
                Dim result = False
                Return result
            End Function

            Private Shared Sub _SIPAddress_Validate(ByVal e As UserInformationList, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _SIPAddress_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.SIPAddress
            End Function

            ''' <summary>
            ''' Writes SIPAddress to the implementation unchanged.
            ''' </summary>
            Private Shared Sub _SIPAddress_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.SIPAddress = v
            End Sub

            Private Shared Sub _SIPAddress_OnValueChanged(ByVal e As UserInformationList)
            End Sub

            Private Shared Sub _Picture_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._Picture, sf)
            End Sub

            Private Shared Function _Picture_ComputeIsReadOnly(ByVal e As UserInformationList) As Boolean
                Dim result = False
                Return result
            End Function

            Private Shared Sub _Picture_Validate(ByVal e As UserInformationList, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Picture_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.Picture
            End Function

            ''' <summary>
            ''' Writes the Picture string to the implementation unchanged.
            ''' </summary>
            Private Shared Sub _Picture_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.Picture = v
            End Sub

            Private Shared Sub _Picture_OnValueChanged(ByVal e As UserInformationList)
            End Sub

            Private Shared Sub _Department_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._Department, sf)
            End Sub

            Private Shared Function _Department_ComputeIsReadOnly(ByVal e As UserInformationList) As Boolean
                Dim result = False
                Return result
            End Function

            Private Shared Sub _Department_Validate(ByVal e As UserInformationList, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Department_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.Department
            End Function

            ''' <summary>
            ''' Writes the Department value to the implementation unchanged.
            ''' </summary>
            Private Shared Sub _Department_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.Department = v
            End Sub

            Private Shared Sub _Department_OnValueChanged(ByVal e As UserInformationList)
            End Sub

            Private Shared Sub _JobTitle_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._JobTitle, sf)
            End Sub

            Private Shared Function _JobTitle_ComputeIsReadOnly(ByVal e As UserInformationList) As Boolean
                Dim result = False
                Return result
            End Function

            Private Shared Sub _JobTitle_Validate(ByVal e As UserInformationList, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _JobTitle_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.JobTitle
            End Function

            ''' <summary>
            ''' Writes the JobTitle value to the implementation. This is the last set method for a
            ''' scalar column in this class.
            ''' </summary>
            Private Shared Sub _JobTitle_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.JobTitle = v
            End Sub

            Private Shared Sub _JobTitle_OnValueChanged(ByVal e As UserInformationList)
            End Sub

            ''' <summary>
            ''' _Id_Stub passes d._Id, whose Data type is over Integer. A String Data field would
            ''' not compile here, unlike a mix-up among the String stubs.
            ''' </summary>
            Private Shared Sub _Id_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, Integer).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._Id, sf)
            End Sub

            ''' <summary>
            ''' Returns False, even though the Id entry has no set delegate and the entity exposes
            ''' Id only through a getter.
            ''' </summary>
            Private Shared Function _Id_ComputeIsReadOnly(ByVal e As UserInformationList) As Boolean
                Dim result = False
                Return result
            End Function

            ''' <summary>
            ''' Empty, so no range or positivity check is applied to Id here.
            ''' </summary>
            Private Shared Sub _Id_Validate(ByVal e As UserInformationList, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Id_GetImplementationValue(ByVal d As DetailsClass) As Integer
                ' Id is a non-nullable Integer, so a missing value cannot show up as Nothing
                ' here.
                Return d.ImplementationEntity.Id
            End Function

            ''' <summary>
            ''' An empty change hook for Id. No method in this file reacts to a new Id value.
            ''' </summary>
            Private Shared Sub _Id_OnValueChanged(ByVal e As UserInformationList)
            End Sub

            Private Shared Sub _ContentTypeID_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._ContentTypeID, sf)
            End Sub

            Private Shared Function _ContentTypeID_ComputeIsReadOnly(ByVal e As UserInformationList) As Boolean
                Dim result = False
                Return result
            End Function

            Private Shared Sub _ContentTypeID_Validate(ByVal e As UserInformationList, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Returns ImplementationEntity.ContentTypeID, which is a ReadOnly member of
            ''' IImplementation, so no matching set method exists.
            ''' </summary>
            Private Shared Function _ContentTypeID_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.ContentTypeID
            End Function

            Private Shared Sub _ContentTypeID_OnValueChanged(ByVal e As UserInformationList)
            End Sub

            ''' <summary>
            ''' The Data type is spelled Global.System.Nullable(Of Date), which is the same type
            ''' that the entry declares as Date?.
            ''' </summary>
            Private Shared Sub _Modified_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, Global.System.Nullable(Of Date)).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._Modified, sf)
            End Sub

            Private Shared Function _Modified_ComputeIsReadOnly(ByVal e As UserInformationList) As Boolean
                Dim result = False
                Return result
            End Function

            Private Shared Sub _Modified_Validate(ByVal e As UserInformationList, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Modified_GetImplementationValue(ByVal d As DetailsClass) As Date?
                ' Returns a Date? that may be Nothing. Callers must handle a record with no
                ' modification time.
                Return d.ImplementationEntity.Modified
            End Function

            Private Shared Sub _Modified_OnValueChanged(ByVal e As UserInformationList)
            End Sub

            Private Shared Sub _Created_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, Global.System.Nullable(Of Date)).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._Created, sf)
            End Sub

            ''' <summary>
            ''' Returns False for Created; the missing set delegate is what keeps writes away from
            ''' this column.
            ''' </summary>
            Private Shared Function _Created_ComputeIsReadOnly(ByVal e As UserInformationList) As Boolean
                Dim result = False
                Return result
            End Function

            Private Shared Sub _Created_Validate(ByVal e As UserInformationList, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Created_GetImplementationValue(ByVal d As DetailsClass) As Date?
                ' Returns a Date? that may be Nothing, just like Modified.
                Return d.ImplementationEntity.Created
            End Function

            Private Shared Sub _Created_OnValueChanged(ByVal e As UserInformationList)
            End Sub

            Private Shared Sub _Owshiddenversion_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, Global.System.Nullable(Of Integer)).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._Owshiddenversion, sf)
            End Sub

            Private Shared Function _Owshiddenversion_ComputeIsReadOnly(ByVal e As UserInformationList) As Boolean
                Dim result = False
                Return result
            End Function

            Private Shared Sub _Owshiddenversion_Validate(ByVal e As UserInformationList, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Returns the implementation's Integer? unchanged: a Nothing value stays Nothing and
            ''' is not turned into 0.
            ''' </summary>
            Private Shared Function _Owshiddenversion_GetImplementationValue(ByVal d As DetailsClass) As Integer?
                Return d.ImplementationEntity.Owshiddenversion
            End Function

            Private Shared Sub _Owshiddenversion_OnValueChanged(ByVal e As UserInformationList)
            End Sub

            Private Shared Sub _Version_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._Version, sf)
            End Sub

            Private Shared Function _Version_ComputeIsReadOnly(ByVal e As UserInformationList) As Boolean
                Dim result = False
                Return result
            End Function

            Private Shared Sub _Version_Validate(ByVal e As UserInformationList, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Returns Version as a String with no parsing.
            ''' </summary>
            Private Shared Function _Version_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.Version
            End Function

            Private Shared Sub _Version_OnValueChanged(ByVal e As UserInformationList)
            End Sub

            Private Shared Sub _Path_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._Path, sf)
            End Sub

            Private Shared Function _Path_ComputeIsReadOnly(ByVal e As UserInformationList) As Boolean
                Dim result = False
                Return result
            End Function

            Private Shared Sub _Path_Validate(ByVal e As UserInformationList, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Returns Path as the implementation holds it.
            ''' </summary>
            Private Shared Function _Path_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.Path
            End Function

            Private Shared Sub _Path_OnValueChanged(ByVal e As UserInformationList)
            End Sub

            Private Shared Sub _Account_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._Account, sf)
            End Sub

            Private Shared Function _Account_ComputeIsReadOnly(ByVal e As UserInformationList) As Boolean
                Dim result = False
                Return result
            End Function

            Private Shared Sub _Account_Validate(ByVal e As UserInformationList, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Returns Account as the implementation holds it.
            ''' </summary>
            Private Shared Function _Account_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.Account
            End Function

            Private Shared Sub _Account_OnValueChanged(ByVal e As UserInformationList)
            End Sub

            Private Shared Sub _IsSiteAdmin_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, Global.System.Nullable(Of Boolean)).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._IsSiteAdmin, sf)
            End Sub

            Private Shared Function _IsSiteAdmin_ComputeIsReadOnly(ByVal e As UserInformationList) As Boolean
                Dim result = False
                Return result
            End Function

            Private Shared Sub _IsSiteAdmin_Validate(ByVal e As UserInformationList, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _IsSiteAdmin_GetImplementationValue(ByVal d As DetailsClass) As Boolean?
                ' Returns a Boolean? that may be Nothing, which is a third state distinct from
                ' True and False.
                Return d.ImplementationEntity.IsSiteAdmin
            End Function

            Private Shared Sub _IsSiteAdmin_OnValueChanged(ByVal e As UserInformationList)
            End Sub

            Private Shared Sub _Deleted_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of UserInformationList, DetailsClass, Global.System.Nullable(Of Boolean)).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._Deleted, sf)
            End Sub

            Private Shared Function _Deleted_ComputeIsReadOnly(ByVal e As UserInformationList) As Boolean
                Dim result = False
                Return result
            End Function

            Private Shared Sub _Deleted_Validate(ByVal e As UserInformationList, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Returns the implementation's Boolean? for Deleted unchanged, so Nothing passes
            ''' through as a third state.
            ''' </summary>
            Private Shared Function _Deleted_GetImplementationValue(ByVal d As DetailsClass) As Boolean?
                Return d.ImplementationEntity.Deleted
            End Function

            Private Shared Sub _Deleted_OnValueChanged(ByVal e As UserInformationList)
            End Sub

            ''' <summary>
            ''' The reference stub passes d._CreatedBy. Its Data type is the reference kind, so it
            ''' cannot be swapped with any storage Data field without a compile error.
            ''' </summary>
            Private Shared Sub _CreatedBy_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityReferenceProperty(Of UserInformationList, DetailsClass, UserInformationList).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._CreatedBy, sf)
            End Sub

            ''' <summary>
            ''' Returns False. Unlike the read-only scalar entries, the CreatedBy entry does supply
            ''' a set delegate.
            ''' </summary>
            Private Shared Function _CreatedBy_ComputeIsReadOnly(ByVal e As UserInformationList) As Boolean
                Dim result = False
                Return result
            End Function

            ''' <summary>
            ''' Empty, so no rule such as a required creator is checked here.
            ''' </summary>
            Private Shared Sub _CreatedBy_Validate(ByVal e As UserInformationList, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _CreatedBy_GetCoreImplementationValue(ByVal d As DetailsClass) As Global.Microsoft.LightSwitch.Internal.IEntityImplementation
                ' Returns the untyped implementation object behind the link. It may be Nothing
                ' when no record is linked. The typed UserInformationList is obtained
                ' separately through GetImplementationValue.
                Return d.ImplementationEntity.CreatedBy
            End Function

            Private Shared Function _CreatedBy_GetImplementationValue(ByVal d As DetailsClass) As UserInformationList
                ' Passes both the shared entry and this instance's _CreatedBy field, so the
                ' lookup works on this record's link state and not on state shared across
                ' records.
                Return d.GetImplementationValue(Of UserInformationList, DetailsClass)(CreatedBy, d._CreatedBy)
            End Function

            Private Shared Sub _CreatedBy_SetImplementationValue(ByVal d As DetailsClass, ByVal v As UserInformationList)
                ' The lambda is the only place where the new value reaches the
                ' implementation's CreatedBy member. SetImplementationValue decides when to
                ' call it, so do not assign i.CreatedBy anywhere else.
                d.SetImplementationValue(Of UserInformationList, DetailsClass)(CreatedBy, d._CreatedBy, Sub(i, ev) i.CreatedBy = ev, v)
            End Sub

            Private Shared Sub _CreatedBy_Refresh(ByVal d As DetailsClass)
                ' Re-reads the CreatedBy navigation using this record's own link field. The
                ' refresh delegate in the CreatedBy entry points here.
                d.RefreshNavigationProperty(Of UserInformationList)(CreatedBy, d._CreatedBy)
            End Sub

            ''' <summary>
            ''' An empty change hook, so linking a different CreatedBy record starts no follow-up
            ''' work from this file.
            ''' </summary>
            Private Shared Sub _CreatedBy_OnValueChanged(ByVal e As UserInformationList)
            End Sub

            ''' <summary>
            ''' Passes d._ModifiedBy, the second reference Data field, in the same form as the
            ''' CreatedBy stub.
            ''' </summary>
            Private Shared Sub _ModifiedBy_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityReferenceProperty(Of UserInformationList, DetailsClass, UserInformationList).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._ModifiedBy, sf)
            End Sub

            ''' <summary>
            ''' Returns False, so nothing here makes the ModifiedBy link read-only for any record.
            ''' </summary>
            Private Shared Function _ModifiedBy_ComputeIsReadOnly(ByVal e As UserInformationList) As Boolean
                Dim result = False
                Return result
            End Function

            ''' <summary>
            ''' Empty, so ModifiedBy may be left as Nothing as far as this file is concerned.
            ''' </summary>
            Private Shared Sub _ModifiedBy_Validate(ByVal e As UserInformationList, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _ModifiedBy_GetCoreImplementationValue(ByVal d As DetailsClass) As Global.Microsoft.LightSwitch.Internal.IEntityImplementation
                ' Raw implementation for ModifiedBy. It may be Nothing when no record is
                ' linked.
                Return d.ImplementationEntity.ModifiedBy
            End Function

            Private Shared Function _ModifiedBy_GetImplementationValue(ByVal d As DetailsClass) As UserInformationList
                ' Typed lookup of ModifiedBy, driven by this instance's _ModifiedBy field.
                Return d.GetImplementationValue(Of UserInformationList, DetailsClass)(ModifiedBy, d._ModifiedBy)
            End Function

            Private Shared Sub _ModifiedBy_SetImplementationValue(ByVal d As DetailsClass, ByVal v As UserInformationList)
                ' The only path by which a ModifiedBy assignment reaches the implementation.
                d.SetImplementationValue(Of UserInformationList, DetailsClass)(ModifiedBy, d._ModifiedBy, Sub(i, ev) i.ModifiedBy = ev, v)
            End Sub

            Private Shared Sub _ModifiedBy_Refresh(ByVal d As DetailsClass)
                ' Refreshes the ModifiedBy navigation through this record's own link field.
                d.RefreshNavigationProperty(Of UserInformationList)(ModifiedBy, d._ModifiedBy)
            End Sub

            ''' <summary>
            ''' An empty change hook for ModifiedBy.
            ''' </summary>
            Private Shared Sub _ModifiedBy_OnValueChanged(ByVal e As UserInformationList)
            End Sub
#End Region

        End Class
#End Region

#Region "Properties"
        ''' <summary>
        ''' The contract that the object behind each record must meet. Members declared ReadOnly
        ''' here match the entries that have Nothing as their setter.
        ''' </summary>
        Public Interface IImplementation
            Inherits IEntityImplementation
            ''' <summary>
            ''' The writable members run from ContentType down to JobTitle. These are the only
            ''' scalar columns that a setter delegate writes to.
            ''' </summary>
            Property ContentType As String
            ''' <summary>
            ''' Name and the members down to JobTitle are read and written by the get and set
            ''' delegates of the matching entries. Each member name here must match the name that
            ''' those delegates use.
            ''' </summary>
            Property Name As String
            Property EMail As String
            Property MobileNumber As String
            Property AboutMe As String
            Property SIPAddress As String
            Property Picture As String
            Property Department As String
            Property JobTitle As String
            ''' <summary>
            ''' Id through Deleted are ReadOnly, so an implementation does not need to accept
            ''' writes for them.
            ''' </summary>
            ReadOnly Property Id As Integer
            ''' <summary>
            ''' ContentTypeID is ReadOnly on the contract, which matches the Nothing set delegate in
            ''' its entry.
            ''' </summary>
            ReadOnly Property ContentTypeID As String
            ''' <summary>
            ''' Modified and Created are Date?, so an implementation may return Nothing for either
            ''' one.
            ''' </summary>
            ReadOnly Property Modified As Date?
            ReadOnly Property Created As Date?
            ''' <summary>
            ''' Owshiddenversion is Integer? here, matching the entry and the Data field.
            ''' </summary>
            ReadOnly Property Owshiddenversion As Integer?
            ReadOnly Property Version As String
            ReadOnly Property Path As String
            ReadOnly Property Account As String
            ''' <summary>
            ''' IsSiteAdmin and Deleted are Boolean?, so an implementation can report a third state
            ''' besides True and False.
            ''' </summary>
            ReadOnly Property IsSiteAdmin As Boolean?
            ReadOnly Property Deleted As Boolean?
            ''' <summary>
            ''' The links are typed as IEntityImplementation, not UserInformationList. The
            ''' DetailsClass reference getters turn them into the typed record.
            ''' </summary>
            Property CreatedBy As IEntityImplementation
            ''' <summary>
            ''' ModifiedBy is writable on the contract, matching the lambda in
            ''' _ModifiedBy_SetImplementationValue that assigns i.ModifiedBy.
            ''' </summary>
            Property ModifiedBy As IEntityImplementation

        End Interface
#End Region

    End Class
#End Region

End Class
