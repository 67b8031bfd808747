' Defines the Contact record as an Entity Framework EntityObject that also serves as the
' LightSwitch Contact details implementation. Each stored value lives in a private field behind a
' public property. Each setter wraps the assignment in ReportPropertyChanging and
' ReportPropertyChanged so the object context's change tracking sees the edit. Private explicit
' interface properties forward to those public properties, so writes made through the interface
' take the same notifying path. Once Initialize has supplied a host, every property change is
' raised twice: first by the base class, then through the host.
Namespace ApplicationData.Implementation

#Region "Contact"

    '''<summary>The Contact entity.</summary>
    <Global.System.Serializable(),  _
     System.Runtime.Serialization.DataContractAttribute(IsReference:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ApplicationData", Name:="Contact"),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Class Contact
        Inherits System.Data.Objects.DataClasses.EntityObject
        Implements LightSwitchApplication.Contact.DetailsClass.IImplementation

#Region "Factory Method"

        '''<summary>
        '''Create a new Contact object.
        '''</summary>
        '''<param name="id">Initial value of Id.</param>
        '''<param name="lastName">Initial value of LastName.</param>
        Public Shared Function CreateContact(ByVal id As Integer, ByVal lastName As String) As Contact
            ' Only the key and the one non-nullable text value are set; every other property keeps
            ' its default (Nothing for strings and the picture, and no value for Age). Because
            ' both go through the property setters, notifications fire here too. For
            ' CreateContact(5, "Smith"), the Id setter compares the default 0 with 5, sees a
            ' difference and reports the change. For CreateContact(0, "Smith") it reports nothing
            ' for Id, because the value already equals 0.
            Dim contact As New Contact
            contact.Id = id
            contact.LastName = lastName
            Return contact
        End Function

#End Region

#Region "Primitive Properties"

        ''' <summary>
        ''' Marked as the entity key and non-nullable in the ApplicationData model. DataMember
        ''' includes it when the contact is serialized by data contract.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
         System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
        Public Property Id() As Integer
            Get
                Return Me._Id
            End Get
            Set(ByVal value As Integer)
                ' Id is the only setter here that compares before reporting, so assigning the
                ' value it already holds raises no changing or changed notification. For example,
                ' with _Id at 7, setting 7 does nothing, while setting 8 runs all three steps
                ' below.
                If Not (Me._Id = value) Then
                    ' The order matters: changing is reported before the field is written so the
                    ' tracker can see the old value, and changed is reported afterwards. Swapping
                    ' the steps would hand the tracker the new value as if it were the original.
                    Me.ReportPropertyChanging("Id")
                    Me._Id = value
                    Me.ReportPropertyChanged("Id")
                End If
            End Set
        End Property
        Private _Id As Integer

        ''' <summary>
        ''' Declared non-nullable in the model, so a contact needs a LastName. CreateContact takes
        ''' it as a required argument for that reason.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
         System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
        Public Property LastName() As String
            Get
                Return Me._LastName
            End Get
            Set(ByVal value As String)
                ' Unlike Id, this setter does not compare first, so assigning the same string
                ' again still raises both notifications. The same holds for every other setter
                ' below Id.
                Me.ReportPropertyChanging("LastName")
                Me._LastName = value
                Me.ReportPropertyChanged("LastName")
            End Set
        End Property
        Private _LastName As String

        ''' <summary>
        ''' FirstName and the properties after it are nullable in the model, so Nothing is a valid
        ''' stored value for each of them.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
         System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        Public Property FirstName() As String
            Get
                Return Me._FirstName
            End Get
            Set(ByVal value As String)
                Me.ReportPropertyChanging("FirstName")
                Me._FirstName = value
                Me.ReportPropertyChanged("FirstName")
            End Set
        End Property
        Private _FirstName As String

        ''' <summary>
        ''' Age uses Nullable(Of Integer), so an unknown age is stored as no value rather than as 0.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
         System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
         Public Property Age() As Global.System.Nullable(Of Integer)
            Get
                Return Me._Age
            End Get
            Set(ByVal value As Global.System.Nullable(Of Integer))
                Me.ReportPropertyChanging("Age")
                Me._Age = value
                Me.ReportPropertyChanged("Age")
            End Set
        End Property
        Private _Age As Global.System.Nullable(Of Integer)

        <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
         System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        Public Property Address() As String
            Get
                Return Me._Address
            End Get
            Set(ByVal value As String)
                Me.ReportPropertyChanging("Address")
                Me._Address = value
                Me.ReportPropertyChanged("Address")
            End Set
        End Property
        Private _Address As String

        <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
         System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        Public Property City() As String
            Get
                Return Me._City
            End Get
            Set(ByVal value As String)
                Me.ReportPropertyChanging("City")
                Me._City = value
                Me.ReportPropertyChanged("City")
            End Set
        End Property
        Private _City As String

        <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
         System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        Public Property Country() As String
            Get
                Return Me._Country
            End Get
            Set(ByVal value As String)
                Me.ReportPropertyChanging("Country")
                Me._Country = value
                Me.ReportPropertyChanged("Country")
            End Set
        End Property
        Private _Country As String

        <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
         System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        Public Property PostalCode() As String
            Get
                Return Me._PostalCode
            End Get
            Set(ByVal value As String)
                Me.ReportPropertyChanging("PostalCode")
                Me._PostalCode = value
                Me.ReportPropertyChanged("PostalCode")
            End Set
        End Property
        Private _PostalCode As String

        <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
         System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        Public Property Email() As String
            Get
                Return Me._Email
            End Get
            Set(ByVal value As String)
                Me.ReportPropertyChanging("Email")
                Me._Email = value
                Me.ReportPropertyChanged("Email")
            End Set
        End Property
        Private _Email As String

        <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
         System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        Public Property HomePhone() As String
            Get
                Return Me._HomePhone
            End Get
            Set(ByVal value As String)
                Me.ReportPropertyChanging("HomePhone")
                Me._HomePhone = value
                Me.ReportPropertyChanged("HomePhone")
            End Set
        End Property
        Private _HomePhone As String

        <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
         System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        Public Property OfficePhone() As String
            Get
                Return Me._OfficePhone
            End Get
            Set(ByVal value As String)
                Me.ReportPropertyChanging("OfficePhone")
                Me._OfficePhone = value
                Me.ReportPropertyChanged("OfficePhone")
            End Set
        End Property
        Private _OfficePhone As String

        <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
         System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        Public Property MobilePhone() As String
            Get
                Return Me._MobilePhone
            End Get
            Set(ByVal value As String)
                Me.ReportPropertyChanging("MobilePhone")
                Me._MobilePhone = value
                Me.ReportPropertyChanged("MobilePhone")
            End Set
        End Property
        Private _MobilePhone As String

        <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
         System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        Public Property Picture() As Byte()
            Get
                ' Unlike every other getter here, this one does not return the field directly but
                ' passes the stored array through StructuralObject.GetValidValue first.
                Return Global.System.Data.Objects.DataClasses.StructuralObject.GetValidValue(Me._Picture)
            End Get
            Set(ByVal value As Byte())
                Me.ReportPropertyChanging("Picture")
                ' The setter stores the array reference it is given as is. Any later change made
                ' to that same array does not pass through this setter, so it raises no
                ' notification.
                Me._Picture = value
                Me.ReportPropertyChanged("Picture")
            End Set
        End Property
        Private _Picture As Byte()

        <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
         System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        Public Property JobRole() As String
            Get
                Return Me._JobRole
            End Get
            Set(ByVal value As String)
                Me.ReportPropertyChanging("JobRole")
                Me._JobRole = value
                Me.ReportPropertyChanged("JobRole")
            End Set
        End Property
        Private _JobRole As String

        ''' <summary>
        ''' Each of these interface members is private, so it can be reached only through the
        ''' IImplementation interface. Each one forwards to the public property of the same value
        ''' rather than to the field. As a result, writes made through the interface still report
        ''' changing and changed, and still reach the host.
        ''' </summary>
        Private Property LightSwitchApplication_Contact_DetailsClass_IImplementation_Id() As Integer Implements LightSwitchApplication.Contact.DetailsClass.IImplementation.Id
            Get
                Return Me.Id
            End Get
            Set(value As Integer)
                ' For an interface write of Id, the equality check in the public setter still
                ' applies, so setting the same value is silent here too.
                Me.Id = value
            End Set
        End Property

        Private Property LightSwitchApplication_Contact_DetailsClass_IImplementation_LastName() As String Implements LightSwitchApplication.Contact.DetailsClass.IImplementation.LastName
            Get
                Return Me.LastName
            End Get
            Set(value As String)
                Me.LastName = value
            End Set
        End Property

        Private Property LightSwitchApplication_Contact_DetailsClass_IImplementation_FirstName() As String Implements LightSwitchApplication.Contact.DetailsClass.IImplementation.FirstName
            Get
                Return Me.FirstName
            End Get
            Set(value As String)
                Me.FirstName = value
            End Set
        End Property

        Private Property LightSwitchApplication_Contact_DetailsClass_IImplementation_Age() As Global.System.Nullable(Of Integer) Implements LightSwitchApplication.Contact.DetailsClass.IImplementation.Age
            Get
                Return Me.Age
            End Get
            Set(value As Global.System.Nullable(Of Integer))
                Me.Age = value
            End Set
        End Property

        Private Property LightSwitchApplication_Contact_DetailsClass_IImplementation_Address() As String Implements LightSwitchApplication.Contact.DetailsClass.IImplementation.Address
            Get
                Return Me.Address
            End Get
            Set(value As String)
                Me.Address = value
            End Set
        End Property

        Private Property LightSwitchApplication_Contact_DetailsClass_IImplementation_City() As String Implements LightSwitchApplication.Contact.DetailsClass.IImplementation.City
            Get
                Return Me.City
            End Get
            Set(value As String)
                Me.City = value
            End Set
        End Property

        Private Property LightSwitchApplication_Contact_DetailsClass_IImplementation_Country() As String Implements LightSwitchApplication.Contact.DetailsClass.IImplementation.Country
            Get
                Return Me.Country
            End Get
            Set(value As String)
                Me.Country = value
            End Set
        End Property

        Private Property LightSwitchApplication_Contact_DetailsClass_IImplementation_PostalCode() As String Implements LightSwitchApplication.Contact.DetailsClass.IImplementation.PostalCode
            Get
                Return Me.PostalCode
            End Get
            Set(value As String)
                Me.PostalCode = value
            End Set
        End Property

        Private Property LightSwitchApplication_Contact_DetailsClass_IImplementation_Email() As String Implements LightSwitchApplication.Contact.DetailsClass.IImplementation.Email
            Get
                Return Me.Email
            End Get
            Set(value As String)
                Me.Email = value
            End Set
        End Property

        Private Property LightSwitchApplication_Contact_DetailsClass_IImplementation_HomePhone() As String Implements LightSwitchApplication.Contact.DetailsClass.IImplementation.HomePhone
            Get
                Return Me.HomePhone
            End Get
            Set(value As String)
                Me.HomePhone = value
            End Set
        End Property

        Private Property LightSwitchApplication_Contact_DetailsClass_IImplementation_OfficePhone() As String Implements LightSwitchApplication.Contact.DetailsClass.IImplementation.OfficePhone
            Get
                Return Me.OfficePhone
            End Get
            Set(value As String)
                Me.OfficePhone = value
            End Set
        End Property

        Private Property LightSwitchApplication_Contact_DetailsClass_IImplementation_MobilePhone() As String Implements LightSwitchApplication.Contact.DetailsClass.IImplementation.MobilePhone
            Get
                Return Me.MobilePhone
            End Get
            Set(value As String)
                Me.MobilePhone = value
            End Set
        End Property

        ''' <summary>
        ''' Reads through the interface go through the public Picture getter, so they receive the
        ''' result of GetValidValue rather than the raw field.
        ''' </summary>
        Private Property LightSwitchApplication_Contact_DetailsClass_IImplementation_Picture() As Byte() Implements LightSwitchApplication.Contact.DetailsClass.IImplementation.Picture
            Get
                Return Me.Picture
            End Get
            Set(value As Byte())
                Me.Picture = value
            End Set
        End Property

        Private Property LightSwitchApplication_Contact_DetailsClass_IImplementation_JobRole() As String Implements LightSwitchApplication.Contact.DetailsClass.IImplementation.JobRole
            Get
                Return Me.JobRole
            End Get
            Set(value As String)
                Me.JobRole = value
            End Set
        End Property

#End Region

#Region "Common Implementation Code"

        ''' <summary>
        ''' Holds the host object. It stays Nothing until Initialize is called, and until then
        ''' property changes are raised only by the base class.
        ''' </summary>
        Private __host As Microsoft.LightSwitch.Internal.IEntityImplementationHost
        Private ReadOnly Property Microsoft_LightSwitch_Internal_IEntityImplementation_Host() As Microsoft.LightSwitch.Internal.IEntityImplementationHost Implements Microsoft.LightSwitch.Internal.IEntityImplementation.Host
            Get
                Return __host
            End Get
        End Property

        ''' <summary>
        ''' Stores whatever host it is given, with no check for Nothing. Calling it a second time
        ''' replaces the earlier host, so later changes are reported only to the newest host.
        ''' </summary>
        Private Sub Microsoft_LightSwitch_Internal_IEntityImplementation_Initialize(ByVal host As Microsoft.LightSwitch.Internal.IEntityImplementationHost) Implements Microsoft.LightSwitch.Internal.IEntityImplementation.Initialize
            __host = host
        End Sub

        ''' <summary>
        ''' Runs whenever a property is reported as changed, which covers every setter in this
        ''' class. The base handler runs first, then the host is told about the same property name.
        ''' </summary>
        Protected Overrides Sub OnPropertyChanged(ByVal propertyName As String)
            MyBase.OnPropertyChanged(propertyName)
            ' This guard lets changes made before Initialize, such as those made in CreateContact,
            ' complete without a host. Without it, those changes would fail on a null reference.
            If __host IsNot Nothing Then
                __host.RaisePropertyChanged(propertyName)
            End If
        End Sub
#End Region

    End Class

#End Region

End Namespace
