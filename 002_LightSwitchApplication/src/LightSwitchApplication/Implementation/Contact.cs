/*
 * Holds one contact record as a client entity of the RIA data framework and links it to a
 * LightSwitch implementation host. Each property setter ignores a value equal to the current one.
 * For every property but Id, the setter notifies the base Entity before and after the write, so
 * the entity's original values are captured and its state becomes modified. The change
 * notification then passes through OnPropertyChanged to event subscribers and, once Initialize has
 * supplied a host, to that host. GetIdentity reports no key while the host says the record is
 * newly added, and entity sets and related-entity lookups rely on that.
 */
namespace LightSwitchApplication.Implementation
{
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
    [global::System.Runtime.Serialization.DataContract(Namespace="http://schemas.datacontract.org/2004/07/ApplicationData.Implementation")]
    public sealed class Contact : global::System.ServiceModel.DomainServices.Client.Entity, global::LightSwitchApplication.Contact.DetailsClass.IImplementation
    {      
        /// <summary>
        /// Backing storage field for the Id property.
        /// </summary>
        private int _Id;
        
        /// <summary>
        /// Backing storage field for the LastName property.
        /// </summary>
        private string _LastName;
        
        /// <summary>
        /// Backing storage field for the FirstName property.
        /// </summary>
        private string _FirstName;
        
        /// <summary>
        /// Backing storage field for the Age property.
        /// </summary>
        private global::System.Nullable<int> _Age;
        
        /// <summary>
        /// Backing storage field for the Address property.
        /// </summary>
        private string _Address;
        
        /// <summary>
        /// Backing storage field for the City property.
        /// </summary>
        private string _City;
        
        /// <summary>
        /// Backing storage field for the Country property.
        /// </summary>
        private string _Country;
        
        /// <summary>
        /// Backing storage field for the PostalCode property.
        /// </summary>
        private string _PostalCode;
        
        /// <summary>
        /// Backing storage field for the Email property.
        /// </summary>
        private string _Email;
        
        /// <summary>
        /// Backing storage field for the HomePhone property.
        /// </summary>
        private string _HomePhone;
        
        /// <summary>
        /// Backing storage field for the OfficePhone property.
        /// </summary>
        private string _OfficePhone;
        
        /// <summary>
        /// Backing storage field for the MobilePhone property.
        /// </summary>
        private string _MobilePhone;
        
        /// <summary>
        /// Backing storage field for the Picture property.
        /// </summary>
        private byte[] _Picture;
        
        /// <summary>
        /// Backing storage field for the JobRole property.
        /// </summary>
        private string _JobRole;
        
        /// <summary>
        /// Set only by Initialize. Until then it is null, so GetIdentity falls back to _Id and
        /// property changes reach only the PropertyChanged event.
        /// </summary>
        private global::Microsoft.LightSwitch.Internal.IEntityImplementationHost __host;
        
        /// <summary>
        /// The default constructor for the Contact type.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public Contact() :
                base()
        {
        }
        
        /// <summary>
        /// Returns a global::System.Object that represents an identity value that can be used to test whether this
        /// instance represents the same DataWorkspace entity as some other instance.
        /// </summary>
        /// <returns>A global::System.Object instance that represents identity values.</returns>
        public override object GetIdentity()
        {
            // A null key means the record has none yet: EntitySet.Attach never matches a null key,
            // EntityRef skips such entities, and an EntityCollection whose parent returns null
            // finds nothing in the container. Two new contacts that both hold the default 0 are
            // therefore never taken as the same record.
            return ((this.__host != null) && this.__host.IsNewlyAdded) ? null : (object)_Id;
        }
        
        /// <summary>
        /// Data member like the others, so CopyMembers moves it both ways: into the service entity
        /// on submit, and back afterwards, bringing a key the service assigned.
        /// </summary>
        public int Id
        {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            get
            {
                return this._Id;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            set
            {
                // The int values are boxed and compared by value, so assigning the current key
                // raises nothing.
                if ((object.Equals(this._Id, value) == false))
                {
                    // Id skips RaiseDataMemberChanging and RaiseDataMemberChanged. Setting the key
                    // records no originals and leaves the entity's state alone, so copying a new
                    // key back after a submit does not mark the contact modified.
                    this.ValidateProperty("Id", value);
                    this._Id = value;
                    // Still goes through OnPropertyChanged, so bindings and the host learn of the
                    // new key.
                    this.RaisePropertyChanged("Id");
                }
            }
        }
        
        public string LastName
        {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            get
            {
                return this._LastName;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            set
            {
                // String comparison here is by value, so assigning an equal string raises no
                // notifications and leaves the state unchanged.
                if ((object.Equals(this._LastName, value) == false))
                {
                    // Must run before the write. On the first change of an Unmodified entity it
                    // snapshots every data member, so the snapshot holds the old LastName, which
                    // travels as the original of a submitted update.
                    this.RaiseDataMemberChanging("LastName");
                    this.ValidateProperty("LastName", value);
                    this._LastName = value;
                    // After the write: an Unmodified entity becomes Modified, which puts it among
                    // the changes to submit, and then PropertyChanged fires.
                    this.RaiseDataMemberChanged("LastName");
                }
            }
        }
        
        public string FirstName
        {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            get
            {
                return this._FirstName;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            set
            {
                if ((object.Equals(this._FirstName, value) == false))
                {
                    // A later change to another property does not refresh the snapshot. Originals
                    // keep the values from before the first change until AcceptChanges or a
                    // refresh of the entity clears them.
                    this.RaiseDataMemberChanging("FirstName");
                    this.ValidateProperty("FirstName", value);
                    this._FirstName = value;
                    this.RaiseDataMemberChanged("FirstName");
                }
            }
        }
        
        /// <summary>
        /// Nullable, so an empty age is distinct from 0.
        /// </summary>
        public global::System.Nullable<int> Age
        {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            get
            {
                return this._Age;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            set
            {
                // Null compared with null is equal, so clearing an already empty Age does nothing.
                // Going from null to 30 is a change and marks a loaded contact modified.
                if ((object.Equals(this._Age, value) == false))
                {
                    this.RaiseDataMemberChanging("Age");
                    this.ValidateProperty("Age", value);
                    this._Age = value;
                    this.RaiseDataMemberChanged("Age");
                }
            }
        }
        
        public string Address
        {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            get
            {
                return this._Address;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            set
            {
                if ((object.Equals(this._Address, value) == false))
                {
                    // While a contact is being filled from a service entity during a load, it is
                    // still Detached. These calls then neither snapshot nor change state, so a
                    // freshly loaded contact starts Unmodified with no originals.
                    this.RaiseDataMemberChanging("Address");
                    this.ValidateProperty("Address", value);
                    this._Address = value;
                    this.RaiseDataMemberChanged("Address");
                }
            }
        }
        
        public string City
        {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            get
            {
                return this._City;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            set
            {
                if ((object.Equals(this._City, value) == false))
                {
                    this.RaiseDataMemberChanging("City");
                    this.ValidateProperty("City", value);
                    this._City = value;
                    this.RaiseDataMemberChanged("City");
                }
            }
        }
        
        public string Country
        {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            get
            {
                return this._Country;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            set
            {
                if ((object.Equals(this._Country, value) == false))
                {
                    // A contact in state New also skips the snapshot and the state change. Edits
                    // made before its first submit only notify, and the whole record is sent as an
                    // insert.
                    this.RaiseDataMemberChanging("Country");
                    this.ValidateProperty("Country", value);
                    this._Country = value;
                    this.RaiseDataMemberChanged("Country");
                }
            }
        }
        
        public string PostalCode
        {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            get
            {
                return this._PostalCode;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            set
            {
                if ((object.Equals(this._PostalCode, value) == false))
                {
                    this.RaiseDataMemberChanging("PostalCode");
                    this.ValidateProperty("PostalCode", value);
                    this._PostalCode = value;
                    this.RaiseDataMemberChanged("PostalCode");
                }
            }
        }
        
        public string Email
        {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            get
            {
                return this._Email;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            set
            {
                if ((object.Equals(this._Email, value) == false))
                {
                    this.RaiseDataMemberChanging("Email");
                    this.ValidateProperty("Email", value);
                    this._Email = value;
                    this.RaiseDataMemberChanged("Email");
                }
            }
        }
        
        public string HomePhone
        {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            get
            {
                return this._HomePhone;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            set
            {
                if ((object.Equals(this._HomePhone, value) == false))
                {
                    this.RaiseDataMemberChanging("HomePhone");
                    this.ValidateProperty("HomePhone", value);
                    this._HomePhone = value;
                    this.RaiseDataMemberChanged("HomePhone");
                }
            }
        }
        
        public string OfficePhone
        {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            get
            {
                return this._OfficePhone;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            set
            {
                if ((object.Equals(this._OfficePhone, value) == false))
                {
                    this.RaiseDataMemberChanging("OfficePhone");
                    this.ValidateProperty("OfficePhone", value);
                    this._OfficePhone = value;
                    this.RaiseDataMemberChanged("OfficePhone");
                }
            }
        }
        
        public string MobilePhone
        {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            get
            {
                return this._MobilePhone;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            set
            {
                if ((object.Equals(this._MobilePhone, value) == false))
                {
                    this.RaiseDataMemberChanging("MobilePhone");
                    this.ValidateProperty("MobilePhone", value);
                    this._MobilePhone = value;
                    this.RaiseDataMemberChanged("MobilePhone");
                }
            }
        }
        
        /// <summary>
        /// A byte array counts as a plain data member, so it is snapshotted, copied and submitted
        /// like the string fields.
        /// </summary>
        public byte[] Picture
        {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            get
            {
                return this._Picture;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            set
            {
                // For arrays Equals compares references. A new array holding the same bytes still
                // counts as a change and marks a loaded contact modified, while changing bytes
                // inside the current array raises nothing.
                if ((object.Equals(this._Picture, value) == false))
                {
                    this.RaiseDataMemberChanging("Picture");
                    this.ValidateProperty("Picture", value);
                    this._Picture = value;
                    this.RaiseDataMemberChanged("Picture");
                }
            }
        }
        
        public string JobRole
        {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            get
            {
                return this._JobRole;
            }
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            set
            {
                if ((object.Equals(this._JobRole, value) == false))
                {
                    // When a load meets an Unmodified contact already held with the same key,
                    // EntitySet.Attach refreshes it through these setters. That briefly takes a
                    // snapshot and sets Modified, after which Attach restores Unmodified and drops
                    // the originals.
                    this.RaiseDataMemberChanging("JobRole");
                    this.ValidateProperty("JobRole", value);
                    this._JobRole = value;
                    this.RaiseDataMemberChanged("JobRole");
                }
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        global::Microsoft.LightSwitch.Internal.IEntityImplementationHost global::Microsoft.LightSwitch.Internal.IEntityImplementation.Host
        {
            // Exposes the host handed to Initialize. It returns null before that call.
            get
            {
                return this.__host;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        void global::Microsoft.LightSwitch.Internal.IEntityImplementation.Initialize(global::Microsoft.LightSwitch.Internal.IEntityImplementationHost host)
        {
            // Replaces any earlier host. From then on, GetIdentity and OnPropertyChanged consult
            // this one.
            this.__host = host;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        protected override void OnPropertyChanged(global::System.ComponentModel.PropertyChangedEventArgs e)
        {
            // Raises the PropertyChanged event to subscribers first, then forwards the name. Every
            // setter ends in RaisePropertyChanged, directly or through RaiseDataMemberChanged, and
            // that calls this override, so every real change reaches both.
            base.OnPropertyChanged(e);
            // Without a host, for example before Initialize, only the event fires.
            if ((this.__host != null))
            {
                this.__host.RaisePropertyChanged(e.PropertyName);
            }
        }
    }
}
