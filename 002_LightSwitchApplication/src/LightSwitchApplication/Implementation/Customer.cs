namespace LightSwitchApplication.Implementation
{
    using System;
    using System.CodeDom.Compiler;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.Runtime.Serialization;
    using Microsoft.LightSwitch;
    using Microsoft.LightSwitch.Details;
    using Microsoft.LightSwitch.Internal;
    using Microsoft.LightSwitch.Model;
    using Microsoft.LightSwitch.Threading;
    using System.ComponentModel.DataAnnotations;
    
    
    /// <summary>
    /// Original implementation of the entity.
    /// </summary>
    [DataContractAttribute(Namespace="http://schemas.datacontract.org/2004/07/ApplicationData.Implementation")]
    [GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
    [System.Diagnostics.DebuggerNonUserCodeAttribute()]
    public sealed class Customer : System.ServiceModel.DomainServices.Client.Entity, LightSwitchApplication.Customer.DetailsClass.IImplementation
    {
        private int _Id;
        
        private string _CompanyName;
        
        private string _Country;
        
        private string _City;
        
        private string _Address;
        
        private string _EmailAddress;
        
        private string _PhoneNumber;
        
        private string _ContactName;
        
        private string _ContactTitle;
        
        private string _WebSite;
        
        private System.ServiceModel.DomainServices.Client.EntityCollection<LightSwitchApplication.Implementation.OrderHeader> _OrderHeader;
        
        private System.ServiceModel.DomainServices.Client.EntityCollection<LightSwitchApplication.Implementation.Invoice> _Invoices;
        
        private Microsoft.LightSwitch.Internal.IEntityImplementationHost __host;
        
        public override object GetIdentity()
        {
            if (((__host != null) 
                        && __host.IsNewlyAdded))
            {
                return null;
            }
            else
            {
                return _Id;
            }
        }
        
        [System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public Customer()
        {
        }
        
        public int Id
        {
            get
            {
                return _Id;
            }
            set
            {
                if ((System.Object.Equals(_Id, value) == false))
                {
                    this.ValidateProperty("Id", value);
                    this._Id = value;
                    this.RaisePropertyChanged("Id");
                }
            }
        }
        
        public string CompanyName
        {
            get
            {
                return _CompanyName;
            }
            set
            {
                if ((System.Object.Equals(_CompanyName, value) == false))
                {
                    this.RaiseDataMemberChanging("CompanyName");
                    this.ValidateProperty("CompanyName", value);
                    this._CompanyName = value;
                    this.RaiseDataMemberChanged("CompanyName");
                }
            }
        }
        
        public string Country
        {
            get
            {
                return _Country;
            }
            set
            {
                if ((System.Object.Equals(_Country, value) == false))
                {
                    this.RaiseDataMemberChanging("Country");
                    this.ValidateProperty("Country", value);
                    this._Country = value;
                    this.RaiseDataMemberChanged("Country");
                }
            }
        }
        
        public string City
        {
            get
            {
                return _City;
            }
            set
            {
                if ((System.Object.Equals(_City, value) == false))
                {
                    this.RaiseDataMemberChanging("City");
                    this.ValidateProperty("City", value);
                    this._City = value;
                    this.RaiseDataMemberChanged("City");
                }
            }
        }
        
        public string Address
        {
            get
            {
                return _Address;
            }
            set
            {
                if ((System.Object.Equals(_Address, value) == false))
                {
                    this.RaiseDataMemberChanging("Address");
                    this.ValidateProperty("Address", value);
                    this._Address = value;
                    this.RaiseDataMemberChanged("Address");
                }
            }
        }
        
        public string EmailAddress
        {
            get
            {
                return _EmailAddress;
            }
            set
            {
                if ((System.Object.Equals(_EmailAddress, value) == false))
                {
                    this.RaiseDataMemberChanging("EmailAddress");
                    this.ValidateProperty("EmailAddress", value);
                    this._EmailAddress = value;
                    this.RaiseDataMemberChanged("EmailAddress");
                }
            }
        }
        
        public string PhoneNumber
        {
            get
            {
                return _PhoneNumber;
            }
            set
            {
                if ((System.Object.Equals(_PhoneNumber, value) == false))
                {
                    this.RaiseDataMemberChanging("PhoneNumber");
                    this.ValidateProperty("PhoneNumber", value);
                    this._PhoneNumber = value;
                    this.RaiseDataMemberChanged("PhoneNumber");
                }
            }
        }
        
        public string ContactName
        {
            get
            {
                return _ContactName;
            }
            set
            {
                if ((System.Object.Equals(_ContactName, value) == false))
                {
                    this.RaiseDataMemberChanging("ContactName");
                    this.ValidateProperty("ContactName", value);
                    this._ContactName = value;
                    this.RaiseDataMemberChanged("ContactName");
                }
            }
        }
        
        public string ContactTitle
        {
            get
            {
                return _ContactTitle;
            }
            set
            {
                if ((System.Object.Equals(_ContactTitle, value) == false))
                {
                    this.RaiseDataMemberChanging("ContactTitle");
                    this.ValidateProperty("ContactTitle", value);
                    this._ContactTitle = value;
                    this.RaiseDataMemberChanged("ContactTitle");
                }
            }
        }
        
        public string WebSite
        {
            get
            {
                return _WebSite;
            }
            set
            {
                if ((System.Object.Equals(_WebSite, value) == false))
                {
                    this.RaiseDataMemberChanging("WebSite");
                    this.ValidateProperty("WebSite", value);
                    this._WebSite = value;
                    this.RaiseDataMemberChanged("WebSite");
                }
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [AssociationAttribute("OrderHeader_Customer", "Id", "Order_Customer")]
        public System.ServiceModel.DomainServices.Client.EntityCollection<LightSwitchApplication.Implementation.OrderHeader> OrderHeader
        {
            get
            {
                if ((this._OrderHeader == null))
                {
                    this._OrderHeader = new System.ServiceModel.DomainServices.Client.EntityCollection<LightSwitchApplication.Implementation.OrderHeader>(this, "OrderHeader", this.FilterOrderHeader, this.AttachOrderHeader, this.DetachOrderHeader);
                }
                return this._OrderHeader;
            }
        }
        
        private void AttachOrderHeader(LightSwitchApplication.Implementation.OrderHeader entity)
        {
            entity.Customer = this;
        }
        
        private void DetachOrderHeader(LightSwitchApplication.Implementation.OrderHeader entity)
        {
            entity.Customer = null;
        }
        
        private bool FilterOrderHeader(LightSwitchApplication.Implementation.OrderHeader entity)
        {
            return object.Equals(entity.Order_Customer, Id);
        }
        
        System.Collections.IEnumerable LightSwitchApplication.Customer.DetailsClass.IImplementation.OrderHeader
        {
            get
            {
                return this.OrderHeader;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [AssociationAttribute("Invoice_Customer", "Id", "Invoice_Customer")]
        public System.ServiceModel.DomainServices.Client.EntityCollection<LightSwitchApplication.Implementation.Invoice> Invoices
        {
            get
            {
                if ((this._Invoices == null))
                {
                    this._Invoices = new System.ServiceModel.DomainServices.Client.EntityCollection<LightSwitchApplication.Implementation.Invoice>(this, "Invoices", this.FilterInvoices, this.AttachInvoices, this.DetachInvoices);
                }
                return this._Invoices;
            }
        }
        
        private void AttachInvoices(LightSwitchApplication.Implementation.Invoice entity)
        {
            entity.Customer = this;
        }
        
        private void DetachInvoices(LightSwitchApplication.Implementation.Invoice entity)
        {
            entity.Customer = null;
        }
        
        private bool FilterInvoices(LightSwitchApplication.Implementation.Invoice entity)
        {
            return object.Equals(entity.Invoice_Customer, Id);
        }
        
        System.Collections.IEnumerable LightSwitchApplication.Customer.DetailsClass.IImplementation.Invoices
        {
            get
            {
                return this.Invoices;
            }
        }
        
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
        
        protected override void OnPropertyChanged(PropertyChangedEventArgs e)
        {
            base.OnPropertyChanged(e);
            if ((this.__host != null))
            {
                this.__host.RaisePropertyChanged(e.PropertyName);
            }
        }
    }
}
