namespace LightSwitchApplication.Implementation
{
	using System;
	using System.Collections.Generic;
	using System.ComponentModel;
	using System.ComponentModel.DataAnnotations;
	using System.Diagnostics;
	using System.Runtime.Serialization;
	using System.ServiceModel.DomainServices.Client;
	using System.Xml.Serialization;
	using Microsoft.LightSwitch;
	using Microsoft.LightSwitch.Client;
	using Microsoft.LightSwitch.Framework.Client;
	using Microsoft.LightSwitch.Runtime.Shell;
	using Microsoft.LightSwitch.Presentation;
	using Microsoft.LightSwitch.Presentation.Implementation;
	using Microsoft.LightSwitch.Details;
	
	// Entity object
	[DataContract(Namespace="http://schemas.datacontract.org/2004/07/NorthwindData.Implementation")]
	[System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
	[DebuggerNonUserCodeAttribute()]
	public sealed class Product : global::System.ServiceModel.DomainServices.Client.Entity, LightSwitchApplication.Product.DetailsClass.IImplementation
	{
		#region Fields
		private int _ProductID;
		private string _ProductName;
		private Nullable<int> _SupplierID;
		private string _QuantityPerUnit;
		private Nullable<decimal> _UnitPrice;
		private Nullable<short> _UnitsInStock;
		private Nullable<short> _UnitsOnOrder;
		private Nullable<short> _ReorderLevel;
		private bool _Discontinued;
		private Nullable<int> _CategoryID;
		private EntityRef<Category> _Category;
		
		#endregion
		#region Constructor
		[DebuggerNonUserCodeAttribute()]
		public Product()
		{
		}
		
		#endregion
		#region Entity overrides
		public override object GetIdentity()
		{
			object retVal = this.__host != null && this.__host.IsNewlyAdded ? null : (object)this._ProductID;
			return retVal;
		}
		
		#endregion
		#region Properties
		
		int LightSwitchApplication.Product.DetailsClass.IImplementation.ProductID
		{
			get
			{
				Product _this = this;
				return _this.ProductID;
			}
		}
		
		[EditableAttribute(false, AllowInitialValue=true)]
		[RoundtripOriginalAttribute()]
		[DataMemberAttribute()]
		[KeyAttribute()]
		public int ProductID
		{
			get
			{
				return this._ProductID;
			}
			set
			{
				if (!Object.Equals(this._ProductID, value))
				{
					this.ValidateProperty("ProductID", value);
					this._ProductID = value;
					this.RaisePropertyChanged("ProductID");
				}
			}
		}
		
		public string ProductName
		{
			get
			{
				return this._ProductName;
			}
			set
			{
				if (!Object.Equals(this._ProductName, value))
				{
					this.RaiseDataMemberChanging("ProductName");
					this.ValidateProperty("ProductName", value);
					this._ProductName = value;
					this.RaiseDataMemberChanged("ProductName");
				}
			}
		}
		
		public Nullable<int> SupplierID
		{
			get
			{
				return this._SupplierID;
			}
			set
			{
				if (!Object.Equals(this._SupplierID, value))
				{
					this.RaiseDataMemberChanging("SupplierID");
					this.ValidateProperty("SupplierID", value);
					this._SupplierID = value;
					this.RaiseDataMemberChanged("SupplierID");
				}
			}
		}
		
		public string QuantityPerUnit
		{
			get
			{
				return this._QuantityPerUnit;
			}
			set
			{
				if (!Object.Equals(this._QuantityPerUnit, value))
				{
					this.RaiseDataMemberChanging("QuantityPerUnit");
					this.ValidateProperty("QuantityPerUnit", value);
					this._QuantityPerUnit = value;
					this.RaiseDataMemberChanged("QuantityPerUnit");
				}
			}
		}
		
		public Nullable<decimal> UnitPrice
		{
			get
			{
				return this._UnitPrice;
			}
			set
			{
				if (!Object.Equals(this._UnitPrice, value))
				{
					this.RaiseDataMemberChanging("UnitPrice");
					this.ValidateProperty("UnitPrice", value);
					this._UnitPrice = value;
					this.RaiseDataMemberChanged("UnitPrice");
				}
			}
		}
		
		public Nullable<short> UnitsInStock
		{
			get
			{
				return this._UnitsInStock;
			}
			set
			{
				if (!Object.Equals(this._UnitsInStock, value))
				{
					this.RaiseDataMemberChanging("UnitsInStock");
					this.ValidateProperty("UnitsInStock", value);
					this._UnitsInStock = value;
					this.RaiseDataMemberChanged("UnitsInStock");
				}
			}
		}
		
		public Nullable<short> UnitsOnOrder
		{
			get
			{
				return this._UnitsOnOrder;
			}
			set
			{
				if (!Object.Equals(this._UnitsOnOrder, value))
				{
					this.RaiseDataMemberChanging("UnitsOnOrder");
					this.ValidateProperty("UnitsOnOrder", value);
					this._UnitsOnOrder = value;
					this.RaiseDataMemberChanged("UnitsOnOrder");
				}
			}
		}
		
		public Nullable<short> ReorderLevel
		{
			get
			{
				return this._ReorderLevel;
			}
			set
			{
				if (!Object.Equals(this._ReorderLevel, value))
				{
					this.RaiseDataMemberChanging("ReorderLevel");
					this.ValidateProperty("ReorderLevel", value);
					this._ReorderLevel = value;
					this.RaiseDataMemberChanged("ReorderLevel");
				}
			}
		}
		
		public bool Discontinued
		{
			get
			{
				return this._Discontinued;
			}
			set
			{
				if (!Object.Equals(this._Discontinued, value))
				{
					this.RaiseDataMemberChanging("Discontinued");
					this.ValidateProperty("Discontinued", value);
					this._Discontinued = value;
					this.RaiseDataMemberChanged("Discontinued");
				}
			}
		}
		
		[RoundtripOriginalAttribute()]
		[DataMemberAttribute()]
		public Nullable<int> CategoryID
		{
			get
			{
				return this._CategoryID;
			}
			set
			{
				if (!Object.Equals(this._CategoryID, value))
				{
					this.RaiseDataMemberChanging("CategoryID");
					this.ValidateProperty("CategoryID", value);
					this._CategoryID = value;
					this.RaiseDataMemberChanged("CategoryID");
				}
			}
		}
		
		[AssociationAttribute("FK_Products_Categories", "CategoryID", "CategoryID", IsForeignKey=true)]
		[XmlIgnoreAttribute()]
		public Category Category
		{
			get
			{
				if ((this._Category == null))
				{
					this._Category = new EntityRef<Category>(this, "Category", this.FilterCategory);
				}
				return this._Category.Entity;
			}
			set
			{
				Product current = this;
				Category previous = current.Category;
				Nullable<int> refKey = default(Nullable<int>);
				if ((previous != value))
				{
					this.ValidateProperty("Category", value);
					if ((previous != null))
					{
						this._Category.Entity = null;
						previous.Products.Remove(this);
					}
					if ((value != null))
					{
						current.CategoryID = value.CategoryID;
					}
					else
					{
						current.CategoryID = refKey;
					}
					this._Category.Entity = value;
					if ((value != null))
					{
						value.Products.Add(this);
					}
					this.RaisePropertyChanged("Category");
				}
			}
		}
		
		private bool FilterCategory(Category entity)
		{
			Product _this = this;
			return Object.Equals(entity.CategoryID, _this.CategoryID);
		}
		
		Microsoft.LightSwitch.Internal.IEntityImplementation LightSwitchApplication.Product.DetailsClass.IImplementation.Category
		{
			get
			{
				Product _this = this;
				return (Microsoft.LightSwitch.Internal.IEntityImplementation)_this.Category;
			}
			set
			{
				Product _this = this;
				_this.Category = (Category)(Microsoft.LightSwitch.Internal.IEntityImplementation)value;
			}
		}
		
		#endregion
		#region IEntityImplementation
		
		private Microsoft.LightSwitch.Internal.IEntityImplementationHost __host;
		Microsoft.LightSwitch.Internal.IEntityImplementationHost Microsoft.LightSwitch.Internal.IEntityImplementation.Host
		{
			get
			{
				return this.__host;
			}
		}
		
		void Microsoft.LightSwitch.Internal.IEntityImplementation.Initialize(Microsoft.LightSwitch.Internal.IEntityImplementationHost host)
		{
			this.__host = host;
		}
		
		#endregion
		#region INotifyPropertyChanged members
		protected override void OnPropertyChanged(System.ComponentModel.PropertyChangedEventArgs e)
		{
			base.OnPropertyChanged(e);
			if (this.__host != null)
			{
				this.__host.RaisePropertyChanged(e.PropertyName);
			}
		}
		#endregion
	}
}
