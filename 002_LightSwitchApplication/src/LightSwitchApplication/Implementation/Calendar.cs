namespace LightSwitchApplication.Implementation
{
    using System;
    using System.ComponentModel;
    using System.ComponentModel.DataAnnotations;
    using System.Diagnostics;
    using System.ServiceModel.DomainServices.Client;
    using System.Xml.Serialization;
    using System.Runtime.Serialization;
        
    /// <summary>
    /// The Calendar entity.
    /// </summary>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
    [System.Diagnostics.DebuggerNonUserCodeAttribute]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://schemas.datacontract.org/2004/07/EmployeeVacationsData.Implementation")]
	public sealed class Calendar : System.ServiceModel.DomainServices.Client.Entity, LightSwitchApplication.Calendar.DetailsClass.IImplementation, Microsoft.LightSwitch.Internal.IAstoriaEntityImplementation
    {
		#region Privates
		
        private string ___ETag;
		private string _Title;
		private string _Location;
		private System.Nullable<System.DateTime> _StartTime;
		private System.Nullable<System.DateTime> _EndTime;
		private string _Description;
		private System.Nullable<bool> _AllDayEvent;
		private System.Nullable<bool> _Recurrence;
		private System.Nullable<bool> _Workspace;
		private string _Category;
		private string _LastName;
		private string _ContentType;
		private string _ContentTypeID;
		private int _Id;
		private System.Nullable<System.DateTime> _Modified;
		private System.Nullable<System.DateTime> _Created;
		private System.Nullable<int> _Owshiddenversion;
		private string _Version;
		private string _Path;
		private System.Nullable<int> _CreatedById;
		private System.ServiceModel.DomainServices.Client.EntityRef<UserInformationList> _CreatedBy;
		private System.Nullable<int> _ModifiedById;
		private System.ServiceModel.DomainServices.Client.EntityRef<UserInformationList> _ModifiedBy;
		private Microsoft.LightSwitch.Internal.IEntityImplementationHost __host;
#endregion
		
		#region LightSwitch support
		
        [System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public Calendar()
        {
        }

        #region ETag property
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string ETag
        {
            get
            {
                return this.___ETag;
            }
            set
            {
                if ((string.Equals(this.___ETag, value) != true))
                {
                    this.ValidateProperty("__ETag", value);
                    this.RaiseDataMemberChanging("__ETag");
                    this.___ETag = value;
                    this.RaiseDataMemberChanged("__ETag");
                }
            }
        }
        #endregion
        
        public override object GetIdentity()
        {
            if (((__host != null) 
                        && (__host.IsNewlyAdded == true)))
            {
                return null;
            }
            return this._Id;
        }
		#endregion
		#region Title Property
		
		public string Title
		{
			get
			{
				return this._Title;
			}
			set
			{
				if ((object.Equals(this._Title, value) == false))
				{
					this.RaiseDataMemberChanging("Title");
					this.ValidateProperty("Title", value);
					this._Title = value;
					this.RaiseDataMemberChanged("Title");
				}
			}
		}
		#endregion
		#region Location Property
		
		public string Location
		{
			get
			{
				return this._Location;
			}
			set
			{
				if ((object.Equals(this._Location, value) == false))
				{
					this.RaiseDataMemberChanging("Location");
					this.ValidateProperty("Location", value);
					this._Location = value;
					this.RaiseDataMemberChanged("Location");
				}
			}
		}
		#endregion
		#region StartTime Property
		
		public System.Nullable<System.DateTime> StartTime
		{
			get
			{
				return this._StartTime;
			}
			set
			{
				if ((object.Equals(this._StartTime, value) == false))
				{
					this.RaiseDataMemberChanging("StartTime");
					this.ValidateProperty("StartTime", value);
					this._StartTime = value;
					this.RaiseDataMemberChanged("StartTime");
				}
			}
		}
		#endregion
		#region EndTime Property
		
		public System.Nullable<System.DateTime> EndTime
		{
			get
			{
				return this._EndTime;
			}
			set
			{
				if ((object.Equals(this._EndTime, value) == false))
				{
					this.RaiseDataMemberChanging("EndTime");
					this.ValidateProperty("EndTime", value);
					this._EndTime = value;
					this.RaiseDataMemberChanged("EndTime");
				}
			}
		}
		#endregion
		#region Description Property
		
		public string Description
		{
			get
			{
				return this._Description;
			}
			set
			{
				if ((object.Equals(this._Description, value) == false))
				{
					this.RaiseDataMemberChanging("Description");
					this.ValidateProperty("Description", value);
					this._Description = value;
					this.RaiseDataMemberChanged("Description");
				}
			}
		}
		#endregion
		#region AllDayEvent Property
		
		public System.Nullable<bool> AllDayEvent
		{
			get
			{
				return this._AllDayEvent;
			}
			set
			{
				if ((object.Equals(this._AllDayEvent, value) == false))
				{
					this.RaiseDataMemberChanging("AllDayEvent");
					this.ValidateProperty("AllDayEvent", value);
					this._AllDayEvent = value;
					this.RaiseDataMemberChanged("AllDayEvent");
				}
			}
		}
		#endregion
		#region Recurrence Property
		
		public System.Nullable<bool> Recurrence
		{
			get
			{
				return this._Recurrence;
			}
			set
			{
				if ((object.Equals(this._Recurrence, value) == false))
				{
					this.RaiseDataMemberChanging("Recurrence");
					this.ValidateProperty("Recurrence", value);
					this._Recurrence = value;
					this.RaiseDataMemberChanged("Recurrence");
				}
			}
		}
		#endregion
		#region Workspace Property
		
		public System.Nullable<bool> Workspace
		{
			get
			{
				return this._Workspace;
			}
			set
			{
				if ((object.Equals(this._Workspace, value) == false))
				{
					this.RaiseDataMemberChanging("Workspace");
					this.ValidateProperty("Workspace", value);
					this._Workspace = value;
					this.RaiseDataMemberChanged("Workspace");
				}
			}
		}
		#endregion
		#region Category Property
		
		public string Category
		{
			get
			{
				return this._Category;
			}
			set
			{
				if ((object.Equals(this._Category, value) == false))
				{
					this.RaiseDataMemberChanging("Category");
					this.ValidateProperty("Category", value);
					this._Category = value;
					this.RaiseDataMemberChanged("Category");
				}
			}
		}
		#endregion
		#region LastName Property
		
		public string LastName
		{
			get
			{
				return this._LastName;
			}
			set
			{
				if ((object.Equals(this._LastName, value) == false))
				{
					this.RaiseDataMemberChanging("LastName");
					this.ValidateProperty("LastName", value);
					this._LastName = value;
					this.RaiseDataMemberChanged("LastName");
				}
			}
		}
		#endregion
		#region ContentType Property
		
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
		#region ContentTypeID Property
		
        string LightSwitchApplication.Calendar.DetailsClass.IImplementation.ContentTypeID
        {
            get
            {
                Calendar _thisAsContentTypeID = this;
                return _thisAsContentTypeID.ContentTypeID;
            }
        }

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.ComponentModel.DataAnnotations.RoundtripOriginalAttribute()]
        public string ContentTypeID
        {
            get
            {
                return this._ContentTypeID;
            }
            set
            {
                if ((object.Equals(this._ContentTypeID, value) != true))
                {
                    this.RaiseDataMemberChanging("ContentTypeID");
                    this.ValidateProperty("ContentTypeID", value);
                    this._ContentTypeID = value;
                    this.RaiseDataMemberChanged("ContentTypeID");
                }
            }
        }
		#endregion
		#region Id Property
		
        int LightSwitchApplication.Calendar.DetailsClass.IImplementation.Id
        {
            get
            {
                Calendar _thisAsId = this;
                return _thisAsId.Id;
            }
        }

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.ComponentModel.DataAnnotations.EditableAttribute(false, AllowInitialValue=true)]
		[System.ComponentModel.DataAnnotations.KeyAttribute()]
		[System.ComponentModel.DataAnnotations.RoundtripOriginalAttribute()]
		public int Id
		{
			get
			{
				return this._Id;
			}
			set
			{
				if ((object.Equals(this._Id, value) != true))
				{
					this.ValidateProperty("Id", value);
					this._Id = value;
					this.RaisePropertyChanged("Id");
				}
			}
		}
		#endregion
		#region Modified Property
		
        System.Nullable<System.DateTime> LightSwitchApplication.Calendar.DetailsClass.IImplementation.Modified
        {
            get
            {
                Calendar _thisAsModified = this;
                return _thisAsModified.Modified;
            }
        }

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.ComponentModel.DataAnnotations.RoundtripOriginalAttribute()]
        public System.Nullable<System.DateTime> Modified
        {
            get
            {
                return this._Modified;
            }
            set
            {
                if ((object.Equals(this._Modified, value) != true))
                {
                    this.RaiseDataMemberChanging("Modified");
                    this.ValidateProperty("Modified", value);
                    this._Modified = value;
                    this.RaiseDataMemberChanged("Modified");
                }
            }
        }
		#endregion
		#region Created Property
		
        System.Nullable<System.DateTime> LightSwitchApplication.Calendar.DetailsClass.IImplementation.Created
        {
            get
            {
                Calendar _thisAsCreated = this;
                return _thisAsCreated.Created;
            }
        }

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.ComponentModel.DataAnnotations.RoundtripOriginalAttribute()]
        public System.Nullable<System.DateTime> Created
        {
            get
            {
                return this._Created;
            }
            set
            {
                if ((object.Equals(this._Created, value) != true))
                {
                    this.RaiseDataMemberChanging("Created");
                    this.ValidateProperty("Created", value);
                    this._Created = value;
                    this.RaiseDataMemberChanged("Created");
                }
            }
        }
		#endregion
		#region Owshiddenversion Property
		
        System.Nullable<int> LightSwitchApplication.Calendar.DetailsClass.IImplementation.Owshiddenversion
        {
            get
            {
                Calendar _thisAsOwshiddenversion = this;
                return _thisAsOwshiddenversion.Owshiddenversion;
            }
        }

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.ComponentModel.DataAnnotations.RoundtripOriginalAttribute()]
        public System.Nullable<int> Owshiddenversion
        {
            get
            {
                return this._Owshiddenversion;
            }
            set
            {
                if ((object.Equals(this._Owshiddenversion, value) != true))
                {
                    this.RaiseDataMemberChanging("Owshiddenversion");
                    this.ValidateProperty("Owshiddenversion", value);
                    this._Owshiddenversion = value;
                    this.RaiseDataMemberChanged("Owshiddenversion");
                }
            }
        }
		#endregion
		#region Version Property
		
        string LightSwitchApplication.Calendar.DetailsClass.IImplementation.Version
        {
            get
            {
                Calendar _thisAsVersion = this;
                return _thisAsVersion.Version;
            }
        }

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.ComponentModel.DataAnnotations.RoundtripOriginalAttribute()]
        public string Version
        {
            get
            {
                return this._Version;
            }
            set
            {
                if ((object.Equals(this._Version, value) != true))
                {
                    this.RaiseDataMemberChanging("Version");
                    this.ValidateProperty("Version", value);
                    this._Version = value;
                    this.RaiseDataMemberChanged("Version");
                }
            }
        }
		#endregion
		#region Path Property
		
        string LightSwitchApplication.Calendar.DetailsClass.IImplementation.Path
        {
            get
            {
                Calendar _thisAsPath = this;
                return _thisAsPath.Path;
            }
        }

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.ComponentModel.DataAnnotations.RoundtripOriginalAttribute()]
        public string Path
        {
            get
            {
                return this._Path;
            }
            set
            {
                if ((object.Equals(this._Path, value) != true))
                {
                    this.RaiseDataMemberChanging("Path");
                    this.ValidateProperty("Path", value);
                    this._Path = value;
                    this.RaiseDataMemberChanged("Path");
                }
            }
        }
		#endregion
		#region CreatedById Property
		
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
                if ((object.Equals(this._CreatedById, value) != true))
                {
                    this.RaiseDataMemberChanging("CreatedById");
                    this.ValidateProperty("CreatedById", value);
                    this._CreatedById = value;
                    this.RaiseDataMemberChanged("CreatedById");
                }
            }
        }
		#endregion
		#region CreatedBy Property
		
        [System.ComponentModel.DataAnnotations.AssociationAttribute("CalendarItem_CreatedBy", "CreatedById", "Id", IsForeignKey=true)]
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public UserInformationList CreatedBy
        {
            get
            {
                if ((this._CreatedBy == null))
                {
                    this._CreatedBy = new System.ServiceModel.DomainServices.Client.EntityRef<UserInformationList>(this, "CreatedBy", this.FilterCreatedBy);
                }
                return this._CreatedBy.Entity;
            }
            set
            {
                Calendar _this = this;
                UserInformationList previous = _this.CreatedBy;
                System.Nullable<int> tempIdentifier = default(System.Nullable<int>);
                if ((previous != value))
                {
                    _this.ValidateProperty("CreatedBy", value);
                    if ((previous != null))
                    {
                        this._CreatedBy.Entity = null;
                        previous.CalendarItem_CreatedBy_Calendar.Remove(this);
                    }
                    if ((value != null))
                    {
                        _this.CreatedById = value.Id;
                    }
                    else
                    {
                        _this.CreatedById = tempIdentifier;
                    }
                    this._CreatedBy.Entity = value;
                    if ((value != null))
                    {
                        value.CalendarItem_CreatedBy_Calendar.Add(this);
                    }
                    _this.RaisePropertyChanged("CreatedBy");
                }
            }
        }
        
        /// <summary>
        /// Callback method used for the CreatedBy EntityRef to determine what children can be attached during deserialization.
        /// </summary>
        private bool FilterCreatedBy(UserInformationList entity)
        {
            Calendar _this = this;
            return object.Equals(entity.Id, _this.CreatedById);
        }

        Microsoft.LightSwitch.Internal.IEntityImplementation LightSwitchApplication.Calendar.DetailsClass.IImplementation.CreatedBy
        {
            get
            {
                Calendar _thisAsCreatedBy = this;
                return _thisAsCreatedBy.CreatedBy;
            }
            set
            {
                Calendar _thisAsCreatedBy = this;
                _thisAsCreatedBy.CreatedBy = ((UserInformationList)(value));
            }
        }
		#endregion
		#region ModifiedById Property
		
        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.ComponentModel.DataAnnotations.RoundtripOriginalAttribute()]
        public System.Nullable<int> ModifiedById
        {
            get
            {
                return this._ModifiedById;
            }
            set
            {
                if ((object.Equals(this._ModifiedById, value) != true))
                {
                    this.RaiseDataMemberChanging("ModifiedById");
                    this.ValidateProperty("ModifiedById", value);
                    this._ModifiedById = value;
                    this.RaiseDataMemberChanged("ModifiedById");
                }
            }
        }
		#endregion
		#region ModifiedBy Property
		
        [System.ComponentModel.DataAnnotations.AssociationAttribute("CalendarItem_ModifiedBy", "ModifiedById", "Id", IsForeignKey=true)]
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public UserInformationList ModifiedBy
        {
            get
            {
                if ((this._ModifiedBy == null))
                {
                    this._ModifiedBy = new System.ServiceModel.DomainServices.Client.EntityRef<UserInformationList>(this, "ModifiedBy", this.FilterModifiedBy);
                }
                return this._ModifiedBy.Entity;
            }
            set
            {
                Calendar _this = this;
                UserInformationList previous = _this.ModifiedBy;
                System.Nullable<int> tempIdentifier = default(System.Nullable<int>);
                if ((previous != value))
                {
                    _this.ValidateProperty("ModifiedBy", value);
                    if ((previous != null))
                    {
                        this._ModifiedBy.Entity = null;
                        previous.CalendarItem_ModifiedBy_Calendar.Remove(this);
                    }
                    if ((value != null))
                    {
                        _this.ModifiedById = value.Id;
                    }
                    else
                    {
                        _this.ModifiedById = tempIdentifier;
                    }
                    this._ModifiedBy.Entity = value;
                    if ((value != null))
                    {
                        value.CalendarItem_ModifiedBy_Calendar.Add(this);
                    }
                    _this.RaisePropertyChanged("ModifiedBy");
                }
            }
        }
        
        /// <summary>
        /// Callback method used for the ModifiedBy EntityRef to determine what children can be attached during deserialization.
        /// </summary>
        private bool FilterModifiedBy(UserInformationList entity)
        {
            Calendar _this = this;
            return object.Equals(entity.Id, _this.ModifiedById);
        }

        Microsoft.LightSwitch.Internal.IEntityImplementation LightSwitchApplication.Calendar.DetailsClass.IImplementation.ModifiedBy
        {
            get
            {
                Calendar _thisAsModifiedBy = this;
                return _thisAsModifiedBy.ModifiedBy;
            }
            set
            {
                Calendar _thisAsModifiedBy = this;
                _thisAsModifiedBy.ModifiedBy = ((UserInformationList)(value));
            }
        }
		#endregion

        #region Methods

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

        #region Events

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
