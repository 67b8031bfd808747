' Maps an employee record to an Entity Framework entity and exposes it to a LightSwitch host
' through the DetailsClass.IImplementation interface. Scalar properties report changes through
' ReportPropertyChanging and ReportPropertyChanged, which reach the host through the
' OnPropertyChanged override once Initialize has stored it. The entity also takes part in the
' self-relationship FK_Employees_Employees. ReportsTo holds the foreign key, Employee1 and
' Employee1Reference give the single related employee, and Employees holds the collection at the
' other end. Changing ReportsTo, or Employee1 through the interface, alters the related employee,
' so both paths also raise an explicit Employee1 notification to the host. The nested Metadata
' class marks Employee1 for inclusion when the entity is sent through a domain service.
Imports NorthwindData.Implementation
Namespace NorthwindData.Implementation
    
    ''' <summary>
    ''' IsReference on the data contract makes the serializer write a shared object once and then
    ''' refer to it. That matters here because an employee and the employees in Employee1 or
    ''' Employees can point back at each other.
    ''' </summary>
    <Global.System.Serializable(),  _
     Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="NorthwindData", Name:="Employee"),  _
     Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DataAnnotations.MetadataTypeAttribute(GetType(Employee.Metadata))>  _
    Public Class Employee
        Inherits Global.System.Data.Objects.DataClasses.EntityObject
        Implements Global.LightSwitchApplication.Employee.DetailsClass.IImplementation
        
        ''' <summary>
        ''' Stays Nothing until Initialize is called, and every host notification in this class
        ''' checks for that first.
        ''' </summary>
        Private __host As Global.Microsoft.LightSwitch.Internal.IEntityImplementationHost
        
        
        #Region "Properties exposed to the entity container"
        
        ''' <summary>
        ''' Read-only on the interface, so the host cannot change the key through it.
        ''' </summary>
        Private ReadOnly Property Global_LightSwitchApplication_Employee_DetailsClass_IImplementation_EmployeeID() As Integer Implements Global.LightSwitchApplication.Employee.DetailsClass.IImplementation.EmployeeID
            Get
                ' Reads the same backing value as the public EmployeeID, so it is 0 for an entity
                ' whose key was never set.
                Return Me.EmployeeID
            End Get
        End Property
        
        ''' <summary>
        ''' Like every scalar wrapper below, this delegates to the public property. The host
        ''' therefore sees writes made through the interface by the same ReportPropertyChanged path
        ''' as direct writes.
        ''' </summary>
        Private Property Global_LightSwitchApplication_Employee_DetailsClass_IImplementation_LastName() As String Implements Global.LightSwitchApplication.Employee.DetailsClass.IImplementation.LastName
            Get
                Return Me.LastName
            End Get
            Set
                Me.LastName = value
            End Set
        End Property
        
        Private Property Global_LightSwitchApplication_Employee_DetailsClass_IImplementation_FirstName() As String Implements Global.LightSwitchApplication.Employee.DetailsClass.IImplementation.FirstName
            Get
                Return Me.FirstName
            End Get
            Set
                Me.FirstName = value
            End Set
        End Property
        
        Private Property Global_LightSwitchApplication_Employee_DetailsClass_IImplementation_Title() As String Implements Global.LightSwitchApplication.Employee.DetailsClass.IImplementation.Title
            Get
                Return Me.Title
            End Get
            Set
                Me.Title = value
            End Set
        End Property
        
        Private Property Global_LightSwitchApplication_Employee_DetailsClass_IImplementation_TitleOfCourtesy() As String Implements Global.LightSwitchApplication.Employee.DetailsClass.IImplementation.TitleOfCourtesy
            Get
                Return Me.TitleOfCourtesy
            End Get
            Set
                Me.TitleOfCourtesy = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Nullable(Of Date) passes straight through, so a cleared date arrives at BirthDate as
        ''' a value without HasValue.
        ''' </summary>
        Private Property Global_LightSwitchApplication_Employee_DetailsClass_IImplementation_BirthDate() As Global.System.Nullable(Of Date) Implements Global.LightSwitchApplication.Employee.DetailsClass.IImplementation.BirthDate
            Get
                Return Me.BirthDate
            End Get
            Set
                Me.BirthDate = value
            End Set
        End Property
        
        Private Property Global_LightSwitchApplication_Employee_DetailsClass_IImplementation_HireDate() As Global.System.Nullable(Of Date) Implements Global.LightSwitchApplication.Employee.DetailsClass.IImplementation.HireDate
            Get
                Return Me.HireDate
            End Get
            Set
                Me.HireDate = value
            End Set
        End Property
        
        Private Property Global_LightSwitchApplication_Employee_DetailsClass_IImplementation_Address() As String Implements Global.LightSwitchApplication.Employee.DetailsClass.IImplementation.Address
            Get
                Return Me.Address
            End Get
            Set
                Me.Address = value
            End Set
        End Property
        
        Private Property Global_LightSwitchApplication_Employee_DetailsClass_IImplementation_City() As String Implements Global.LightSwitchApplication.Employee.DetailsClass.IImplementation.City
            Get
                Return Me.City
            End Get
            Set
                Me.City = value
            End Set
        End Property
        
        Private Property Global_LightSwitchApplication_Employee_DetailsClass_IImplementation_Region() As String Implements Global.LightSwitchApplication.Employee.DetailsClass.IImplementation.Region
            Get
                Return Me.Region
            End Get
            Set
                Me.Region = value
            End Set
        End Property
        
        Private Property Global_LightSwitchApplication_Employee_DetailsClass_IImplementation_PostalCode() As String Implements Global.LightSwitchApplication.Employee.DetailsClass.IImplementation.PostalCode
            Get
                Return Me.PostalCode
            End Get
            Set
                Me.PostalCode = value
            End Set
        End Property
        
        Private Property Global_LightSwitchApplication_Employee_DetailsClass_IImplementation_Country() As String Implements Global.LightSwitchApplication.Employee.DetailsClass.IImplementation.Country
            Get
                Return Me.Country
            End Get
            Set
                Me.Country = value
            End Set
        End Property
        
        Private Property Global_LightSwitchApplication_Employee_DetailsClass_IImplementation_HomePhone() As String Implements Global.LightSwitchApplication.Employee.DetailsClass.IImplementation.HomePhone
            Get
                Return Me.HomePhone
            End Get
            Set
                Me.HomePhone = value
            End Set
        End Property
        
        Private Property Global_LightSwitchApplication_Employee_DetailsClass_IImplementation_Extension() As String Implements Global.LightSwitchApplication.Employee.DetailsClass.IImplementation.Extension
            Get
                Return Me.Extension
            End Get
            Set
                Me.Extension = value
            End Set
        End Property
        
        ''' <summary>
        ''' Hands back whatever the public Photo getter returns and stores the given array through
        ''' the public setter.
        ''' </summary>
        Private Property Global_LightSwitchApplication_Employee_DetailsClass_IImplementation_Photo() As Byte() Implements Global.LightSwitchApplication.Employee.DetailsClass.IImplementation.Photo
            Get
                Return Me.Photo
            End Get
            Set
                Me.Photo = value
            End Set
        End Property
        
        Private Property Global_LightSwitchApplication_Employee_DetailsClass_IImplementation_Notes() As String Implements Global.LightSwitchApplication.Employee.DetailsClass.IImplementation.Notes
            Get
                Return Me.Notes
            End Get
            Set
                Me.Notes = value
            End Set
        End Property
        
        Private Property Global_LightSwitchApplication_Employee_DetailsClass_IImplementation_PhotoPath() As String Implements Global.LightSwitchApplication.Employee.DetailsClass.IImplementation.PhotoPath
            Get
                Return Me.PhotoPath
            End Get
            Set
                Me.PhotoPath = value
            End Set
        End Property
        
        ''' <summary>
        ''' Exposes the related EntityCollection as a plain IEnumerable with no setter. The host can
        ''' enumerate it but gets no add or remove members through this interface.
        ''' </summary>
        Private ReadOnly Property Global_LightSwitchApplication_Employee_DetailsClass_IImplementation_Employees() As Global.System.Collections.IEnumerable Implements Global.LightSwitchApplication.Employee.DetailsClass.IImplementation.Employees
            Get
                Return Me.Employees
            End Get
        End Property
        
        Private Property Global_LightSwitchApplication_Employee_DetailsClass_IImplementation_Employee1() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation Implements Global.LightSwitchApplication.Employee.DetailsClass.IImplementation.Employee1
            Get
                ' Returns the related employee typed as the host's entity interface. The result is
                ' Nothing when no related employee is set or loaded.
                Return Me.Employee1
            End Get
            Set
                ' CType throws InvalidCastException when the value is some other
                ' IEntityImplementation. Nothing passes through and clears the reference.
                Me.Employee1 = CType(value,Employee)
                ' Setting the navigation property changes the relationship, not a scalar property,
                ' so no ReportPropertyChanged call covers it and the host is told directly.
                If (Not (Me.__host) Is Nothing) Then
                    Me.__host.RaisePropertyChanged("Employee1")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Called after every ReportsTo assignment, because a new foreign key value means Employee1
        ''' may now point at a different employee. For example, ReportsTo going from 2 to 5 gives
        ''' the host "ReportsTo" through the OnPropertyChanged relay, then "Employee1" from here.
        ''' </summary>
        Private Sub OnReportsToChanged()
            If (Not (Me.__host) Is Nothing) Then
                Me.__host.RaisePropertyChanged("Employee1")
            End If
        End Sub
        
        #End Region
        
        #Region "Implementation of the Microsoft.LightSwitch.Internal.IEntityImplementation interface"
        
        Private ReadOnly Property Host() As Global.Microsoft.LightSwitch.Internal.IEntityImplementationHost Implements Global.Microsoft.LightSwitch.Internal.IEntityImplementation.Host
            Get
                Return Me.__host
            End Get
        End Property
        
        'Notifies the implementation about its host. The implementation will raise change notification through
        'the host.
        Private Sub Initialize(ByVal host As Global.Microsoft.LightSwitch.Internal.IEntityImplementationHost) Implements Global.Microsoft.LightSwitch.Internal.IEntityImplementation.Initialize
            ' A later call replaces an earlier host, and only the most recent one receives
            ' notifications.
            Me.__host = host
        End Sub
        
        'Relay CLR property change notification to the host
        Protected Overrides Sub OnPropertyChanged(ByVal propertyName As String)
            ' The base runs first so ordinary PropertyChanged listeners see the change, and then
            ' the host is told if one is attached.
            MyBase.OnPropertyChanged(propertyName)
            If (Not (Me.__host) Is Nothing) Then
                Me.__host.RaisePropertyChanged(propertyName)
            End If
        End Sub
        
        #End Region
        
        #Region "Factory method"
        
        '''<summary>
        ''' Create a new Employee object.
        '''</summary>
        '''<param name="employeeID">Initial value of EmployeeID.</param>
        '''<param name="lastName">Initial value of LastName.</param>
        '''<param name="firstName">Initial value of FirstName.</param>
        Public Shared Function CreateEmployee(ByVal employeeID As Integer, ByVal lastName As String, ByVal firstName As String) As Employee
            ' Sets only the key and the two non-nullable names. Every other property keeps its
            ' default, either Nothing or an empty Nullable, and ReportsTo stays empty, so the new
            ' employee has no related Employee1. No host is attached yet, so the host hears
            ' nothing of these assignments.
            Dim newEmployee As Employee = New Employee()
            newEmployee.EmployeeID = employeeID
            newEmployee.LastName = lastName
            newEmployee.FirstName = firstName
            Return newEmployee
        End Function
        
        #End Region
        
        #Region "Primitive Properties"
        
        '''<summary>
        ''' There are no comments for EmployeeID in the schema.
        '''</summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EmployeeID() As Integer
            Get
                Return Me._EmployeeID
            End Get
            Set
                ' Reassigning the same key raises nothing. A different value is stored between the
                ' changing and changed reports, so Entity Framework can track the key edit.
                If (Me._EmployeeID <> value) Then
                    Me.ReportPropertyChanging("EmployeeID")
                    Me._EmployeeID = value
                    Me.ReportPropertyChanged("EmployeeID")
                End If
            End Set
        End Property
        ''' <summary>
        ''' Starts at 0, which is the key an Employee created with New rather than CreateEmployee
        ''' carries until one is assigned.
        ''' </summary>
        Private _EmployeeID As Integer
        
        '''<summary>
        ''' There are no comments for LastName in the schema.
        '''</summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property LastName() As String
            Get
                Return Me._LastName
            End Get
            Set
                ' This setter and every later scalar setter skip the equality check, so assigning
                ' an unchanged value still reports a change to Entity Framework and the host.
                Me.ReportPropertyChanging("LastName")
                Me._LastName = value
                Me.ReportPropertyChanged("LastName")
            End Set
        End Property
        Private _LastName As String
        
        '''<summary>
        ''' There are no comments for FirstName in the schema.
        '''</summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FirstName() As String
            Get
                Return Me._FirstName
            End Get
            Set
                Me.ReportPropertyChanging("FirstName")
                Me._FirstName = value
                Me.ReportPropertyChanged("FirstName")
            End Set
        End Property
        Private _FirstName As String
        
        '''<summary>
        ''' There are no comments for Title in the schema.
        '''</summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Title() As String
            Get
                Return Me._Title
            End Get
            Set
                Me.ReportPropertyChanging("Title")
                Me._Title = value
                Me.ReportPropertyChanged("Title")
            End Set
        End Property
        Private _Title As String
        
        '''<summary>
        ''' There are no comments for TitleOfCourtesy in the schema.
        '''</summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TitleOfCourtesy() As String
            Get
                Return Me._TitleOfCourtesy
            End Get
            Set
                Me.ReportPropertyChanging("TitleOfCourtesy")
                Me._TitleOfCourtesy = value
                Me.ReportPropertyChanged("TitleOfCourtesy")
            End Set
        End Property
        Private _TitleOfCourtesy As String
        
        '''<summary>
        ''' There are no comments for BirthDate in the schema.
        '''</summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property BirthDate() As Global.System.Nullable(Of Date)
            Get
                Return Me._BirthDate
            End Get
            Set
                ' Both Nothing and an actual date are stored as given, and either one reports a
                ' change.
                Me.ReportPropertyChanging("BirthDate")
                Me._BirthDate = value
                Me.ReportPropertyChanged("BirthDate")
            End Set
        End Property
        Private _BirthDate As Global.System.Nullable(Of Date)
        
        '''<summary>
        ''' There are no comments for HireDate in the schema.
        '''</summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property HireDate() As Global.System.Nullable(Of Date)
            Get
                Return Me._HireDate
            End Get
            Set
                Me.ReportPropertyChanging("HireDate")
                Me._HireDate = value
                Me.ReportPropertyChanged("HireDate")
            End Set
        End Property
        Private _HireDate As Global.System.Nullable(Of Date)
        
        '''<summary>
        ''' There are no comments for Address in the schema.
        '''</summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Address() As String
            Get
                Return Me._Address
            End Get
            Set
                Me.ReportPropertyChanging("Address")
                Me._Address = value
                Me.ReportPropertyChanged("Address")
            End Set
        End Property
        Private _Address As String
        
        '''<summary>
        ''' There are no comments for City in the schema.
        '''</summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property City() As String
            Get
                Return Me._City
            End Get
            Set
                Me.ReportPropertyChanging("City")
                Me._City = value
                Me.ReportPropertyChanged("City")
            End Set
        End Property
        Private _City As String
        
        '''<summary>
        ''' There are no comments for Region in the schema.
        '''</summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Region() As String
            Get
                Return Me._Region
            End Get
            Set
                Me.ReportPropertyChanging("Region")
                Me._Region = value
                Me.ReportPropertyChanged("Region")
            End Set
        End Property
        Private _Region As String
        
        '''<summary>
        ''' There are no comments for PostalCode in the schema.
        '''</summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PostalCode() As String
            Get
                Return Me._PostalCode
            End Get
            Set
                Me.ReportPropertyChanging("PostalCode")
                Me._PostalCode = value
                Me.ReportPropertyChanged("PostalCode")
            End Set
        End Property
        Private _PostalCode As String
        
        '''<summary>
        ''' There are no comments for Country in the schema.
        '''</summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Country() As String
            Get
                Return Me._Country
            End Get
            Set
                Me.ReportPropertyChanging("Country")
                Me._Country = value
                Me.ReportPropertyChanged("Country")
            End Set
        End Property
        Private _Country As String
        
        '''<summary>
        ''' There are no comments for HomePhone in the schema.
        '''</summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property HomePhone() As String
            Get
                Return Me._HomePhone
            End Get
            Set
                Me.ReportPropertyChanging("HomePhone")
                Me._HomePhone = value
                Me.ReportPropertyChanged("HomePhone")
            End Set
        End Property
        Private _HomePhone As String
        
        '''<summary>
        ''' There are no comments for Extension in the schema.
        '''</summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Extension() As String
            Get
                Return Me._Extension
            End Get
            Set
                Me.ReportPropertyChanging("Extension")
                Me._Extension = value
                Me.ReportPropertyChanged("Extension")
            End Set
        End Property
        Private _Extension As String
        
        '''<summary>
        ''' There are no comments for Photo in the schema.
        '''</summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Photo() As Byte()
            Get
                Return Global.System.Data.Objects.DataClasses.StructuralObject.GetValidValue(Me._Photo)
            End Get
            Set
                Me.ReportPropertyChanging("Photo")
                ' Only the array reference is stored. Editing bytes inside that array later raises
                ' no notification, so assign a new array to have the edit reported.
                Me._Photo = value
                Me.ReportPropertyChanged("Photo")
            End Set
        End Property
        Private _Photo As Byte()
        
        '''<summary>
        ''' There are no comments for Notes in the schema.
        '''</summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Notes() As String
            Get
                Return Me._Notes
            End Get
            Set
                Me.ReportPropertyChanging("Notes")
                Me._Notes = value
                Me.ReportPropertyChanged("Notes")
            End Set
        End Property
        Private _Notes As String
        
        '''<summary>
        ''' There are no comments for PhotoPath in the schema.
        '''</summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PhotoPath() As String
            Get
                Return Me._PhotoPath
            End Get
            Set
                Me.ReportPropertyChanging("PhotoPath")
                Me._PhotoPath = value
                Me.ReportPropertyChanged("PhotoPath")
            End Set
        End Property
        Private _PhotoPath As String
        
        '''<summary>
        ''' There are no comments for ReportsTo in the schema.
        '''</summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ReportsTo() As Global.System.Nullable(Of Integer)
            Get
                Return Me._ReportsTo
            End Get
            Set
                ' The store is wrapped in changing and changed reports like the other scalars. The
                ' extra call afterwards also tells the host about Employee1, since that
                ' relationship end follows this key.
                Me.ReportPropertyChanging("ReportsTo")
                Me._ReportsTo = value
                Me.ReportPropertyChanged("ReportsTo")
                ' Runs after ReportPropertyChanged, so the host receives "ReportsTo" before
                ' "Employee1". It runs even when the assigned value equals the old one.
                Me.OnReportsToChanged
            End Set
        End Property
        ''' <summary>
        ''' Raw key of the related employee. An empty Nullable means there is no related employee.
        ''' </summary>
        Private _ReportsTo As Global.System.Nullable(Of Integer)
        
        #End Region
        
        #Region "Navigation Properties"
        
        '''<summary>
        ''' There are no comments for Employees in the schema.
        '''</summary>
        <Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("NorthwindData", "FK_Employees_Employees", "Employees1"),  _
         Global.System.Runtime.Serialization.DataMemberAttribute(),  _
         Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
         Global.System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property Employees() As Global.System.Data.Objects.DataClasses.EntityCollection(Of Employee)
            Get
                ' Reads the many end of the same self-relationship. The role name "Employees1"
                ' selects this end, while Employee1 uses role "Employees", so swapping the two
                ' strings would exchange the ends.
                Return CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Employee)("NorthwindData.FK_Employees_Employees", "Employees1")
            End Get
            Set
                ' Nothing is ignored rather than clearing the collection. A non-null collection is
                ' handed to InitializeRelatedCollection, so the relationship manager adopts it,
                ' which is how the DataMember setter can install a deserialized collection.
                If (Not (value) Is Nothing) Then
                    CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Employee)("NorthwindData.FK_Employees_Employees", "Employees1", value)
                End If
            End Set
        End Property
        
        '''<summary>
        ''' There are no comments for Employee in the schema.
        '''</summary>
        <Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("NorthwindData", "FK_Employees_Employees", "Employees"),  _
         Global.System.Runtime.Serialization.DataMemberAttribute(),  _
         Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
         Global.System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property Employee1() As Employee
            Get
                ' Value of the EntityReference for role "Employees". It is Nothing when there is
                ' no related employee or it has not been loaded.
                Return CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Employee)("NorthwindData.FK_Employees_Employees", "Employees").Value
            End Get
            Set
                ' Assigning here changes the relationship itself and raises no host notification.
                ' Only the interface setter adds one afterwards.
                CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Employee)("NorthwindData.FK_Employees_Employees", "Employees").Value = value
            End Set
        End Property
        
        '''<summary>
        ''' There are no comments for Employee in the schema.
        '''</summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
         Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property Employee1Reference() As Global.System.Data.Objects.DataClasses.EntityReference(Of Employee)
            Get
                ' Returns the EntityReference object itself, which callers can use to load or
                ' inspect the relationship. Browsable(false) keeps it out of property grids.
                Return CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Employee)("NorthwindData.FK_Employees_Employees", "Employees")
            End Get
            Set
                ' Follows the same rule as Employees: Nothing is ignored, and a non-null reference
                ' is handed to InitializeRelatedReference.
                If (Not (value) Is Nothing) Then
                    CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Employee)("NorthwindData.FK_Employees_Employees", "Employees", value)
                End If
            End Set
        End Property
        
        #End Region
        
        #Region "MetadataType"
        
        ''' <summary>
        ''' The class-level MetadataType points here, so attributes placed on these members apply to
        ''' Employee's own properties of the same name.
        ''' </summary>
        Friend Class Metadata
            
            ''' <summary>
            ''' IncludeAttribute asks the domain service to send the related Employee1 along with
            ''' each employee it returns, rather than only the ReportsTo key.
            ''' </summary>
            <Global.System.ServiceModel.DomainServices.Server.IncludeAttribute()>  _
            Public Property Employee1() As Employee
        End Class
        
        #End Region
        
    End Class
    
End Namespace
