' Maps a shipper record to an Entity Framework entity and exposes it to a LightSwitch host through
' the DetailsClass.IImplementation interface. The host hands itself in through Initialize. After
' that, each change reported by the public properties reaches the host, because
' ReportPropertyChanged ends in OnPropertyChanged, which this class overrides to pass the property
' name on. The interface members only wrap the public properties, so writes through either path
' take the same notification route. CreateShipper fills the key and the required company name and
' leaves PhoneNumber as Nothing.
Imports InvoiceManagementEcosystemData.Implementation
Namespace InvoiceManagementEcosystemData.Implementation
    
    <Global.System.Serializable(),  _
     Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="InvoiceManagementEcosystemData", Name:="Shipper"),  _
     Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Class Shipper
        Inherits Global.System.Data.Objects.DataClasses.EntityObject
        Implements Global.LightSwitchApplication.Shipper.DetailsClass.IImplementation
        
        ''' <summary>
        ''' Stays Nothing until Initialize runs. Until then, changes reach only Entity Framework's
        ''' change tracking and ordinary PropertyChanged listeners.
        ''' </summary>
        Private __host As Global.Microsoft.LightSwitch.Internal.IEntityImplementationHost
        
        
        #Region "Properties exposed to the entity container"
        
        ''' <summary>
        ''' Read-only on the interface, so the host cannot change the entity key through it. The
        ''' value is read from ShipperID.
        ''' </summary>
        Private ReadOnly Property Global_LightSwitchApplication_Shipper_DetailsClass_IImplementation_ShipperID() As Integer Implements Global.LightSwitchApplication.Shipper.DetailsClass.IImplementation.ShipperID
            Get
                Return Me.ShipperID
            End Get
        End Property
        
        Private Property Global_LightSwitchApplication_Shipper_DetailsClass_IImplementation_CompanyName() As String Implements Global.LightSwitchApplication.Shipper.DetailsClass.IImplementation.CompanyName
            Get
                Return Me.CompanyName
            End Get
            Set
                ' Goes through the public setter, so the change is reported to Entity Framework
                ' and, through OnPropertyChanged, to the host.
                Me.CompanyName = value
            End Set
        End Property
        
        Private Property Global_LightSwitchApplication_Shipper_DetailsClass_IImplementation_PhoneNumber() As String Implements Global.LightSwitchApplication.Shipper.DetailsClass.IImplementation.PhoneNumber
            Get
                Return Me.PhoneNumber
            End Get
            Set
                Me.PhoneNumber = value
            End Set
        End Property
        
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
            ' A later call replaces an earlier host, and only the latest one gets notifications.
            Me.__host = host
        End Sub
        
        'Relay CLR property change notification to the host
        Protected Overrides Sub OnPropertyChanged(ByVal propertyName As String)
            ' The base call comes first, so PropertyChanged listeners see the change before the
            ' host does. The null check lets entities built by CreateShipper work before any host
            ' is attached.
            MyBase.OnPropertyChanged(propertyName)
            If (Not (Me.__host) Is Nothing) Then
                Me.__host.RaisePropertyChanged(propertyName)
            End If
        End Sub
        
        #End Region
        
        #Region "Factory method"
        
        '''<summary>
        ''' Create a new Shipper object.
        '''</summary>
        '''<param name="shipperID">Initial value of ShipperID.</param>
        '''<param name="companyName">Initial value of CompanyName.</param>
        Public Shared Function CreateShipper(ByVal shipperID As Integer, ByVal companyName As String) As Shipper
            ' Only the key and the non-nullable CompanyName are set, and a Nothing companyName is
            ' not rejected here. Each assignment reports a change, but no host is attached yet, so
            ' the host hears none of them.
            Dim newShipper As Shipper = New Shipper()
            newShipper.ShipperID = shipperID
            newShipper.CompanyName = companyName
            Return newShipper
        End Function
        
        #End Region
        
        #Region "Primitive Properties"
        
        '''<summary>
        ''' There are no comments for ShipperID in the schema.
        '''</summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ShipperID() As Integer
            Get
                Return Me._ShipperID
            End Get
            Set
                ' Assigning the same key again does nothing and reports nothing. For example,
                ' ShipperID = 3 when it is already 3 raises no notification.
                If (Me._ShipperID <> value) Then
                    Me.ReportPropertyChanging("ShipperID")
                    Me._ShipperID = value
                    Me.ReportPropertyChanged("ShipperID")
                End If
            End Set
        End Property
        Private _ShipperID As Integer
        
        '''<summary>
        ''' There are no comments for CompanyName in the schema.
        '''</summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CompanyName() As String
            Get
                Return Me._CompanyName
            End Get
            Set
                ' Unlike ShipperID, there is no equality check, so setting the same name again
                ' still reports a change to Entity Framework and the host.
                Me.ReportPropertyChanging("CompanyName")
                Me._CompanyName = value
                Me.ReportPropertyChanged("CompanyName")
            End Set
        End Property
        Private _CompanyName As String
        
        '''<summary>
        ''' There are no comments for PhoneNumber in the schema.
        '''</summary>
        <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PhoneNumber() As String
            Get
                Return Me._PhoneNumber
            End Get
            Set
                ' PhoneNumber is nullable in the schema, so Nothing is a valid value. As with
                ' CompanyName, every assignment reports a change.
                Me.ReportPropertyChanging("PhoneNumber")
                Me._PhoneNumber = value
                Me.ReportPropertyChanged("PhoneNumber")
            End Set
        End Property
        Private _PhoneNumber As String
        
        #End Region
        
    End Class
    
End Namespace
