' Exposes a data service over five entity sets (Customer, Invoice, OrderDetail, OrderHeader,
' Product) together with per-Id lookup methods and parameterless or single-argument query methods,
' all reached through a nested details object. Each public member does not hold data itself. It
' picks a shared Entry descriptor from MethodSetProperties or PropertySetProperties and hands it
' to the LightSwitch framework, which reaches the matching private storage field in DetailsClass
' through a shared stub delegate. Method calls run Me.Details.Methods, then the typed method
' descriptor, then CreateInvocation, then Execute. DetailsClass's shared constructor makes sure
' both descriptor classes are initialized before DetailsClass itself is ready.
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework
Imports Microsoft.LightSwitch.Framework.Client
Imports Microsoft.LightSwitch.Model

''' <summary>
''' The data service class. The DataService base is given this class and its nested DetailsClass as
''' type arguments, which is why Me.Details is typed as DetailsClass in the methods below.
''' DebuggerNonUserCode makes the debugger treat every member here as non-user code, so with Just My
''' Code on, stepping passes over them.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class ApplicationData
    Inherits Global.Microsoft.LightSwitch.Framework.Base.DataService(Of ApplicationData, ApplicationData.DetailsClass)
    
    ''' <summary>
    ''' Only runs the base constructor. No per-instance setup happens here, because every descriptor
    ''' this class relies on is a shared field of a nested class and is built once, not per service
    ''' instance.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Read-only. Callers cannot replace the Customer set; they can only work with the EntitySet
    ''' the framework returns for the Customers entry.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Customers() As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Customer)
        Get
            ' Resolves the set through the shared GetValue of the details base type, passing this
            ' service and the shared Customers entry. That entry's stub is what lets the framework
            ' reach DetailsClass._Customers. Passing a different entry of the same Customer type
            ' would still compile but would return the wrong set, so the entry and the property
            ' must stay paired.
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of ApplicationData, ApplicationData.DetailsClass).GetValue(Of Customer)(Me, ApplicationData.DetailsClass.PropertySetProperties.Customers)
        End Get
    End Property
    
    ''' <summary>
    ''' Same pattern as Customers, keyed by the Invoices entry and typed EntitySet(Of Invoice).
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Invoices() As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Invoice)
        Get
            ' The type argument Invoice must match the entry's own type argument. A mismatch would
            ' not compile, because the entry's type is DataServiceEntitySetProperty(...,
            ' Invoice).Entry.
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of ApplicationData, ApplicationData.DetailsClass).GetValue(Of Invoice)(Me, ApplicationData.DetailsClass.PropertySetProperties.Invoices)
        End Get
    End Property
    
    ''' <summary>
    ''' The two attributes are listed in the opposite order to the neighbouring properties. This has
    ''' no effect, since attribute order on a member carries no meaning.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public ReadOnly Property OrderDetails() As Global.Microsoft.LightSwitch.Framework.EntitySet(Of OrderDetail)
        Get
            ' Looks up the OrderDetail set through the OrderDetails entry. The storage it ends up
            ' at is DetailsClass._OrderDetails, reached via
            ' PropertySetProperties._OrderDetails_Stub.
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of ApplicationData, ApplicationData.DetailsClass).GetValue(Of OrderDetail)(Me, ApplicationData.DetailsClass.PropertySetProperties.OrderDetails)
        End Get
    End Property
    
    ''' <summary>
    ''' Read-only view of the OrderHeader set. Four of the query methods below,
    ''' OrdersFromTheUnitedStatesQuery, ShipCitiesDifferentThanCustomerCity and
    ''' OrdersByCustomerIdQuery among them, return queryables of this same entity type.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property OrderHeaders() As Global.Microsoft.LightSwitch.Framework.EntitySet(Of OrderHeader)
        Get
            ' Keyed by the OrderHeaders entry. Renaming the property without renaming the entry,
            ' its name string and its stub would leave the three out of step.
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of ApplicationData, ApplicationData.DetailsClass).GetValue(Of OrderHeader)(Me, ApplicationData.DetailsClass.PropertySetProperties.OrderHeaders)
        End Get
    End Property
    
    ''' <summary>
    ''' Read-only view of the Product set. No query method in this class returns Product; only the
    ''' two per-Id methods further down work with it.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Products() As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Product)
        Get
            ' Same resolution path as the other four sets, with Products as the entry and Product
            ' as the element type.
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of ApplicationData, ApplicationData.DetailsClass).GetValue(Of Product)(Me, ApplicationData.DetailsClass.PropertySetProperties.Products)
        End Get
    End Property
    
    ''' <summary>
    ''' Per-Id method for Customer. Id is a nullable integer and is passed on unchanged, so Nothing
    ''' reaches the invocation as it is. This method does no null or range check of its own.
    ''' </summary>
    Public Function Customers_Single(ByVal Id As Global.System.Nullable(Of Integer)) As Customer
        ' Me.Details.Methods returns the typed MethodSet, whose Customers_Single property fetches
        ' the descriptor. CreateInvocation binds the Id, and the CType to MethodInvocation(...,
        ' Customer) lets Execute return a Customer. If the descriptor lookup yields Nothing, this
        ' line throws NullReferenceException; a differently typed invocation would make CType
        ' throw InvalidCastException.
        Return CType(Me.Details.Methods.Customers_Single.CreateInvocation(Id), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, ApplicationData.DetailsClass, Customer)).Execute()
    End Function
    
    ''' <summary>
    ''' Follows the same path as Customers_Single. In this code the only difference is the entry it
    ''' invokes, so any difference in outcome for an Id with no match, or with more than one match,
    ''' is decided where that entry is handled, not here.
    ''' </summary>
    Public Function Customers_SingleOrDefault(ByVal Id As Global.System.Nullable(Of Integer)) As Customer
        ' Uses the Customers_SingleOrDefault descriptor. The cast target and return type are still
        ' Customer, so the result is whatever Customer, or Nothing, Execute produces.
        Return CType(Me.Details.Methods.Customers_SingleOrDefault.CreateInvocation(Id), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, ApplicationData.DetailsClass, Customer)).Execute()
    End Function
    
    ''' <summary>
    ''' Per-Id method for Invoice, built exactly like Customers_Single. The nullable Id is forwarded
    ''' without inspection.
    ''' </summary>
    Public Function Invoices_Single(ByVal Id As Global.System.Nullable(Of Integer)) As Invoice
        ' CreateInvocation(Id) then Execute, with the invocation narrowed to the Invoice result
        ' type so the return needs no further conversion.
        Return CType(Me.Details.Methods.Invoices_Single.CreateInvocation(Id), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, ApplicationData.DetailsClass, Invoice)).Execute()
    End Function
    
    ''' <summary>
    ''' Counterpart of Invoices_Single that invokes the Invoices_SingleOrDefault entry. Nothing else
    ''' in the call differs.
    ''' </summary>
    Public Function Invoices_SingleOrDefault(ByVal Id As Global.System.Nullable(Of Integer)) As Invoice
        Return CType(Me.Details.Methods.Invoices_SingleOrDefault.CreateInvocation(Id), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, ApplicationData.DetailsClass, Invoice)).Execute()
    End Function
    
    ''' <summary>
    ''' Per-Id method for OrderDetail. The Id goes straight into CreateInvocation, so a caller
    ''' passing Nothing relies entirely on how the invoked entry treats a missing key.
    ''' </summary>
    Public Function OrderDetails_Single(ByVal Id As Global.System.Nullable(Of Integer)) As OrderDetail
        Return CType(Me.Details.Methods.OrderDetails_Single.CreateInvocation(Id), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail)).Execute()
    End Function
    
    ''' <summary>
    ''' OrderDetail counterpart using the OrderDetails_SingleOrDefault descriptor. Its body has the
    ''' same shape as the method above.
    ''' </summary>
    Public Function OrderDetails_SingleOrDefault(ByVal Id As Global.System.Nullable(Of Integer)) As OrderDetail
        Return CType(Me.Details.Methods.OrderDetails_SingleOrDefault.CreateInvocation(Id), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail)).Execute()
    End Function
    
    ''' <summary>
    ''' Per-Id method for OrderHeader. It shares the OrderHeader result type with the queryable
    ''' methods below, but returns one entity rather than a queryable.
    ''' </summary>
    Public Function OrderHeaders_Single(ByVal Id As Global.System.Nullable(Of Integer)) As OrderHeader
        Return CType(Me.Details.Methods.OrderHeaders_Single.CreateInvocation(Id), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader)).Execute()
    End Function
    
    ''' <summary>
    ''' Invokes OrderHeaders_SingleOrDefault. The cast and the Execute call are identical to
    ''' OrderHeaders_Single apart from the descriptor.
    ''' </summary>
    Public Function OrderHeaders_SingleOrDefault(ByVal Id As Global.System.Nullable(Of Integer)) As OrderHeader
        Return CType(Me.Details.Methods.OrderHeaders_SingleOrDefault.CreateInvocation(Id), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader)).Execute()
    End Function
    
    ''' <summary>
    ''' Per-Id method for Product. The descriptor comes from MethodSet.Products_Single, and the
    ''' result is narrowed to Product.
    ''' </summary>
    Public Function Products_Single(ByVal Id As Global.System.Nullable(Of Integer)) As Product
        Return CType(Me.Details.Methods.Products_Single.CreateInvocation(Id), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, ApplicationData.DetailsClass, Product)).Execute()
    End Function
    
    ''' <summary>
    ''' Last of the ten per-Id methods. It uses the Products_SingleOrDefault entry, with no extra
    ''' handling of the Id.
    ''' </summary>
    Public Function Products_SingleOrDefault(ByVal Id As Global.System.Nullable(Of Integer)) As Product
        Return CType(Me.Details.Methods.Products_SingleOrDefault.CreateInvocation(Id), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, ApplicationData.DetailsClass, Product)).Execute()
    End Function
    
    ''' <summary>
    ''' Parameterless query returning IDataServiceQueryable(Of OrderHeader) rather than a single
    ''' entity. This method applies no filter or ordering itself. The rows returned depend entirely
    ''' on how the framework runs the OrdersFromTheUnitedStatesQuery entry.
    ''' </summary>
    Public Function OrdersFromTheUnitedStatesQuery() As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of OrderHeader)
        ' CreateInvocation is called with no arguments here. The CType target is MethodInvocation
        ' whose result type is the queryable, not the entity, so Execute hands back the queryable
        ' directly.
        Return CType(Me.Details.Methods.OrdersFromTheUnitedStatesQuery.CreateInvocation(), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.IDataServiceQueryable(Of OrderHeader))).Execute()
    End Function
    
    ''' <summary>
    ''' Another parameterless OrderHeader query. Like the one above, its body only routes to its own
    ''' entry, so the selection of rows is not made in this class.
    ''' </summary>
    Public Function ShipCitiesDifferentThanCustomerCity() As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of OrderHeader)
        Return CType(Me.Details.Methods.ShipCitiesDifferentThanCustomerCity.CreateInvocation(), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.IDataServiceQueryable(Of OrderHeader))).Execute()
    End Function
    
    ''' <summary>
    ''' Parameterless query over OrderDetail, backed by the CreateQueryMethod stored in
    ''' DetailsClass._DiscountedOrderDetails.
    ''' </summary>
    Public Function DiscountedOrderDetails() As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of OrderDetail)
        Return CType(Me.Details.Methods.DiscountedOrderDetails.CreateInvocation(), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.IDataServiceQueryable(Of OrderDetail))).Execute()
    End Function
    
    ''' <summary>
    ''' The only query here that takes an argument. CustomerId is a nullable integer passed to
    ''' CreateInvocation unchanged, with no check in this method, so how Nothing is treated is up to
    ''' the invoked entry.
    ''' </summary>
    Public Function OrdersByCustomerIdQuery(ByVal CustomerId As Global.System.Nullable(Of Integer)) As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of OrderHeader)
        ' The CustomerId value is bound into the invocation before Execute runs. The result is
        ' narrowed to a queryable of OrderHeader, the same shape as the parameterless OrderHeader
        ' queries.
        Return CType(Me.Details.Methods.OrdersByCustomerIdQuery.CreateInvocation(CustomerId), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.IDataServiceQueryable(Of OrderHeader))).Execute()
    End Function
    
    ''' <summary>
    ''' Parameterless query over Customer. Any ranking or cut-off is not computed here; this method
    ''' only invokes the MostActiveCustomers entry.
    ''' </summary>
    Public Function MostActiveCustomers() As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of Customer)
        Return CType(Me.Details.Methods.MostActiveCustomers.CreateInvocation(), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.IDataServiceQueryable(Of Customer))).Execute()
    End Function
    
    ''' <summary>
    ''' Parameterless Customer query. No ordering is applied in this body, so the result order is
    ''' whatever the invoked entry yields.
    ''' </summary>
    Public Function SortedCustomersQuery() As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of Customer)
        Return CType(Me.Details.Methods.SortedCustomersQuery.CreateInvocation(), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.IDataServiceQueryable(Of Customer))).Execute()
    End Function
    
    ''' <summary>
    ''' Details object for the service. It owns the private storage for every entity set and method
    ''' and exposes them through the typed PropertySet and MethodSet views. NotInheritable keeps the
    ''' set of storage fields fixed, and EditorBrowsable Never hides the class from IntelliSense
    ''' without changing its accessibility.
    ''' </summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of ApplicationData, ApplicationData.DetailsClass, ApplicationData.DetailsClass.PropertySet, ApplicationData.DetailsClass.MethodSet)
        
        ''' <summary>
        ''' Storage for the Customers entity set. It is private, yet the framework reaches it
        ''' through PropertySetProperties._Customers_Stub, because a nested class may use its outer
        ''' class's private members. DebuggerBrowsable Never hides the field from debugger variable
        ''' windows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Customers As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, Customer).Data
        
        ''' <summary>
        ''' Storage for the Invoices set. Its only use in this file is in
        ''' PropertySetProperties._Invoices_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Invoices As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, Invoice).Data
        
        ''' <summary>
        ''' Storage for the OrderDetails set, passed to the framework only by _OrderDetails_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _OrderDetails As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail).Data
        
        ''' <summary>
        ''' Storage for the OrderHeaders set, passed to the framework only by _OrderHeaders_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _OrderHeaders As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Data
        
        ''' <summary>
        ''' Storage for the Products set. It is the last of the five entity-set fields that match
        ''' the five entries in PropertySetProperties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Products As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, Product).Data
        
        ''' <summary>
        ''' Storage for the Customers_Single scalar method. It is paired with
        ''' MethodSetProperties._Customers_Single_Stub, the only code in this file that passes it
        ''' on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Customers_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer).Data
        
        ''' <summary>
        ''' Each scalar method, including the SingleOrDefault variants, has its own storage field,
        ''' so the two Customer lookups never share state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Customers_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer).Data
        
        ''' <summary>
        ''' Backing data for Invoices_Single. The type argument Invoice must agree with both the
        ''' entry and the stub's callback type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Invoices_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Invoice).Data
        
        ''' <summary>
        ''' Backing data for Invoices_SingleOrDefault, reached through
        ''' _Invoices_SingleOrDefault_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Invoices_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Invoice).Data
        
        ''' <summary>
        ''' Backing data for OrderDetails_Single, reached through _OrderDetails_Single_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _OrderDetails_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail).Data
        
        ''' <summary>
        ''' Backing data for OrderDetails_SingleOrDefault, reached through
        ''' _OrderDetails_SingleOrDefault_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _OrderDetails_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail).Data
        
        ''' <summary>
        ''' Backing data for OrderHeaders_Single, reached through _OrderHeaders_Single_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _OrderHeaders_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Data
        
        ''' <summary>
        ''' Backing data for OrderHeaders_SingleOrDefault, reached through
        ''' _OrderHeaders_SingleOrDefault_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _OrderHeaders_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Data
        
        ''' <summary>
        ''' Backing data for Products_Single, reached through _Products_Single_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Products_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Product).Data
        
        ''' <summary>
        ''' Backing data for Products_SingleOrDefault. It is the last of the ten
        ''' CreateScalarQueryMethod fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Products_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Product).Data
        
        ''' <summary>
        ''' From here on the fields hold CreateQueryMethod data rather than CreateScalarQueryMethod
        ''' data. These six fields back the six methods that return IDataServiceQueryable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _OrdersFromTheUnitedStatesQuery As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Data
        
        ''' <summary>
        ''' Second OrderHeader query field, used only by _ShipCitiesDifferentThanCustomerCity_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _ShipCitiesDifferentThanCustomerCity As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Data
        
        ''' <summary>
        ''' The only query field typed on OrderDetail.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _DiscountedOrderDetails As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail).Data
        
        ''' <summary>
        ''' Backs the parameterised OrdersByCustomerIdQuery. The field type does not record the
        ''' parameter; the CustomerId value travels in the invocation instead.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _OrdersByCustomerIdQuery As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Data
        
        ''' <summary>
        ''' One of two Customer query fields, used only by _MostActiveCustomers_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _MostActiveCustomers As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer).Data
        
        ''' <summary>
        ''' Backs SortedCustomersQuery, reached through _SortedCustomersQuery_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _SortedCustomersQuery As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer).Data
        
        ''' <summary>
        ''' Shared constructor that exists only to force initialization of the two descriptor
        ''' classes. Having an explicit shared constructor also guarantees it runs before
        ''' DetailsClass's shared state is first used.
        ''' </summary>
        Shared Sub New()
            ' Reading this shared field makes MethodSetProperties run its shared field
            ' initializers, so all sixteen method entries and their stub delegates are built
            ' before DetailsClass finishes its shared initialization. The local variable is never
            ' read afterwards; only the field access matters.
            Dim methodEntry As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer).Entry = ApplicationData.DetailsClass.MethodSetProperties.Customers_Single
            ' The same for PropertySetProperties: reading Customers builds all five entity-set
            ' entries. Without these two lines, entry creation would wait until those classes are
            ' first touched elsewhere.
            Dim propertyEntry As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, Customer).Entry = ApplicationData.DetailsClass.PropertySetProperties.Customers
        End Sub
        
        ''' <summary>
        ''' Instance constructor that only calls the base constructor. The storage fields start at
        ''' their default values until the framework works with them through the stubs.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base Methods member and re-exposes it typed as MethodSet, the type
        ''' argument given to the base class. This is what lets ApplicationData write
        ''' Me.Details.Methods.Customers_Single.
        ''' </summary>
        Public Shadows ReadOnly Property Methods() As ApplicationData.DetailsClass.MethodSet
            Get
                ' Returns the base object itself, not a copy, so the descriptors seen through this
                ' property are the ones the base class holds.
                Return MyBase.Methods
            End Get
        End Property
        
        ''' <summary>
        ''' Typed view of the entity-set descriptors, mirroring Methods. Shadows replaces the base
        ''' member's declared type for callers that go through DetailsClass.
        ''' </summary>
        Public Shadows ReadOnly Property Properties() As ApplicationData.DetailsClass.PropertySet
            Get
                ' Returns the base Properties value as PropertySet. The GetItem lookups in
                ' PropertySet then resolve the individual entries.
                Return MyBase.Properties
            End Get
        End Property
        
        ''' <summary>
        ''' Typed lookup surface for every method descriptor. Each property passes a shared entry
        ''' from MethodSetProperties to the base GetItem and narrows the result to the concrete
        ''' method type.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
        Public NotInheritable Class MethodSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceMethodSet(Of ApplicationData, ApplicationData.DetailsClass)
            
            ''' <summary>
            ''' Only runs the base constructor. The class holds no fields of its own, and every
            ''' lookup goes through the base GetItem.
            ''' </summary>
            Public Sub New()
                MyBase.New
            End Sub
            
            ''' <summary>
            ''' Descriptor for the Customers_Single method, consumed by
            ''' ApplicationData.Customers_Single via CreateInvocation.
            ''' </summary>
            Public ReadOnly Property Customers_Single() As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer)
                Get
                    ' Looks up the descriptor by passing the shared entry to GetItem, then narrows
                    ' it with TryCast. If the stored item is not of the expected type, the result
                    ' is Nothing rather than an exception, and the failure surfaces later as a
                    ' NullReferenceException in the caller.
                    Return TryCast(MyBase.GetItem(ApplicationData.DetailsClass.MethodSetProperties.Customers_Single), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer))
                End Get
            End Property
            
            ''' <summary>
            ''' Uses the same Customer scalar type as Customers_Single. Only the entry passed to
            ''' GetItem tells the two apart.
            ''' </summary>
            Public ReadOnly Property Customers_SingleOrDefault() As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer)
                Get
                    Return TryCast(MyBase.GetItem(ApplicationData.DetailsClass.MethodSetProperties.Customers_SingleOrDefault), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer))
                End Get
            End Property
            
            ''' <summary>
            ''' Descriptor for Invoices_Single. The entry and the TryCast target must carry the same
            ''' Invoice type argument, or the lookup yields Nothing.
            ''' </summary>
            Public ReadOnly Property Invoices_Single() As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Invoice)
                Get
                    Return TryCast(MyBase.GetItem(ApplicationData.DetailsClass.MethodSetProperties.Invoices_Single), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Invoice))
                End Get
            End Property
            
            ''' <summary>
            ''' Descriptor for Invoices_SingleOrDefault, looked up by its own entry.
            ''' </summary>
            Public ReadOnly Property Invoices_SingleOrDefault() As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Invoice)
                Get
                    Return TryCast(MyBase.GetItem(ApplicationData.DetailsClass.MethodSetProperties.Invoices_SingleOrDefault), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Invoice))
                End Get
            End Property
            
            ''' <summary>
            ''' Descriptor for OrderDetails_Single, typed on OrderDetail.
            ''' </summary>
            Public ReadOnly Property OrderDetails_Single() As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail)
                Get
                    Return TryCast(MyBase.GetItem(ApplicationData.DetailsClass.MethodSetProperties.OrderDetails_Single), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail))
                End Get
            End Property
            
            ''' <summary>
            ''' Descriptor for OrderDetails_SingleOrDefault, typed on OrderDetail.
            ''' </summary>
            Public ReadOnly Property OrderDetails_SingleOrDefault() As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail)
                Get
                    Return TryCast(MyBase.GetItem(ApplicationData.DetailsClass.MethodSetProperties.OrderDetails_SingleOrDefault), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail))
                End Get
            End Property
            
            ''' <summary>
            ''' Descriptor for OrderHeaders_Single, typed on OrderHeader.
            ''' </summary>
            Public ReadOnly Property OrderHeaders_Single() As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader)
                Get
                    Return TryCast(MyBase.GetItem(ApplicationData.DetailsClass.MethodSetProperties.OrderHeaders_Single), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader))
                End Get
            End Property
            
            ''' <summary>
            ''' Descriptor for OrderHeaders_SingleOrDefault, typed on OrderHeader.
            ''' </summary>
            Public ReadOnly Property OrderHeaders_SingleOrDefault() As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader)
                Get
                    Return TryCast(MyBase.GetItem(ApplicationData.DetailsClass.MethodSetProperties.OrderHeaders_SingleOrDefault), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader))
                End Get
            End Property
            
            ''' <summary>
            ''' Descriptor for Products_Single, typed on Product.
            ''' </summary>
            Public ReadOnly Property Products_Single() As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Product)
                Get
                    Return TryCast(MyBase.GetItem(ApplicationData.DetailsClass.MethodSetProperties.Products_Single), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Product))
                End Get
            End Property
            
            ''' <summary>
            ''' Descriptor for Products_SingleOrDefault. It is the last of the scalar lookups.
            ''' </summary>
            Public ReadOnly Property Products_SingleOrDefault() As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Product)
                Get
                    Return TryCast(MyBase.GetItem(ApplicationData.DetailsClass.MethodSetProperties.Products_SingleOrDefault), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Product))
                End Get
            End Property
            
            ''' <summary>
            ''' The query descriptors from here on are CreateQueryMethod rather than
            ''' CreateScalarQueryMethod. Their invocations produce queryables instead of single
            ''' entities.
            ''' </summary>
            Public ReadOnly Property OrdersFromTheUnitedStatesQuery() As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader)
                Get
                    ' TryCast to CreateQueryMethod(..., OrderHeader). A mismatch with the entry's
                    ' declared type would return Nothing.
                    Return TryCast(MyBase.GetItem(ApplicationData.DetailsClass.MethodSetProperties.OrdersFromTheUnitedStatesQuery), Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader))
                End Get
            End Property
            
            ''' <summary>
            ''' Descriptor for the second OrderHeader query.
            ''' </summary>
            Public ReadOnly Property ShipCitiesDifferentThanCustomerCity() As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader)
                Get
                    Return TryCast(MyBase.GetItem(ApplicationData.DetailsClass.MethodSetProperties.ShipCitiesDifferentThanCustomerCity), Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader))
                End Get
            End Property
            
            ''' <summary>
            ''' Descriptor for the OrderDetail query, consumed by
            ''' ApplicationData.DiscountedOrderDetails.
            ''' </summary>
            Public ReadOnly Property DiscountedOrderDetails() As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail)
                Get
                    Return TryCast(MyBase.GetItem(ApplicationData.DetailsClass.MethodSetProperties.DiscountedOrderDetails), Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail))
                End Get
            End Property
            
            ''' <summary>
            ''' Descriptor for the CustomerId query. The descriptor type carries no parameter list;
            ''' the argument is supplied later through CreateInvocation(CustomerId).
            ''' </summary>
            Public ReadOnly Property OrdersByCustomerIdQuery() As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader)
                Get
                    Return TryCast(MyBase.GetItem(ApplicationData.DetailsClass.MethodSetProperties.OrdersByCustomerIdQuery), Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader))
                End Get
            End Property
            
            ''' <summary>
            ''' Descriptor for the first Customer query.
            ''' </summary>
            Public ReadOnly Property MostActiveCustomers() As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer)
                Get
                    Return TryCast(MyBase.GetItem(ApplicationData.DetailsClass.MethodSetProperties.MostActiveCustomers), Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer))
                End Get
            End Property
            
            ''' <summary>
            ''' Descriptor for the second Customer query. It is the last entry in MethodSet.
            ''' </summary>
            Public ReadOnly Property SortedCustomersQuery() As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer)
                Get
                    Return TryCast(MyBase.GetItem(ApplicationData.DetailsClass.MethodSetProperties.SortedCustomersQuery), Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer))
                End Get
            End Property
        End Class
        
        ''' <summary>
        ''' Typed lookup surface for the five entity-set descriptors, used as the PropertySet type
        ''' argument of DetailsClass's base.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Base.DataServicePropertySet(Of ApplicationData, ApplicationData.DetailsClass)
            
            ''' <summary>
            ''' Only runs the base constructor.
            ''' </summary>
            Public Sub New()
                MyBase.New
            End Sub
            
            ''' <summary>
            ''' Looks up the Customers descriptor through GetItem and narrows it with TryCast, so a
            ''' type mismatch yields Nothing.
            ''' </summary>
            Public ReadOnly Property Customers() As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, Customer)
                Get
                    Return TryCast(MyBase.GetItem(ApplicationData.DetailsClass.PropertySetProperties.Customers), Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, Customer))
                End Get
            End Property
            
            ''' <summary>
            ''' Invoices descriptor, typed DataServiceEntitySetProperty(..., Invoice).
            ''' </summary>
            Public ReadOnly Property Invoices() As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, Invoice)
                Get
                    Return TryCast(MyBase.GetItem(ApplicationData.DetailsClass.PropertySetProperties.Invoices), Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, Invoice))
                End Get
            End Property
            
            ''' <summary>
            ''' OrderDetails descriptor, typed DataServiceEntitySetProperty(..., OrderDetail).
            ''' </summary>
            Public ReadOnly Property OrderDetails() As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail)
                Get
                    Return TryCast(MyBase.GetItem(ApplicationData.DetailsClass.PropertySetProperties.OrderDetails), Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail))
                End Get
            End Property
            
            ''' <summary>
            ''' OrderHeaders descriptor, typed DataServiceEntitySetProperty(..., OrderHeader).
            ''' </summary>
            Public ReadOnly Property OrderHeaders() As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader)
                Get
                    Return TryCast(MyBase.GetItem(ApplicationData.DetailsClass.PropertySetProperties.OrderHeaders), Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader))
                End Get
            End Property
            
            ''' <summary>
            ''' Products descriptor. It closes the five-property set, matching the five entries in
            ''' PropertySetProperties.
            ''' </summary>
            Public ReadOnly Property Products() As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, Product)
                Get
                    Return TryCast(MyBase.GetItem(ApplicationData.DetailsClass.PropertySetProperties.Products), Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, Product))
                End Get
            End Property
        End Class
        
        ''' <summary>
        ''' Holds one shared, read-only Entry per method, each pairing a name with a stub delegate.
        ''' Friend limits access to this assembly. ReadOnly shared fields are assigned once during
        ''' type initialization, which the DetailsClass shared constructor triggers.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Friend Class MethodSetProperties
            
            ''' <summary>
            ''' The name string is the same text as the field, the storage field and the public
            ''' method. Renaming one without the others leaves them out of step. The DetailsStub
            ''' wraps _Customers_Single_Stub so the framework can reach private storage without
            ''' reflection.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Customers_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer).Entry("Customers_Single", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer).Data)(AddressOf _Customers_Single_Stub))
            
            ''' <summary>
            ''' Entry for Customers_SingleOrDefault. It has its own stub and storage field, separate
            ''' from Customers_Single.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Customers_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer).Entry("Customers_SingleOrDefault", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer).Data)(AddressOf _Customers_SingleOrDefault_Stub))
            
            ''' <summary>
            ''' Entry for Invoices_Single, bound to _Invoices_Single_Stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Invoices_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Invoice).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Invoice).Entry("Invoices_Single", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Invoice).Data)(AddressOf _Invoices_Single_Stub))
            
            ''' <summary>
            ''' Entry for Invoices_SingleOrDefault, bound to _Invoices_SingleOrDefault_Stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Invoices_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Invoice).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Invoice).Entry("Invoices_SingleOrDefault", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Invoice).Data)(AddressOf _Invoices_SingleOrDefault_Stub))
            
            ''' <summary>
            ''' Entry for OrderDetails_Single, bound to _OrderDetails_Single_Stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly OrderDetails_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail).Entry("OrderDetails_Single", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail).Data)(AddressOf _OrderDetails_Single_Stub))
            
            ''' <summary>
            ''' Entry for OrderDetails_SingleOrDefault, bound to _OrderDetails_SingleOrDefault_Stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly OrderDetails_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail).Entry("OrderDetails_SingleOrDefault", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail).Data)(AddressOf _OrderDetails_SingleOrDefault_Stub))
            
            ''' <summary>
            ''' Entry for OrderHeaders_Single, bound to _OrderHeaders_Single_Stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly OrderHeaders_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Entry("OrderHeaders_Single", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Data)(AddressOf _OrderHeaders_Single_Stub))
            
            ''' <summary>
            ''' Entry for OrderHeaders_SingleOrDefault, bound to _OrderHeaders_SingleOrDefault_Stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly OrderHeaders_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Entry("OrderHeaders_SingleOrDefault", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Data)(AddressOf _OrderHeaders_SingleOrDefault_Stub))
            
            ''' <summary>
            ''' Entry for Products_Single, bound to _Products_Single_Stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Products_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Product).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Product).Entry("Products_Single", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Product).Data)(AddressOf _Products_Single_Stub))
            
            ''' <summary>
            ''' Entry for Products_SingleOrDefault. It is the tenth and last scalar entry.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Products_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Product).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Product).Entry("Products_SingleOrDefault", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Product).Data)(AddressOf _Products_SingleOrDefault_Stub))
            
            ''' <summary>
            ''' First query entry. It uses CreateQueryMethod(...).Entry and a stub whose callback
            ''' carries CreateQueryMethod data rather than scalar data.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly OrdersFromTheUnitedStatesQuery As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Entry("OrdersFromTheUnitedStatesQuery", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Data)(AddressOf _OrdersFromTheUnitedStatesQuery_Stub))
            
            ''' <summary>
            ''' Entry for ShipCitiesDifferentThanCustomerCity, bound to its own stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly ShipCitiesDifferentThanCustomerCity As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Entry("ShipCitiesDifferentThanCustomerCity", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Data)(AddressOf _ShipCitiesDifferentThanCustomerCity_Stub))
            
            ''' <summary>
            ''' Entry for DiscountedOrderDetails. It is the only query entry typed on OrderDetail.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly DiscountedOrderDetails As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail).Entry("DiscountedOrderDetails", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail).Data)(AddressOf _DiscountedOrderDetails_Stub))
            
            ''' <summary>
            ''' Entry for OrdersByCustomerIdQuery. Although the method takes CustomerId, the entry
            ''' is built with only a name and stub, like the parameterless ones.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly OrdersByCustomerIdQuery As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Entry("OrdersByCustomerIdQuery", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Data)(AddressOf _OrdersByCustomerIdQuery_Stub))
            
            ''' <summary>
            ''' Entry for MostActiveCustomers, typed on Customer.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly MostActiveCustomers As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer).Entry("MostActiveCustomers", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer).Data)(AddressOf _MostActiveCustomers_Stub))
            
            ''' <summary>
            ''' Entry for SortedCustomersQuery. It is the sixteenth and final method entry.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly SortedCustomersQuery As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer).Entry("SortedCustomersQuery", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer).Data)(AddressOf _SortedCustomersQuery_Stub))
            
            ''' <summary>
            ''' The class is only used through its shared members in this file; this constructor
            ''' just runs the base constructor.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
            
            ''' <summary>
            ''' Stub shape shared by every method entry: the framework supplies a callback, the
            ''' DetailsClass instance and an opaque serviceFrames value. The stub adds the one thing
            ''' the framework cannot reach, the private field.
            ''' </summary>
            Private Shared Sub _Customers_Single_Stub(ByVal detailsContext As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer).Data), ByVal d As ApplicationData.DetailsClass, ByVal serviceFrames As Object)
                ' Passes d._Customers_Single to the callback along with d and serviceFrames
                ' unchanged. This nested class can read the private field of its outer class
                ' directly.
                detailsContext.Invoke(d, d._Customers_Single, serviceFrames)
            End Sub
            
            Private Shared Sub _Customers_SingleOrDefault_Stub(ByVal detailsContext As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer).Data), ByVal d As ApplicationData.DetailsClass, ByVal serviceFrames As Object)
                ' Hands over the Customers_SingleOrDefault storage field.
                detailsContext.Invoke(d, d._Customers_SingleOrDefault, serviceFrames)
            End Sub
            
            Private Shared Sub _Invoices_Single_Stub(ByVal detailsContext As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Invoice).Data), ByVal d As ApplicationData.DetailsClass, ByVal serviceFrames As Object)
                ' Hands over the Invoices_Single storage field.
                detailsContext.Invoke(d, d._Invoices_Single, serviceFrames)
            End Sub
            
            Private Shared Sub _Invoices_SingleOrDefault_Stub(ByVal detailsContext As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Invoice).Data), ByVal d As ApplicationData.DetailsClass, ByVal serviceFrames As Object)
                ' Hands over the Invoices_SingleOrDefault storage field.
                detailsContext.Invoke(d, d._Invoices_SingleOrDefault, serviceFrames)
            End Sub
            
            Private Shared Sub _OrderDetails_Single_Stub(ByVal detailsContext As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail).Data), ByVal d As ApplicationData.DetailsClass, ByVal serviceFrames As Object)
                ' Hands over the OrderDetails_Single storage field.
                detailsContext.Invoke(d, d._OrderDetails_Single, serviceFrames)
            End Sub
            
            Private Shared Sub _OrderDetails_SingleOrDefault_Stub(ByVal detailsContext As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail).Data), ByVal d As ApplicationData.DetailsClass, ByVal serviceFrames As Object)
                ' Hands over the OrderDetails_SingleOrDefault storage field.
                detailsContext.Invoke(d, d._OrderDetails_SingleOrDefault, serviceFrames)
            End Sub
            
            Private Shared Sub _OrderHeaders_Single_Stub(ByVal detailsContext As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Data), ByVal d As ApplicationData.DetailsClass, ByVal serviceFrames As Object)
                ' Hands over the OrderHeaders_Single storage field.
                detailsContext.Invoke(d, d._OrderHeaders_Single, serviceFrames)
            End Sub
            
            Private Shared Sub _OrderHeaders_SingleOrDefault_Stub(ByVal detailsContext As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Data), ByVal d As ApplicationData.DetailsClass, ByVal serviceFrames As Object)
                ' Hands over the OrderHeaders_SingleOrDefault storage field.
                detailsContext.Invoke(d, d._OrderHeaders_SingleOrDefault, serviceFrames)
            End Sub
            
            Private Shared Sub _Products_Single_Stub(ByVal detailsContext As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Product).Data), ByVal d As ApplicationData.DetailsClass, ByVal serviceFrames As Object)
                ' Hands over the Products_Single storage field.
                detailsContext.Invoke(d, d._Products_Single, serviceFrames)
            End Sub
            
            Private Shared Sub _Products_SingleOrDefault_Stub(ByVal detailsContext As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Product).Data), ByVal d As ApplicationData.DetailsClass, ByVal serviceFrames As Object)
                ' Hands over the Products_SingleOrDefault storage field.
                detailsContext.Invoke(d, d._Products_SingleOrDefault, serviceFrames)
            End Sub
            
            ''' <summary>
            ''' Query stubs have the same shape as the scalar ones; only the callback's data type
            ''' changes to CreateQueryMethod data.
            ''' </summary>
            Private Shared Sub _OrdersFromTheUnitedStatesQuery_Stub(ByVal detailsContext As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Data), ByVal d As ApplicationData.DetailsClass, ByVal serviceFrames As Object)
                ' Hands over the OrdersFromTheUnitedStatesQuery storage field.
                detailsContext.Invoke(d, d._OrdersFromTheUnitedStatesQuery, serviceFrames)
            End Sub
            
            Private Shared Sub _ShipCitiesDifferentThanCustomerCity_Stub(ByVal detailsContext As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Data), ByVal d As ApplicationData.DetailsClass, ByVal serviceFrames As Object)
                ' Hands over the ShipCitiesDifferentThanCustomerCity storage field.
                detailsContext.Invoke(d, d._ShipCitiesDifferentThanCustomerCity, serviceFrames)
            End Sub
            
            Private Shared Sub _DiscountedOrderDetails_Stub(ByVal detailsContext As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail).Data), ByVal d As ApplicationData.DetailsClass, ByVal serviceFrames As Object)
                ' Hands over the DiscountedOrderDetails storage field.
                detailsContext.Invoke(d, d._DiscountedOrderDetails, serviceFrames)
            End Sub
            
            Private Shared Sub _OrdersByCustomerIdQuery_Stub(ByVal detailsContext As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Data), ByVal d As ApplicationData.DetailsClass, ByVal serviceFrames As Object)
                ' Hands over the OrdersByCustomerIdQuery storage field. The CustomerId argument is
                ' not seen here; only storage passes through the stub.
                detailsContext.Invoke(d, d._OrdersByCustomerIdQuery, serviceFrames)
            End Sub
            
            Private Shared Sub _MostActiveCustomers_Stub(ByVal detailsContext As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer).Data), ByVal d As ApplicationData.DetailsClass, ByVal serviceFrames As Object)
                ' Hands over the MostActiveCustomers storage field.
                detailsContext.Invoke(d, d._MostActiveCustomers, serviceFrames)
            End Sub
            
            Private Shared Sub _SortedCustomersQuery_Stub(ByVal detailsContext As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, ApplicationData.DetailsClass, Customer).Data), ByVal d As ApplicationData.DetailsClass, ByVal serviceFrames As Object)
                ' Hands over the SortedCustomersQuery storage field. It is the last method stub.
                detailsContext.Invoke(d, d._SortedCustomersQuery, serviceFrames)
            End Sub
        End Class
        
        ''' <summary>
        ''' Holds one shared, read-only Entry per entity set, used by both ApplicationData's set
        ''' properties and PropertySet's lookups. It is initialized when DetailsClass's shared
        ''' constructor reads Customers.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Class PropertySetProperties
            
            ''' <summary>
            ''' Entry for the Customers set, named with the same text as the property. The stub
            ''' delegate lets the framework reach DetailsClass._Customers.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Customers As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, Customer).Entry = New Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, Customer).Entry("Customers", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, Customer).Data)(AddressOf _Customers_Stub))
            
            ''' <summary>
            ''' Entry for the Invoices set, bound to _Invoices_Stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Invoices As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, Invoice).Entry = New Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, Invoice).Entry("Invoices", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, Invoice).Data)(AddressOf _Invoices_Stub))
            
            ''' <summary>
            ''' Entry for the OrderDetails set, bound to _OrderDetails_Stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly OrderDetails As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail).Entry = New Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail).Entry("OrderDetails", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail).Data)(AddressOf _OrderDetails_Stub))
            
            ''' <summary>
            ''' Entry for the OrderHeaders set, bound to _OrderHeaders_Stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly OrderHeaders As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Entry = New Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Entry("OrderHeaders", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Data)(AddressOf _OrderHeaders_Stub))
            
            ''' <summary>
            ''' Entry for the Products set. It is the fifth and last entity-set entry.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Products As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, Product).Entry = New Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, Product).Entry("Products", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, Product).Data)(AddressOf _Products_Stub))
            
            ''' <summary>
            ''' Only runs the base constructor; every member used elsewhere is shared.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
            
            ''' <summary>
            ''' Entity-set stub: same callback pattern as the method stubs, with
            ''' DataServiceEntitySetProperty data in place of method data.
            ''' </summary>
            Private Shared Sub _Customers_Stub(ByVal detailsContext As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, Customer).Data), ByVal d As ApplicationData.DetailsClass, ByVal serviceFrames As Object)
                ' Passes the private _Customers field with the instance and serviceFrames
                ' unchanged.
                detailsContext.Invoke(d, d._Customers, serviceFrames)
            End Sub
            
            Private Shared Sub _Invoices_Stub(ByVal detailsContext As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, Invoice).Data), ByVal d As ApplicationData.DetailsClass, ByVal serviceFrames As Object)
                ' Passes the private _Invoices field.
                detailsContext.Invoke(d, d._Invoices, serviceFrames)
            End Sub
            
            Private Shared Sub _OrderDetails_Stub(ByVal detailsContext As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, OrderDetail).Data), ByVal d As ApplicationData.DetailsClass, ByVal serviceFrames As Object)
                ' Passes the private _OrderDetails field.
                detailsContext.Invoke(d, d._OrderDetails, serviceFrames)
            End Sub
            
            Private Shared Sub _OrderHeaders_Stub(ByVal detailsContext As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, OrderHeader).Data), ByVal d As ApplicationData.DetailsClass, ByVal serviceFrames As Object)
                ' Passes the private _OrderHeaders field.
                detailsContext.Invoke(d, d._OrderHeaders, serviceFrames)
            End Sub
            
            Private Shared Sub _Products_Stub(ByVal detailsContext As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of ApplicationData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, ApplicationData.DetailsClass, Product).Data), ByVal d As ApplicationData.DetailsClass, ByVal serviceFrames As Object)
                ' Passes the private _Products field. Every storage field in DetailsClass now has
                ' exactly one stub that reaches it.
                detailsContext.Invoke(d, d._Products, serviceFrames)
            End Sub
        End Class
    End Class
    
End Class
