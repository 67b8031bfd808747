/*
 * Client-side data context that reaches a WCF domain service at a relative .svc address and keeps
 * one entity set for each of five entity types: Customer, Invoice, OrderDetail, OrderHeader and
 * Product. The constructor gives the base DomainContext a data service and a WCF client built from
 * the nested IApplicationDataContract. The base class gets its container from
 * CreateEntityContainer, whose nested container class registers the five sets. The *EntityList
 * properties read those sets back by type, and CreateEntityImplementation maps each public entity
 * type to its implementation class. Warning 1591, for public members without XML comments, is
 * turned off for the whole file and restored after the namespace.
 */
#pragma warning disable 1591

namespace LightSwitchApplication.Implementation
{
    #region Context
    
    /// <summary>
    /// Represents the domain context containing the application's data.
    /// </summary>
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
    public class ApplicationData : global::Microsoft.LightSwitch.ClientGenerated.Implementation.DomainContext
    {
        #region Constructors
        
        /// <summary>
        /// Initializes a new <see cref="ApplicationData"/> instance.
        /// </summary>
        /// <param name="dataService">The <see cref="Microsoft.LightSwitch.IDataService"/> to use when submitting or querying.</param>
        public ApplicationData(global::Microsoft.LightSwitch.IDataService dataService)
            : base(
                    dataService,
                    global::Microsoft.LightSwitch.ClientGenerated.Implementation.DomainContext.CreateWcfDomainClient<ApplicationData.IApplicationDataContract>(
                            new global::System.Uri("LightSwitchApplication-Implementation-ApplicationDataDomainService.svc", global::System.UriKind.Relative)))
        {
        }
        #endregion
        #region Properties
        
        /// <summary>
        /// Gets the <see cref="EntitySet{Customer}"/> of Customer entities that have been loaded into this domain context.
        /// </summary>
        public global::System.ServiceModel.DomainServices.Client.EntitySet<global::LightSwitchApplication.Implementation.Customer> CustomerEntityList
        {
            get
            {
                // GetEntitySet<T> finds the set by its entity type. It can only find Customer
                // because ApplicationDataEntityContainer registers that type, so removing that
                // registration breaks this property. The set comes from the base class's
                // container, so the property holds whatever Customers earlier loads have put into
                // it.
                return base.EntityContainer.GetEntitySet<global::LightSwitchApplication.Implementation.Customer>();
            }
        }
        
        /// <summary>
        /// Gets the <see cref="EntitySet{Invoice}"/> of Invoice entities that have been loaded into this domain context.
        /// </summary>
        public global::System.ServiceModel.DomainServices.Client.EntitySet<global::LightSwitchApplication.Implementation.Invoice> InvoiceEntityList
        {
            get
            {
                // Looks up the Invoice set registered in ApplicationDataEntityContainer. If no
                // Invoices have been loaded yet, it returns an empty set rather than null.
                return base.EntityContainer.GetEntitySet<global::LightSwitchApplication.Implementation.Invoice>();
            }
        }
        /// <summary>
        /// Gets the <see cref="EntitySet{OrderDetail}"/> of OrderDetail entities that have been loaded into this domain context.
        /// </summary>
        public global::System.ServiceModel.DomainServices.Client.EntitySet<global::LightSwitchApplication.Implementation.OrderDetail> OrderDetailEntityList
        {
            get
            {
                // Reads the OrderDetail set from the container the base class holds. Loads through
                // the contract's OrderDetails_* and DiscountedOrderDetails operations return
                // OrderDetail rows.
                return base.EntityContainer.GetEntitySet<global::LightSwitchApplication.Implementation.OrderDetail>();
            }
        }
        /// <summary>
        /// Gets the <see cref="EntitySet{OrderHeader}"/> of OrderHeader entities that have been loaded into this domain context.
        /// </summary>
        public global::System.ServiceModel.DomainServices.Client.EntitySet<global::LightSwitchApplication.Implementation.OrderHeader> OrderHeaderEntityList
        {
            get
            {
                // Reads the OrderHeader set. The OrderHeaders_*, OrdersFromTheUnitedStatesQuery,
                // ShipCitiesDifferentThanCustomerCity and OrdersByCustomerIdQuery operations all
                // return OrderHeader rows.
                return base.EntityContainer.GetEntitySet<global::LightSwitchApplication.Implementation.OrderHeader>();
            }
        }

        /// <summary>
        /// Gets the <see cref="EntitySet{Product}"/> of Product entities that have been loaded into this domain context.
        /// </summary>
        public global::System.ServiceModel.DomainServices.Client.EntitySet<global::LightSwitchApplication.Implementation.Product> ProductEntityList
        {
            get
            {
                // Reads the Product set, the last of the five sets that
                // ApplicationDataEntityContainer registers. An entity type added to the context
                // needs both a property like this one and a matching CreateEntitySet call there.
                return base.EntityContainer.GetEntitySet<global::LightSwitchApplication.Implementation.Product>();
            }
        }
        #endregion
        #region Methods
        
        /// <summary>
        /// Creates a new instance of the <see cref="EntityContainer"/> containing all of the <see cref="EntitySet"/>s for this context.
        /// </summary>
        /// <returns>A new instance of the <see cref="EntityContainer"/> containing all of the <see cref="EntitySet"/>s for this context.</returns>
        protected override global::System.ServiceModel.DomainServices.Client.EntityContainer CreateEntityContainer()
        {
            // Each call builds a new container whose five sets start empty. It is the base
            // DomainContext, not this method, that keeps the container and serves it through
            // EntityContainer, which every *EntityList property reads.
            return new ApplicationData.ApplicationDataEntityContainer();
        }
        
        /// <summary>
        /// Creates a new implementation instance of an entity with the specified runtime implementation type.
        /// </summary>
        /// <typeparam name="T">The image of the entity.</typeparam>
        /// <returns>The newly created implementation instance.</returns>
        protected override global::Microsoft.LightSwitch.Internal.IEntityImplementation CreateEntityImplementation<T>()
        {
            // The check uses the public type in the LightSwitchApplication namespace, but the
            // object returned is the same-named class in the Implementation namespace. Equals on
            // Type tests for an exact match, so a type derived from Customer would not match here
            // and would fall through.
            if (typeof(T).Equals(typeof(global::LightSwitchApplication.Customer)))
            {
                return new Customer();
            }
            // The checks run in order, and the first match returns. For example, with T set to
            // LightSwitchApplication.Invoice, the Customer test fails, this test matches, and a
            // new Implementation.Invoice is returned without checking the rest.
            if (typeof(T).Equals(typeof(global::LightSwitchApplication.Invoice)))
            {
                return new Invoice();
            }
            // Branch for OrderDetail. It returns a new implementation object each time, never a
            // cached one.
            if (typeof(T).Equals(typeof(global::LightSwitchApplication.OrderDetail)))
            {
                return new OrderDetail();
            }
            // Branch for OrderHeader, the type that the order queries in IApplicationDataContract
            // return.
            if (typeof(T).Equals(typeof(global::LightSwitchApplication.OrderHeader)))
            {
                return new OrderHeader();
            }
            // Branch for Product, the last of the five mapped types.
            if (typeof(T).Equals(typeof(global::LightSwitchApplication.Product)))
            {
                return new Product();
            }

            // Any T other than the five listed types gets null, and the caller receives null
            // instead of an exception. A new entity type therefore needs its own branch above.
            return null;
        }

        /// <summary>
        /// Provides a set of <see cref="EntitySet"/>s for this domain context.
        /// </summary>
        internal sealed class ApplicationDataEntityContainer : global::System.ServiceModel.DomainServices.Client.EntityContainer
        {
            /// <summary>
            /// Registers one set per entity type as the container is built. These are the only
            /// types that GetEntitySet calls in the *EntityList properties can find.
            /// </summary>
            public ApplicationDataEntityContainer()
            {
                // EntitySetOperations.All lets the client add, edit and remove Customers in this
                // set. A narrower flag would make the client refuse those changes before they
                // reach SubmitChanges.
                this.CreateEntitySet<global::LightSwitchApplication.Implementation.Customer>(global::System.ServiceModel.DomainServices.Client.EntitySetOperations.All);
                this.CreateEntitySet<global::LightSwitchApplication.Implementation.Invoice>(global::System.ServiceModel.DomainServices.Client.EntitySetOperations.All);
                // The sets are found by type, not by position, so the order of these calls does
                // not affect lookups.
                this.CreateEntitySet<global::LightSwitchApplication.Implementation.OrderDetail>(global::System.ServiceModel.DomainServices.Client.EntitySetOperations.All);
                this.CreateEntitySet<global::LightSwitchApplication.Implementation.OrderHeader>(global::System.ServiceModel.DomainServices.Client.EntitySetOperations.All);
                // Product is also registered with full add, edit and remove rights, the same as
                // the other four sets.
                this.CreateEntitySet<global::LightSwitchApplication.Implementation.Product>(global::System.ServiceModel.DomainServices.Client.EntitySetOperations.All);
            }
        }
        #endregion
        /// <summary>
        /// This is the WCF service contract behind the client that the constructor creates. Each
        /// operation uses the asynchronous pattern: a Begin method starts the call and returns an
        /// IAsyncResult, and the matching End method takes that result and returns the reply. The
        /// Action and ReplyAction strings must match the server's operations exactly. Changing one,
        /// even by a character, stops that call from being routed.
        /// </summary>
        [global::System.ServiceModel.ServiceContractAttribute()]
        public interface IApplicationDataContract
        {
            /// <summary>
            /// WebGet maps this query to an HTTP GET. The frameworkOperators string and the
            /// nullable Id are sent as parameters, and failures are declared as a
            /// DomainServiceFault under the fault action given here.
            /// </summary>
            [global::System.ServiceModel.Web.WebGetAttribute()]
            [global::System.ServiceModel.FaultContractAttribute(typeof(global::System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/ApplicationDataDomainService/Customers_SingleDomainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            [global::System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/ApplicationDataDomainService/Customers_Single", ReplyAction="http://tempuri.org/ApplicationDataDomainService/Customers_SingleResponse")]
            global::System.IAsyncResult BeginCustomers_Single(string frameworkOperators, int? Id, global::System.AsyncCallback callback, object asyncState);
            
            /// <summary>
            /// Must receive the IAsyncResult returned by BeginCustomers_Single. The QueryResult it
            /// returns carries the Customer rows from the reply.
            /// </summary>
            global::System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.Customer> EndCustomers_Single(global::System.IAsyncResult result);
            
            /// <summary>
            /// Same shape as Customers_Single: a nullable Id plus frameworkOperators, sent as a
            /// GET. Only its action names differ, and whatever separates it from Single is decided
            /// by the service.
            /// </summary>
            [global::System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/ApplicationDataDomainService/Customers_SingleOrDefault", ReplyAction="http://tempuri.org/ApplicationDataDomainService/Customers_SingleOrDefaultResponse")]
            [global::System.ServiceModel.Web.WebGetAttribute()]
            [global::System.ServiceModel.FaultContractAttribute(typeof(global::System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/ApplicationDataDomainService/Customers_SingleOrDefaultDomainServiceF" +
                "ault", Name="DomainServiceFault", Namespace="DomainServices")]
            global::System.IAsyncResult BeginCustomers_SingleOrDefault(string frameworkOperators, int? Id, global::System.AsyncCallback callback, object asyncState);
            
            /// <summary>
            /// Completes BeginCustomers_SingleOrDefault and returns its Customer rows in a
            /// QueryResult.
            /// </summary>
            global::System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.Customer> EndCustomers_SingleOrDefault(global::System.IAsyncResult result);
            
            /// <summary>
            /// The only parameter besides the callback pair is frameworkOperators, so this query
            /// takes no key. The attributes are listed in a different order here, but that order
            /// has no effect.
            /// </summary>
            [global::System.ServiceModel.FaultContractAttribute(typeof(global::System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/ApplicationDataDomainService/Customers_AllDomainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            [global::System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/ApplicationDataDomainService/Customers_All", ReplyAction="http://tempuri.org/ApplicationDataDomainService/Customers_AllResponse")]
            [global::System.ServiceModel.Web.WebGetAttribute()]
            global::System.IAsyncResult BeginCustomers_All(string frameworkOperators, global::System.AsyncCallback callback, object asyncState);
            
            /// <summary>
            /// Completes BeginCustomers_All and returns a QueryResult of Customer.
            /// </summary>
            global::System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.Customer> EndCustomers_All(global::System.IAsyncResult result);
            
            /// <summary>
            /// Invoice counterpart of Customers_Single, taking a nullable Id.
            /// </summary>
            [global::System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/ApplicationDataDomainService/Invoices_Single", ReplyAction="http://tempuri.org/ApplicationDataDomainService/Invoices_SingleResponse")]
            [global::System.ServiceModel.Web.WebGetAttribute()]
            [global::System.ServiceModel.FaultContractAttribute(typeof(global::System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/ApplicationDataDomainService/Invoices_SingleDomainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            global::System.IAsyncResult BeginInvoices_Single(string frameworkOperators, int? Id, global::System.AsyncCallback callback, object asyncState);
            
            /// <summary>
            /// Completes BeginInvoices_Single and returns a QueryResult of Invoice.
            /// </summary>
            global::System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.Invoice> EndInvoices_Single(global::System.IAsyncResult result);
            
            /// <summary>
            /// Invoice counterpart of Customers_SingleOrDefault. The fault action is split across
            /// two string literals that the compiler joins into one.
            /// </summary>
            [global::System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/ApplicationDataDomainService/Invoices_SingleOrDefault", ReplyAction="http://tempuri.org/ApplicationDataDomainService/Invoices_SingleOrDefaultResponse")]
            [global::System.ServiceModel.Web.WebGetAttribute()]
            [global::System.ServiceModel.FaultContractAttribute(typeof(global::System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/ApplicationDataDomainService/Invoices_SingleOrDefaultDomainService" +
                "Fault", Name="DomainServiceFault", Namespace="DomainServices")]
            global::System.IAsyncResult BeginInvoices_SingleOrDefault(string frameworkOperators, int? Id, global::System.AsyncCallback callback, object asyncState);
            
            /// <summary>
            /// Completes BeginInvoices_SingleOrDefault.
            /// </summary>
            global::System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.Invoice> EndInvoices_SingleOrDefault(global::System.IAsyncResult result);
            
            /// <summary>
            /// Takes no key and returns Invoice rows through EndInvoices_All.
            /// </summary>
            [global::System.ServiceModel.Web.WebGetAttribute()]
            [global::System.ServiceModel.FaultContractAttribute(typeof(global::System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/ApplicationDataDomainService/Invoices_AllDomainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            [global::System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/ApplicationDataDomainService/Invoices_All", ReplyAction="http://tempuri.org/ApplicationDataDomainService/Invoices_AllResponse")]
            global::System.IAsyncResult BeginInvoices_All(string frameworkOperators, global::System.AsyncCallback callback, object asyncState);
            
            /// <summary>
            /// Completes BeginInvoices_All and returns a QueryResult of Invoice.
            /// </summary>
            global::System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.Invoice> EndInvoices_All(global::System.IAsyncResult result);
            
            /// <summary>
            /// OrderDetail query by a nullable Id, sent as a GET.
            /// </summary>
            [global::System.ServiceModel.Web.WebGetAttribute()]
            [global::System.ServiceModel.FaultContractAttribute(typeof(global::System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/ApplicationDataDomainService/OrderDetails_SingleDomainServiceFau" +
                "lt", Name="DomainServiceFault", Namespace="DomainServices")]
            [global::System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/ApplicationDataDomainService/OrderDetails_Single", ReplyAction="http://tempuri.org/ApplicationDataDomainService/OrderDetails_SingleResponse")]
            global::System.IAsyncResult BeginOrderDetails_Single(string frameworkOperators, int? Id, global::System.AsyncCallback callback, object asyncState);
            
            /// <summary>
            /// Completes BeginOrderDetails_Single and returns OrderDetail rows.
            /// </summary>
            global::System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.OrderDetail> EndOrderDetails_Single(global::System.IAsyncResult result);
            
            /// <summary>
            /// OrderDetail counterpart of the other SingleOrDefault operations, with the same
            /// parameters as OrderDetails_Single.
            /// </summary>
            [global::System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/ApplicationDataDomainService/OrderDetails_SingleOrDefault", ReplyAction="http://tempuri.org/ApplicationDataDomainService/OrderDetails_SingleOrDefaultResponse")]
            [global::System.ServiceModel.Web.WebGetAttribute()]
            [global::System.ServiceModel.FaultContractAttribute(typeof(global::System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/ApplicationDataDomainService/OrderDetails_SingleOrDefaultDomainSe" +
                "rviceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            global::System.IAsyncResult BeginOrderDetails_SingleOrDefault(string frameworkOperators, int? Id, global::System.AsyncCallback callback, object asyncState);
            
            /// <summary>
            /// Completes BeginOrderDetails_SingleOrDefault.
            /// </summary>
            global::System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.OrderDetail> EndOrderDetails_SingleOrDefault(global::System.IAsyncResult result);
            
            /// <summary>
            /// Takes no key. The trailing empty literal in the fault action adds nothing to the
            /// string.
            /// </summary>
            [global::System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/ApplicationDataDomainService/OrderDetails_All", ReplyAction="http://tempuri.org/ApplicationDataDomainService/OrderDetails_AllResponse")]
            [global::System.ServiceModel.Web.WebGetAttribute()]
            [global::System.ServiceModel.FaultContractAttribute(typeof(global::System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/ApplicationDataDomainService/OrderDetails_AllDomainServiceFault" +
                "", Name="DomainServiceFault", Namespace="DomainServices")]
            global::System.IAsyncResult BeginOrderDetails_All(string frameworkOperators, global::System.AsyncCallback callback, object asyncState);
            
            /// <summary>
            /// Completes BeginOrderDetails_All and returns a QueryResult of OrderDetail.
            /// </summary>
            global::System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.OrderDetail> EndOrderDetails_All(global::System.IAsyncResult result);
            
            /// <summary>
            /// OrderHeader query by a nullable Id.
            /// </summary>
            [global::System.ServiceModel.Web.WebGetAttribute()]
            [global::System.ServiceModel.FaultContractAttribute(typeof(global::System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/ApplicationDataDomainService/OrderHeaders_SingleDomainServiceFa" +
                "ult", Name="DomainServiceFault", Namespace="DomainServices")]
            [global::System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/ApplicationDataDomainService/OrderHeaders_Single", ReplyAction="http://tempuri.org/ApplicationDataDomainService/OrderHeaders_SingleResponse")]
            global::System.IAsyncResult BeginOrderHeaders_Single(string frameworkOperators, int? Id, global::System.AsyncCallback callback, object asyncState);
            
            /// <summary>
            /// Completes BeginOrderHeaders_Single and returns OrderHeader rows.
            /// </summary>
            global::System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.OrderHeader> EndOrderHeaders_Single(global::System.IAsyncResult result);
            
            /// <summary>
            /// OrderHeader counterpart of the other SingleOrDefault operations.
            /// </summary>
            [global::System.ServiceModel.FaultContractAttribute(typeof(global::System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/ApplicationDataDomainService/OrderHeaders_SingleOrDefaultDoma" +
                "inServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            [global::System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/ApplicationDataDomainService/OrderHeaders_SingleOrDefault", ReplyAction="http://tempuri.org/ApplicationDataDomainService/OrderHeaders_SingleOrDefaultResponse")]
            [global::System.ServiceModel.Web.WebGetAttribute()]
            global::System.IAsyncResult BeginOrderHeaders_SingleOrDefault(string frameworkOperators, int? Id, global::System.AsyncCallback callback, object asyncState);
            
            /// <summary>
            /// Completes BeginOrderHeaders_SingleOrDefault.
            /// </summary>
            global::System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.OrderHeader> EndOrderHeaders_SingleOrDefault(global::System.IAsyncResult result);
            
            /// <summary>
            /// Returns OrderHeader rows with no key parameter.
            /// </summary>
            [global::System.ServiceModel.Web.WebGetAttribute()]
            [global::System.ServiceModel.FaultContractAttribute(typeof(global::System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/ApplicationDataDomainService/OrderHeaders_AllDomainServiceFault" +
                "", Name="DomainServiceFault", Namespace="DomainServices")]
            [global::System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/ApplicationDataDomainService/OrderHeaders_All", ReplyAction="http://tempuri.org/ApplicationDataDomainService/OrderHeaders_AllResponse")]
            global::System.IAsyncResult BeginOrderHeaders_All(string frameworkOperators, global::System.AsyncCallback callback, object asyncState);
            
            /// <summary>
            /// Completes BeginOrderHeaders_All.
            /// </summary>
            global::System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.OrderHeader> EndOrderHeaders_All(global::System.IAsyncResult result);
            
            /// <summary>
            /// Product query by a nullable Id. It is the last of the five Single operations, one
            /// per entity type.
            /// </summary>
            [global::System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/ApplicationDataDomainService/Products_Single", ReplyAction="http://tempuri.org/ApplicationDataDomainService/Products_SingleResponse")]
            [global::System.ServiceModel.Web.WebGetAttribute()]
            [global::System.ServiceModel.FaultContractAttribute(typeof(global::System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/ApplicationDataDomainService/Products_SingleDomainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            global::System.IAsyncResult BeginProducts_Single(string frameworkOperators, int? Id, global::System.AsyncCallback callback, object asyncState);
            
            /// <summary>
            /// Completes BeginProducts_Single and returns a QueryResult of Product.
            /// </summary>
            global::System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.Product> EndProducts_Single(global::System.IAsyncResult result);
            
            /// <summary>
            /// Product counterpart of the other SingleOrDefault operations.
            /// </summary>
            [global::System.ServiceModel.Web.WebGetAttribute()]
            [global::System.ServiceModel.FaultContractAttribute(typeof(global::System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/ApplicationDataDomainService/Products_SingleOrDefaultDomainServiceF" +
                "ault", Name="DomainServiceFault", Namespace="DomainServices")]
            [global::System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/ApplicationDataDomainService/Products_SingleOrDefault", ReplyAction="http://tempuri.org/ApplicationDataDomainService/Products_SingleOrDefaultResponse")]
            global::System.IAsyncResult BeginProducts_SingleOrDefault(string frameworkOperators, int? Id, global::System.AsyncCallback callback, object asyncState);
            
            /// <summary>
            /// Completes BeginProducts_SingleOrDefault.
            /// </summary>
            global::System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.Product> EndProducts_SingleOrDefault(global::System.IAsyncResult result);
            
            /// <summary>
            /// Takes no key and returns Product rows.
            /// </summary>
            [global::System.ServiceModel.Web.WebGetAttribute()]
            [global::System.ServiceModel.FaultContractAttribute(typeof(global::System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/ApplicationDataDomainService/Products_AllDomainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            [global::System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/ApplicationDataDomainService/Products_All", ReplyAction="http://tempuri.org/ApplicationDataDomainService/Products_AllResponse")]
            global::System.IAsyncResult BeginProducts_All(string frameworkOperators, global::System.AsyncCallback callback, object asyncState);
            
            /// <summary>
            /// Completes BeginProducts_All. Five entity types times Single, SingleOrDefault and All
            /// make the fifteen query pairs above.
            /// </summary>
            global::System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.Product> EndProducts_All(global::System.IAsyncResult result);
            
            /// <summary>
            /// Named query that takes no parameter besides frameworkOperators, so any selection of
            /// rows happens on the service side. Its rows are OrderHeader, as
            /// EndOrdersFromTheUnitedStatesQuery shows.
            /// </summary>
            [global::System.ServiceModel.FaultContractAttribute(typeof(global::System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/ApplicationDataDomainService/OrdersFromTheUnitedStatesQueryDomai" +
                "nServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            [global::System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/ApplicationDataDomainService/OrdersFromTheUnitedStatesQuery", ReplyAction="http://tempuri.org/ApplicationDataDomainService/OrdersFromTheUnitedStatesQueryRespon" +
                "se")]
            [global::System.ServiceModel.Web.WebGetAttribute()]
            global::System.IAsyncResult BeginOrdersFromTheUnitedStatesQuery(string frameworkOperators, global::System.AsyncCallback callback, object asyncState);
            
            /// <summary>
            /// Completes BeginOrdersFromTheUnitedStatesQuery and returns OrderHeader rows, which
            /// belong in OrderHeaderEntityList.
            /// </summary>
            global::System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.OrderHeader> EndOrdersFromTheUnitedStatesQuery(global::System.IAsyncResult result);
            
            /// <summary>
            /// Another parameterless named query over OrderHeader. Its operation action ends with
            /// an empty literal that changes nothing.
            /// </summary>
            [global::System.ServiceModel.FaultContractAttribute(typeof(global::System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/ApplicationDataDomainService/ShipCitiesDifferentThanCustomerC" +
                "ityDomainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            [global::System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/ApplicationDataDomainService/ShipCitiesDifferentThanCustomerCity" +
                "", ReplyAction="http://tempuri.org/ApplicationDataDomainService/ShipCitiesDifferentThanCustomerCityR" +
                "esponse")]
            [global::System.ServiceModel.Web.WebGetAttribute()]
            global::System.IAsyncResult BeginShipCitiesDifferentThanCustomerCity(string frameworkOperators, global::System.AsyncCallback callback, object asyncState);
            
            /// <summary>
            /// Completes BeginShipCitiesDifferentThanCustomerCity and returns a QueryResult of
            /// OrderHeader.
            /// </summary>
            global::System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.OrderHeader> EndShipCitiesDifferentThanCustomerCity(global::System.IAsyncResult result);
            
            /// <summary>
            /// Parameterless named query whose rows are OrderDetail rather than OrderHeader.
            /// </summary>
            [global::System.ServiceModel.Web.WebGetAttribute()]
            [global::System.ServiceModel.FaultContractAttribute(typeof(global::System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/ApplicationDataDomainService/DiscountedOrderDetailsDomainServiceF" +
                "ault", Name="DomainServiceFault", Namespace="DomainServices")]
            [global::System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/ApplicationDataDomainService/DiscountedOrderDetails", ReplyAction="http://tempuri.org/ApplicationDataDomainService/DiscountedOrderDetailsResponse")]
            global::System.IAsyncResult BeginDiscountedOrderDetails(string frameworkOperators, global::System.AsyncCallback callback, object asyncState);
            
            /// <summary>
            /// Completes BeginDiscountedOrderDetails and returns OrderDetail rows.
            /// </summary>
            global::System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.OrderDetail> EndDiscountedOrderDetails(global::System.IAsyncResult result);
            
            /// <summary>
            /// This is the only query here with a parameter other than Id: a nullable int named
            /// CustomerId, sent with the GET.
            /// </summary>
            [global::System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/ApplicationDataDomainService/OrdersByCustomerIdQuery", ReplyAction="http://tempuri.org/ApplicationDataDomainService/OrdersByCustomerIdQueryResponse")]
            [global::System.ServiceModel.Web.WebGetAttribute()]
            [global::System.ServiceModel.FaultContractAttribute(typeof(global::System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/ApplicationDataDomainService/OrdersByCustomerIdQueryDomainSer" +
                "viceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            global::System.IAsyncResult BeginOrdersByCustomerIdQuery(string frameworkOperators, int? CustomerId, global::System.AsyncCallback callback, object asyncState);
            
            /// <summary>
            /// Completes BeginOrdersByCustomerIdQuery and returns OrderHeader rows.
            /// </summary>
            global::System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.OrderHeader> EndOrdersByCustomerIdQuery(global::System.IAsyncResult result);
            
            /// <summary>
            /// Parameterless named query that returns Customer rows.
            /// </summary>
            [global::System.ServiceModel.Web.WebGetAttribute()]
            [global::System.ServiceModel.FaultContractAttribute(typeof(global::System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/ApplicationDataDomainService/MostActiveCustomersDomainServiceF" +
                "ault", Name="DomainServiceFault", Namespace="DomainServices")]
            [global::System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/ApplicationDataDomainService/MostActiveCustomers", ReplyAction="http://tempuri.org/ApplicationDataDomainService/MostActiveCustomersResponse")]
            global::System.IAsyncResult BeginMostActiveCustomers(string frameworkOperators, global::System.AsyncCallback callback, object asyncState);
            
            /// <summary>
            /// Completes BeginMostActiveCustomers and returns a QueryResult of Customer.
            /// </summary>
            global::System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.Customer> EndMostActiveCustomers(global::System.IAsyncResult result);
            
            /// <summary>
            /// Parameterless named query over Customer. Any ordering is done by the service, not by
            /// this contract.
            /// </summary>
            [global::System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/ApplicationDataDomainService/SortedCustomersQuery", ReplyAction="http://tempuri.org/ApplicationDataDomainService/SortedCustomersQueryResponse")]
            [global::System.ServiceModel.FaultContractAttribute(typeof(global::System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/ApplicationDataDomainService/SortedCustomersQueryDomainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            [global::System.ServiceModel.Web.WebGetAttribute()]
            global::System.IAsyncResult BeginSortedCustomersQuery(string frameworkOperators, global::System.AsyncCallback callback, object asyncState);
            
            /// <summary>
            /// Completes BeginSortedCustomersQuery and returns Customer rows.
            /// </summary>
            global::System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.Customer> EndSortedCustomersQuery(global::System.IAsyncResult result);
            
            /// <summary>
            /// Unlike every query above, this operation has no WebGet attribute, so it is not
            /// mapped to an HTTP GET. It carries a sequence of ChangeSetEntry values instead of
            /// frameworkOperators.
            /// </summary>
            [global::System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/ApplicationDataDomainService/SubmitChanges", ReplyAction="http://tempuri.org/ApplicationDataDomainService/SubmitChangesResponse")]
            [global::System.ServiceModel.FaultContractAttribute(typeof(global::System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/ApplicationDataDomainService/SubmitChangesDomainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            global::System.IAsyncResult BeginSubmitChanges(global::System.Collections.Generic.IEnumerable<global::System.ServiceModel.DomainServices.Client.ChangeSetEntry> changeSet, global::System.AsyncCallback callback, object asyncState);
            
            /// <summary>
            /// Returns a ChangeSetEntry sequence from the service for the submitted changes. This
            /// is an IEnumerable, not the QueryResult that the queries return.
            /// </summary>
            global::System.Collections.Generic.IEnumerable<global::System.ServiceModel.DomainServices.Client.ChangeSetEntry> EndSubmitChanges(global::System.IAsyncResult result);
            
            /// <summary>
            /// Sent as a GET with a single entity set name. The reply is a plain int, not entity
            /// rows.
            /// </summary>
            [global::System.ServiceModel.Web.WebGetAttribute()]
            [global::System.ServiceModel.FaultContractAttribute(typeof(global::System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/ApplicationDataDomainService/__GetEntitySetCanInformationDomain" +
                "ServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            [global::System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/ApplicationDataDomainService/__GetEntitySetCanInformation", ReplyAction="http://tempuri.org/ApplicationDataDomainService/__GetEntitySetCanInformationRespon" +
                "se")]
            global::System.IAsyncResult Begin__GetEntitySetCanInformation(string entitySetName, global::System.AsyncCallback callback, object asyncState);
            
            /// <summary>
            /// Completes Begin__GetEntitySetCanInformation and returns the int from the reply
            /// unchanged.
            /// </summary>
            int End__GetEntitySetCanInformation(global::System.IAsyncResult result);
            
            /// <summary>
            /// Sent as a GET with an operation name. Its reply is a single bool.
            /// </summary>
            [global::System.ServiceModel.FaultContractAttribute(typeof(global::System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/ApplicationDataDomainService/__CanExecuteOperationDomainServ" +
                "iceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            [global::System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/ApplicationDataDomainService/__CanExecuteOperation", ReplyAction="http://tempuri.org/ApplicationDataDomainService/__CanExecuteOperationResponse")]
            [global::System.ServiceModel.Web.WebGetAttribute()]
            global::System.IAsyncResult Begin__CanExecuteOperation(string operationName, global::System.AsyncCallback callback, object asyncState);
            
            /// <summary>
            /// Completes Begin__CanExecuteOperation and returns the bool from the reply. It must be
            /// given the IAsyncResult from that Begin call.
            /// </summary>
            bool End__CanExecuteOperation(global::System.IAsyncResult result);
        }
    }
    #endregion
}

#pragma warning restore 1591
