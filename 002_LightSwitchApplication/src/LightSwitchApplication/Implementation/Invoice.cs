namespace LightSwitchApplication.Implementation
{
    using System;
    using System.CodeDom.Compiler;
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
    public sealed class Invoice : System.ServiceModel.DomainServices.Client.Entity, LightSwitchApplication.Invoice.DetailsClass.IImplementation
    {
        private int _Id;
        
        private System.DateTime _InvoiceDate;
        
        private string _InvoiceNumber;
        
        private string _InvoiceSubject;
        
        private System.Nullable<System.DateTime> _InvoiceDueDate;
        
        private string _InvoiceDetails;
        
        private System.Nullable<decimal> _Taxes;
        
        private System.ServiceModel.DomainServices.Client.EntityRef<LightSwitchApplication.Implementation.OrderHeader> _OrderHeader;
        
        private int _Invoice_Customer;
        
        private System.ServiceModel.DomainServices.Client.EntityRef<LightSwitchApplication.Implementation.Customer> _Customer;
        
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
        public Invoice()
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
        
        public System.DateTime InvoiceDate
        {
            get
            {
                return _InvoiceDate;
            }
            set
            {
                if ((System.Object.Equals(_InvoiceDate, value) == false))
                {
                    this.RaiseDataMemberChanging("InvoiceDate");
                    this.ValidateProperty("InvoiceDate", value);
                    this._InvoiceDate = value;
                    this.RaiseDataMemberChanged("InvoiceDate");
                }
            }
        }
        
        public string InvoiceNumber
        {
            get
            {
                return _InvoiceNumber;
            }
            set
            {
                if ((System.Object.Equals(_InvoiceNumber, value) == false))
                {
                    this.RaiseDataMemberChanging("InvoiceNumber");
                    this.ValidateProperty("InvoiceNumber", value);
                    this._InvoiceNumber = value;
                    this.RaiseDataMemberChanged("InvoiceNumber");
                }
            }
        }
        
        public string InvoiceSubject
        {
            get
            {
                return _InvoiceSubject;
            }
            set
            {
                if ((System.Object.Equals(_InvoiceSubject, value) == false))
                {
                    this.RaiseDataMemberChanging("InvoiceSubject");
                    this.ValidateProperty("InvoiceSubject", value);
                    this._InvoiceSubject = value;
                    this.RaiseDataMemberChanged("InvoiceSubject");
                }
            }
        }
        
        public System.Nullable<System.DateTime> InvoiceDueDate
        {
            get
            {
                return _InvoiceDueDate;
            }
            set
            {
                if ((System.Object.Equals(_InvoiceDueDate, value) == false))
                {
                    this.RaiseDataMemberChanging("InvoiceDueDate");
                    this.ValidateProperty("InvoiceDueDate", value);
                    this._InvoiceDueDate = value;
                    this.RaiseDataMemberChanged("InvoiceDueDate");
                }
            }
        }
        
        public string InvoiceDetails
        {
            get
            {
                return _InvoiceDetails;
            }
            set
            {
                if ((System.Object.Equals(_InvoiceDetails, value) == false))
                {
                    this.RaiseDataMemberChanging("InvoiceDetails");
                    this.ValidateProperty("InvoiceDetails", value);
                    this._InvoiceDetails = value;
                    this.RaiseDataMemberChanged("InvoiceDetails");
                }
            }
        }
        
        public System.Nullable<decimal> Taxes
        {
            get
            {
                return _Taxes;
            }
            set
            {
                if ((System.Object.Equals(_Taxes, value) == false))
                {
                    this.RaiseDataMemberChanging("Taxes");
                    this.ValidateProperty("Taxes", value);
                    this._Taxes = value;
                    this.RaiseDataMemberChanged("Taxes");
                }
            }
        }
        
        [AssociationAttribute("OrderHeader_Invoice", "Id", "Id", IsForeignKey=true)]
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public LightSwitchApplication.Implementation.OrderHeader OrderHeader
        {
            get
            {
                if ((this._OrderHeader == null))
                {
                    this._OrderHeader = new System.ServiceModel.DomainServices.Client.EntityRef<LightSwitchApplication.Implementation.OrderHeader>(this, "OrderHeader", this.FilterOrderHeader);
                }
                return this._OrderHeader.Entity;
            }
            set
            {
                LightSwitchApplication.Implementation.OrderHeader previous = this.OrderHeader;
                if ((previous != value))
                {
                    this.ValidateProperty("OrderHeader", value);
                    if ((previous != null))
                    {
                        this._OrderHeader.Entity = null;
                        previous.Invoice = null;
                    }
                    if ((value != null))
                    {
                        this.Id = value.Id;
                    }
                    else
                    {
                        this.Id = 0;
                    }
                    this._OrderHeader.Entity = value;
                    if ((value != null))
                    {
                        value.Invoice = this;
                    }
                    this.RaisePropertyChanged("OrderHeader");
                }
            }
        }
        
        private bool FilterOrderHeader(LightSwitchApplication.Implementation.OrderHeader entity)
        {
            return object.Equals(entity.Id, Id);
        }
        
        Microsoft.LightSwitch.Internal.IEntityImplementation LightSwitchApplication.Invoice.DetailsClass.IImplementation.OrderHeader
        {
            get
            {
                return this.OrderHeader;
            }
            set
            {
                this.OrderHeader = ((LightSwitchApplication.Implementation.OrderHeader)(value));
            }
        }
        
        [RoundtripOriginalAttribute()]
        [DataMemberAttribute()]
        public int Invoice_Customer
        {
            get
            {
                return this._Invoice_Customer;
            }
            set
            {
                if ((System.Object.Equals(this._Invoice_Customer, value) == false))
                {
                    this.RaiseDataMemberChanging("Invoice_Customer");
                    this.ValidateProperty("Invoice_Customer", value);
                    this._Invoice_Customer = value;
                    this.RaiseDataMemberChanged("Invoice_Customer");
                }
            }
        }
        
        [AssociationAttribute("Invoice_Customer", "Invoice_Customer", "Id", IsForeignKey=true)]
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public LightSwitchApplication.Implementation.Customer Customer
        {
            get
            {
                if ((this._Customer == null))
                {
                    this._Customer = new System.ServiceModel.DomainServices.Client.EntityRef<LightSwitchApplication.Implementation.Customer>(this, "Customer", this.FilterCustomer);
                }
                return this._Customer.Entity;
            }
            set
            {
                LightSwitchApplication.Implementation.Customer previous = this.Customer;
                if ((previous != value))
                {
                    this.ValidateProperty("Customer", value);
                    if ((previous != null))
                    {
                        this._Customer.Entity = null;
                        previous.Invoices.Remove(this);
                    }
                    if ((value != null))
                    {
                        this.Invoice_Customer = value.Id;
                    }
                    else
                    {
                        this.Invoice_Customer = 0;
                    }
                    this._Customer.Entity = value;
                    if ((value != null))
                    {
                        value.Invoices.Add(this);
                    }
                    this.RaisePropertyChanged("Customer");
                }
            }
        }
        
        private bool FilterCustomer(LightSwitchApplication.Implementation.Customer entity)
        {
            return object.Equals(entity.Id, this.Invoice_Customer);
        }
        
        Microsoft.LightSwitch.Internal.IEntityImplementation LightSwitchApplication.Invoice.DetailsClass.IImplementation.Customer
        {
            get
            {
                return this.Customer;
            }
            set
            {
                this.Customer = ((LightSwitchApplication.Implementation.Customer)(value));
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
