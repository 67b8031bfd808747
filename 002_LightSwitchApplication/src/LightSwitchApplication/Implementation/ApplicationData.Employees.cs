using System;
using System.CodeDom.Compiler;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.Serialization;
using System.ServiceModel.DomainServices.Client;
using System.Windows;
using System.Xml.Serialization;
using LightSwitchApplication;
using Microsoft.LightSwitch;
using Microsoft.LightSwitch.Framework.Client;
using Microsoft.LightSwitch.Presentation;
using Microsoft.LightSwitch.Presentation.Framework;
using Microsoft.LightSwitch.Threading;
using IImplementation = global::LightSwitchApplication.Employee.DetailsClass.IImplementation;
using Microsoft.LightSwitch.Internal;

namespace LightSwitchApplication.Implementation
{
    /// <summary>
    /// Employee entity class.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(Namespace="http://schemas.datacontract.org/2004/07/NorthwindData.Implementation")]
    [GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
    [DebuggerNonUserCode()]
    public sealed class Employee : Entity, IImplementation
    {
        #region Constructors

        [System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public Employee()
        {
        }

        #endregion

        #region Properties
        
        /// <summary>
        /// Gets the unique identity value of the entity.
        /// </summary>
        /// <returns>
        /// A unique identity value for the entity.
        /// </returns>
        public override object GetIdentity()
        {
            if (this.__host != null && this.__host.IsNewlyAdded)
                return null;

            return this._EmployeeID;
        }
        
        int IImplementation.EmployeeID
        {
            get { return this.EmployeeID; }
        }
        
        private int _EmployeeID;
        [global::System.ComponentModel.DataAnnotations.RoundtripOriginalAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.DataAnnotations.EditableAttribute(false, AllowInitialValue=true)]
        [global::System.ComponentModel.DataAnnotations.KeyAttribute()]
        public 
        int EmployeeID
        {
            get
            {
                return this._EmployeeID;
            }
            set
            {
                if ((this._EmployeeID != value))
                {
                    this.ValidateProperty("EmployeeID", value);
                    this._EmployeeID = value;
                    this.RaisePropertyChanged("EmployeeID");
                }
            }
        }

        private string _LastName;

        public string LastName
        {
            get
            {
                return this._LastName;
            }
            set
            {
                if ((this._LastName != value))
                {
                    this.RaiseDataMemberChanging("LastName");
                    this.ValidateProperty("LastName", value);
                    this._LastName = value;
                    this.RaiseDataMemberChanged("LastName");
                }
            }
        }

        private string _FirstName;

        public string FirstName
        {
            get
            {
                return this._FirstName;
            }
            set
            {
                if ((this._FirstName != value))
                {
                    this.RaiseDataMemberChanging("FirstName");
                    this.ValidateProperty("FirstName", value);
                    this._FirstName = value;
                    this.RaiseDataMemberChanged("FirstName");
                }
            }
        }

        private string _Title;

        public string Title
        {
            get
            {
                return this._Title;
            }
            set
            {
                if ((this._Title != value))
                {
                    this.RaiseDataMemberChanging("Title");
                    this.ValidateProperty("Title", value);
                    this._Title = value;
                    this.RaiseDataMemberChanged("Title");
                }
            }
        }

        private string _TitleOfCourtesy;

        public string TitleOfCourtesy
        {
            get
            {
                return this._TitleOfCourtesy;
            }
            set
            {
                if ((this._TitleOfCourtesy != value))
                {
                    this.RaiseDataMemberChanging("TitleOfCourtesy");
                    this.ValidateProperty("TitleOfCourtesy", value);
                    this._TitleOfCourtesy = value;
                    this.RaiseDataMemberChanged("TitleOfCourtesy");
                }
            }
        }

        private System.Nullable<System.DateTime> _BirthDate;

        public System.Nullable<System.DateTime> BirthDate
        {
            get
            {
                return this._BirthDate;
            }
            set
            {
                if ((this._BirthDate != value))
                {
                    this.RaiseDataMemberChanging("BirthDate");
                    this.ValidateProperty("BirthDate", value);
                    this._BirthDate = value;
                    this.RaiseDataMemberChanged("BirthDate");
                }
            }
        }

        private System.Nullable<System.DateTime> _HireDate;

        public System.Nullable<System.DateTime> HireDate
        {
            get
            {
                return this._HireDate;
            }
            set
            {
                if ((this._HireDate != value))
                {
                    this.RaiseDataMemberChanging("HireDate");
                    this.ValidateProperty("HireDate", value);
                    this._HireDate = value;
                    this.RaiseDataMemberChanged("HireDate");
                }
            }
        }

        private string _Address;

        public string Address
        {
            get
            {
                return this._Address;
            }
            set
            {
                if ((this._Address != value))
                {
                    this.RaiseDataMemberChanging("Address");
                    this.ValidateProperty("Address", value);
                    this._Address = value;
                    this.RaiseDataMemberChanged("Address");
                }
            }
        }

        private string _City;

        public string City
        {
            get
            {
                return this._City;
            }
            set
            {
                if ((this._City != value))
                {
                    this.RaiseDataMemberChanging("City");
                    this.ValidateProperty("City", value);
                    this._City = value;
                    this.RaiseDataMemberChanged("City");
                }
            }
        }

        private string _Region;

        public string Region
        {
            get
            {
                return this._Region;
            }
            set
            {
                if ((this._Region != value))
                {
                    this.RaiseDataMemberChanging("Region");
                    this.ValidateProperty("Region", value);
                    this._Region = value;
                    this.RaiseDataMemberChanged("Region");
                }
            }
        }

        private string _PostalCode;

        public string PostalCode
        {
            get
            {
                return this._PostalCode;
            }
            set
            {
                if ((this._PostalCode != value))
                {
                    this.RaiseDataMemberChanging("PostalCode");
                    this.ValidateProperty("PostalCode", value);
                    this._PostalCode = value;
                    this.RaiseDataMemberChanged("PostalCode");
                }
            }
        }

        private string _Country;

        public string Country
        {
            get
            {
                return this._Country;
            }
            set
            {
                if ((this._Country != value))
                {
                    this.RaiseDataMemberChanging("Country");
                    this.ValidateProperty("Country", value);
                    this._Country = value;
                    this.RaiseDataMemberChanged("Country");
                }
            }
        }

        private string _HomePhone;

        public string HomePhone
        {
            get
            {
                return this._HomePhone;
            }
            set
            {
                if ((this._HomePhone != value))
                {
                    this.RaiseDataMemberChanging("HomePhone");
                    this.ValidateProperty("HomePhone", value);
                    this._HomePhone = value;
                    this.RaiseDataMemberChanged("HomePhone");
                }
            }
        }

        private string _Extension;

        public string Extension
        {
            get
            {
                return this._Extension;
            }
            set
            {
                if ((this._Extension != value))
                {
                    this.RaiseDataMemberChanging("Extension");
                    this.ValidateProperty("Extension", value);
                    this._Extension = value;
                    this.RaiseDataMemberChanged("Extension");
                }
            }
        }

        private byte[] _Photo;

        public byte[] Photo
        {
            get
            {
                return this._Photo;
            }
            set
            {
                if ((this._Photo != value))
                {
                    this.RaiseDataMemberChanging("Photo");
                    this.ValidateProperty("Photo", value);
                    this._Photo = value;
                    this.RaiseDataMemberChanged("Photo");
                }
            }
        }

        private string _Notes;

        public string Notes
        {
            get
            {
                return this._Notes;
            }
            set
            {
                if ((this._Notes != value))
                {
                    this.RaiseDataMemberChanging("Notes");
                    this.ValidateProperty("Notes", value);
                    this._Notes = value;
                    this.RaiseDataMemberChanged("Notes");
                }
            }
        }

        private string _PhotoPath;

        public string PhotoPath
        {
            get
            {
                return this._PhotoPath;
            }
            set
            {
                if ((this._PhotoPath != value))
                {
                    this.RaiseDataMemberChanging("PhotoPath");
                    this.ValidateProperty("PhotoPath", value);
                    this._PhotoPath = value;
                    this.RaiseDataMemberChanged("PhotoPath");
                }
            }
        }

        private EntityCollection<Employee> _Employees;

        [global::System.ComponentModel.DataAnnotations.AssociationAttribute("FK_Employees_Employees", "EmployeeID", "ReportsTo")]
        [XmlIgnore()]
        public EntityCollection<Employee> Employees
        {
            get
            {
                if (_Employees == null)
                {
                    _Employees = new EntityCollection<Employee>(this, "Employees", this.FilterEmployees, this.AttachEmployees, this.DetachEmployees);
                }
                return _Employees;
            }
        }

        private void AttachEmployees(Employee entity)
        {
            entity.Employee1 = this;
        }

        private void DetachEmployees(Employee entity)
        {
            entity.Employee1 = null;
        }

        private bool FilterEmployees(Employee entity)
        {
            return object.Equals(entity.ReportsTo, this.EmployeeID);
        }

        System.Collections.IEnumerable IImplementation.Employees
        {
            get { return this.Employees; }
        }
        
        private System.Nullable<int> _ReportsTo;
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.DataAnnotations.RoundtripOriginalAttribute()]
        public 
        System.Nullable<int> ReportsTo
        {
            get
            {
                return this._ReportsTo;
            }
            set
            {
                if ((this._ReportsTo != value))
                {
                    this.RaiseDataMemberChanging("ReportsTo");
                    this.ValidateProperty("ReportsTo", value);
                    this._ReportsTo = value;
                    this.RaiseDataMemberChanged("ReportsTo");
                }
            }
        }

        private EntityRef<Employee> _Employee1;

        [global::System.ComponentModel.DataAnnotations.AssociationAttribute("FK_Employees_Employees", "ReportsTo", "EmployeeID", IsForeignKey=true)]
        [XmlIgnore()]
        public Employee Employee1
        {
            get
            {
                if (_Employee1 == null)
                {
                    _Employee1 = new EntityRef<Employee>(this, "Employee1", this.FilterEmployee1);
                }
                return _Employee1.Entity;
            }
            set
            {
                Employee previous = this.Employee1;
                if ((previous != value))
                {
                    this.ValidateProperty("Employee1", value);
                    if ((previous != null))
                    {
                        _Employee1.Entity = null;
                        previous.Employees.Remove(this);
                    }
                    if ((value != null))
                    {
                        this.ReportsTo = value.EmployeeID;
                    }
                    else
                    {
                        this.ReportsTo = default(System.Nullable<int>);
                    }
                    _Employee1.Entity = value;
                    if ((value != null))
                    {
                        value.Employees.Add(this);
                    }
                    this.RaisePropertyChanged("Employee1");
                }
            }
        }

        private bool FilterEmployee1(Employee entity)
        {
            return object.Equals(entity.EmployeeID, this.ReportsTo);
        }

        IEntityImplementation IImplementation.Employee1
        {
            get { return this.Employee1; }
            set { this.Employee1 = (Employee)value; }
        }
        
        #endregion

        #region IImplementation interface
        
        IEntityImplementationHost IEntityImplementation.Host
        {
            get { return this.__host; }
        }

        void IEntityImplementation.Initialize(IEntityImplementationHost host)
        {
            this.__host = host;
        }
        
        private IEntityImplementationHost __host;

        #endregion

        #region Overrides

        /// <summary>
        /// Raises the <see cref="E:System.ComponentModel.INotifyPropertyChanged.PropertyChanged"/> event.
        /// </summary>
        /// <param name="e">The <see cref="System.ComponentModel.PropertyChangedEventArgs"/> instance containing the event data.</param>
        protected override void OnPropertyChanged(PropertyChangedEventArgs e)
        {
            base.OnPropertyChanged(e);
            if (this.__host != null)
                this.__host.RaisePropertyChanged(e.PropertyName);
        }

        #endregion
    }
}
