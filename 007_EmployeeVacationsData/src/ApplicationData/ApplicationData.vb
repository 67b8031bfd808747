#Region "EF Data Context object"

Namespace ApplicationData

    Namespace Implementation


    Public Class ApplicationDataObjectContext
        Inherits Global.System.Data.Objects.ObjectContext

        ''' <summary>
        ''' Initializes a new ApplicationDataObjectContext object using the connection string found in the 'ApplicationDataObjectContext' section of the application configuration file.
        ''' </summary>
        Public Sub New()
            ' "name=" makes the connection string be read from the configuration file by that key.
            ' The second argument is the default container name, which qualifies the entity set
            ' names such as "Customers" used below.
            MyBase.New("name=ApplicationDataObjectContext", "ApplicationDataObjectContext")
        End Sub

        ''' <summary>
        ''' Initializes a new ApplicationDataObjectContext object.
        ''' </summary>
        ''' <param name="connectionString">The connection string to use to connect to the data source.</param>
        Public Sub New(connectionString As String)
            ' The container name must match the one in the parameterless constructor, or the
            ' entity set names below will not resolve.
            MyBase.New(connectionString, "ApplicationDataObjectContext")
        End Sub

        ''' <summary>
        ''' Initializes a new ApplicationDataObjectContext object.
        ''' </summary>
        ''' <param name="connection">The connection to use to connect to the data source.</param>
        Public Sub New(connection As Global.System.Data.EntityClient.EntityConnection)
            ' The same container name applies when a ready-made EntityConnection is passed in.
            MyBase.New(connection, "ApplicationDataObjectContext")
        End Sub

        ''' <summary>
        ''' There are no comments for Customers in the schema.
        ''' </summary>
        Public ReadOnly Property Customers() As Global.System.Data.Objects.ObjectSet(Of Customer)
            Get
                ' The ObjectSet is created on first access and then reused for the life of this
                ' context. The set name string must match the entity set in the container.
                If (Me._Customers Is Nothing) Then
                    Me._Customers = MyBase.CreateObjectSet(Of Customer)("Customers")
                End If
                Return Me._Customers
            End Get
        End Property
        Private _Customers As Global.System.Data.Objects.ObjectSet(Of Customer)

        ''' <summary>
        ''' There are no comments for Invoices in the schema.
        ''' </summary>
        Public ReadOnly Property Invoices() As Global.System.Data.Objects.ObjectSet(Of Invoice)
            Get
                If (Me._Invoices Is Nothing) Then
                    Me._Invoices = MyBase.CreateObjectSet(Of Invoice)("Invoices")
                End If
                Return Me._Invoices
            End Get
        End Property
        Private _Invoices As Global.System.Data.Objects.ObjectSet(Of Invoice)

        ''' <summary>
        ''' There are no comments for OrderDetails in the schema.
        ''' </summary>
        Public ReadOnly Property OrderDetails() As Global.System.Data.Objects.ObjectSet(Of OrderDetail)
            Get
                If (Me._OrderDetails Is Nothing) Then
                    Me._OrderDetails = MyBase.CreateObjectSet(Of OrderDetail)("OrderDetails")
                End If
                Return Me._OrderDetails
            End Get
        End Property
        Private _OrderDetails As Global.System.Data.Objects.ObjectSet(Of OrderDetail)

        ''' <summary>
        ''' There are no comments for OrderHeaders in the schema.
        ''' </summary>
        Public ReadOnly Property OrderHeaders() As Global.System.Data.Objects.ObjectSet(Of OrderHeader)
            Get
                If (Me._OrderHeaders Is Nothing) Then
                    Me._OrderHeaders = MyBase.CreateObjectSet(Of OrderHeader)("OrderHeaders")
                End If
                Return Me._OrderHeaders
            End Get
        End Property
        Private _OrderHeaders As Global.System.Data.Objects.ObjectSet(Of OrderHeader)

        ''' <summary>
        ''' There are no comments for Products in the schema.
        ''' </summary>
        Public ReadOnly Property Products() As Global.System.Data.Objects.ObjectSet(Of Product)
            Get
                If (Me._Products Is Nothing) Then
                    Me._Products = MyBase.CreateObjectSet(Of Product)("Products")
                End If
                Return Me._Products
            End Get
        End Property
        Private _Products As Global.System.Data.Objects.ObjectSet(Of Product)

        ''' <summary>
        ''' Deprecated Method for adding a new object to the Customers EntitySet. Please use the ObjectSet.AddObject method, instead.
        ''' </summary>
        Public Sub AddToCustomers(customer As Customer)
            ' Adding puts the object in the Added state, so it is inserted on the next
            ' SaveChanges. The set name must match the one used by the Customers property.
            MyBase.AddObject("Customers", customer)
        End Sub

        ''' <summary>
        ''' Deprecated Method for adding a new object to the Invoices EntitySet. Please use the ObjectSet.AddObject method, instead.
        ''' </summary>
        Public Sub AddToInvoices(invoice As Invoice)
            MyBase.AddObject("Invoices", invoice)
        End Sub

        ''' <summary>
        ''' Deprecated Method for adding a new object to the OrderDetails EntitySet. Please use the ObjectSet.AddObject method, instead.
        ''' </summary>
        Public Sub AddToOrderDetails(orderDetail As OrderDetail)
            MyBase.AddObject("OrderDetails", orderDetail)
        End Sub

        ''' <summary>
        ''' Deprecated Method for adding a new object to the OrderHeaders EntitySet. Please use the ObjectSet.AddObject method, instead.
        ''' </summary>
        Public Sub AddToOrderHeaders(orderHeader As OrderHeader)
            MyBase.AddObject("OrderHeaders", orderHeader)
        End Sub

        ''' <summary>
        ''' Deprecated Method for adding a new object to the Products EntitySet. Please use the ObjectSet.AddObject method, instead.
        ''' </summary>
        Public Sub AddToProducts(product As Product)
            MyBase.AddObject("Products", product)
        End Sub

    End Class

    End Namespace
End Namespace

#End Region

#Region "Entities"

Namespace ApplicationData

    Namespace Implementation


    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Serializable(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), _
     Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True), _
     Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ApplicationData", Name:="Customer")> _
    Public Class Customer
        Inherits Global.System.Data.Objects.DataClasses.EntityObject
        Implements LightSwitchApplication.Customer.DetailsClass.IImplementation
        #Region "Factory Method"

        ''' <summary>
        ''' Create a new Customer object.
        ''' </summary>
        ''' <param name="id">Initial value of Id.</param>
        ''' <param name="companyName">Initial value of CompanyName.</param>
        ''' <param name="contactName">Initial value of ContactName.</param>
        Public Shared Function CreateCustomer(id As Global.System.Int32, companyName As Global.System.String, contactName As Global.System.String) As Customer
            ' Only the key and the two members marked IsNullable:=False are set here. All other
            ' properties start as Nothing.
            Dim newCustomer As New Customer()
            newCustomer.Id = id
            newCustomer.CompanyName = companyName
            newCustomer.ContactName = contactName
            Return newCustomer
        End Function

        #End Region
        #Region "Primitive Properties"

        ''' <summary>
        ''' There are no comments for Property Id in the schema.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(), _
         Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
        Public Property Id() As Global.System.Int32 Implements LightSwitchApplication.Customer.DetailsClass.IImplementation.Id
            Get
                Return Me._Id
            End Get
            Set(value As Global.System.Int32)
                ' Id is the entity key. EF refuses a key change on a tracked entity, so the
                ' equality check lets callers assign the current value without reporting a change.
                If (Me._Id <> value) Then
                    Me.ReportPropertyChanging("Id")
                    Me._Id = value
                    Me.ReportPropertyChanged("Id")
                End If
            End Set
        End Property
        Private _Id As Global.System.Int32

        ''' <summary>
        ''' There are no comments for Property CompanyName in the schema.
        ''' </summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
         Global.System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property CompanyName() As Global.System.String Implements LightSwitchApplication.Customer.DetailsClass.IImplementation.CompanyName
            Get
                Return Me._CompanyName
            End Get
            Set(value As Global.System.String)
                ' Unlike Id, this setter reports a change on every assignment, even when the value
                ' is equal, so the change tracker marks the property as modified. It accepts
                ' Nothing; IsNullable:=False is model metadata and is not checked here.
                Me.ReportPropertyChanging("CompanyName")
                Me._CompanyName = value
                Me.ReportPropertyChanged("CompanyName")
            End Set
        End Property
        Private _CompanyName As Global.System.String

        ''' <summary>
        ''' There are no comments for Property Country in the schema.
        ''' </summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
         Global.System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Country() As Global.System.String Implements LightSwitchApplication.Customer.DetailsClass.IImplementation.Country
            Get
                Return Me._Country
            End Get
            Set(value As Global.System.String)
                Me.ReportPropertyChanging("Country")
                Me._Country = value
                Me.ReportPropertyChanged("Country")
            End Set
        End Property
        Private _Country As Global.System.String

        ''' <summary>
        ''' There are no comments for Property City in the schema.
        ''' </summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
         Global.System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property City() As Global.System.String Implements LightSwitchApplication.Customer.DetailsClass.IImplementation.City
            Get
                Return Me._City
            End Get
            Set(value As Global.System.String)
                Me.ReportPropertyChanging("City")
                Me._City = value
                Me.ReportPropertyChanged("City")
            End Set
        End Property
        Private _City As Global.System.String

        ''' <summary>
        ''' There are no comments for Property Address in the schema.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(), _
         Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
        Public Property Address() As Global.System.String Implements LightSwitchApplication.Customer.DetailsClass.IImplementation.Address
            Get
                Return Me._Address
            End Get
            Set(value As Global.System.String)
                Me.ReportPropertyChanging("Address")
                Me._Address = value
                Me.ReportPropertyChanged("Address")
            End Set
        End Property
        Private _Address As Global.System.String

        ''' <summary>
        ''' There are no comments for Property EmailAddress in the schema.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(), _
         Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
        Public Property EmailAddress() As Global.System.String Implements LightSwitchApplication.Customer.DetailsClass.IImplementation.EmailAddress
            Get
                Return Me._EmailAddress
            End Get
            Set(value As Global.System.String)
                Me.ReportPropertyChanging("EmailAddress")
                Me._EmailAddress = value
                Me.ReportPropertyChanged("EmailAddress")
            End Set
        End Property
        Private _EmailAddress As Global.System.String

        ''' <summary>
        ''' There are no comments for Property PhoneNumber in the schema.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(), _
         Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
        Public Property PhoneNumber() As Global.System.String Implements LightSwitchApplication.Customer.DetailsClass.IImplementation.PhoneNumber
            Get
                Return Me._PhoneNumber
            End Get
            Set(value As Global.System.String)
                Me.ReportPropertyChanging("PhoneNumber")
                Me._PhoneNumber = value
                Me.ReportPropertyChanged("PhoneNumber")
            End Set
        End Property
        Private _PhoneNumber As Global.System.String

        ''' <summary>
        ''' There are no comments for Property ContactName in the schema.
        ''' </summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
         Global.System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property ContactName() As Global.System.String Implements LightSwitchApplication.Customer.DetailsClass.IImplementation.ContactName
            Get
                Return Me._ContactName
            End Get
            Set(value As Global.System.String)
                ' ContactName is also IsNullable:=False and also passed to CreateCustomer, yet
                ' this setter accepts Nothing just as the nullable properties do.
                Me.ReportPropertyChanging("ContactName")
                Me._ContactName = value
                Me.ReportPropertyChanged("ContactName")
            End Set
        End Property
        Private _ContactName As Global.System.String

        ''' <summary>
        ''' There are no comments for Property ContactTitle in the schema.
        ''' </summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
         Global.System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property ContactTitle() As Global.System.String Implements LightSwitchApplication.Customer.DetailsClass.IImplementation.ContactTitle
            Get
                Return Me._ContactTitle
            End Get
            Set(value As Global.System.String)
                Me.ReportPropertyChanging("ContactTitle")
                Me._ContactTitle = value
                Me.ReportPropertyChanged("ContactTitle")
            End Set
        End Property
        Private _ContactTitle As Global.System.String

        ''' <summary>
        ''' There are no comments for Property WebSite in the schema.
        ''' </summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
         Global.System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property WebSite() As Global.System.String Implements LightSwitchApplication.Customer.DetailsClass.IImplementation.WebSite
            Get
                Return Me._WebSite
            End Get
            Set(value As Global.System.String)
                Me.ReportPropertyChanging("WebSite")
                Me._WebSite = value
                Me.ReportPropertyChanged("WebSite")
            End Set
        End Property
        Private _WebSite As Global.System.String

        #End Region
        #Region "Navigation Properties"

        ''' <summary>
        ''' There are no comments for OrderHeader in the schema.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(), _
         Global.System.Xml.Serialization.XmlIgnoreAttribute(), _
         Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("ApplicationData", "OrderHeader_Customer", "OrderHeader"), _
         Global.System.Xml.Serialization.SoapIgnoreAttribute()> _
        Public Property OrderHeader() As Global.System.Data.Objects.DataClasses.EntityCollection(Of OrderHeader)
            Get
                ' There is no backing field. The collection is fetched from the relationship
                ' manager on every get, so it always reflects the tracked relationship. The
                ' relationship and role names must match the
                ' EdmRelationshipNavigationPropertyAttribute above.
                Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of OrderHeader)("ApplicationData.OrderHeader_Customer", "OrderHeader")
            End Get
            Set(value As Global.System.Data.Objects.DataClasses.EntityCollection(Of OrderHeader))
                ' The setter lets DataContract deserialization attach a collection. A Nothing
                ' value is ignored and leaves the current collection in place.
                If (value IsNot Nothing) Then
                    CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of OrderHeader)("ApplicationData.OrderHeader_Customer", "OrderHeader", value)
                End If
            End Set
        End Property

        ''' <summary>
        ''' There are no comments for Invoice in the schema.
        ''' </summary>
        <Global.System.Xml.Serialization.XmlIgnoreAttribute(), _
         Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("ApplicationData", "Invoice_Customer", "Invoice"), _
         Global.System.Runtime.Serialization.DataMemberAttribute(), _
         Global.System.Xml.Serialization.SoapIgnoreAttribute()> _
        Public Property Invoices() As Global.System.Data.Objects.DataClasses.EntityCollection(Of Invoice)
            Get
                ' The same rules apply as for OrderHeader. The relationship is "Invoice_Customer"
                ' with the role "Invoice", even though the property is named Invoices.
                Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Invoice)("ApplicationData.Invoice_Customer", "Invoice")
            End Get
            Set(value As Global.System.Data.Objects.DataClasses.EntityCollection(Of Invoice))
                If (value IsNot Nothing) Then
                    CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Invoice)("ApplicationData.Invoice_Customer", "Invoice", value)
                End If
            End Set
        End Property
        ''' <summary>
        ''' This explicit implementation hands the typed collection to the framework interface as a
        ''' plain IEnumerable. Because it is private, the public OrderHeader keeps its
        ''' EntityCollection type.
        ''' </summary>
        Private ReadOnly Property LightSwitchApplication_Customer_DetailsClass_IImplementation_OrderHeader As Global.System.Collections.IEnumerable Implements LightSwitchApplication.Customer.DetailsClass.IImplementation.OrderHeader
            Get
                Return Me.OrderHeader
            End Get
        End Property
        Private ReadOnly Property LightSwitchApplication_Customer_DetailsClass_IImplementation_Invoices As Global.System.Collections.IEnumerable Implements LightSwitchApplication.Customer.DetailsClass.IImplementation.Invoices
            Get
                Return Me.Invoices
            End Get
        End Property

        #End Region

        #Region "INotifyPropertyChanged Implementation"

        ''' <summary>
        ''' The host is Nothing until the framework calls Initialize. Code that reads it must allow
        ''' for that.
        ''' </summary>
        Private m_host As Global.Microsoft.LightSwitch.Internal.IEntityImplementationHost
        Private ReadOnly Property host As Global.Microsoft.LightSwitch.Internal.IEntityImplementationHost Implements Global.Microsoft.LightSwitch.Internal.IEntityImplementation.Host
            Get
                Return m_host
            End Get
        End Property
        ''' <summary>
        ''' The framework calls this to attach the host. From then on, property changes are
        ''' forwarded to it.
        ''' </summary>
        Private Sub Implementation_Initialize(host As Global.Microsoft.LightSwitch.Internal.IEntityImplementationHost) Implements Global.Microsoft.LightSwitch.Internal.IEntityImplementation.Initialize
            m_host = host
        End Sub

        ''' <summary>
        ''' EF's own notification is raised first, and the host is told afterwards. The null check
        ''' covers changes made before Initialize, such as those made in CreateCustomer.
        ''' </summary>
        Protected Overrides Sub OnPropertyChanged(propertyName As String)
            MyBase.OnPropertyChanged(propertyName)
            If m_host IsNot Nothing Then
                m_host.RaisePropertyChanged(propertyName)
            End If
        End Sub

        #End Region

    End Class

    End Namespace
End Namespace

#End Region
