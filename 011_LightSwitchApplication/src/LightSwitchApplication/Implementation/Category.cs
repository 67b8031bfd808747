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
	public sealed class Category : global::System.ServiceModel.DomainServices.Client.Entity, LightSwitchApplication.Category.DetailsClass.IImplementation
	{
		#region Fields
		private int _CategoryID;
		private string _CategoryName;
		private string _Description;
		private byte[] _Picture;
		private EntityCollection<Product> _Products;
		
		#endregion
		#region Constructor
		[DebuggerNonUserCodeAttribute()]
		public Category()
		{
		}
		
		#endregion
		#region Entity overrides
		public override object GetIdentity()
		{
			object retVal = this.__host != null && this.__host.IsNewlyAdded ? null : (object)this._CategoryID;
			return retVal;
		}
		
		#endregion
		#region Properties
		
		int LightSwitchApplication.Category.DetailsClass.IImplementation.CategoryID
		{
			get
			{
				Category _this = this;
				return _this.CategoryID;
			}
		}
		
		[EditableAttribute(false, AllowInitialValue=true)]
		[RoundtripOriginalAttribute()]
		[DataMemberAttribute()]
		[KeyAttribute()]
		public int CategoryID
		{
			get
			{
				return this._CategoryID;
			}
			set
			{
				if (!Object.Equals(this._CategoryID, value))
				{
					this.ValidateProperty("CategoryID", value);
					this._CategoryID = value;
					this.RaisePropertyChanged("CategoryID");
				}
			}
		}
		
		public string CategoryName
		{
			get
			{
				return this._CategoryName;
			}
			set
			{
				if (!Object.Equals(this._CategoryName, value))
				{
					this.RaiseDataMemberChanging("CategoryName");
					this.ValidateProperty("CategoryName", value);
					this._CategoryName = value;
					this.RaiseDataMemberChanged("CategoryName");
				}
			}
		}
		
		public string Description
		{
			get
			{
				return this._Description;
			}
			set
			{
				if (!Object.Equals(this._Description, value))
				{
					this.RaiseDataMemberChanging("Description");
					this.ValidateProperty("Description", value);
					this._Description = value;
					this.RaiseDataMemberChanged("Description");
				}
			}
		}
		
		public byte[] Picture
		{
			get
			{
				return this._Picture;
			}
			set
			{
				if (!Object.Equals(this._Picture, value))
				{
					this.RaiseDataMemberChanging("Picture");
					this.ValidateProperty("Picture", value);
					this._Picture = value;
					this.RaiseDataMemberChanged("Picture");
				}
			}
		}
		
		[AssociationAttribute("FK_Products_Categories", "CategoryID", "CategoryID", IsForeignKey=false)]
		[XmlIgnoreAttribute()]
		public EntityCollection<Product> Products
		{
			get
			{
				if (this._Products == null)
				{
					this._Products = new EntityCollection<Product>(this, "Products", this.FilterProducts, this.AttachProducts, this.DetachProducts);
				}
				return this._Products;
			}
		}
		private void AttachProducts(Product entity)
		{
			entity.Category = this;
		}
		
		private void DetachProducts(Product entity)
		{
			entity.Category = null;
		}
		
		private bool FilterProducts(Product entity)
		{
			Category _this = this;
			return Object.Equals(entity.CategoryID, _this.CategoryID);
		}
		
		System.Collections.IEnumerable LightSwitchApplication.Category.DetailsClass.IImplementation.Products
		{
			get
			{
				Category _this = this;
				return _this.Products;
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
