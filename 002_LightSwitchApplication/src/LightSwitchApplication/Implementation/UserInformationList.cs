namespace LightSwitchApplication.Implementation
{
    [System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [System.Runtime.Serialization.DataContractAttribute(Namespace = "http://schemas.datacontract.org/2004/07/EmployeeVacationsData.Implementation")]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
    public sealed class UserInformationList : System.ServiceModel.DomainServices.Client.Entity, LightSwitchApplication.UserInformationList.DetailsClass.IImplementation, Microsoft.LightSwitch.Internal.IAstoriaEntityImplementation
    {
        #region Fields

        private string ___ETag;
        private string _ContentType;
        private string _Name;
        private string _EMail;
        private string _MobileNumber;
        private string _AboutMe;
        private string _SIPAddress;
        private string _Picture;
        private string _Department;
        private string _JobTitle;
        private int _Id;
        private string _ContentTypeID;
        private System.Nullable<System.DateTime> _Modified;
        private System.Nullable<System.DateTime> _Created;
        private System.Nullable<int> _Owshiddenversion;
        private string _Version;
        private string _Path;
        private string _Account;
        private System.Nullable<bool> _IsSiteAdmin;
        private System.Nullable<bool> _Deleted;
        private System.Nullable<int> _CreatedById;
        private System.ServiceModel.DomainServices.Client.EntityRef<LightSwitchApplication.Implementation.UserInformationList> _CreatedBy;
        private System.Nullable<int> _ModifiedById;
        private System.ServiceModel.DomainServices.Client.EntityRef<LightSwitchApplication.Implementation.UserInformationList> _ModifiedBy;
        private System.ServiceModel.DomainServices.Client.EntityCollection<Calendar> _CalendarItem_CreatedBy_Calendar;
        private System.ServiceModel.DomainServices.Client.EntityCollection<Calendar> _CalendarItem_ModifiedBy_Calendar;
        private System.ServiceModel.DomainServices.Client.EntityCollection<LightSwitchApplication.Implementation.UserInformationList> _UserInformationListItem_CreatedBy_UserInformationList;
        private System.ServiceModel.DomainServices.Client.EntityCollection<LightSwitchApplication.Implementation.UserInformationList> _UserInformationListItem_ModifiedBy_UserInformationList;

        private Microsoft.LightSwitch.Internal.IEntityImplementationHost __host;
        #endregion
        #region Constructors

        [System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public UserInformationList()
        {
        }

        #endregion
        #region Data properties

        #region ETag

        [System.Runtime.Serialization.DataMemberAttribute()]
        public string ETag
        {
            get
            {
                return this.___ETag;
            }
            set
            {
                if ((global::System.String.Equals(this.___ETag, value) == false))
                {
                    this.ValidateProperty("__ETag", value);
                    this.RaiseDataMemberChanging("__ETag");
                    this.___ETag = value;
                    this.RaiseDataMemberChanged("__ETag");
                }
            }
        }

        public override object GetIdentity()
        {
            if ((this.__host != null && this.__host.IsNewlyAdded))
                return null;
            return ((object)(this._Id));
        }

        #endregion
        #region ContentType
        public string ContentType
        {
            get
            {
                return this._ContentType;
            }
            set
            {
                if ((object.Equals(this._ContentType, value) == false))
                {
                    this.RaiseDataMemberChanging("ContentType");
                    this.ValidateProperty("ContentType", value);
                    this._ContentType = value;
                    this.RaiseDataMemberChanged("ContentType");
                }
            }
        }
        #endregion

        #region Name
        public string Name
        {
            get
            {
                return this._Name;
            }
            set
            {
                if ((object.Equals(this._Name, value) == false))
                {
                    this.RaiseDataMemberChanging("Name");
                    this.ValidateProperty("Name", value);
                    this._Name = value;
                    this.RaiseDataMemberChanged("Name");
                }
            }
        }
        #endregion

        #region EMail
        public string EMail
        {
            get
            {
                return this._EMail;
            }
            set
            {
                if ((object.Equals(this._EMail, value) == false))
                {
                    this.RaiseDataMemberChanging("EMail");
                    this.ValidateProperty("EMail", value);
                    this._EMail = value;
                    this.RaiseDataMemberChanged("EMail");
                }
            }
        }
        #endregion

        #region MobileNumber
        public string MobileNumber
        {
            get
            {
                return this._MobileNumber;
            }
            set
            {
                if ((object.Equals(this._MobileNumber, value) == false))
                {
                    this.RaiseDataMemberChanging("MobileNumber");
                    this.ValidateProperty("MobileNumber", value);
                    this._MobileNumber = value;
                    this.RaiseDataMemberChanged("MobileNumber");
                }
            }
        }
        #endregion

        #region AboutMe
        public string AboutMe
        {
            get
            {
                return this._AboutMe;
            }
            set
            {
                if ((object.Equals(this._AboutMe, value) == false))
                {
                    this.RaiseDataMemberChanging("AboutMe");
                    this.ValidateProperty("AboutMe", value);
                    this._AboutMe = value;
                    this.RaiseDataMemberChanged("AboutMe");
                }
            }
        }
        #endregion

        #region SIPAddress
        public string SIPAddress
        {
            get
            {
                return this._SIPAddress;
            }
            set
            {
                if ((object.Equals(this._SIPAddress, value) == false))
                {
                    this.RaiseDataMemberChanging("SIPAddress");
                    this.ValidateProperty("SIPAddress", value);
                    this._SIPAddress = value;
                    this.RaiseDataMemberChanged("SIPAddress");
                }
            }
        }
        #endregion

        #region Picture
        public string Picture
        {
            get
            {
                return this._Picture;
            }
            set
            {
                if ((object.Equals(this._Picture, value) == false))
                {
                    this.RaiseDataMemberChanging("Picture");
                    this.ValidateProperty("Picture", value);
                    this._Picture = value;
                    this.RaiseDataMemberChanged("Picture");
                }
            }
        }
        #endregion

        #region Department
        public string Department
        {
            get
            {
                return this._Department;
            }
            set
            {
                if ((object.Equals(this._Department, value) == false))
                {
                    this.RaiseDataMemberChanging("Department");
                    this.ValidateProperty("Department", value);
                    this._Department = value;
                    this.RaiseDataMemberChanged("Department");
                }
            }
        }
        #endregion

        #region JobTitle
        public string JobTitle
        {
            get
            {
                return this._JobTitle;
            }
            set
            {
                if ((object.Equals(this._JobTitle, value) == false))
                {
                    this.RaiseDataMemberChanging("JobTitle");
                    this.ValidateProperty("JobTitle", value);
                    this._JobTitle = value;
                    this.RaiseDataMemberChanged("JobTitle");
                }
            }
        }
        #endregion

        #region Id
        int LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.Id
        {
            get
            {
                return this.Id;
            }
        }

        [System.ComponentModel.DataAnnotations.KeyAttribute()]
        [System.ComponentModel.DataAnnotations.RoundtripOriginalAttribute()]
        [System.ComponentModel.DataAnnotations.EditableAttribute(false, AllowInitialValue = true)]
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int Id
        {
            get
            {
                return this._Id;
            }
            set
            {
                if ((object.Equals(this._Id, value) == false))
                {
                    this.ValidateProperty("Id", value);
                    this._Id = value;
                    this.RaisePropertyChanged("Id");
                }
            }
        }
        #endregion

        #region ContentTypeID
        string LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.ContentTypeID
        {
            get
            {
                return this.ContentTypeID;
            }
        }

        [System.ComponentModel.DataAnnotations.RoundtripOriginalAttribute()]
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string ContentTypeID
        {
            get
            {
                return this._ContentTypeID;
            }
            set
            {
                if ((object.Equals(this._ContentTypeID, value) == false))
                {
                    this.RaiseDataMemberChanging("ContentTypeID");
                    this.ValidateProperty("ContentTypeID", value);
                    this._ContentTypeID = value;
                    this.RaiseDataMemberChanged("ContentTypeID");
                }
            }
        }
        #endregion

        #region Modified
        global::System.Nullable<System.DateTime> LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.Modified
        {
            get
            {
                return this.Modified;
            }
        }

        [System.ComponentModel.DataAnnotations.RoundtripOriginalAttribute()]
        [System.Runtime.Serialization.DataMemberAttribute()]
        public System.Nullable<System.DateTime> Modified
        {
            get
            {
                return this._Modified;
            }
            set
            {
                if ((object.Equals(this._Modified, value) == false))
                {
                    this.RaiseDataMemberChanging("Modified");
                    this.ValidateProperty("Modified", value);
                    this._Modified = value;
                    this.RaiseDataMemberChanged("Modified");
                }
            }
        }
        #endregion

        #region Created
        global::System.Nullable<System.DateTime> LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.Created
        {
            get
            {
                return this.Created;
            }
        }

        [System.ComponentModel.DataAnnotations.RoundtripOriginalAttribute()]
        [System.Runtime.Serialization.DataMemberAttribute()]
        public System.Nullable<System.DateTime> Created
        {
            get
            {
                return this._Created;
            }
            set
            {
                if ((object.Equals(this._Created, value) == false))
                {
                    this.RaiseDataMemberChanging("Created");
                    this.ValidateProperty("Created", value);
                    this._Created = value;
                    this.RaiseDataMemberChanged("Created");
                }
            }
        }
        #endregion

        #region Owshiddenversion
        global::System.Nullable<int> LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.Owshiddenversion
        {
            get
            {
                return this.Owshiddenversion;
            }
        }

        [System.ComponentModel.DataAnnotations.RoundtripOriginalAttribute()]
        [System.Runtime.Serialization.DataMemberAttribute()]
        public System.Nullable<int> Owshiddenversion
        {
            get
            {
                return this._Owshiddenversion;
            }
            set
            {
                if ((object.Equals(this._Owshiddenversion, value) == false))
                {
                    this.RaiseDataMemberChanging("Owshiddenversion");
                    this.ValidateProperty("Owshiddenversion", value);
                    this._Owshiddenversion = value;
                    this.RaiseDataMemberChanged("Owshiddenversion");
                }
            }
        }
        #endregion

        #region Version
        string LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.Version
        {
            get
            {
                return this.Version;
            }
        }

        [System.ComponentModel.DataAnnotations.RoundtripOriginalAttribute()]
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string Version
        {
            get
            {
                return this._Version;
            }
            set
            {
                if ((object.Equals(this._Version, value) == false))
                {
                    this.RaiseDataMemberChanging("Version");
                    this.ValidateProperty("Version", value);
                    this._Version = value;
                    this.RaiseDataMemberChanged("Version");
                }
            }
        }
        #endregion

        #region Path
        string LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.Path
        {
            get
            {
                return this.Path;
            }
        }

        [System.ComponentModel.DataAnnotations.RoundtripOriginalAttribute()]
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string Path
        {
            get
            {
                return this._Path;
            }
            set
            {
                if ((object.Equals(this._Path, value) == false))
                {
                    this.RaiseDataMemberChanging("Path");
                    this.ValidateProperty("Path", value);
                    this._Path = value;
                    this.RaiseDataMemberChanged("Path");
                }
            }
        }
        #endregion

        #region Account
        string LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.Account
        {
            get
            {
                return this.Account;
            }
        }

        [System.ComponentModel.DataAnnotations.RoundtripOriginalAttribute()]
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string Account
        {
            get
            {
                return this._Account;
            }
            set
            {
                if ((object.Equals(this._Account, value) == false))
                {
                    this.RaiseDataMemberChanging("Account");
                    this.ValidateProperty("Account", value);
                    this._Account = value;
                    this.RaiseDataMemberChanged("Account");
                }
            }
        }
        #endregion

        #region IsSiteAdmin
        global::System.Nullable<bool> LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.IsSiteAdmin
        {
            get
            {
                return this.IsSiteAdmin;
            }
        }

        [System.ComponentModel.DataAnnotations.RoundtripOriginalAttribute()]
        [System.Runtime.Serialization.DataMemberAttribute()]
        public System.Nullable<bool> IsSiteAdmin
        {
            get
            {
                return this._IsSiteAdmin;
            }
            set
            {
                if ((object.Equals(this._IsSiteAdmin, value) == false))
                {
                    this.RaiseDataMemberChanging("IsSiteAdmin");
                    this.ValidateProperty("IsSiteAdmin", value);
                    this._IsSiteAdmin = value;
                    this.RaiseDataMemberChanged("IsSiteAdmin");
                }
            }
        }
        #endregion

        #region Deleted
        global::System.Nullable<bool> LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.Deleted
        {
            get
            {
                return this.Deleted;
            }
        }

        [System.ComponentModel.DataAnnotations.RoundtripOriginalAttribute()]
        [System.Runtime.Serialization.DataMemberAttribute()]
        public System.Nullable<bool> Deleted
        {
            get
            {
                return this._Deleted;
            }
            set
            {
                if ((object.Equals(this._Deleted, value) == false))
                {
                    this.RaiseDataMemberChanging("Deleted");
                    this.ValidateProperty("Deleted", value);
                    this._Deleted = value;
                    this.RaiseDataMemberChanged("Deleted");
                }
            }
        }
        #endregion

        #region CreatedById
        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.ComponentModel.DataAnnotations.RoundtripOriginalAttribute()]
        public System.Nullable<int> CreatedById
        {
            get
            {
                return this._CreatedById;
            }
            set
            {
                if ((object.Equals(this._CreatedById, value) == false))
                {
                    this.RaiseDataMemberChanging("CreatedById");
                    this.ValidateProperty("CreatedById", value);
                    this._CreatedById = value;
                    this.RaiseDataMemberChanged("CreatedById");
                }
            }
        }
        #endregion

        #endregion

        #region Navigation properties
        /// <summary>Gets or sets the CreatedBy.</summary>
        [System.ComponentModel.DataAnnotations.AssociationAttribute("UserInformationListItem_CreatedBy", "CreatedById", "Id", IsForeignKey = true)]
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public LightSwitchApplication.Implementation.UserInformationList CreatedBy
        {
            get
            {
                if ((this._CreatedBy == null))
                {
                    this._CreatedBy = new System.ServiceModel.DomainServices.Client.EntityRef<LightSwitchApplication.Implementation.UserInformationList>(this, "CreatedBy", this.FilterCreatedBy);
                }
                return this._CreatedBy.Entity;
            }
            set
            {
                LightSwitchApplication.Implementation.UserInformationList previous = this.CreatedBy;
                if ((previous != value))
                {
                    this.ValidateProperty("CreatedBy", value);
                    if ((previous != null))
                    {
                        this._CreatedBy.Entity = null;
                        previous.UserInformationListItem_CreatedBy_UserInformationList.Remove(this);
                    }
                    if ((value != null))
                    {
                        this.CreatedById = value.Id;
                    }
                    else
                    {
                        this.CreatedById = default(global::System.Nullable<int>);
                    }
                    this._CreatedBy.Entity = value;
                    if ((value != null))
                    {
                        value.UserInformationListItem_CreatedBy_UserInformationList.Add(this);
                    }
                    this.RaisePropertyChanged("CreatedBy");
                }
            }
        }

        private bool FilterCreatedBy(LightSwitchApplication.Implementation.UserInformationList entity)
        {
            return object.Equals(entity.Id, this.CreatedById);
        }

        Microsoft.LightSwitch.Internal.IEntityImplementation LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.CreatedBy
        {
            get
            {
                return this.CreatedBy;
            }
            set
            {
                this.CreatedBy = ((LightSwitchApplication.Implementation.UserInformationList)(value));
            }
        }
        #endregion

        #region ModifiedById
        [System.ComponentModel.DataAnnotations.RoundtripOriginalAttribute()]
        [System.Runtime.Serialization.DataMemberAttribute()]
        public System.Nullable<int> ModifiedById
        {
            get
            {
                return this._ModifiedById;
            }
            set
            {
                if ((object.Equals(this._ModifiedById, value) == false))
                {
                    this.RaiseDataMemberChanging("ModifiedById");
                    this.ValidateProperty("ModifiedById", value);
                    this._ModifiedById = value;
                    this.RaiseDataMemberChanged("ModifiedById");
                }
            }
        }
        #endregion


        #region Navigation properties
        /// <summary>Gets or sets the ModifiedBy.</summary>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.DataAnnotations.AssociationAttribute("UserInformationListItem_ModifiedBy", "ModifiedById", "Id", IsForeignKey = true)]
        public LightSwitchApplication.Implementation.UserInformationList ModifiedBy
        {
            get
            {
                if ((this._ModifiedBy == null))
                {
                    this._ModifiedBy = new System.ServiceModel.DomainServices.Client.EntityRef<LightSwitchApplication.Implementation.UserInformationList>(this, "ModifiedBy", this.FilterModifiedBy);
                }
                return this._ModifiedBy.Entity;
            }
            set
            {
                LightSwitchApplication.Implementation.UserInformationList previous = this.ModifiedBy;
                if ((previous != value))
                {
                    this.ValidateProperty("ModifiedBy", value);
                    if ((previous != null))
                    {
                        this._ModifiedBy.Entity = null;
                        previous.UserInformationListItem_ModifiedBy_UserInformationList.Remove(this);
                    }
                    if ((value != null))
                    {
                        this.ModifiedById = value.Id;
                    }
                    else
                    {
                        this.ModifiedById = default(global::System.Nullable<int>);
                    }
                    this._ModifiedBy.Entity = value;
                    if ((value != null))
                    {
                        value.UserInformationListItem_ModifiedBy_UserInformationList.Add(this);
                    }
                    this.RaisePropertyChanged("ModifiedBy");
                }
            }
        }

        private bool FilterModifiedBy(LightSwitchApplication.Implementation.UserInformationList entity)
        {
            return object.Equals(entity.Id, this.ModifiedById);
        }

        Microsoft.LightSwitch.Internal.IEntityImplementation LightSwitchApplication.UserInformationList.DetailsClass.IImplementation.ModifiedBy
        {
            get
            {
                return this.ModifiedBy;
            }
            set
            {
                this.ModifiedBy = ((LightSwitchApplication.Implementation.UserInformationList)(value));
            }
        }
        /// <summary>Gets the CalendarItem_CreatedBy_Calendar.</summary>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.DataAnnotations.AssociationAttribute("CalendarItem_CreatedBy", "Id", "CreatedById")]
        public System.ServiceModel.DomainServices.Client.EntityCollection<LightSwitchApplication.Implementation.Calendar> CalendarItem_CreatedBy_Calendar
        {
            get
            {
                if ((this._CalendarItem_CreatedBy_Calendar == null))
                {
                    this._CalendarItem_CreatedBy_Calendar = new System.ServiceModel.DomainServices.Client.EntityCollection<LightSwitchApplication.Implementation.Calendar>(this, "CalendarItem_CreatedBy_Calendar", this.FilterCalendarItem_CreatedBy_Calendar, this.AttachCalendarItem_CreatedBy_Calendar, this.DetachCalendarItem_CreatedBy_Calendar);
                }
                return this._CalendarItem_CreatedBy_Calendar;
            }
        }

        private void AttachCalendarItem_CreatedBy_Calendar(LightSwitchApplication.Implementation.Calendar entity)
        {
            entity.CreatedBy = this;
        }

        private void DetachCalendarItem_CreatedBy_Calendar(LightSwitchApplication.Implementation.Calendar entity)
        {
            entity.CreatedBy = null;
        }

        private bool FilterCalendarItem_CreatedBy_Calendar(LightSwitchApplication.Implementation.Calendar entity)
        {
            return object.Equals(entity.CreatedById, this.Id);
        }
        /// <summary>Gets the CalendarItem_ModifiedBy_Calendar.</summary>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.DataAnnotations.AssociationAttribute("CalendarItem_ModifiedBy", "Id", "ModifiedById")]
        public System.ServiceModel.DomainServices.Client.EntityCollection<LightSwitchApplication.Implementation.Calendar> CalendarItem_ModifiedBy_Calendar
        {
            get
            {
                if ((this._CalendarItem_ModifiedBy_Calendar == null))
                {
                    this._CalendarItem_ModifiedBy_Calendar = new System.ServiceModel.DomainServices.Client.EntityCollection<LightSwitchApplication.Implementation.Calendar>(this, "CalendarItem_ModifiedBy_Calendar", this.FilterCalendarItem_ModifiedBy_Calendar, this.AttachCalendarItem_ModifiedBy_Calendar, this.DetachCalendarItem_ModifiedBy_Calendar);
                }
                return this._CalendarItem_ModifiedBy_Calendar;
            }
        }

        private void AttachCalendarItem_ModifiedBy_Calendar(LightSwitchApplication.Implementation.Calendar entity)
        {
            entity.ModifiedBy = this;
        }

        private void DetachCalendarItem_ModifiedBy_Calendar(LightSwitchApplication.Implementation.Calendar entity)
        {
            entity.ModifiedBy = null;
        }

        private bool FilterCalendarItem_ModifiedBy_Calendar(LightSwitchApplication.Implementation.Calendar entity)
        {
            return object.Equals(entity.ModifiedById, this.Id);
        }
        /// <summary>Gets the UserInformationListItem_CreatedBy_UserInformationList.</summary>
        [System.ComponentModel.DataAnnotations.AssociationAttribute("UserInformationListItem_CreatedBy", "Id", "CreatedById")]
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public System.ServiceModel.DomainServices.Client.EntityCollection<LightSwitchApplication.Implementation.UserInformationList> UserInformationListItem_CreatedBy_UserInformationList
        {
            get
            {
                if ((this._UserInformationListItem_CreatedBy_UserInformationList == null))
                {
                    this._UserInformationListItem_CreatedBy_UserInformationList = new System.ServiceModel.DomainServices.Client.EntityCollection<LightSwitchApplication.Implementation.UserInformationList>(this, "UserInformationListItem_CreatedBy_UserInformationList", this.FilterUserInformationListItem_CreatedBy_UserInformationList, this.AttachUserInformationListItem_CreatedBy_UserInformationList, this.DetachUserInformationListItem_CreatedBy_UserInformationList);
                }
                return this._UserInformationListItem_CreatedBy_UserInformationList;
            }
        }

        private void AttachUserInformationListItem_CreatedBy_UserInformationList(LightSwitchApplication.Implementation.UserInformationList entity)
        {
            entity.CreatedBy = this;
        }

        private void DetachUserInformationListItem_CreatedBy_UserInformationList(LightSwitchApplication.Implementation.UserInformationList entity)
        {
            entity.CreatedBy = null;
        }

        private bool FilterUserInformationListItem_CreatedBy_UserInformationList(LightSwitchApplication.Implementation.UserInformationList entity)
        {
            return object.Equals(entity.CreatedById, this.Id);
        }
        /// <summary>Gets the UserInformationListItem_ModifiedBy_UserInformationList.</summary>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        [System.ComponentModel.DataAnnotations.AssociationAttribute("UserInformationListItem_ModifiedBy", "Id", "ModifiedById")]
        public System.ServiceModel.DomainServices.Client.EntityCollection<LightSwitchApplication.Implementation.UserInformationList> UserInformationListItem_ModifiedBy_UserInformationList
        {
            get
            {
                if ((this._UserInformationListItem_ModifiedBy_UserInformationList == null))
                {
                    this._UserInformationListItem_ModifiedBy_UserInformationList = new System.ServiceModel.DomainServices.Client.EntityCollection<LightSwitchApplication.Implementation.UserInformationList>(this, "UserInformationListItem_ModifiedBy_UserInformationList", this.FilterUserInformationListItem_ModifiedBy_UserInformationList, this.AttachUserInformationListItem_ModifiedBy_UserInformationList, this.DetachUserInformationListItem_ModifiedBy_UserInformationList);
                }
                return this._UserInformationListItem_ModifiedBy_UserInformationList;
            }
        }

        private void AttachUserInformationListItem_ModifiedBy_UserInformationList(LightSwitchApplication.Implementation.UserInformationList entity)
        {
            entity.ModifiedBy = this;
        }

        private void DetachUserInformationListItem_ModifiedBy_UserInformationList(LightSwitchApplication.Implementation.UserInformationList entity)
        {
            entity.ModifiedBy = null;
        }

        private bool FilterUserInformationListItem_ModifiedBy_UserInformationList(LightSwitchApplication.Implementation.UserInformationList entity)
        {
            return object.Equals(entity.ModifiedById, this.Id);
        }
        #endregion

        #region IAstoriaEntityImplementation Members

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

        #region DomainContext Infrastructure

        protected override void OnPropertyChanged(System.ComponentModel.PropertyChangedEventArgs e)
        {
            base.OnPropertyChanged(e);
            if ((this.__host != null))
                this.__host.RaisePropertyChanged(e.PropertyName);
        }
        #endregion
    }
}
