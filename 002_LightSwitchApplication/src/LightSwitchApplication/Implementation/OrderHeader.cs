/*
 * Represents an order header: two required dates, an optional shipped date and freight, shipping
 * address text, and two nullable integer ids held as plain values. It also links to a Customer, a
 * collection of OrderDetail rows and a single Invoice. The Customer link works like the order-line
 * links: Order_Customer is written from the customer's Id, and this row moves between customers'
 * OrderHeader collections. OrderDetails is built lazily; its filter selects rows whose
 * Order_OrderDetail equals this Id, and its attach and detach callbacks assign
 * OrderDetail.OrderHeader, which sets or clears that key. The Invoice link shares this row's Id
 * instead of holding a key, and its setter points the invoice's OrderHeader back here.
 */
namespace LightSwitchApplication.Implementation {
    
    #region Entities
    
    [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Maintainability", "CA1506:AvoidExcessiveClassCoupling")]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
    [global::System.Runtime.Serialization.DataContract(Namespace = "http://schemas.datacontract.org/2004/07/ApplicationData.Implementation")]
    [global::System.Diagnostics.DebuggerNonUserCode()]
    public sealed class OrderHeader : System.ServiceModel.DomainServices.Client.Entity, LightSwitchApplication.OrderHeader.DetailsClass.IImplementation {
        
        #region Fields

        /// <summary>
        /// Primary key, and also the value matched by FilterOrderDetails and FilterInvoice, so it
        /// ties both the order lines and the invoice to this header.
        /// </summary>
        int _Id;
        System.DateTime _OrderDate;
        System.DateTime _RequiredDate;
        /// <summary>
        /// Nullable, unlike OrderDate and RequiredDate. object.Equals treats two nulls as equal, so
        /// assigning null over null raises no change.
        /// </summary>
        System.Nullable<System.DateTime> _ShippedDate;
        System.Nullable<decimal> _Freight;
        string _ShipCountry;
        string _ShipCity;
        string _ShipAddress;
        /// <summary>
        /// These two ids are plain nullable values with no navigation property or filter in this
        /// class, so setting them links nothing here.
        /// </summary>
        System.Nullable<int> _Employee_EmployeeID;
        System.Nullable<int> _Shipper_ShipperID;
        /// <summary>
        /// Foreign key holding the customer's Id; the Customer setter keeps it in step and
        /// FilterCustomer reads it.
        /// </summary>
        int _Order_Customer;
        System.ServiceModel.DomainServices.Client.EntityRef<Customer> _Customer;
        /// <summary>
        /// Built on the first read of OrderDetails and null until then.
        /// </summary>
        System.ServiceModel.DomainServices.Client.EntityCollection<OrderDetail> _OrderDetails;
        System.ServiceModel.DomainServices.Client.EntityRef<Invoice> _Invoice;

        #endregion Fields

        #region Ctor
        
        [System.Diagnostics.DebuggerNonUserCode()]
        public OrderHeader() : 
                base() {
        }

        #endregion Ctor

        #region Identity
        
        /// <summary>
        /// A row the host reports as newly added has no identity yet; otherwise the boxed _Id is
        /// returned.
        /// </summary>
        public override object GetIdentity() {
            if (__host != null && __host.IsNewlyAdded) {
                return null;
            }
            return _Id;
        }

        #endregion Identity
        #region Properties
        
        /// <summary>
        /// Raises only a plain property-changed notification, without the data-member pair the
        /// other scalars use. Changing Id also changes which OrderDetail rows and which Invoice the
        /// filters accept.
        /// </summary>
        public int Id {
            get {
                return _Id;
            }
            set {
                if ((object.Equals(_Id, value) == false)) {
                    this.ValidateProperty("Id", value);
                    _Id = value;
                    this.RaisePropertyChanged("Id");
                }
            }
        }
        
        public System.DateTime OrderDate {
            get {
                return _OrderDate;
            }
            set {
                // The equality check makes assigning the current date a no-op. Validation runs
                // before the write, so a throwing validator leaves the field unchanged.
                if ((object.Equals(_OrderDate, value) == false)) {
                    RaiseDataMemberChanging("OrderDate");
                    this.ValidateProperty("OrderDate", value);
                    _OrderDate = value;
                    RaiseDataMemberChanged("OrderDate");
                }
            }
        }
        
        public System.DateTime RequiredDate {
            get {
                return _RequiredDate;
            }
            set {
                if ((object.Equals(_RequiredDate, value) == false)) {
                    RaiseDataMemberChanging("RequiredDate");
                    this.ValidateProperty("RequiredDate", value);
                    _RequiredDate = value;
                    RaiseDataMemberChanged("RequiredDate");
                }
            }
        }
        
        public System.Nullable<System.DateTime> ShippedDate {
            get {
                return _ShippedDate;
            }
            set {
                if ((object.Equals(_ShippedDate, value) == false)) {
                    RaiseDataMemberChanging("ShippedDate");
                    this.ValidateProperty("ShippedDate", value);
                    _ShippedDate = value;
                    RaiseDataMemberChanged("ShippedDate");
                }
            }
        }
        
        public System.Nullable<decimal> Freight {
            get {
                return _Freight;
            }
            set {
                if ((object.Equals(_Freight, value) == false)) {
                    RaiseDataMemberChanging("Freight");
                    this.ValidateProperty("Freight", value);
                    _Freight = value;
                    RaiseDataMemberChanged("Freight");
                }
            }
        }
        
        public string ShipCountry {
            get {
                return _ShipCountry;
            }
            set {
                // For strings, object.Equals compares contents, so assigning an equal string from
                // another source raises no change and runs no validation.
                if ((object.Equals(_ShipCountry, value) == false)) {
                    RaiseDataMemberChanging("ShipCountry");
                    this.ValidateProperty("ShipCountry", value);
                    _ShipCountry = value;
                    RaiseDataMemberChanged("ShipCountry");
                }
            }
        }
        
        public string ShipCity {
            get {
                return _ShipCity;
            }
            set {
                if ((object.Equals(_ShipCity, value) == false)) {
                    RaiseDataMemberChanging("ShipCity");
                    this.ValidateProperty("ShipCity", value);
                    _ShipCity = value;
                    RaiseDataMemberChanged("ShipCity");
                }
            }
        }
        
        public string ShipAddress {
            get {
                return _ShipAddress;
            }
            set {
                if ((object.Equals(_ShipAddress, value) == false)) {
                    RaiseDataMemberChanging("ShipAddress");
                    this.ValidateProperty("ShipAddress", value);
                    _ShipAddress = value;
                    RaiseDataMemberChanged("ShipAddress");
                }
            }
        }
        
        public System.Nullable<int> Employee_EmployeeID {
            get {
                return _Employee_EmployeeID;
            }
            set {
                if ((object.Equals(_Employee_EmployeeID, value) == false)) {
                    RaiseDataMemberChanging("Employee_EmployeeID");
                    this.ValidateProperty("Employee_EmployeeID", value);
                    _Employee_EmployeeID = value;
                    RaiseDataMemberChanged("Employee_EmployeeID");
                }
            }
        }
        
        public System.Nullable<int> Shipper_ShipperID {
            get {
                return _Shipper_ShipperID;
            }
            set {
                if ((object.Equals(_Shipper_ShipperID, value) == false)) {
                    RaiseDataMemberChanging("Shipper_ShipperID");
                    this.ValidateProperty("Shipper_ShipperID", value);
                    _Shipper_ShipperID = value;
                    RaiseDataMemberChanged("Shipper_ShipperID");
                }
            }
        }
        
        /// <summary>
        /// Serialized and marked to round-trip its original value; none of the other scalars in
        /// this class carry either attribute.
        /// </summary>
        [global::System.Runtime.Serialization.DataMember()]
        [global::System.ComponentModel.DataAnnotations.RoundtripOriginal()]
        public int Order_Customer {
            get {
                return _Order_Customer;
            }
            set {
                if ((object.Equals(_Order_Customer, value) == false)) {
                    RaiseDataMemberChanging("Order_Customer");
                    this.ValidateProperty("Order_Customer", value);
                    _Order_Customer = value;
                    RaiseDataMemberChanged("Order_Customer");
                }
            }
        }
        
        /// <summary>
        /// Assigning a Customer with Id 5 sets Order_Customer to 5 and adds this header to that
        /// customer's OrderHeader collection. Assigning null resets the key to 0 and removes the
        /// header from the previous customer's collection.
        /// </summary>
        [global::System.ComponentModel.DataAnnotations.Association("OrderHeader_Customer", "Order_Customer", "Id", IsForeignKey=true)]
        [global::System.Xml.Serialization.XmlIgnore()]
        public Customer Customer {
            get {
                if ((this._Customer == null)) {
                    this._Customer = new System.ServiceModel.DomainServices.Client.EntityRef<Customer>(this, "Customer", this.FilterCustomer);
                }
                return this._Customer.Entity;
            }
            set {
                Customer previousValue = this.Customer;
                // Assigning the customer that is already linked does nothing, which ends any call
                // that assigns the same customer back.
                if ((previousValue != value)) {
                    this.ValidateProperty("Customer", value);
                    // The old customer is unlinked before the key changes, so this header is taken
                    // out of its collection while the key still names that customer.
                    if ((previousValue != null)) {
                        this._Customer.Entity = null;
                        previousValue.OrderHeader.Remove(this);
                    }
                    if ((value != null)) {
                        // The key is written before the reference, so FilterCustomer agrees with
                        // the entity the reference will hold.
                        Order_Customer = value.Id;
                    }
                    else {
                        // The parent association property 'Id' was explicitly cleared.
                        // Sync the foreign key property 'Order_Customer' to match	      
                        Order_Customer = default(int);
                    }
                    this._Customer.Entity = value;
                    if ((value != null)) {
                        // Joining the new customer's collection comes last, after both the key and
                        // the reference already point at it.
                        value.OrderHeader.Add(this);
                    }
                    this.RaisePropertyChanged("Customer");
                }
            }
        }
        
        /// <summary>
        /// Matches a customer whose Id equals Order_Customer, compared as boxed ints.
        /// </summary>
        private bool FilterCustomer(Customer entity) {
            return object.Equals(entity.Id, this.Order_Customer);
        }
        
        [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.StyleCop.CSharp.LayoutRules", "SA1028")]
        Microsoft.LightSwitch.Internal.IEntityImplementation LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.Customer {
            get {
                return this.Customer;
            }
            set {
                // The cast throws InvalidCastException for any other entity implementation; null
                // clears the link.
                this.Customer = ((Customer)(value));
            }
        }
        
        /// <summary>
        /// Adding a detail here sets its OrderHeader to this header. For a header with Id 12, the
        /// detail's Order_OrderDetail becomes 12, so FilterOrderDetails then includes it. Removing
        /// a detail sets its OrderHeader to null and its key to 0.
        /// </summary>
        [System.Xml.Serialization.XmlIgnore()]
        [System.ComponentModel.DataAnnotations.Association("OrderHeader_OrderDetail", "Id", "Order_OrderDetail")]
        public System.ServiceModel.DomainServices.Client.EntityCollection<OrderDetail> OrderDetails {
            get {
                if ((this._OrderDetails == null)) {
                    this._OrderDetails = new System.ServiceModel.DomainServices.Client.EntityCollection<OrderDetail>(this, "OrderDetails", this.FilterOrderDetails, this.AttachOrderDetails, this.DetachOrderDetails);
                }
                return this._OrderDetails;
            }
        }
        
        /// <summary>
        /// Called by the collection when a detail is added. Routing through the detail's
        /// OrderHeader setter updates its key and takes it out of any previous header's collection.
        /// </summary>
        private void AttachOrderDetails(OrderDetail entity) {
            entity.OrderHeader = this;
        }
        
        /// <summary>
        /// Called on removal; the detail's setter resets its Order_OrderDetail to 0.
        /// </summary>
        private void DetachOrderDetails(OrderDetail entity) {
            entity.OrderHeader = null;
        }
        
        /// <summary>
        /// For a header with Id 12, this accepts a detail whose key is 12 and rejects one whose key
        /// was reset to 0.
        /// </summary>
        private bool FilterOrderDetails(OrderDetail entity) {
            return object.Equals(entity.Order_OrderDetail, this.Id);
        }
        
        /// <summary>
        /// Exposes the same collection to the interface as a non-generic IEnumerable.
        /// </summary>
        [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.StyleCop.CSharp.LayoutRules", "SA1028")]
        System.Collections.IEnumerable LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.OrderDetails {
            get {
                return this.OrderDetails;
            }
        }
        
        /// <summary>
        /// One-to-one link with no key of its own: FilterInvoice matches the invoice whose Id
        /// equals this header's Id, so an order with Id 12 resolves to invoice 12.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.ComponentModel.DataAnnotations.Association("OrderHeader_Invoice", "Id", "Id", IsForeignKey=false)]
        public Invoice Invoice {
            get {
                if ((this._Invoice == null)) {
                    this._Invoice = new System.ServiceModel.DomainServices.Client.EntityRef<Invoice>(this, "Invoice", this.FilterInvoice);
                }
                return this._Invoice.Entity;
            }
            set {
                Invoice previousValue = this.Invoice;
                // The inequality check makes assigning the already-linked invoice a no-op.
                if ((previousValue != value)) {
                    this.ValidateProperty("Invoice", value);
                    // The old invoice has the reference cleared and its OrderHeader set to null
                    // before the new one is linked.
                    if ((previousValue != null)) {
                        this._Invoice.Entity = null;
                        previousValue.OrderHeader = null;
                    }
                    // No key field is written here, because the link depends only on both rows
                    // sharing the same Id.
                    this._Invoice.Entity = value;
                    if ((value != null)) {
                        // The new invoice is pointed back at this header so both sides name each
                        // other.
                        value.OrderHeader = this;
                    }
                    this.RaisePropertyChanged("Invoice");
                }
            }
        }
        
        /// <summary>
        /// Compares the two Ids directly, as boxed ints.
        /// </summary>
        private  bool FilterInvoice(Invoice entity) {
            return object.Equals(entity.Id, this.Id);
        }
        
        
        [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.StyleCop.CSharp.LayoutRules", "SA1028")]
        Microsoft.LightSwitch.Internal.IEntityImplementation LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.Invoice {
            get {
                return this.Invoice;
            }
            set {
                // Same cast rule as the other links: a wrong type throws, and null unlinks.
                this.Invoice = ((Invoice)(value));
            }
        }

        #endregion Properties
        
        #region Events

        /// <summary>
        /// Set by Initialize and null until then. While null, GetIdentity returns _Id and
        /// notifications stay with the base class.
        /// </summary>
        private Microsoft.LightSwitch.Internal.IEntityImplementationHost __host;
        
        [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.StyleCop.CSharp.LayoutRules", "SA1028")]
        Microsoft.LightSwitch.Internal.IEntityImplementationHost Microsoft.LightSwitch.Internal.IEntityImplementation.Host {
            get {
                return this.__host;
            }
        }
        
        [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.StyleCop.CSharp.LayoutRules", "SA1028")]
        void Microsoft.LightSwitch.Internal.IEntityImplementation.Initialize(Microsoft.LightSwitch.Internal.IEntityImplementationHost host) {
            this.__host = host;
        }
        
        /// <summary>
        /// Base listeners hear the change first; the property name is then forwarded to the host
        /// when one is set.
        /// </summary>
        protected override void OnPropertyChanged(System.ComponentModel.PropertyChangedEventArgs e) {
            // Call the base implementation
            base.OnPropertyChanged(e);
            // Notify the entity implementation host that the property changed
            if ((this.__host != null)) {
                this.__host.RaisePropertyChanged(e.PropertyName);
            }
        }

        #endregion Events
    }
    
    #endregion Entities
}
