' Defines two entity classes, Invoice and OrderDetail, that hold one row each and serve as the
' storage-side objects behind the application's Invoice and OrderDetail entities. Each class keeps
' its column values in private fields and reports every scalar change to the Entity Framework base
' class, then forwards the same property name to a LightSwitch host once Initialize has supplied
' one. Navigation properties read and write related entities through the relationship manager by
' relationship and role name, and foreign key setters also raise a change for the matching
' navigation. Nested Metadata classes mark those navigations with Include so domain service
' serialization sends the related entities along.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.ServiceModel.DomainServices.Server
Imports System.Xml.Serialization
Imports Inv = LightSwitchApplication.Invoice.DetailsClass
Imports Ord = LightSwitchApplication.OrderDetail.DetailsClass

Namespace ApplicationData.Implementation

	''' <summary>
	''' IsReference on the data contract lets the serializer keep shared object references, so an
	''' invoice and the order header or customer it points to can appear in one graph without being
	''' written twice.
	''' </summary>
	<Serializable(), _
	 GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), _
	 DataContract(IsReference:=True), _
	 EdmEntityType(NamespaceName:="ApplicationData", Name:="Invoice"), _
	 MetadataType(GetType(Invoice.Metadata)), _
	 DebuggerNonUserCode()> _
	Public Class Invoice
		Inherits EntityObject
		Implements Inv.IImplementation

		''' <summary>
		''' Entity key column; its setter is the only one that skips the change events when the
		''' value is unchanged.
		''' </summary>
		Private _Id As Integer
		Private _InvoiceDate As Date
		Private _InvoiceNumber As String
		Private _InvoiceSubject As String
		Private _InvoiceDueDate As Nullable(Of Date)
		Private _InvoiceDetails As String
		Private _Taxes As Nullable(Of Decimal)
		''' <summary>
		''' Foreign key value for the Invoice_Customer relationship, kept beside the Customer
		''' navigation so the host can be told when the key moves.
		''' </summary>
		Private _Invoice_Customer As Integer
		''' <summary>
		''' Stays Nothing until Initialize runs, so every use below checks for Nothing, and changes
		''' made before then reach only the base class.
		''' </summary>
		Private __host As Microsoft.LightSwitch.Internal.IEntityImplementationHost

		<DebuggerNonUserCode()> _
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Sets only the non-nullable columns, so InvoiceDueDate and Taxes stay Nothing on the new
		''' object; the host is not yet set, so the assignments notify only the base class.
		''' </summary>
		Public Shared Function CreateInvoice(ByVal id As Integer, ByVal invoiceDate As Date, ByVal invoiceNumber As String, ByVal invoiceSubject As String, ByVal invoiceDetails As String, ByVal invoice_Customer As Integer) As Invoice
			Dim invoice As New Invoice()
			invoice.Id = id
			invoice.InvoiceDate = invoiceDate
			invoice.InvoiceNumber = invoiceNumber
			invoice.InvoiceSubject = invoiceSubject
			invoice.InvoiceDetails = invoiceDetails
			invoice.Invoice_Customer = invoice_Customer
			Return invoice
		End Function

		'--- SCALAR PROPERTIES --- 

		<DataMember(), EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
		Public Property Id() As Integer
			Get
				Return Me._Id
			End Get
			Set(ByVal value As Integer)
				' Assigning the same key again raises no events and does not call OnIdChanged;
				' assigning 5 over 3 runs both.
				If Me._Id <> value Then
					Me.ReportPropertyChanging("Id")
					Me._Id = value
					Me.ReportPropertyChanged("Id")
					' After the key changes, the host is told that OrderHeader changed, so
					' anything bound to that navigation reads it again.
					Me.OnIdChanged()
				End If
			End Set
		End Property

		''' <summary>
		''' Unlike Id, this and the other scalar setters raise changing and changed even when the
		''' new value equals the old one.
		''' </summary>
		<DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
		Public Property InvoiceDate() As Date
			Get
				Return Me._InvoiceDate
			End Get
			Set(ByVal value As Date)
				Me.ReportPropertyChanging("InvoiceDate")
				Me._InvoiceDate = value
				Me.ReportPropertyChanged("InvoiceDate")
			End Set
		End Property

		<DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
		Public Property InvoiceNumber() As String
			Get
				Return Me._InvoiceNumber
			End Get
			Set(ByVal value As String)
				Me.ReportPropertyChanging("InvoiceNumber")
				Me._InvoiceNumber = value
				Me.ReportPropertyChanged("InvoiceNumber")
			End Set
		End Property

		<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()> _
		Public Property InvoiceSubject() As String
			Get
				Return Me._InvoiceSubject
			End Get
			Set(ByVal value As String)
				Me.ReportPropertyChanging("InvoiceSubject")
				Me._InvoiceSubject = value
				Me.ReportPropertyChanged("InvoiceSubject")
			End Set
		End Property

		''' <summary>
		''' Declared nullable in the model, so Nothing is a valid stored value here and
		''' CreateInvoice leaves it unset.
		''' </summary>
		<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
		Public Property InvoiceDueDate() As Nullable(Of Date)
			Get
				Return Me._InvoiceDueDate
			End Get
			Set(ByVal value As Nullable(Of Date))
				Me.ReportPropertyChanging("InvoiceDueDate")
				Me._InvoiceDueDate = value
				Me.ReportPropertyChanged("InvoiceDueDate")
			End Set
		End Property

		<DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
		Public Property InvoiceDetails() As String
			Get
				Return Me._InvoiceDetails
			End Get
			Set(ByVal value As String)
				Me.ReportPropertyChanging("InvoiceDetails")
				Me._InvoiceDetails = value
				Me.ReportPropertyChanged("InvoiceDetails")
			End Set
		End Property

		''' <summary>
		''' Nullable decimal; Nothing means no tax value was recorded, which is distinct from zero.
		''' </summary>
		<DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
		Public Property Taxes() As Nullable(Of Decimal)
			Get
				Return Me._Taxes
			End Get
			Set(ByVal value As Nullable(Of Decimal))
				Me.ReportPropertyChanging("Taxes")
				Me._Taxes = value
				Me.ReportPropertyChanged("Taxes")
			End Set
		End Property

		<DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
		Public Property Invoice_Customer() As Integer
			Get
				Return Me._Invoice_Customer
			End Get
			Set(ByVal value As Integer)
				Me.ReportPropertyChanging("Invoice_Customer")
				Me._Invoice_Customer = value
				Me.ReportPropertyChanged("Invoice_Customer")
				' Runs after the changed event so the host learns that Customer may now point to
				' another row, not only that the key number moved.
				Me.OnInvoice_CustomerChanged()
			End Set
		End Property

		'--- RELATIONSHIP NAVIGATION PROPERTIES --- 

		<SoapIgnore(), _
		 EdmRelationshipNavigationProperty("ApplicationData", "OrderHeader_Invoice", "OrderHeader"), _
		 DataMember(), _
		 XmlIgnore()> _
		Public Property OrderHeader() As OrderHeader
			Get
				' Reads the related order header through the relationship manager; the
				' relationship and role strings must match the EdmRelationshipNavigationProperty
				' attribute above or the lookup fails.
				Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of OrderHeader)("ApplicationData.OrderHeader_Invoice", "OrderHeader").Value
			End Get
			Set(ByVal value As OrderHeader)
				CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of OrderHeader)("ApplicationData.OrderHeader_Invoice", "OrderHeader").Value = value
			End Set
		End Property

		<Browsable(False), DataMember()> _
		Public Property OrderHeaderReference() As EntityReference(Of OrderHeader)
			Get
				Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of OrderHeader)("ApplicationData.OrderHeader_Invoice", "OrderHeader")
			End Get
			Set(ByVal value As EntityReference(Of OrderHeader))
				' A Nothing reference is ignored, so deserializing without this member leaves the
				' existing reference in place; otherwise the supplied reference is attached to
				' this entity.
				If value IsNot Nothing Then
					CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of OrderHeader)("ApplicationData.OrderHeader_Invoice", "OrderHeader", value)
				End If
			End Set
		End Property

		<EdmRelationshipNavigationProperty("ApplicationData", "Invoice_Customer", "Customer"), _
		 DataMember(), _
		 SoapIgnore(), _
		 XmlIgnore()> _
		Public Property Customer() As Customer
			Get
				' Same lookup pattern as OrderHeader, using the Invoice_Customer relationship with
				' the Customer role.
				Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Customer)("ApplicationData.Invoice_Customer", "Customer").Value
			End Get
			Set(ByVal value As Customer)
				CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Customer)("ApplicationData.Invoice_Customer", "Customer").Value = value
			End Set
		End Property

		<DataMember(), Browsable(False)> _
		Public Property CustomerReference() As EntityReference(Of Customer)
			Get
				Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Customer)("ApplicationData.Invoice_Customer", "Customer")
			End Get
			Set(ByVal value As EntityReference(Of Customer))
				If value IsNot Nothing Then
					CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Customer)("ApplicationData.Invoice_Customer", "Customer", value)
				End If
			End Set
		End Property

		''' <summary>
		''' The interface members are private and delegate to the public properties, so a host
		''' writing through the interface still goes through the change events and the Id equality
		''' check.
		''' </summary>
		Private Property Id_Inv() As Integer Implements Inv.IImplementation.Id
			Get
				Return Me.Id
			End Get
			Set(ByVal value As Integer)
				Me.Id = value
			End Set
		End Property

		Private Property InvoiceDate_Inv() As Date Implements Inv.IImplementation.InvoiceDate
			Get
				Return Me.InvoiceDate
			End Get
			Set(ByVal value As Date)
				Me.InvoiceDate = value
			End Set
		End Property

		Private Property InvoiceNumber_Inv() As String Implements Inv.IImplementation.InvoiceNumber
			Get
				Return Me.InvoiceNumber
			End Get
			Set(ByVal value As String)
				Me.InvoiceNumber = value
			End Set
		End Property

		Private Property InvoiceSubject_Inv() As String Implements Inv.IImplementation.InvoiceSubject
			Get
				Return Me.InvoiceSubject
			End Get
			Set(ByVal value As String)
				Me.InvoiceSubject = value
			End Set
		End Property

		Private Property InvoiceDueDate_Inv() As Nullable(Of Date) Implements Inv.IImplementation.InvoiceDueDate
			Get
				Return Me.InvoiceDueDate
			End Get
			Set(ByVal value As Nullable(Of Date))
				Me.InvoiceDueDate = value
			End Set
		End Property

		Private Property InvoiceDetails_Inv() As String Implements Inv.IImplementation.InvoiceDetails
			Get
				Return Me.InvoiceDetails
			End Get
			Set(ByVal value As String)
				Me.InvoiceDetails = value
			End Set
		End Property

		Private Property Taxes_Inv() As Nullable(Of Decimal) Implements Inv.IImplementation.Taxes
			Get
				Return Me.Taxes
			End Get
			Set(ByVal value As Nullable(Of Decimal))
				Me.Taxes = value
			End Set
		End Property

		Private Property OrderHeader_Inv() As Microsoft.LightSwitch.Internal.IEntityImplementation Implements Inv.IImplementation.OrderHeader
			Get
				Return Me.OrderHeader
			End Get
			Set(ByVal value As Microsoft.LightSwitch.Internal.IEntityImplementation)
				' DirectCast throws if the host passes an entity of another type; Nothing passes
				' through and clears the reference.
				Me.OrderHeader = DirectCast(value, OrderHeader)
				If Me.__host IsNot Nothing Then
					' Assigning a navigation value does not pass through ReportPropertyChanged, so
					' the host is notified directly here.
					Me.__host.RaisePropertyChanged("OrderHeader")
				End If
			End Set
		End Property

		''' <summary>
		''' Called only from the Id setter and only after a real change to the key.
		''' </summary>
		Private Sub OnIdChanged()
			If Me.__host IsNot Nothing Then
				Me.__host.RaisePropertyChanged("OrderHeader")
			End If
		End Sub

		Private Property Customer_Inv() As Microsoft.LightSwitch.Internal.IEntityImplementation Implements Inv.IImplementation.Customer
			Get
				Return Me.Customer
			End Get
			Set(ByVal value As Microsoft.LightSwitch.Internal.IEntityImplementation)
				Me.Customer = DirectCast(value, Customer)
				If Me.__host IsNot Nothing Then
					Me.__host.RaisePropertyChanged("Customer")
				End If
			End Set
		End Property

		''' <summary>
		''' Keeps the host's view of Customer in step with Invoice_Customer, mirroring what
		''' Customer_Inv does after a direct navigation assignment.
		''' </summary>
		Private Sub OnInvoice_CustomerChanged()
			If Me.__host IsNot Nothing Then
				Me.__host.RaisePropertyChanged("Customer")
			End If
		End Sub

		'--- ROOT IMPLEMENTATION --- 

		Private ReadOnly Property Host As Microsoft.LightSwitch.Internal.IEntityImplementationHost Implements Microsoft.LightSwitch.Internal.IEntityImplementation.Host
			Get
				Return Me.__host
			End Get
		End Property

		''' <summary>
		''' Stores the host that receives all later notifications; until it is called, Host returns
		''' Nothing.
		''' </summary>
		Private Sub Initialize(ByVal host As Microsoft.LightSwitch.Internal.IEntityImplementationHost) Implements Microsoft.LightSwitch.Internal.IEntityImplementation.Initialize
			Me.__host = host
		End Sub

		''' <summary>
		''' Every property change raised by the base class is also forwarded by the same name to the
		''' host, in order: base first, then host.
		''' </summary>
		Protected Overrides Sub OnPropertyChanged(ByVal propertyName As String)
			MyBase.OnPropertyChanged(propertyName)
			If Me.__host IsNot Nothing Then
				Me.__host.RaisePropertyChanged(propertyName)
			End If
		End Sub

		''' <summary>
		''' Linked through the MetadataType attribute; Include marks each navigation so the related
		''' entity is sent with this one when the domain service serializes it.
		''' </summary>
		Friend Class Metadata
			<Include()> _
			Public Property OrderHeader As OrderHeader

			<Include()> _
			Public Property Customer As Customer
		End Class
	End Class

	''' <summary>
	''' Same structure as Invoice, holding a price, quantity and discount with foreign keys to a
	''' product and an order header.
	''' </summary>
	<Serializable(), _
	 DebuggerNonUserCode(), _
	 MetadataType(GetType(OrderDetail.Metadata)), _
	 GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), _
	 DataContract(IsReference:=True), _
	 EdmEntityType(NamespaceName:="ApplicationData", Name:="OrderDetail")> _
	Public Class OrderDetail
		Inherits EntityObject
		Implements Ord.IImplementation

		''' <summary>
		''' Unlike Invoice, a change to this key raises no extra host notification.
		''' </summary>
		Private _Id As Integer
		Private _UnitPrice As Decimal
		Private _Quantity As Integer
		Private _Discount As Decimal
		''' <summary>
		''' Foreign key for the Product_OrderDetail relationship; its setter also raises Product on
		''' the host.
		''' </summary>
		Private _Product_OrderDetail As Integer
		''' <summary>
		''' Foreign key for the order header; its setter raises OrderHeader on the host, not this
		''' field's own name alone.
		''' </summary>
		Private _Order_OrderDetail As Integer
		Private __host As Microsoft.LightSwitch.Internal.IEntityImplementationHost

		<DebuggerNonUserCode()> _
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Every column is non-nullable, so the factory takes a value for each of them, foreign
		''' keys included.
		''' </summary>
		Public Shared Function CreateOrderDetail(ByVal id As Integer, ByVal unitPrice As Decimal, ByVal quantity As Integer, ByVal discount As Decimal, ByVal product_OrderDetail As Integer, ByVal order_OrderDetail As Integer) As OrderDetail
			Dim orderDetail As New OrderDetail()
			orderDetail.Id = id
			orderDetail.UnitPrice = unitPrice
			orderDetail.Quantity = quantity
			orderDetail.Discount = discount
			orderDetail.Product_OrderDetail = product_OrderDetail
			orderDetail.Order_OrderDetail = order_OrderDetail
			Return orderDetail
		End Function

		'--- SCALAR PROPERTIES --- 

		<DataMember(), EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
		Public Property Id() As Integer
			Get
				Return Me._Id
			End Get
			Set(ByVal value As Integer)
				' Skips the events when the key is unchanged; with no OnIdChanged call, a key
				' change reaches the host only through OnPropertyChanged.
				If Me._Id <> value Then
					Me.ReportPropertyChanging("Id")
					Me._Id = value
					Me.ReportPropertyChanged("Id")
				End If
			End Set
		End Property

		<DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
		Public Property UnitPrice() As Decimal
			Get
				Return Me._UnitPrice
			End Get
			Set(ByVal value As Decimal)
				' No range check is made here: negative prices, quantities or discounts are stored
				' as given.
				Me.ReportPropertyChanging("UnitPrice")
				Me._UnitPrice = value
				Me.ReportPropertyChanged("UnitPrice")
			End Set
		End Property

		<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()> _
		Public Property Quantity() As Integer
			Get
				Return Me._Quantity
			End Get
			Set(ByVal value As Integer)
				Me.ReportPropertyChanging("Quantity")
				Me._Quantity = value
				Me.ReportPropertyChanged("Quantity")
			End Set
		End Property

		<DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
		Public Property Discount() As Decimal
			Get
				Return Me._Discount
			End Get
			Set(ByVal value As Decimal)
				Me.ReportPropertyChanging("Discount")
				Me._Discount = value
				Me.ReportPropertyChanged("Discount")
			End Set
		End Property

		<DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
		Public Property Product_OrderDetail() As Integer
			Get
				Return Me._Product_OrderDetail
			End Get
			Set(ByVal value As Integer)
				Me.ReportPropertyChanging("Product_OrderDetail")
				Me._Product_OrderDetail = value
				Me.ReportPropertyChanged("Product_OrderDetail")
				' A new product key makes the host refresh Product after the scalar change has
				' been reported.
				Me.OnProduct_OrderDetailChanged()
			End Set
		End Property

		<DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
		Public Property Order_OrderDetail() As Integer
			Get
				Return Me._Order_OrderDetail
			End Get
			Set(ByVal value As Integer)
				Me.ReportPropertyChanging("Order_OrderDetail")
				Me._Order_OrderDetail = value
				Me.ReportPropertyChanged("Order_OrderDetail")
				' A new order key makes the host refresh OrderHeader after the scalar change has
				' been reported.
				Me.OnOrder_OrderDetailChanged()
			End Set
		End Property

		'--- RELATIONSHIP NAVIGATION PROPERTIES --- 

		<SoapIgnore(), _
		 XmlIgnore(), _
		 DataMember(), _
		 EdmRelationshipNavigationProperty("ApplicationData", "Product_OrderDetail", "Product")> _
		Public Property Product() As Product
			Get
				' Uses the Product_OrderDetail relationship with the Product role, matching the
				' attribute above.
				Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Product)("ApplicationData.Product_OrderDetail", "Product").Value
			End Get
			Set(ByVal value As Product)
				CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Product)("ApplicationData.Product_OrderDetail", "Product").Value = value
			End Set
		End Property

		<Browsable(False), DataMember()> _
		Public Property ProductReference() As EntityReference(Of Product)
			Get
				Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Product)("ApplicationData.Product_OrderDetail", "Product")
			End Get
			Set(ByVal value As EntityReference(Of Product))
				' Nothing is ignored, as in Invoice; a non-null reference is attached through
				' InitializeRelatedReference.
				If value IsNot Nothing Then
					CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Product)("ApplicationData.Product_OrderDetail", "Product", value)
				End If
			End Set
		End Property

		<SoapIgnore(), _
		 XmlIgnore(), _
		 EdmRelationshipNavigationProperty("ApplicationData", "OrderHeader_OrderDetail", "OrderHeader"), _
		 DataMember()> _
		Public Property OrderHeader() As OrderHeader
			Get
				' The OrderHeader_OrderDetail relationship here is separate from the
				' OrderHeader_Invoice relationship that Invoice uses.
				Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of OrderHeader)("ApplicationData.OrderHeader_OrderDetail", "OrderHeader").Value
			End Get
			Set(ByVal value As OrderHeader)
				CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of OrderHeader)("ApplicationData.OrderHeader_OrderDetail", "OrderHeader").Value = value
			End Set
		End Property

		<DataMember(), Browsable(False)> _
		Public Property OrderHeaderReference() As EntityReference(Of OrderHeader)
			Get
				Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of OrderHeader)("ApplicationData.OrderHeader_OrderDetail", "OrderHeader")
			End Get
			Set(ByVal value As EntityReference(Of OrderHeader))
				If value IsNot Nothing Then
					CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of OrderHeader)("ApplicationData.OrderHeader_OrderDetail", "OrderHeader", value)
				End If
			End Set
		End Property

		''' <summary>
		''' Private interface implementations that delegate to the public properties so the same
		''' events fire.
		''' </summary>
		Private Property Id_Ord() As Integer Implements Ord.IImplementation.Id
			Get
				Return Me.Id
			End Get
			Set(ByVal value As Integer)
				Me.Id = value
			End Set
		End Property

		Private Property UnitPrice_Ord() As Decimal Implements Ord.IImplementation.UnitPrice
			Get
				Return Me.UnitPrice
			End Get
			Set(ByVal value As Decimal)
				Me.UnitPrice = value
			End Set
		End Property

		Private Property Quantity_Ord() As Integer Implements Ord.IImplementation.Quantity
			Get
				Return Me.Quantity
			End Get
			Set(ByVal value As Integer)
				Me.Quantity = value
			End Set
		End Property

		Private Property Discount_Ord() As Decimal Implements Ord.IImplementation.Discount
			Get
				Return Me.Discount
			End Get
			Set(ByVal value As Decimal)
				Me.Discount = value
			End Set
		End Property

		Private Property Product_Ord() As Microsoft.LightSwitch.Internal.IEntityImplementation Implements Ord.IImplementation.Product
			Get
				Return Me.Product
			End Get
			Set(ByVal value As Microsoft.LightSwitch.Internal.IEntityImplementation)
				' A value that is not a Product throws InvalidCastException; Nothing clears the
				' link.
				Me.Product = DirectCast(value, Product)
				If Me.__host IsNot Nothing Then
					Me.__host.RaisePropertyChanged("Product")
				End If
			End Set
		End Property

		''' <summary>
		''' Called only from the Product_OrderDetail setter, after its changed event.
		''' </summary>
		Private Sub OnProduct_OrderDetailChanged()
			If Me.__host IsNot Nothing Then
				Me.__host.RaisePropertyChanged("Product")
			End If
		End Sub

		Private Property OrderHeader_Ord() As Microsoft.LightSwitch.Internal.IEntityImplementation Implements Ord.IImplementation.OrderHeader
			Get
				Return Me.OrderHeader
			End Get
			Set(ByVal value As Microsoft.LightSwitch.Internal.IEntityImplementation)
				Me.OrderHeader = DirectCast(value, OrderHeader)
				If Me.__host IsNot Nothing Then
					Me.__host.RaisePropertyChanged("OrderHeader")
				End If
			End Set
		End Property

		''' <summary>
		''' Called only from the Order_OrderDetail setter, after its changed event.
		''' </summary>
		Private Sub OnOrder_OrderDetailChanged()
			If Me.__host IsNot Nothing Then
				Me.__host.RaisePropertyChanged("OrderHeader")
			End If
		End Sub

		'--- ROOT IMPLEMENTATION --- 

		Private ReadOnly Property Host As Microsoft.LightSwitch.Internal.IEntityImplementationHost Implements Microsoft.LightSwitch.Internal.IEntityImplementation.Host
			Get
				Return Me.__host
			End Get
		End Property

		''' <summary>
		''' Must run before any change can reach the host; earlier changes reach only the base
		''' class.
		''' </summary>
		Private Sub Initialize(ByVal host As Microsoft.LightSwitch.Internal.IEntityImplementationHost) Implements Microsoft.LightSwitch.Internal.IEntityImplementation.Initialize
			Me.__host = host
		End Sub

		''' <summary>
		''' Forwards each base-class change notification to the host once one is set.
		''' </summary>
		Protected Overrides Sub OnPropertyChanged(ByVal propertyName As String)
			MyBase.OnPropertyChanged(propertyName)
			If Me.__host IsNot Nothing Then
				Me.__host.RaisePropertyChanged(propertyName)
			End If
		End Sub

		''' <summary>
		''' Include on both navigations makes the product and the order header travel with each
		''' detail when it is serialized.
		''' </summary>
		Friend Class Metadata
			<Include()> _
			Public Property Product As Product

			<Include()> _
			Public Property OrderHeader As OrderHeader
		End Class
	End Class

End Namespace
