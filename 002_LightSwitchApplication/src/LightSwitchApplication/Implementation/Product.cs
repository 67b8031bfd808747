/*
 * Represents a product with a name, image bytes, a stock count and an integer category value, plus
 * the one-to-many collection of OrderDetail rows that reference it. The collection selects rows
 * whose Product_OrderDetail equals this Id. Its attach and detach callbacks assign
 * OrderDetail.Product, whose setter writes or resets that key and keeps collection membership in
 * step. Identity and change notification go through the host given to Initialize.
 */
namespace LightSwitchApplication.Implementation
{
    #region Entities

    [global::System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Maintainability", "CA1506:AvoidExcessiveClassCoupling")]
    [global::System.Diagnostics.DebuggerNonUserCode()]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
    [global::System.Runtime.Serialization.DataContract(Namespace = "http://schemas.datacontract.org/2004/07/ApplicationData.Implementation")]
    public sealed class Product : System.ServiceModel.DomainServices.Client.Entity, LightSwitchApplication.Product.DetailsClass.IImplementation
    {
        #region Fields

        /// <summary>
        /// Primary key; FilterOrderDetails matches order lines against it.
        /// </summary>
        int _Id;
        string _ProductName;
        /// <summary>
        /// The field stores the array reference it is given.
        /// </summary>
        byte[] _ProductImage;
        int _UnitsInStock;
        int _Category;
        System.ServiceModel.DomainServices.Client.EntityCollection<OrderDetail> _OrderDetails;

        #endregion Fields

        #region Ctor

        [System.Diagnostics.DebuggerNonUserCode()]
        public Product()
            : base()
        {
        }

        #endregion Ctor

        #region Identity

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
        /// Raises only a plain property-changed notification. Changing Id also changes which
        /// OrderDetail rows FilterOrderDetails accepts.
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

        public string ProductName
        {
            get
            {
                return _ProductName;
            }
            set
            {
                if (!object.Equals(_ProductName, value))
                {
                    RaiseDataMemberChanging("ProductName");
                    this.ValidateProperty("ProductName", value);
                    _ProductName = value;
                    RaiseDataMemberChanged("ProductName");
                }
            }
        }

        public byte[] ProductImage
        {
            get
            {
                return _ProductImage;
            }
            set
            {
                // For a byte array, object.Equals compares references: assigning a new array with
                // the same bytes still validates and raises a change, while editing bytes inside
                // the stored array raises none.
                if (!object.Equals(_ProductImage, value))
                {
                    RaiseDataMemberChanging("ProductImage");
                    this.ValidateProperty("ProductImage", value);
                    _ProductImage = value;
                    RaiseDataMemberChanged("ProductImage");
                }
            }
        }

        public int UnitsInStock
        {
            get
            {
                return _UnitsInStock;
            }
            set
            {
                if (!object.Equals(_UnitsInStock, value))
                {
                    RaiseDataMemberChanging("UnitsInStock");
                    this.ValidateProperty("UnitsInStock", value);
                    _UnitsInStock = value;
                    RaiseDataMemberChanged("UnitsInStock");
                }
            }
        }

        /// <summary>
        /// Held as a plain integer; no navigation property or filter in this class uses it.
        /// </summary>
        public int Category
        {
            get
            {
                return _Category;
            }
            set
            {
                if (!object.Equals(_Category, value))
                {
                    RaiseDataMemberChanging("Category");
                    this.ValidateProperty("Category", value);
                    _Category = value;
                    RaiseDataMemberChanged("Category");
                }
            }
        }

        /// <summary>
        /// Adding a detail to a product with Id 7 sets the detail's Product to it, so its
        /// Product_OrderDetail becomes 7. Removing it sets Product to null and the key to 0.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.ComponentModel.DataAnnotations.Association("Product_OrderDetail", "Id", "Product_OrderDetail")]
        public System.ServiceModel.DomainServices.Client.EntityCollection<OrderDetail> OrderDetails
        {
            get
            {
                if ((this._OrderDetails == null))
                {
                    this._OrderDetails = new System.ServiceModel.DomainServices.Client.EntityCollection<OrderDetail>(this, "OrderDetails", this.FilterOrderDetails, this.AttachOrderDetails, this.DetachOrderDetails);
                }
                return this._OrderDetails;
            }
        }

        /// <summary>
        /// Called by the collection on add. Going through OrderDetail.Product also takes the row
        /// out of any previous product's collection.
        /// </summary>
        private void AttachOrderDetails(OrderDetail entity)
        {
            entity.Product = this;
        }

        private void DetachOrderDetails(OrderDetail entity)
        {
            // Called on removal; the detail's setter resets its Product_OrderDetail to 0.
            entity.Product = null;
        }

        /// <summary>
        /// For a product with Id 7, this accepts a detail with key 7 and rejects one reset to 0.
        /// </summary>
        private bool FilterOrderDetails(OrderDetail entity)
        {
            return object.Equals(entity.Product_OrderDetail, this.Id);
        }

        [global::System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.StyleCop.CSharp.LayoutRules", "SA1028")]
        System.Collections.IEnumerable LightSwitchApplication.Product.DetailsClass.IImplementation.OrderDetails
        {
            get
            {
                return this.OrderDetails;
            }
        }

        #endregion Properties

        #region Events

        /// <summary>
        /// Null until Initialize. While null, GetIdentity returns _Id and changes stop at the base
        /// listeners.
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
        /// Passes each changed property name to the host after the base listeners have been
        /// notified.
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
