' Exposes the application's data tables to the LightSwitch data service as composable LINQ
' queries, and builds the entity objects and the Entity Framework context behind them. Each entity
' has an _All query that reads its table directly, plus _Single and _SingleOrDefault queries that
' filter that _All query by Id. The named queries further down, such as the order, discount and
' sorted-customer queries, also start from an _All query and add filters or ordering. The
' overrides at the end create entity instances and the object context when the base class asks for
' them.
Imports Microsoft.LightSwitch.Framework


Namespace LightSwitchApplication.Implementation
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Class ApplicationDataServiceImplementation
        Inherits Microsoft.LightSwitch.ServerGenerated.Implementation.DataServiceImplementation(Of Global.ApplicationData.Implementation.ApplicationDataObjectContext)

        ''' <summary>
        ''' The data service is passed straight to the base class, which uses it to run the queries
        ''' below.
        ''' </summary>
        Public Sub New(ByVal dataService As Microsoft.LightSwitch.IDataService)
            MyBase.New(dataService)
        End Sub

        ''' <summary>
        ''' Both lookups by Id build the same filter. Because of the Id.HasValue guard, a Nothing Id
        ''' gives an empty result instead of a comparison against null. The "Customers_All" string
        ''' must match the _All method name, and a rename would not be caught by the compiler.
        ''' </summary>
        Public Function Customers_Single(ByVal Id As System.Nullable(Of Integer)) As System.Linq.IQueryable(Of Global.ApplicationData.Implementation.Customer)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Customer)("Customers_All").Where(Function(c As Global.ApplicationData.Implementation.Customer) Id.HasValue AndAlso c.Id = Id)
        End Function

        Public Function Customers_SingleOrDefault(ByVal Id As System.Nullable(Of Integer)) As System.Linq.IQueryable(Of Global.ApplicationData.Implementation.Customer)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Customer)("Customers_All").Where(Function(c As Global.ApplicationData.Implementation.Customer) Id.HasValue AndAlso c.Id = Id)
        End Function

        ''' <summary>
        ''' Each _All query reads from the bracketed entity set name, and every other query in this
        ''' class is built on top of one of them.
        ''' </summary>
        Public Function Customers_All() As System.Linq.IQueryable(Of Global.ApplicationData.Implementation.Customer)
            Return MyBase.CreateQuery(Of Global.ApplicationData.Implementation.Customer)("[Customers]").AsQueryable
        End Function

        ''' <summary>
        ''' This follows the same pattern as the customer lookups: it filters Invoices_All by Id,
        ''' and a Nothing Id returns no rows.
        ''' </summary>
        Public Function Invoices_Single(ByVal Id As System.Nullable(Of Integer)) As System.Linq.IQueryable(Of Global.ApplicationData.Implementation.Invoice)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Invoice)("Invoices_All").Where(Function(i As Global.ApplicationData.Implementation.Invoice) Id.HasValue AndAlso i.Id = Id)
        End Function

        Public Function Invoices_SingleOrDefault(ByVal Id As System.Nullable(Of Integer)) As System.Linq.IQueryable(Of Global.ApplicationData.Implementation.Invoice)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Invoice)("Invoices_All").Where(Function(i As Global.ApplicationData.Implementation.Invoice) Id.HasValue AndAlso i.Id = Id)
        End Function

        Public Function Invoices_All() As System.Linq.IQueryable(Of Global.ApplicationData.Implementation.Invoice)
            Return MyBase.CreateQuery(Of Global.ApplicationData.Implementation.Invoice)("[Invoices]").AsQueryable
        End Function

        ''' <summary>
        ''' This filters OrderDetails_All by Id, and a Nothing Id gives an empty result.
        ''' </summary>
        Public Function OrderDetails_Single(ByVal Id As System.Nullable(Of Integer)) As System.Linq.IQueryable(Of Global.ApplicationData.Implementation.OrderDetail)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderDetail)("OrderDetails_All").Where(Function(o As Global.ApplicationData.Implementation.OrderDetail) Id.HasValue AndAlso o.Id = Id)
        End Function

        Public Function OrderDetails_SingleOrDefault(ByVal Id As System.Nullable(Of Integer)) As System.Linq.IQueryable(Of Global.ApplicationData.Implementation.OrderDetail)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderDetail)("OrderDetails_All").Where(Function(o As Global.ApplicationData.Implementation.OrderDetail) Id.HasValue AndAlso o.Id = Id)
        End Function

        Public Function OrderDetails_All() As System.Linq.IQueryable(Of Global.ApplicationData.Implementation.OrderDetail)
            Return MyBase.CreateQuery(Of Global.ApplicationData.Implementation.OrderDetail)("[OrderDetails]").AsQueryable
        End Function

        ''' <summary>
        ''' This filters OrderHeaders_All by Id. The named order queries below reuse the same base
        ''' query.
        ''' </summary>
        Public Function OrderHeaders_Single(ByVal Id As System.Nullable(Of Integer)) As System.Linq.IQueryable(Of Global.ApplicationData.Implementation.OrderHeader)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderHeader)("OrderHeaders_All").Where(Function(o As Global.ApplicationData.Implementation.OrderHeader) Id.HasValue AndAlso o.Id = Id)
        End Function

        Public Function OrderHeaders_SingleOrDefault(ByVal Id As System.Nullable(Of Integer)) As System.Linq.IQueryable(Of Global.ApplicationData.Implementation.OrderHeader)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderHeader)("OrderHeaders_All").Where(Function(o As Global.ApplicationData.Implementation.OrderHeader) Id.HasValue AndAlso o.Id = Id)
        End Function

        Public Function OrderHeaders_All() As System.Linq.IQueryable(Of Global.ApplicationData.Implementation.OrderHeader)
            Return MyBase.CreateQuery(Of Global.ApplicationData.Implementation.OrderHeader)("[OrderHeaders]").AsQueryable
        End Function

        ''' <summary>
        ''' This filters Products_All by Id, and a Nothing Id gives an empty result.
        ''' </summary>
        Public Function Products_Single(ByVal Id As System.Nullable(Of Integer)) As System.Linq.IQueryable(Of Global.ApplicationData.Implementation.Product)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Product)("Products_All").Where(Function(p As Global.ApplicationData.Implementation.Product) Id.HasValue AndAlso p.Id = Id)
        End Function

        Public Function Products_SingleOrDefault(ByVal Id As System.Nullable(Of Integer)) As System.Linq.IQueryable(Of Global.ApplicationData.Implementation.Product)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Product)("Products_All").Where(Function(p As Global.ApplicationData.Implementation.Product) Id.HasValue AndAlso p.Id = Id)
        End Function

        Public Function Products_All() As System.Linq.IQueryable(Of Global.ApplicationData.Implementation.Product)
            Return MyBase.CreateQuery(Of Global.ApplicationData.Implementation.Product)("[Products]").AsQueryable
        End Function

        ''' <summary>
        ''' An order is kept only when its customer's country equals the literal and its Freight is
        ''' present and at least 100. For example, freight of 100 passes, 99.99 fails, and a Nothing
        ''' freight fails because of the HasValue check.
        ''' </summary>
        Public Function OrdersFromTheUnitedStatesQuery() As System.Linq.IQueryable(Of Global.ApplicationData.Implementation.OrderHeader)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderHeader)("OrderHeaders_All").Where(Function(o As Global.ApplicationData.Implementation.OrderHeader) o.Customer.Country.CompareTo("United States") = 0 AndAlso o.Freight.HasValue AndAlso o.Freight >= CType(100, Global.System.Nullable(Of Decimal)))
        End Function

        ''' <summary>
        ''' VB evaluates the two "=" operators left to right, so this reads as (CompareTo(...) = 0)
        ''' = False. It keeps orders whose ShipCity differs from the customer's City. A ship city of
        ''' Paris with a customer city of Lyon is kept, and Paris with Paris is dropped.
        ''' </summary>
        Public Function ShipCitiesDifferentThanCustomerCity() As System.Linq.IQueryable(Of Global.ApplicationData.Implementation.OrderHeader)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderHeader)("OrderHeaders_All").Where(Function(o As Global.ApplicationData.Implementation.OrderHeader) o.ShipCity.CompareTo(o.Customer.City) = 0 = False)
        End Function

        ''' <summary>
        ''' Every condition must hold: Discount above zero, UnitPrice below 100, and an order date
        ''' inside the fixed range, with both end dates included. A detail with Discount 0 or
        ''' UnitPrice 100 is excluded whatever its date.
        ''' </summary>
        Public Function DiscountedOrderDetails() As System.Linq.IQueryable(Of Global.ApplicationData.Implementation.OrderDetail)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderDetail)("OrderDetails_All").Where(Function(o As Global.ApplicationData.Implementation.OrderDetail) o.Discount > 0 AndAlso o.UnitPrice < 100 AndAlso o.OrderHeader.OrderDate >= New Date(2010, 1, 11) AndAlso o.OrderHeader.OrderDate <= New Date(2010, 11, 30))
        End Function

        ''' <summary>
        ''' This reaches the customer through the order's Customer navigation. A Nothing CustomerId
        ''' short-circuits to an empty result rather than matching orders.
        ''' </summary>
        Public Function OrdersByCustomerIdQuery(ByVal CustomerId As System.Nullable(Of Integer)) As System.Linq.IQueryable(Of Global.ApplicationData.Implementation.OrderHeader)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderHeader)("OrderHeaders_All").Where(Function(o As Global.ApplicationData.Implementation.OrderHeader) CustomerId.HasValue AndAlso o.Customer.Id = CustomerId)
        End Function

        ''' <summary>
        ''' The Customers_All query is returned unchanged, with no filter or ordering added here.
        ''' </summary>
        Public Function MostActiveCustomers() As System.Linq.IQueryable(Of Global.ApplicationData.Implementation.Customer)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Customer)("Customers_All")
        End Function

        ''' <summary>
        ''' Customers are sorted by CompanyName ascending, and ties are broken by Country
        ''' descending. For example, two companies with the same name in Spain and France list Spain
        ''' first.
        ''' </summary>
        Public Function SortedCustomersQuery() As System.Linq.IQueryable(Of Global.ApplicationData.Implementation.Customer)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Customer)("Customers_All").OrderBy(Function(c As Global.ApplicationData.Implementation.Customer) c.CompanyName).ThenByDescending(Function(c As Global.ApplicationData.Implementation.Customer) c.Country)
        End Function

        ''' <summary>
        ''' The requested type is matched against each entity implementation class, and a new empty
        ''' instance is returned. Any unmatched type is passed on to the base implementation.
        ''' </summary>
        Protected Overrides Function CreateObject(ByVal type As System.Type) As Object
            If type Is GetType(Global.ApplicationData.Implementation.Customer) Then Return New Global.ApplicationData.Implementation.Customer
            If type Is GetType(Global.ApplicationData.Implementation.Invoice) Then Return New Global.ApplicationData.Implementation.Invoice
            If type Is GetType(Global.ApplicationData.Implementation.OrderDetail) Then Return New Global.ApplicationData.Implementation.OrderDetail
            If type Is GetType(Global.ApplicationData.Implementation.OrderHeader) Then Return New Global.ApplicationData.Implementation.OrderHeader
            If type Is GetType(Global.ApplicationData.Implementation.Product) Then Return New Global.ApplicationData.Implementation.Product
            Return MyBase.CreateObject(type)
        End Function

        ''' <summary>
        ''' The connection string is built from the "_IntrinsicData" data source name, the
        ''' conceptual, storage and mapping metadata resources (csdl, ssdl, msl), and the SQL Server
        ''' client provider.
        ''' </summary>
        Protected Overrides Function CreateObjectContext() As Global.ApplicationData.Implementation.ApplicationDataObjectContext
            Return New Global.ApplicationData.Implementation.ApplicationDataObjectContext(MyBase.GetEntityConnectionString("_IntrinsicData", "res://*/ApplicationData.csdl|res://*/ApplicationData.ssdl|res://*/ApplicationData.msl", "System.Data.SqlClient"))
        End Function

        ''' <summary>
        ''' T is compared against the entity types named without the ApplicationData prefix, and the
        ''' matching implementation class is returned. Unlike CreateObject, an unmatched type
        ''' returns Nothing instead of falling back to the base class.
        ''' </summary>
        Protected Overrides Function CreateEntityImplementation(Of T As Class)() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation
            If GetType(T).Equals(GetType(Customer)) Then Return New Global.ApplicationData.Implementation.Customer
            If GetType(T).Equals(GetType(Invoice)) Then Return New Global.ApplicationData.Implementation.Invoice
            If GetType(T).Equals(GetType(OrderDetail)) Then Return New Global.ApplicationData.Implementation.OrderDetail
            If GetType(T).Equals(GetType(OrderHeader)) Then Return New Global.ApplicationData.Implementation.OrderHeader
            If GetType(T).Equals(GetType(Product)) Then Return New Global.ApplicationData.Implementation.Product
            Return Nothing
        End Function
    End Class
End Namespace
