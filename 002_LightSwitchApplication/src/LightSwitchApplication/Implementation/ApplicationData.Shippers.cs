using System.CodeDom.Compiler;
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
using IImplementation = global::LightSwitchApplication.Shipper.DetailsClass.IImplementation;
using Microsoft.LightSwitch.Internal;

namespace LightSwitchApplication.Implementation
{
    /// <summary>
    /// Shipper entity class.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(Namespace="http://schemas.datacontract.org/2004/07/InvoiceManagementEcosystemData.Implementation")]
    [GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
    [DebuggerNonUserCode()]
    public sealed class Shipper : Entity, IImplementation
    {
        #region Constructors

        [System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public Shipper()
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

            return this._ShipperID;
        }
        
        int IImplementation.ShipperID
        {
            get { return this.ShipperID; }
        }
        
        private int _ShipperID;
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.DataAnnotations.RoundtripOriginalAttribute()]
        [global::System.ComponentModel.DataAnnotations.EditableAttribute(false, AllowInitialValue=true)]
        [global::System.ComponentModel.DataAnnotations.KeyAttribute()]
        public 
        int ShipperID
        {
            get
            {
                return this._ShipperID;
            }
            set
            {
                if ((this._ShipperID != value))
                {
                    this.ValidateProperty("ShipperID", value);
                    this._ShipperID = value;
                    this.RaisePropertyChanged("ShipperID");
                }
            }
        }

        private string _CompanyName;

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string CompanyName
        {
            get
            {
                return this._CompanyName;
            }
            set
            {
                if ((this._CompanyName != value))
                {
                    this.RaiseDataMemberChanging("CompanyName");
                    this.ValidateProperty("CompanyName", value);
                    this._CompanyName = value;
                    this.RaiseDataMemberChanged("CompanyName");
                }
            }
        }

        private string _PhoneNumber;

        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string PhoneNumber
        {
            get
            {
                return this._PhoneNumber;
            }
            set
            {
                if ((this._PhoneNumber != value))
                {
                    this.RaiseDataMemberChanging("PhoneNumber");
                    this.ValidateProperty("PhoneNumber", value);
                    this._PhoneNumber = value;
                    this.RaiseDataMemberChanged("PhoneNumber");
                }
            }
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
