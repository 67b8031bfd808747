/*
 * Represents one order line: a unit price, a quantity and a discount, plus two many-to-one links,
 * one to a Product and one to an OrderHeader. Each link is held twice: once as a serialized
 * integer foreign key, and once as an EntityRef that finds the related entity by matching that key
 * against the parent's Id. The navigation setters keep the key, the reference and the parent's
 * OrderDetails collection in step. The parents' collection callbacks assign the same navigation
 * properties back. A host given to Initialize decides identity for newly added rows and receives
 * every forwarded property-changed notification.
 */
namespace LightSwitchApplication.Implementation
{
    #region Entities
    
    [global::System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Maintainability", "CA1506:AvoidExcessiveClassCoupling")]
    [global::System.Diagnostics.DebuggerNonUserCode()]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
    [global::System.Runtime.Serialization.DataContract(Namespace = "http://schemas.datacontract.org/2004/07/ApplicationData.Implementation")]
    public sealed class OrderDetail : System.ServiceModel.DomainServices.Client.Entity, LightSwitchApplication.OrderDetail.DetailsClass.IImplementation
    {
        #region Fields

        /// <summary>
        /// Primary key; GetIdentity returns it only when the host does not report this row as newly
        /// added.
        /// </summary>
        int _Id;
        decimal _UnitPrice;
        int _Quantity;
        decimal _Discount;
        /// <summary>
        /// Foreign key holding the product's Id; FilterProduct compares against it, so changing it
        /// changes which Product the reference resolves to.
        /// </summary>
        int _Product_OrderDetail;
        /// <summary>
        /// Created on the first read of Product rather than in the constructor, so it stays null
        /// until the navigation property is used.
        /// </summary>
        System.ServiceModel.DomainServices.Client.EntityRef<Product> _Product;
        int _Order_OrderDetail;
        System.ServiceModel.DomainServices.Client.EntityRef<OrderHeader> _OrderHeader;

        #endregion Fields

        #region Ctor

        [System.Diagnostics.DebuggerNonUserCode()]
        public OrderDetail()
            : base()
        {
        }

        #endregion Ctor

        #region Identity

        /// <summary>
        /// When a host reports the row as newly added, no identity is returned, so the row is not
        /// keyed by whatever _Id holds (0 until set). Without a host, or once the row is no longer
        /// new, the identity is the boxed _Id.
        /// </summary>
        public override object GetIdentity()
        {
            if (__host != null && __host.IsNewlyAdded)
            {
                return null;
            }

            return _Id;
        }

        #endregion Identity
        #region Properties

        /// <summary>
        /// Unlike the other scalar setters, Id skips the data-member changing/changed pair and
        /// raises only a plain property-changed notification, which still reaches the host through
        /// OnPropertyChanged.
        /// </summary>
        public int Id
        {
            get
            {
                return _Id;
            }
            set
            {
                if (!object.Equals(_Id, value))
                {
                    this.ValidateProperty("Id", value);
                    _Id = value;
                    this.RaisePropertyChanged("Id");
                }
            }
        }

        public decimal UnitPrice
        {
            get
            {
                return _UnitPrice;
            }
            set
            {
                // The equality check makes assigning the current value a no-op, so no validation
                // runs and no change is raised. ValidateProperty runs before the write, so if it
                // throws, the field keeps its old value.
                if (!object.Equals(_UnitPrice, value))
                {
                    RaiseDataMemberChanging("UnitPrice");
                    this.ValidateProperty("UnitPrice", value);
                    _UnitPrice = value;
                    RaiseDataMemberChanged("UnitPrice");
                }
            }
        }

        public int Quantity
        {
            get
            {
                return _Quantity;
            }
            set
            {
                if (!object.Equals(_Quantity, value))
                {
                    RaiseDataMemberChanging("Quantity");
                    this.ValidateProperty("Quantity", value);
                    _Quantity = value;
                    RaiseDataMemberChanged("Quantity");
                }
            }
        }

        public decimal Discount
        {
            get
            {
                return _Discount;
            }
            set
            {
                if (!object.Equals(_Discount, value))
                {
                    RaiseDataMemberChanging("Discount");
                    this.ValidateProperty("Discount", value);
                    _Discount = value;
                    RaiseDataMemberChanged("Discount");
                }
            }
        }

        /// <summary>
        /// Serialized, and marked so that its original value is round-tripped alongside the current
        /// one when the row is updated.
        /// </summary>
        [global::System.ComponentModel.DataAnnotations.RoundtripOriginal()]
        [global::System.Runtime.Serialization.DataMember()]
        public int Product_OrderDetail
        {
            get
            {
                return _Product_OrderDetail;
            }
            set
            {
                if (!object.Equals(_Product_OrderDetail, value))
                {
                    RaiseDataMemberChanging("Product_OrderDetail");
                    this.ValidateProperty("Product_OrderDetail", value);
                    _Product_OrderDetail = value;
                    RaiseDataMemberChanged("Product_OrderDetail");
                }
            }
        }

        /// <summary>
        /// Assigning a Product with Id 7 sets Product_OrderDetail to 7 and adds this row to that
        /// product's OrderDetails. Assigning null resets the key to 0 and removes the row from the
        /// previous product's collection.
        /// </summary>
        [global::System.ComponentModel.DataAnnotations.Association("Product_OrderDetail", "Product_OrderDetail", "Id", IsForeignKey = true)]
        [global::System.Xml.Serialization.XmlIgnore()]
        public Product Product
        {
            get
            {
                // The reference is built here with FilterProduct, so resolving the product always
                // goes through the current Product_OrderDetail value.
                if ((this._Product == null))
                {
                    this._Product = new System.ServiceModel.DomainServices.Client.EntityRef<Product>(this, "Product", this.FilterProduct);
                }
                return this._Product.Entity;
            }
            set
            {
                Product previousValue = this.Product;
                // The setter does nothing when the value is unchanged, so the Attach and Detach
                // callbacks of Product.OrderDetails, which assign this property themselves, end
                // without recursing.
                if ((previousValue != value))
                {
                    this.ValidateProperty("Product", value);

                    // The old product is unlinked first, so this row leaves its collection before
                    // the key moves to the new product.
                    if (previousValue != null)
                    {
                        this._Product.Entity = null;
                        previousValue.OrderDetails.Remove(this);
                    }
                    if (value != null)
                    {
                        // The key is written before the reference is set, so FilterProduct already
                        // agrees with the new product once _Product.Entity holds it.
                        Product_OrderDetail = value.Id;
                    }
                    else
                    {
                        // The parent association property 'Id' was explicitly cleared.
                        // Sync the foreign key property 'Product_OrderDetail' to match	      
                        Product_OrderDetail = default(int);
                    }
                    this._Product.Entity = value;
                    // Joining the new product's collection comes last. Its attach callback assigns
                    // Product back to this same value, which the inequality check turns into a
                    // no-op.
                    if ((value != null))
                    {
                        value.OrderDetails.Add(this);
                    }

                    this.RaisePropertyChanged("Product");
                }
            }
        }

        /// <summary>
        /// Predicate for the reference: a candidate matches when its Id equals this row's
        /// Product_OrderDetail, compared as boxed ints.
        /// </summary>
        private bool FilterProduct(Product entity)
        {
            return object.Equals(entity.Id, this.Product_OrderDetail);
        }

        [global::System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.StyleCop.CSharp.LayoutRules", "SA1028")]
        Microsoft.LightSwitch.Internal.IEntityImplementation LightSwitchApplication.OrderDetail.DetailsClass.IImplementation.Product
        {
            get
            {
                return this.Product;
            }
                set
                {
                    // The cast throws InvalidCastException for an implementation of any other
                    // entity type; null passes through and clears the link.
                    this.Product = (Product)value;
                }
        }

        [global::System.ComponentModel.DataAnnotations.RoundtripOriginal()]
        [global::System.Runtime.Serialization.DataMember()]
        public int Order_OrderDetail
        {
            get
            {
                return _Order_OrderDetail;
            }
            set
            {
                if (!object.Equals(_Order_OrderDetail, value))
                {
                    RaiseDataMemberChanging("Order_OrderDetail");
                    this.ValidateProperty("Order_OrderDetail", value);
                    _Order_OrderDetail = value;
                    RaiseDataMemberChanged("Order_OrderDetail");
                }
            }
        }

        /// <summary>
        /// Works like Product: assigning an OrderHeader with Id 12 sets Order_OrderDetail to 12 and
        /// moves this row from the old header's OrderDetails into the new one's. Null resets the
        /// key to 0.
        /// </summary>
        [global::System.ComponentModel.DataAnnotations.Association("OrderHeader_OrderDetail", "Order_OrderDetail", "Id", IsForeignKey = true)]
        [global::System.Xml.Serialization.XmlIgnore()]
        public OrderHeader OrderHeader
        {
            get
            {
                if ((this._OrderHeader == null))
                {
                    this._OrderHeader = new System.ServiceModel.DomainServices.Client.EntityRef<OrderHeader>(this, "OrderHeader", this.FilterOrderHeader);
                }
                return this._OrderHeader.Entity;
            }
            set
            {
                OrderHeader previousValue = this.OrderHeader;
                if ((previousValue != value))
                {
                    this.ValidateProperty("OrderHeader", value);

                    if (previousValue != null)
                    {
                        this._OrderHeader.Entity = null;
                        previousValue.OrderDetails.Remove(this);
                    }
                    if (value != null)
                    {
                        Order_OrderDetail = value.Id;
                    }
                    else
                    {
                        // The parent association property 'Id' was explicitly cleared.
                        // Sync the foreign key property 'Order_OrderDetail' to match	      
                        Order_OrderDetail = default(int);
                    }
                    this._OrderHeader.Entity = value;
                    if ((value != null))
                    {
                        value.OrderDetails.Add(this);
                    }

                    this.RaisePropertyChanged("OrderHeader");
                }
            }
        }

        /// <summary>
        /// Matches a header whose Id equals Order_OrderDetail; for example, key 12 resolves to the
        /// header with Id 12.
        /// </summary>
        private bool FilterOrderHeader(OrderHeader entity)
        {
            return object.Equals(entity.Id, this.Order_OrderDetail);
        }

        [global::System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.StyleCop.CSharp.LayoutRules", "SA1028")]
        Microsoft.LightSwitch.Internal.IEntityImplementation LightSwitchApplication.OrderDetail.DetailsClass.IImplementation.OrderHeader
        {
            get
            {
                return this.OrderHeader;
            }
                set
                {
                    // Same cast rule as the Product member: any other implementation type throws,
                    // and null clears the link.
                    this.OrderHeader = (OrderHeader)value;
                }
        }


        #endregion Properties

        #region Events

        /// <summary>
        /// Set only by Initialize. Until then, GetIdentity returns _Id and property changes reach
        /// only the base class listeners.
        /// </summary>
        private Microsoft.LightSwitch.Internal.IEntityImplementationHost __host;
        [global::System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.StyleCop.CSharp.LayoutRules", "SA1028")]
        Microsoft.LightSwitch.Internal.IEntityImplementationHost Microsoft.LightSwitch.Internal.IEntityImplementation.Host
        {
            get
            {
                return this.__host;
            }
        }

        [global::System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.StyleCop.CSharp.LayoutRules", "SA1028")]
        void Microsoft.LightSwitch.Internal.IEntityImplementation.Initialize(Microsoft.LightSwitch.Internal.IEntityImplementationHost host)
        {
            this.__host = host;
        }

        /// <summary>
        /// Base listeners are notified first, then the property name is forwarded to the host if
        /// one is set; without a host the notification stops at the base.
        /// </summary>
        protected override void OnPropertyChanged(System.ComponentModel.PropertyChangedEventArgs e)
        {
            // Call the base implementation
            base.OnPropertyChanged(e);
            // Notify the entity implementation host that the property changed
            if (this.__host != null)
                this.__host.RaisePropertyChanged(e.PropertyName);
        }

        #endregion Events
    }

    #endregion Entities
}
