' Defines two Entity Framework entity types, OrderHeader and Product, that store their columns in
' private fields and reach related entities through the RelationshipManager. Each scalar setter
' wraps the field write in ReportPropertyChanging and ReportPropertyChanged, so the EF change
' tracker records the edit and the base class then calls OnPropertyChanged. The OnPropertyChanged
' overrides forward each notification to a LightSwitch host, but only once
' IEntityImplementation.Initialize has stored that host; until then only the EF side hears about
' changes. Private interface members implement the LightSwitch IImplementation contracts by
' calling the public properties, so writes through either surface follow the same notification
' path.
Imports System.Data.Objects.DataClasses

Namespace ApplicationData.Implementation

    ''' <summary>
    ''' Maps to the ApplicationData.OrderHeader conceptual type. DataContract with IsReference keeps
    ''' object identity during serialization, so the two-way links to Customer, OrderDetails and
    ''' Invoice can round-trip without repeating or looping over the same objects. MetadataType
    ''' points at the nested Metadata class, whose attributes are applied to the same-named
    ''' properties here.
    ''' </summary>
    <System.Serializable()>
    <System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <System.Diagnostics.DebuggerNonUserCode()>
    <EdmEntityType(NamespaceName:="ApplicationData", Name:="OrderHeader")>
    <System.ComponentModel.DataAnnotations.MetadataType(GetType(OrderHeader.Metadata))>
    <System.Runtime.Serialization.DataContract(IsReference:=True)>
    Public Class OrderHeader
        Inherits EntityObject
        Implements LightSwitchApplication.OrderHeader.DetailsClass.IImplementation

        ''' <summary>
        ''' Backing fields for the mapped columns. The properties below are the only code that
        ''' writes them, which ensures every write is reported to the change tracker. The Nullable
        ''' fields start as Nothing, and the plain Date and Integer fields start at their defaults
        ''' until they are assigned.
        ''' </summary>
        Private _Id As Integer
        Private _OrderDate As Date
        Private _RequiredDate As Date
        Private _ShippedDate As Nullable(Of Date)
        Private _Freight As Nullable(Of Decimal)
        Private _ShipCountry As String
        Private _ShipCity As String
        Private _ShipAddress As String
        Private _Employee_EmployeeID As Nullable(Of Integer)
        Private _Shipper_ShipperID As Nullable(Of Integer)
        Private _Order_Customer As Integer
        ''' <summary>
        ''' LightSwitch host that receives property-change notifications. It stays Nothing until
        ''' IEntityImplementation_Initialize runs, so every forward to it first checks for Nothing.
        ''' </summary>
        Private __host As Microsoft.LightSwitch.Internal.IEntityImplementationHost

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Builds a detached OrderHeader with only the four non-nullable columns filled in, leaving
        ''' ShippedDate, Freight, the ship-to strings and the two nullable ids as Nothing. It
        ''' assigns through the property setters, not the fields, so each assignment is reported. On
        ''' a new object __host is still Nothing, so the host hears none of these changes.
        ''' </summary>
        Public Shared Function CreateOrderHeader(ByVal id As Integer, ByVal orderDate As Date, ByVal requiredDate As Date, ByVal order_Customer As Integer) As OrderHeader
            Dim o As New OrderHeader()
            o.Id = id
            o.OrderDate = orderDate
            o.RequiredDate = requiredDate
            o.Order_Customer = order_Customer
            Return o
        End Function

        ''' <summary>
        ''' Entity key property. Whenever the value actually changes, EF is told before and after
        ''' the write.
        ''' </summary>
        <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
        <System.Runtime.Serialization.DataMember()>
        Public Property Id As Integer
            Get
                Return _Id
            End Get
            Set(ByVal value As Integer)
                ' Only the key setter skips equal values. For example, assigning 5 when _Id is
                ' already 5 raises nothing. All the other setters in this file report even when
                ' the new value equals the old one.
                If Not (_Id = value) Then
                    ReportPropertyChanging("Id")
                    _Id = value
                    ReportPropertyChanged("Id")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Reports a change on every assignment, including a repeated value, which marks the
        ''' property as modified on an attached entity.
        ''' </summary>
        <System.Runtime.Serialization.DataMember()>
        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
        Public Property OrderDate As Date
            Get
                Return _OrderDate
            End Get
            Set(ByVal value As Date)
                ReportPropertyChanging("OrderDate")
                _OrderDate = value
                ReportPropertyChanged("OrderDate")
            End Set
        End Property

        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
        <System.Runtime.Serialization.DataMember()>
        Public Property RequiredDate As Date
            Get
                Return _RequiredDate
            End Get
            Set(ByVal value As Date)
                ReportPropertyChanging("RequiredDate")
                _RequiredDate = value
                ReportPropertyChanged("RequiredDate")
            End Set
        End Property

        ''' <summary>
        ''' Nothing means the column holds no value. Assigning Nothing is reported like any other
        ''' change.
        ''' </summary>
        <System.Runtime.Serialization.DataMember()>
        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
        Public Property ShippedDate As Nullable(Of Date)
            Get
                Return _ShippedDate
            End Get
            Set(ByVal value As Nullable(Of Date))
                ReportPropertyChanging("ShippedDate")
                _ShippedDate = value
                ReportPropertyChanged("ShippedDate")
            End Set
        End Property

        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
        <System.Runtime.Serialization.DataMember()>
        Public Property Freight As Nullable(Of Decimal)
            Get
                Return _Freight
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                ReportPropertyChanging("Freight")
                _Freight = value
                ReportPropertyChanged("Freight")
            End Set
        End Property

        <System.Runtime.Serialization.DataMember()>
        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
        Public Property ShipCountry As String
            Get
                Return _ShipCountry
            End Get
            Set(ByVal value As String)
                ReportPropertyChanging("ShipCountry")
                _ShipCountry = value
                ReportPropertyChanged("ShipCountry")
            End Set
        End Property

        <System.Runtime.Serialization.DataMember()>
        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
        Public Property ShipCity As String
            Get
                Return _ShipCity
            End Get
            Set(ByVal value As String)
                ReportPropertyChanging("ShipCity")
                _ShipCity = value
                ReportPropertyChanged("ShipCity")
            End Set
        End Property

        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
        <System.Runtime.Serialization.DataMember()>
        Public Property ShipAddress As String
            Get
                Return _ShipAddress
            End Get
            Set(ByVal value As String)
                ReportPropertyChanging("ShipAddress")
                _ShipAddress = value
                ReportPropertyChanged("ShipAddress")
            End Set
        End Property

        ''' <summary>
        ''' Plain nullable integer with no navigation property in this class, so changing it raises
        ''' only its own name and not the name of any related entity.
        ''' </summary>
        <System.Runtime.Serialization.DataMember()>
        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
        Public Property Employee_EmployeeID As Nullable(Of Integer)
            Get
                Return _Employee_EmployeeID
            End Get
            Set(ByVal value As Nullable(Of Integer))
                ReportPropertyChanging("Employee_EmployeeID")
                _Employee_EmployeeID = value
                ReportPropertyChanged("Employee_EmployeeID")
            End Set
        End Property

        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
        <System.Runtime.Serialization.DataMember()>
        Public Property Shipper_ShipperID As Nullable(Of Integer)
            Get
                Return _Shipper_ShipperID
            End Get
            Set(ByVal value As Nullable(Of Integer))
                ReportPropertyChanging("Shipper_ShipperID")
                _Shipper_ShipperID = value
                ReportPropertyChanged("Shipper_ShipperID")
            End Set
        End Property

        ''' <summary>
        ''' Non-nullable integer paired with the Customer navigation. Unlike the other scalars, its
        ''' setter also raises a "Customer" notification.
        ''' </summary>
        <System.Runtime.Serialization.DataMember()>
        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
        Public Property Order_Customer As Integer
            Get
                Return _Order_Customer
            End Get
            Set(ByVal value As Integer)
                ReportPropertyChanging("Order_Customer")
                _Order_Customer = value
                ReportPropertyChanged("Order_Customer")
                ' Runs after ReportPropertyChanged, so the host first hears "Order_Customer" and
                ' then "Customer". This lets anything bound to the Customer navigation refresh
                ' when only the integer column was edited.
                OnOrder_CustomerChanged()
            End Set
        End Property

        ''' <summary>
        ''' Navigation to the single related Customer, read through the OrderHeader_Customer
        ''' relationship. XmlIgnore and SoapIgnore leave it out of XML and SOAP serialization, while
        ''' DataMember keeps it in DataContract serialization.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()>
        <System.Xml.Serialization.SoapIgnore()>
        <System.Runtime.Serialization.DataMember()>
        <EdmRelationshipNavigationProperty("ApplicationData", "OrderHeader_Customer", "Customer")>
        Public Property Customer As Customer
            Get
                ' Returns the Value of the EntityReference, which is Nothing when no Customer is
                ' currently attached to this end.
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Customer)("ApplicationData.OrderHeader_Customer", "Customer").Value
            End Get
            Set(ByVal value As Customer)
                ' Assigning Value on the EntityReference changes the relationship. This path does
                ' not call ReportPropertyChanged, so the interface setter below notifies the host
                ' itself.
                CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Customer)("ApplicationData.OrderHeader_Customer", "Customer").Value = value
            End Set
        End Property

        ''' <summary>
        ''' Exposes the EntityReference itself, so callers can load or inspect the relationship, and
        ''' hides it from property browsers.
        ''' </summary>
        <System.Runtime.Serialization.DataMember()>
        <System.ComponentModel.Browsable(False)>
        Public Property CustomerReference As EntityReference(Of Customer)
            Get
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Customer)("ApplicationData.OrderHeader_Customer", "Customer")
            End Get
            Set(ByVal value As EntityReference(Of Customer))
                ' A Nothing value is ignored. Any other value is passed to
                ' InitializeRelatedReference so the deserialized reference becomes this entity's
                ' relationship end.
                If value IsNot Nothing Then CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Customer)("ApplicationData.OrderHeader_Customer", "Customer", value)
            End Set
        End Property

        ''' <summary>
        ''' Collection side of the OrderHeader_OrderDetail relationship. The getter returns the
        ''' RelationshipManager's collection, and the setter only accepts a non-Nothing collection
        ''' through InitializeRelatedCollection.
        ''' </summary>
        <System.Runtime.Serialization.DataMember()>
        <System.Xml.Serialization.XmlIgnore()>
        <EdmRelationshipNavigationProperty("ApplicationData", "OrderHeader_OrderDetail", "OrderDetail")>
        <System.Xml.Serialization.SoapIgnore()>
        Public Property OrderDetails As EntityCollection(Of OrderDetail)
            Get
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of OrderDetail)("ApplicationData.OrderHeader_OrderDetail", "OrderDetail")
            End Get
            Set(ByVal value As EntityCollection(Of OrderDetail))
                If value IsNot Nothing Then CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of OrderDetail)("ApplicationData.OrderHeader_OrderDetail", "OrderDetail", value)
            End Set
        End Property

        ''' <summary>
        ''' Single-valued navigation over OrderHeader_Invoice, built like Customer: Value is Nothing
        ''' when no Invoice is related. InvoiceReference below exposes the underlying
        ''' EntityReference.
        ''' </summary>
        <System.Xml.Serialization.SoapIgnore()>
        <System.Runtime.Serialization.DataMember()>
        <System.Xml.Serialization.XmlIgnore()>
        <EdmRelationshipNavigationProperty("ApplicationData", "OrderHeader_Invoice", "Invoice")>
        Public Property Invoice As Invoice
            Get
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Invoice)("ApplicationData.OrderHeader_Invoice", "Invoice").Value
            End Get
            Set(ByVal value As Invoice)
                CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Invoice)("ApplicationData.OrderHeader_Invoice", "Invoice").Value = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.Runtime.Serialization.DataMember()>
        Public Property InvoiceReference As EntityReference(Of Invoice)
            Get
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Invoice)("ApplicationData.OrderHeader_Invoice", "Invoice")
            End Get
            Set(ByVal value As EntityReference(Of Invoice))
                If value IsNot Nothing Then CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Invoice)("ApplicationData.OrderHeader_Invoice", "Invoice", value)
            End Set
        End Property

        ''' <summary>
        ''' The private IImplementation members below call the public properties, not the fields.
        ''' This keeps the equality check on Id and the change reporting in effect for writes that
        ''' come through the LightSwitch interface.
        ''' </summary>
        Private Property IImplementation_Id As Integer Implements LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.Id
            Get
                Return Id
            End Get
            Set(ByVal value As Integer)
                Id = value
            End Set
        End Property

        Private Property IImplementation_OrderDate As Date Implements LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.OrderDate
            Get
                Return OrderDate
            End Get
            Set(ByVal value As Date)
                OrderDate = value
            End Set
        End Property

        Private Property IImplementation_RequiredDate As Date Implements LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.RequiredDate
            Get
                Return RequiredDate
            End Get
            Set(ByVal value As Date)
                RequiredDate = value
            End Set
        End Property

        Private Property IImplementation_ShippedDate As Nullable(Of Date) Implements LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.ShippedDate
            Get
                Return ShippedDate
            End Get
            Set(ByVal value As Nullable(Of Date))
                ShippedDate = value
            End Set
        End Property

        Private Property IImplementation_Freight As Nullable(Of Decimal) Implements LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.Freight
            Get
                Return Freight
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                Freight = value
            End Set
        End Property

        Private Property IImplementation_ShipCountry As String Implements LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.ShipCountry
            Get
                Return ShipCountry
            End Get
            Set(ByVal value As String)
                ShipCountry = value
            End Set
        End Property

        Private Property IImplementation_ShipCity As String Implements LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.ShipCity
            Get
                Return ShipCity
            End Get
            Set(ByVal value As String)
                ShipCity = value
            End Set
        End Property

        Private Property IImplementation_ShipAddress As String Implements LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.ShipAddress
            Get
                Return ShipAddress
            End Get
            Set(ByVal value As String)
                ShipAddress = value
            End Set
        End Property

        Private Property IImplementation_Employee_EmployeeID As Nullable(Of Integer) Implements LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.Employee_EmployeeID
            Get
                Return Employee_EmployeeID
            End Get
            Set(ByVal value As Nullable(Of Integer))
                Employee_EmployeeID = value
            End Set
        End Property

        Private Property IImplementation_Shipper_ShipperID As Nullable(Of Integer) Implements LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.Shipper_ShipperID
            Get
                Return Shipper_ShipperID
            End Get
            Set(ByVal value As Nullable(Of Integer))
                Shipper_ShipperID = value
            End Set
        End Property

        ''' <summary>
        ''' Typed as IEntityImplementation for the interface, while the getter returns the Customer
        ''' navigation value, which can be Nothing.
        ''' </summary>
        Private Property IImplementation_Customer As Microsoft.LightSwitch.Internal.IEntityImplementation Implements LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.Customer
            Get
                Return Me.Customer
            End Get
            Set(ByVal value As Microsoft.LightSwitch.Internal.IEntityImplementation)
                ' The CType cast succeeds only for Nothing or a Customer. Any other
                ' IEntityImplementation throws InvalidCastException before the relationship is
                ' touched. After a successful assignment, the host is notified directly because
                ' the navigation setter does not report the change itself.
                Me.Customer = CType(value, Customer)
                If __host IsNot Nothing Then __host.RaisePropertyChanged("Customer")
            End Set
        End Property

        ''' <summary>
        ''' Called only from the Order_Customer setter. It raises "Customer" so that host-side views
        ''' of the navigation refresh after the integer column changes.
        ''' </summary>
        Private Sub OnOrder_CustomerChanged()
            If __host IsNot Nothing Then __host.RaisePropertyChanged("Customer")
        End Sub

        ''' <summary>
        ''' Read-only for the interface, so LightSwitch can enumerate the related OrderDetails but
        ''' cannot replace the collection through this member.
        ''' </summary>
        Private ReadOnly Property IImplementation_OrderDetails As IEnumerable Implements LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.OrderDetails
            Get
                Return OrderDetails
            End Get
        End Property

        ''' <summary>
        ''' Works like IImplementation_Customer: it casts to Invoice, sets the navigation, and then
        ''' raises "Invoice" on the host if one is present.
        ''' </summary>
        Private Property IImplementation_Invoice As Microsoft.LightSwitch.Internal.IEntityImplementation Implements LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.Invoice
            Get
                Return Me.Invoice
            End Get
            Set(ByVal value As Microsoft.LightSwitch.Internal.IEntityImplementation)
                Me.Invoice = CType(value, Invoice)
                If __host IsNot Nothing Then __host.RaisePropertyChanged("Invoice")
            End Set
        End Property

        ''' <summary>
        ''' Returns the host stored by Initialize, or Nothing if Initialize has not run yet.
        ''' </summary>
        Private ReadOnly Property IEntityImplementation_Host As Microsoft.LightSwitch.Internal.IEntityImplementationHost Implements Microsoft.LightSwitch.Internal.IEntityImplementation.Host
            Get
                Return __host
            End Get
        End Property

        ''' <summary>
        ''' Stores the host. Later calls replace the earlier one. Passing Nothing turns off
        ''' forwarding, because every forward checks __host first.
        ''' </summary>
        Private Sub IEntityImplementation_Initialize(ByVal host As Microsoft.LightSwitch.Internal.IEntityImplementationHost) Implements Microsoft.LightSwitch.Internal.IEntityImplementation.Initialize
            __host = host
        End Sub

        ''' <summary>
        ''' Reached from the base class after each ReportPropertyChanged. The base PropertyChanged
        ''' event is raised first, and then the same property name goes to the host if one is set.
        ''' </summary>
        Protected Overrides Sub OnPropertyChanged(ByVal propertyName As String)
            MyBase.OnPropertyChanged(propertyName)
            If __host IsNot Nothing Then __host.RaisePropertyChanged(propertyName)
        End Sub

        ''' <summary>
        ''' Metadata buddy class named by the MetadataType attribute on OrderHeader. Its properties
        ''' exist only to carry attributes for OrderHeader's Customer and Invoice properties, and
        ''' its fields are not linked to any entity's data.
        ''' </summary>
        Friend Class Metadata

            <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
            Private _Customer As Customer
            <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>
            Private _Invoice As Invoice

            <System.Diagnostics.DebuggerNonUserCode()>
            Public Sub New()
            End Sub

            ''' <summary>
            ''' The Include attribute asks a RIA Services domain service to send the related
            ''' Customer along with the OrderHeader it returns. Invoice below is marked the same
            ''' way.
            ''' </summary>
            <System.ServiceModel.DomainServices.Server.Include()>
            Public Property Customer As Customer
                <System.Diagnostics.DebuggerNonUserCode()>
                Get
                    Return _Customer
                End Get
                <System.Diagnostics.DebuggerNonUserCode()>
                Set(ByVal value As Customer)
                    _Customer = value
                End Set
            End Property

            <System.ServiceModel.DomainServices.Server.Include()>
            Public Property Invoice As Invoice
                <System.Diagnostics.DebuggerNonUserCode()>
                Get
                    Return _Invoice
                End Get
                <System.Diagnostics.DebuggerNonUserCode()>
                Set(ByVal value As Invoice)
                    _Invoice = value
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Product entity built on the same pattern as OrderHeader, with one relationship collection
    ''' and no MetadataType buddy. Its navigation therefore carries no Include attributes.
    ''' </summary>
    <System.Serializable()>
    <System.Runtime.Serialization.DataContract(IsReference:=True)>
    <System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <EdmEntityType(NamespaceName:="ApplicationData", Name:="Product")>
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Class Product
        Inherits EntityObject
        Implements LightSwitchApplication.Product.DetailsClass.IImplementation

        Private _Id As Integer
        Private _ProductName As String
        Private _ProductImage As Byte()
        Private _UnitsInStock As Integer
        Private _Category As Integer
        Private __host As Microsoft.LightSwitch.Internal.IEntityImplementationHost

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Fills the four non-nullable columns and leaves ProductImage as Nothing. Each value goes
        ''' through its setter, so the Id equality check and change reporting apply here as well.
        ''' </summary>
        Public Shared Function CreateProduct(ByVal id As Integer, ByVal productName As String, ByVal unitsInStock As Integer, ByVal category As Integer) As Product
            Dim o As New Product()
            o.Id = id
            o.ProductName = productName
            o.UnitsInStock = unitsInStock
            o.Category = category
            Return o
        End Function

        <System.Runtime.Serialization.DataMember()>
        <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
        Public Property Id As Integer
            Get
                Return _Id
            End Get
            Set(ByVal value As Integer)
                ' As with OrderHeader.Id, equal values are skipped. Every other Product setter
                ' reports on each assignment.
                If Not (_Id = value) Then
                    ReportPropertyChanging("Id")
                    _Id = value
                    ReportPropertyChanged("Id")
                End If
            End Set
        End Property

        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
        <System.Runtime.Serialization.DataMember()>
        Public Property ProductName As String
            Get
                Return _ProductName
            End Get
            Set(ByVal value As String)
                ReportPropertyChanging("ProductName")
                _ProductName = value
                ReportPropertyChanged("ProductName")
            End Set
        End Property

        ''' <summary>
        ''' Nullable binary column. The setter stores the array reference it is given and reports
        ''' the change.
        ''' </summary>
        <System.Runtime.Serialization.DataMember()>
        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
        Public Property ProductImage As Byte()
            Get
                ' StructuralObject.GetValidValue returns a copy of the byte array, so changes a
                ' caller makes to the returned array do not reach _ProductImage. It returns
                ' Nothing when the field is Nothing.
                Return StructuralObject.GetValidValue(_ProductImage)
            End Get
            Set(ByVal value As Byte())
                ReportPropertyChanging("ProductImage")
                _ProductImage = value
                ReportPropertyChanged("ProductImage")
            End Set
        End Property

        <System.Runtime.Serialization.DataMember()>
        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
        Public Property UnitsInStock As Integer
            Get
                Return _UnitsInStock
            End Get
            Set(ByVal value As Integer)
                ReportPropertyChanging("UnitsInStock")
                _UnitsInStock = value
                ReportPropertyChanged("UnitsInStock")
            End Set
        End Property

        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
        <System.Runtime.Serialization.DataMember()>
        Public Property Category As Integer
            Get
                Return _Category
            End Get
            Set(ByVal value As Integer)
                ReportPropertyChanging("Category")
                _Category = value
                ReportPropertyChanged("Category")
            End Set
        End Property

        ''' <summary>
        ''' Collection side of Product_OrderDetail. A non-Nothing value passed to the setter goes to
        ''' InitializeRelatedCollection, and Nothing is ignored.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()>
        <System.Xml.Serialization.SoapIgnore()>
        <EdmRelationshipNavigationProperty("ApplicationData", "Product_OrderDetail", "OrderDetail")>
        <System.Runtime.Serialization.DataMember()>
        Public Property OrderDetails As EntityCollection(Of OrderDetail)
            Get
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of OrderDetail)("ApplicationData.Product_OrderDetail", "OrderDetail")
            End Get
            Set(ByVal value As EntityCollection(Of OrderDetail))
                If value IsNot Nothing Then CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of OrderDetail)("ApplicationData.Product_OrderDetail", "OrderDetail", value)
            End Set
        End Property

        ''' <summary>
        ''' As in OrderHeader, the IImplementation members call the public properties so that writes
        ''' made through LightSwitch are reported the same way as direct ones.
        ''' </summary>
        Private Property IImplementation_Id As Integer Implements LightSwitchApplication.Product.DetailsClass.IImplementation.Id
            Get
                Return Id
            End Get
            Set(ByVal value As Integer)
                Id = value
            End Set
        End Property

        Private Property IImplementation_ProductName As String Implements LightSwitchApplication.Product.DetailsClass.IImplementation.ProductName
            Get
                Return ProductName
            End Get
            Set(ByVal value As String)
                ProductName = value
            End Set
        End Property

        Private Property IImplementation_ProductImage As Byte() Implements LightSwitchApplication.Product.DetailsClass.IImplementation.ProductImage
            Get
                Return ProductImage
            End Get
            Set(ByVal value As Byte())
                ProductImage = value
            End Set
        End Property

        Private Property IImplementation_UnitsInStock As Integer Implements LightSwitchApplication.Product.DetailsClass.IImplementation.UnitsInStock
            Get
                Return UnitsInStock
            End Get
            Set(ByVal value As Integer)
                UnitsInStock = value
            End Set
        End Property

        Private Property IImplementation_Category As Integer Implements LightSwitchApplication.Product.DetailsClass.IImplementation.Category
            Get
                Return Category
            End Get
            Set(ByVal value As Integer)
                Category = value
            End Set
        End Property

        ''' <summary>
        ''' Read-only interface view of the OrderDetails collection, returned as a plain
        ''' IEnumerable.
        ''' </summary>
        Private ReadOnly Property IImplementation_OrderDetails As IEnumerable Implements LightSwitchApplication.Product.DetailsClass.IImplementation.OrderDetails
            Get
                Return OrderDetails
            End Get
        End Property

        Private ReadOnly Property IEntityImplementation_Host As Microsoft.LightSwitch.Internal.IEntityImplementationHost Implements Microsoft.LightSwitch.Internal.IEntityImplementation.Host
            Get
                Return __host
            End Get
        End Property

        ''' <summary>
        ''' Same role as OrderHeader's Initialize: until this runs, the OnPropertyChanged override
        ''' below forwards nothing to the host.
        ''' </summary>
        Private Sub IEntityImplementation_Initialize(ByVal host As Microsoft.LightSwitch.Internal.IEntityImplementationHost) Implements Microsoft.LightSwitch.Internal.IEntityImplementation.Initialize
            __host = host
        End Sub

        ''' <summary>
        ''' Raises the base PropertyChanged event first, then passes the same name to the host if
        ''' one has been set. Product has no method that raises a notification for a related entity.
        ''' </summary>
        Protected Overrides Sub OnPropertyChanged(ByVal propertyName As String)
            MyBase.OnPropertyChanged(propertyName)
            If __host IsNot Nothing Then __host.RaisePropertyChanged(propertyName)
        End Sub

    End Class

End Namespace
