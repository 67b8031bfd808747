namespace LightSwitchApplication.Implementation
{
	using System;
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
	public sealed class Product_Sales_for_1997Item : global::System.ServiceModel.DomainServices.Client.Entity, LightSwitchApplication.Product_Sales_for_1997Item.DetailsClass.IImplementation
	{
		#region Fields
		private string _CategoryName;
		private string _ProductName;
		private Nullable<decimal> _ProductSales;
		
		#endregion
		#region Constructor
		[DebuggerNonUserCodeAttribute()]
		public Product_Sales_for_1997Item()
		{
		}
		
		#endregion
		#region Entity overrides
		public override object GetIdentity()
		{
			if (this.__host != null && this.__host.IsNewlyAdded)
			{
				return null;
			}
			if (this._CategoryName == null | this._ProductName == null)
			{
				return null;
			}
			return EntityKey.Create(this._CategoryName, this._ProductName);
		}
		
		#endregion
		#region Properties
		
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
					this.ValidateProperty("CategoryName", value);
					this._CategoryName = value;
					this.RaisePropertyChanged("CategoryName");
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
					this.ValidateProperty("ProductName", value);
					this._ProductName = value;
					this.RaisePropertyChanged("ProductName");
				}
			}
		}
		
		public Nullable<decimal> ProductSales
		{
			get
			{
				return this._ProductSales;
			}
			set
			{
				if (!Object.Equals(this._ProductSales, value))
				{
					this.RaiseDataMemberChanging("ProductSales");
					this.ValidateProperty("ProductSales", value);
					this._ProductSales = value;
					this.RaiseDataMemberChanged("ProductSales");
				}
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
