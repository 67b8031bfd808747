Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework
Imports Microsoft.LightSwitch.Details.Framework
Imports Microsoft.LightSwitch.Details.Framework.Base
Imports Microsoft.LightSwitch.Internal

''' <summary>
''' Generated half of the order entity. Employee_EmployeeID and Shipper_ShipperID are plain stored
''' keys: the employee and shipper live in other data sources and reach their orders through the
''' virtual OrderHeader collections on Employee and Shipper. The validation rules are in
''' OrderHeader.vb.
''' </summary>
Partial Public NotInheritable Class OrderHeader
    Inherits Global.Microsoft.LightSwitch.Framework.Base.EntityObject(Of Global.LightSwitchApplication.OrderHeader, Global.LightSwitchApplication.OrderHeader.DetailsClass)

#Region "Constructors"

    ''' <summary>
    ''' Passes no entity set, so an OrderHeader built this way starts out unattached.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        Me.New(Nothing)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New(ByVal entitySet As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Global.LightSwitchApplication.OrderHeader))
        MyBase.New(entitySet)
        ' Runs after the base constructor and before any property is read.
        EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).Initialize(Me)
    End Sub

#End Region

#Region "Private Properties"

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private ReadOnly Property Application As Global.Microsoft.LightSwitch.IApplication(Of Global.LightSwitchApplication.DataWorkspace)
        Get
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private ReadOnly Property DataWorkspace As Global.LightSwitchApplication.DataWorkspace
        Get
            ' Walks entity set, data service and workspace in turn, so this only works once the
            ' OrderHeader belongs to an entity set.
            Return DirectCast(Me.Details.EntitySet.Details.DataService.Details.DataWorkspace, Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property

#End Region

#Region "Public Properties"

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property Id As Integer
        Get
            Return EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of Integer)(Me, OrderHeader.DetailsClass.PropertySetProperties.Id)
        End Get
        Set(ByVal value As Integer)
            EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of Integer)(Me, OrderHeader.DetailsClass.PropertySetProperties.Id, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property OrderDate As Global.System.DateTime
        Get
            Return EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of Global.System.DateTime)(Me, OrderHeader.DetailsClass.PropertySetProperties.OrderDate)
        End Get
        Set(ByVal value As Global.System.DateTime)
            EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of Global.System.DateTime)(Me, OrderHeader.DetailsClass.PropertySetProperties.OrderDate, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property RequiredDate As Global.System.DateTime
        Get
            Return EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of Global.System.DateTime)(Me, OrderHeader.DetailsClass.PropertySetProperties.RequiredDate)
        End Get
        Set(ByVal value As Global.System.DateTime)
            EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of Global.System.DateTime)(Me, OrderHeader.DetailsClass.PropertySetProperties.RequiredDate, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property ShippedDate As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of Global.System.Nullable(Of Global.System.DateTime))(Me, OrderHeader.DetailsClass.PropertySetProperties.ShippedDate)
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of Global.System.Nullable(Of Global.System.DateTime))(Me, OrderHeader.DetailsClass.PropertySetProperties.ShippedDate, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property Freight As Global.System.Nullable(Of Decimal)
        Get
            Return EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of Global.System.Nullable(Of Decimal))(Me, OrderHeader.DetailsClass.PropertySetProperties.Freight)
        End Get
        Set(ByVal value As Global.System.Nullable(Of Decimal))
            EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of Global.System.Nullable(Of Decimal))(Me, OrderHeader.DetailsClass.PropertySetProperties.Freight, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property ShipCountry As String
        Get
            Return EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of String)(Me, OrderHeader.DetailsClass.PropertySetProperties.ShipCountry)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of String)(Me, OrderHeader.DetailsClass.PropertySetProperties.ShipCountry, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property ShipCity As String
        Get
            Return EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of String)(Me, OrderHeader.DetailsClass.PropertySetProperties.ShipCity)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of String)(Me, OrderHeader.DetailsClass.PropertySetProperties.ShipCity, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property ShipAddress As String
        Get
            Return EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of String)(Me, OrderHeader.DetailsClass.PropertySetProperties.ShipAddress)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of String)(Me, OrderHeader.DetailsClass.PropertySetProperties.ShipAddress, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property Employee_EmployeeID As Global.System.Nullable(Of Integer)
        Get
            Return EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of Global.System.Nullable(Of Integer))(Me, OrderHeader.DetailsClass.PropertySetProperties.Employee_EmployeeID)
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of Global.System.Nullable(Of Integer))(Me, OrderHeader.DetailsClass.PropertySetProperties.Employee_EmployeeID, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property Shipper_ShipperID As Global.System.Nullable(Of Integer)
        Get
            Return EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of Global.System.Nullable(Of Integer))(Me, OrderHeader.DetailsClass.PropertySetProperties.Shipper_ShipperID)
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of Global.System.Nullable(Of Integer))(Me, OrderHeader.DetailsClass.PropertySetProperties.Shipper_ShipperID, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property Customer As Global.LightSwitchApplication.Customer
        Get
            Return EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of Global.LightSwitchApplication.Customer)(Me, OrderHeader.DetailsClass.PropertySetProperties.Customer)
        End Get
        Set(ByVal value As Global.LightSwitchApplication.Customer)
            EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of Global.LightSwitchApplication.Customer)(Me, OrderHeader.DetailsClass.PropertySetProperties.Customer, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public ReadOnly Property OrderDetails As Global.Microsoft.LightSwitch.Framework.EntityCollection(Of Global.LightSwitchApplication.OrderDetail)
        Get
            Return EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of Global.LightSwitchApplication.OrderDetail)(Me, OrderHeader.DetailsClass.PropertySetProperties.OrderDetails)
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public ReadOnly Property OrderDetailsQuery As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of Global.LightSwitchApplication.OrderDetail)
        Get
            Return EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetQuery(Of Global.LightSwitchApplication.OrderDetail)(Me, OrderHeader.DetailsClass.PropertySetProperties.OrderDetails)
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property Invoice As Global.LightSwitchApplication.Invoice
        Get
            Return EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of Global.LightSwitchApplication.Invoice)(Me, OrderHeader.DetailsClass.PropertySetProperties.Invoice)
        End Get
        Set(ByVal value As Global.LightSwitchApplication.Invoice)
            EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of Global.LightSwitchApplication.Invoice)(Me, OrderHeader.DetailsClass.PropertySetProperties.Invoice, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Per-instance framework state for one OrderHeader: one data field per property, the shared entry
    ''' with the create, created and save-with-errors hooks, and the typed property set.
    ''' </summary>
    <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public NotInheritable Class DetailsClass
        Inherits EntityDetails(Of Global.LightSwitchApplication.OrderHeader, Global.LightSwitchApplication.OrderHeader.DetailsClass, Global.LightSwitchApplication.OrderHeader.DetailsClass.IImplementation, Global.LightSwitchApplication.OrderHeader.DetailsClass.PropertySet, EntityCommandSet(Of Global.LightSwitchApplication.OrderHeader, Global.LightSwitchApplication.OrderHeader.DetailsClass), EntityMethodSet(Of Global.LightSwitchApplication.OrderHeader, Global.LightSwitchApplication.OrderHeader.DetailsClass))

        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private Shared ReadOnly __OrderHeaderEntry As EntityDetails(Of OrderHeader, DetailsClass).Entry

        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _Id As EntityStorageProperty(Of OrderHeader, DetailsClass, Integer).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _OrderDate As EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.DateTime).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _RequiredDate As EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.DateTime).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _ShippedDate As EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _Freight As EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Decimal)).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _ShipCountry As EntityStorageProperty(Of OrderHeader, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _ShipCity As EntityStorageProperty(Of OrderHeader, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _ShipAddress As EntityStorageProperty(Of OrderHeader, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _Employee_EmployeeID As EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Integer)).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _Shipper_ShipperID As EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Integer)).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _Customer As EntityReferenceProperty(Of OrderHeader, DetailsClass, Global.LightSwitchApplication.Customer).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _OrderDetails As EntityCollectionProperty(Of OrderHeader, DetailsClass, Global.LightSwitchApplication.OrderDetail).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _Invoice As EntityReferenceProperty(Of OrderHeader, DetailsClass, Global.LightSwitchApplication.Invoice).Data

        Shared Sub New()
            __OrderHeaderEntry = New EntityDetails(Of OrderHeader, DetailsClass).Entry(AddressOf __OrderHeader_CreateNew, AddressOf __OrderHeader_Created, AddressOf __OrderHeader_AllowSaveWithErrors)
            ' Reading one shared field of PropertySetProperties runs all of that class's shared
            ' initializers, so every property entry exists before the first OrderHeader is built.
            Dim initializeEntry As EntityStorageProperty(Of OrderHeader, DetailsClass, Integer).Entry = PropertySetProperties.Id
        End Sub

        Private Shared Function __OrderHeader_CreateNew(ByVal es As Global.Microsoft.LightSwitch.Framework.EntitySet(Of OrderHeader)) As OrderHeader
            Return New OrderHeader(es)
        End Function

        Private Shared Sub __OrderHeader_Created(ByVal e As OrderHeader)
        End Sub

        ''' <summary>
        ''' Returning False means an OrderHeader that carries validation errors cannot be saved.
        ''' </summary>
        Private Shared Function __OrderHeader_AllowSaveWithErrors(ByVal e As OrderHeader) As Boolean
            Return False
        End Function

        Public Sub New()
        End Sub

        Public Shadows ReadOnly Property Commands As EntityCommandSet(Of OrderHeader, DetailsClass)
            Get
                Return MyBase.Commands
            End Get
        End Property

        Public Shadows ReadOnly Property Methods As EntityMethodSet(Of OrderHeader, DetailsClass)
            Get
                Return MyBase.Methods
            End Get
        End Property

        Public Shadows ReadOnly Property Properties As Global.LightSwitchApplication.OrderHeader.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

        ''' <summary>
        ''' Typed view over the property entries; each getter looks its item up by the shared entry.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>
        Public NotInheritable Class PropertySet
            Inherits EntityPropertySet(Of OrderHeader, DetailsClass)

            Public Sub New()
            End Sub

            Public ReadOnly Property Id As EntityStorageProperty(Of OrderHeader, DetailsClass, Integer)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Id), EntityStorageProperty(Of OrderHeader, DetailsClass, Integer))
                End Get
            End Property

            Public ReadOnly Property OrderDate As EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.DateTime)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.OrderDate), EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.DateTime))
                End Get
            End Property

            Public ReadOnly Property RequiredDate As EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.DateTime)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.RequiredDate), EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.DateTime))
                End Get
            End Property

            Public ReadOnly Property ShippedDate As EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Global.System.DateTime))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.ShippedDate), EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Global.System.DateTime)))
                End Get
            End Property

            Public ReadOnly Property Freight As EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Decimal))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Freight), EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Decimal)))
                End Get
            End Property

            Public ReadOnly Property ShipCountry As EntityStorageProperty(Of OrderHeader, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.ShipCountry), EntityStorageProperty(Of OrderHeader, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property ShipCity As EntityStorageProperty(Of OrderHeader, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.ShipCity), EntityStorageProperty(Of OrderHeader, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property ShipAddress As EntityStorageProperty(Of OrderHeader, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.ShipAddress), EntityStorageProperty(Of OrderHeader, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property Employee_EmployeeID As EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Integer))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Employee_EmployeeID), EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Integer)))
                End Get
            End Property

            Public ReadOnly Property Shipper_ShipperID As EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Integer))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Shipper_ShipperID), EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Integer)))
                End Get
            End Property

            Public ReadOnly Property Customer As EntityReferenceProperty(Of OrderHeader, DetailsClass, Global.LightSwitchApplication.Customer)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Customer), EntityReferenceProperty(Of OrderHeader, DetailsClass, Global.LightSwitchApplication.Customer))
                End Get
            End Property

            Public ReadOnly Property OrderDetails As EntityCollectionProperty(Of OrderHeader, DetailsClass, Global.LightSwitchApplication.OrderDetail)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.OrderDetails), EntityCollectionProperty(Of OrderHeader, DetailsClass, Global.LightSwitchApplication.OrderDetail))
                End Get
            End Property

            Public ReadOnly Property Invoice As EntityReferenceProperty(Of OrderHeader, DetailsClass, Global.LightSwitchApplication.Invoice)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Invoice), EntityReferenceProperty(Of OrderHeader, DetailsClass, Global.LightSwitchApplication.Invoice))
                End Get
            End Property

        End Class

        ''' <summary>
        ''' Shared registry with one entry per property. Storage entries take the name, stub,
        ''' read-only test, validator, getter, setter and change hook; reference entries add the raw
        ''' getter and a refresh; collection entries take the stub, the referenced-entities function
        ''' and the implementation's collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>
        Friend Class PropertySetProperties

            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Id As EntityStorageProperty(Of OrderHeader, DetailsClass, Integer).Entry = New EntityStorageProperty(Of OrderHeader, DetailsClass, Integer).Entry("Id", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of OrderHeader, DetailsClass, Integer).Data)(AddressOf _Id_Stub), AddressOf _Id_ComputeIsReadOnly, AddressOf _Id_Validate, AddressOf _Id_GetImplementationValue, AddressOf _Id_SetImplementationValue, AddressOf _Id_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly OrderDate As EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.DateTime).Entry = New EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.DateTime).Entry("OrderDate", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.DateTime).Data)(AddressOf _OrderDate_Stub), AddressOf _OrderDate_ComputeIsReadOnly, AddressOf _OrderDate_Validate, AddressOf _OrderDate_GetImplementationValue, AddressOf _OrderDate_SetImplementationValue, AddressOf _OrderDate_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly RequiredDate As EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.DateTime).Entry = New EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.DateTime).Entry("RequiredDate", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.DateTime).Data)(AddressOf _RequiredDate_Stub), AddressOf _RequiredDate_ComputeIsReadOnly, AddressOf _RequiredDate_Validate, AddressOf _RequiredDate_GetImplementationValue, AddressOf _RequiredDate_SetImplementationValue, AddressOf _RequiredDate_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly ShippedDate As EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Entry = New EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Entry("ShippedDate", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Data)(AddressOf _ShippedDate_Stub), AddressOf _ShippedDate_ComputeIsReadOnly, AddressOf _ShippedDate_Validate, AddressOf _ShippedDate_GetImplementationValue, AddressOf _ShippedDate_SetImplementationValue, AddressOf _ShippedDate_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Freight As EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Decimal)).Entry = New EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Decimal)).Entry("Freight", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Decimal)).Data)(AddressOf _Freight_Stub), AddressOf _Freight_ComputeIsReadOnly, AddressOf _Freight_Validate, AddressOf _Freight_GetImplementationValue, AddressOf _Freight_SetImplementationValue, AddressOf _Freight_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly ShipCountry As EntityStorageProperty(Of OrderHeader, DetailsClass, String).Entry = New EntityStorageProperty(Of OrderHeader, DetailsClass, String).Entry("ShipCountry", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of OrderHeader, DetailsClass, String).Data)(AddressOf _ShipCountry_Stub), AddressOf _ShipCountry_ComputeIsReadOnly, AddressOf _ShipCountry_Validate, AddressOf _ShipCountry_GetImplementationValue, AddressOf _ShipCountry_SetImplementationValue, AddressOf _ShipCountry_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly ShipCity As EntityStorageProperty(Of OrderHeader, DetailsClass, String).Entry = New EntityStorageProperty(Of OrderHeader, DetailsClass, String).Entry("ShipCity", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of OrderHeader, DetailsClass, String).Data)(AddressOf _ShipCity_Stub), AddressOf _ShipCity_ComputeIsReadOnly, AddressOf _ShipCity_Validate, AddressOf _ShipCity_GetImplementationValue, AddressOf _ShipCity_SetImplementationValue, AddressOf _ShipCity_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly ShipAddress As EntityStorageProperty(Of OrderHeader, DetailsClass, String).Entry = New EntityStorageProperty(Of OrderHeader, DetailsClass, String).Entry("ShipAddress", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of OrderHeader, DetailsClass, String).Data)(AddressOf _ShipAddress_Stub), AddressOf _ShipAddress_ComputeIsReadOnly, AddressOf _ShipAddress_Validate, AddressOf _ShipAddress_GetImplementationValue, AddressOf _ShipAddress_SetImplementationValue, AddressOf _ShipAddress_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Employee_EmployeeID As EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Integer)).Entry = New EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Integer)).Entry("Employee_EmployeeID", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Integer)).Data)(AddressOf _Employee_EmployeeID_Stub), AddressOf _Employee_EmployeeID_ComputeIsReadOnly, AddressOf _Employee_EmployeeID_Validate, AddressOf _Employee_EmployeeID_GetImplementationValue, AddressOf _Employee_EmployeeID_SetImplementationValue, AddressOf _Employee_EmployeeID_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Shipper_ShipperID As EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Integer)).Entry = New EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Integer)).Entry("Shipper_ShipperID", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Integer)).Data)(AddressOf _Shipper_ShipperID_Stub), AddressOf _Shipper_ShipperID_ComputeIsReadOnly, AddressOf _Shipper_ShipperID_Validate, AddressOf _Shipper_ShipperID_GetImplementationValue, AddressOf _Shipper_ShipperID_SetImplementationValue, AddressOf _Shipper_ShipperID_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Customer As EntityReferenceProperty(Of OrderHeader, DetailsClass, Global.LightSwitchApplication.Customer).Entry = New EntityReferenceProperty(Of OrderHeader, DetailsClass, Global.LightSwitchApplication.Customer).Entry("Customer", New DetailsStub(Of DetailsClass, EntityReferenceProperty(Of OrderHeader, DetailsClass, Global.LightSwitchApplication.Customer).Data)(AddressOf _Customer_Stub), AddressOf _Customer_ComputeIsReadOnly, AddressOf _Customer_Validate, AddressOf _Customer_GetCoreImplementationValue, AddressOf _Customer_GetImplementationValue, AddressOf _Customer_SetImplementationValue, AddressOf _Customer_Refresh, AddressOf _Customer_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly OrderDetails As EntityCollectionProperty(Of OrderHeader, DetailsClass, Global.LightSwitchApplication.OrderDetail).Entry = New EntityCollectionProperty(Of OrderHeader, DetailsClass, Global.LightSwitchApplication.OrderDetail).Entry("OrderDetails", New DetailsStub(Of DetailsClass, EntityCollectionProperty(Of OrderHeader, DetailsClass, Global.LightSwitchApplication.OrderDetail).Data)(AddressOf _OrderDetails_Stub), AddressOf _OrderDetails_GetReferencedEntities, AddressOf _OrderDetails_GetEntityCollection)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Invoice As EntityReferenceProperty(Of OrderHeader, DetailsClass, Global.LightSwitchApplication.Invoice).Entry = New EntityReferenceProperty(Of OrderHeader, DetailsClass, Global.LightSwitchApplication.Invoice).Entry("Invoice", New DetailsStub(Of DetailsClass, EntityReferenceProperty(Of OrderHeader, DetailsClass, Global.LightSwitchApplication.Invoice).Data)(AddressOf _Invoice_Stub), AddressOf _Invoice_ComputeIsReadOnly, AddressOf _Invoice_Validate, AddressOf _Invoice_GetCoreImplementationValue, AddressOf _Invoice_GetImplementationValue, AddressOf _Invoice_SetImplementationValue, AddressOf _Invoice_Refresh, AddressOf _Invoice_OnValueChanged)

            <Global.System.Diagnostics.DebuggerNonUserCode()>
            Public Sub New()
            End Sub

            Private Shared Sub _Id_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of OrderHeader, DetailsClass, Integer).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Id, sf)
            End Sub

            Private Shared Function _Id_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Return False
            End Function

            Private Shared Sub _Id_Validate(ByVal e As OrderHeader, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Id_GetImplementationValue(ByVal d As DetailsClass) As Integer
                Return d.ImplementationEntity.Id
            End Function

            Private Shared Sub _Id_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Integer)
                d.ImplementationEntity.Id = v
            End Sub

            Private Shared Sub _Id_OnValueChanged(ByVal e As OrderHeader)
            End Sub

            Private Shared Sub _OrderDate_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.DateTime).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._OrderDate, sf)
            End Sub

            Private Shared Function _OrderDate_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Return False
            End Function

            Private Shared Sub _OrderDate_Validate(ByVal e As OrderHeader, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _OrderDate_GetImplementationValue(ByVal d As DetailsClass) As Global.System.DateTime
                Return d.ImplementationEntity.OrderDate
            End Function

            Private Shared Sub _OrderDate_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Global.System.DateTime)
                d.ImplementationEntity.OrderDate = BusinessDetails(Of OrderHeader, DetailsClass).TruncateDate(v)
            End Sub

            Private Shared Sub _OrderDate_OnValueChanged(ByVal e As OrderHeader)
            End Sub

            Private Shared Sub _RequiredDate_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.DateTime).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._RequiredDate, sf)
            End Sub

            Private Shared Function _RequiredDate_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Return False
            End Function

            Private Shared Sub _RequiredDate_Validate(ByVal e As OrderHeader, ByVal r As EntityValidationResultsBuilder)
                ' Forwards to the rule in OrderHeader.vb.
                e.RequiredDate_Validate(r)
            End Sub

            Private Shared Function _RequiredDate_GetImplementationValue(ByVal d As DetailsClass) As Global.System.DateTime
                Return d.ImplementationEntity.RequiredDate
            End Function

            Private Shared Sub _RequiredDate_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Global.System.DateTime)
                d.ImplementationEntity.RequiredDate = BusinessDetails(Of OrderHeader, DetailsClass).TruncateDate(v)
            End Sub

            Private Shared Sub _RequiredDate_OnValueChanged(ByVal e As OrderHeader)
            End Sub

            Private Shared Sub _ShippedDate_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._ShippedDate, sf)
            End Sub

            Private Shared Function _ShippedDate_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Return False
            End Function

            Private Shared Sub _ShippedDate_Validate(ByVal e As OrderHeader, ByVal r As EntityValidationResultsBuilder)
                ' Forwards to the rule in OrderHeader.vb.
                e.ShippedDate_Validate(r)
            End Sub

            Private Shared Function _ShippedDate_GetImplementationValue(ByVal d As DetailsClass) As Global.System.Nullable(Of Global.System.DateTime)
                Return d.ImplementationEntity.ShippedDate
            End Function

            Private Shared Sub _ShippedDate_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Global.System.Nullable(Of Global.System.DateTime))
                d.ImplementationEntity.ShippedDate = BusinessDetails(Of OrderHeader, DetailsClass).TruncateDate(v)
            End Sub

            Private Shared Sub _ShippedDate_OnValueChanged(ByVal e As OrderHeader)
            End Sub

            Private Shared Sub _Freight_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Decimal)).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Freight, sf)
            End Sub

            Private Shared Function _Freight_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Return False
            End Function

            Private Shared Sub _Freight_Validate(ByVal e As OrderHeader, ByVal r As EntityValidationResultsBuilder)
                ' Forwards to the rule in OrderHeader.vb.
                e.Freight_Validate(r)
            End Sub

            Private Shared Function _Freight_GetImplementationValue(ByVal d As DetailsClass) As Global.System.Nullable(Of Decimal)
                Return d.ImplementationEntity.Freight
            End Function

            Private Shared Sub _Freight_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Global.System.Nullable(Of Decimal))
                d.ImplementationEntity.Freight = v
            End Sub

            Private Shared Sub _Freight_OnValueChanged(ByVal e As OrderHeader)
            End Sub

            Private Shared Sub _ShipCountry_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of OrderHeader, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._ShipCountry, sf)
            End Sub

            Private Shared Function _ShipCountry_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Return False
            End Function

            Private Shared Sub _ShipCountry_Validate(ByVal e As OrderHeader, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _ShipCountry_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.ShipCountry
            End Function

            Private Shared Sub _ShipCountry_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.ShipCountry = v
            End Sub

            Private Shared Sub _ShipCountry_OnValueChanged(ByVal e As OrderHeader)
            End Sub

            Private Shared Sub _ShipCity_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of OrderHeader, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._ShipCity, sf)
            End Sub

            Private Shared Function _ShipCity_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Return False
            End Function

            Private Shared Sub _ShipCity_Validate(ByVal e As OrderHeader, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _ShipCity_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.ShipCity
            End Function

            Private Shared Sub _ShipCity_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.ShipCity = v
            End Sub

            Private Shared Sub _ShipCity_OnValueChanged(ByVal e As OrderHeader)
            End Sub

            Private Shared Sub _ShipAddress_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of OrderHeader, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._ShipAddress, sf)
            End Sub

            Private Shared Function _ShipAddress_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Return False
            End Function

            Private Shared Sub _ShipAddress_Validate(ByVal e As OrderHeader, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _ShipAddress_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.ShipAddress
            End Function

            Private Shared Sub _ShipAddress_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.ShipAddress = v
            End Sub

            Private Shared Sub _ShipAddress_OnValueChanged(ByVal e As OrderHeader)
            End Sub

            Private Shared Sub _Employee_EmployeeID_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Integer)).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Employee_EmployeeID, sf)
            End Sub

            Private Shared Function _Employee_EmployeeID_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Return False
            End Function

            Private Shared Sub _Employee_EmployeeID_Validate(ByVal e As OrderHeader, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Employee_EmployeeID_GetImplementationValue(ByVal d As DetailsClass) As Global.System.Nullable(Of Integer)
                Return d.ImplementationEntity.Employee_EmployeeID
            End Function

            Private Shared Sub _Employee_EmployeeID_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Global.System.Nullable(Of Integer))
                d.ImplementationEntity.Employee_EmployeeID = v
            End Sub

            Private Shared Sub _Employee_EmployeeID_OnValueChanged(ByVal e As OrderHeader)
            End Sub

            Private Shared Sub _Shipper_ShipperID_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of OrderHeader, DetailsClass, Global.System.Nullable(Of Integer)).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Shipper_ShipperID, sf)
            End Sub

            Private Shared Function _Shipper_ShipperID_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Return False
            End Function

            Private Shared Sub _Shipper_ShipperID_Validate(ByVal e As OrderHeader, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Shipper_ShipperID_GetImplementationValue(ByVal d As DetailsClass) As Global.System.Nullable(Of Integer)
                Return d.ImplementationEntity.Shipper_ShipperID
            End Function

            Private Shared Sub _Shipper_ShipperID_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Global.System.Nullable(Of Integer))
                d.ImplementationEntity.Shipper_ShipperID = v
            End Sub

            Private Shared Sub _Shipper_ShipperID_OnValueChanged(ByVal e As OrderHeader)
            End Sub

            Private Shared Sub _Customer_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityReferenceProperty(Of OrderHeader, DetailsClass, Global.LightSwitchApplication.Customer).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Customer, sf)
            End Sub

            Private Shared Function _Customer_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Return False
            End Function

            Private Shared Sub _Customer_Validate(ByVal e As OrderHeader, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Customer_GetCoreImplementationValue(ByVal d As DetailsClass) As IEntityImplementation
                Return d.ImplementationEntity.Customer
            End Function

            Private Shared Function _Customer_GetImplementationValue(ByVal d As DetailsClass) As Global.LightSwitchApplication.Customer
                Return d.GetImplementationValue(Of Global.LightSwitchApplication.Customer, Global.LightSwitchApplication.Customer.DetailsClass)(PropertySetProperties.Customer, d._Customer)
            End Function

            Private Shared Sub _Customer_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Global.LightSwitchApplication.Customer)
                d.SetImplementationValue(Of Global.LightSwitchApplication.Customer, Global.LightSwitchApplication.Customer.DetailsClass)(PropertySetProperties.Customer, d._Customer, New Global.System.Action(Of DetailsClass.IImplementation, IEntityImplementation)(Sub(i, ev) i.Customer = ev), v)
            End Sub

            Private Shared Sub _Customer_Refresh(ByVal d As DetailsClass)
                d.RefreshNavigationProperty(Of Global.LightSwitchApplication.Customer)(PropertySetProperties.Customer, d._Customer)
            End Sub

            Private Shared Sub _Customer_OnValueChanged(ByVal e As OrderHeader)
            End Sub

            Private Shared Sub _OrderDetails_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityCollectionProperty(Of OrderHeader, DetailsClass, Global.LightSwitchApplication.OrderDetail).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._OrderDetails, sf)
            End Sub

            Private Shared Function _OrderDetails_GetReferencedEntities(ByVal d As DetailsClass) As Global.System.Collections.Generic.IEnumerable(Of Global.LightSwitchApplication.OrderDetail)
                Return d.GetReferencedEntities(Of Global.LightSwitchApplication.OrderDetail, Global.LightSwitchApplication.OrderDetail.DetailsClass)(PropertySetProperties.OrderDetails, d._OrderDetails)
            End Function

            Private Shared Function _OrderDetails_GetEntityCollection(ByVal d As DetailsClass) As Global.System.Collections.IEnumerable
                Return d.ImplementationEntity.OrderDetails
            End Function

            Private Shared Sub _Invoice_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityReferenceProperty(Of OrderHeader, DetailsClass, Global.LightSwitchApplication.Invoice).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Invoice, sf)
            End Sub

            Private Shared Function _Invoice_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Return False
            End Function

            Private Shared Sub _Invoice_Validate(ByVal e As OrderHeader, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Invoice_GetCoreImplementationValue(ByVal d As DetailsClass) As IEntityImplementation
                Return d.ImplementationEntity.Invoice
            End Function

            Private Shared Function _Invoice_GetImplementationValue(ByVal d As DetailsClass) As Global.LightSwitchApplication.Invoice
                Return d.GetImplementationValue(Of Global.LightSwitchApplication.Invoice, Global.LightSwitchApplication.Invoice.DetailsClass)(PropertySetProperties.Invoice, d._Invoice)
            End Function

            Private Shared Sub _Invoice_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Global.LightSwitchApplication.Invoice)
                d.SetImplementationValue(Of Global.LightSwitchApplication.Invoice, Global.LightSwitchApplication.Invoice.DetailsClass)(PropertySetProperties.Invoice, d._Invoice, New Global.System.Action(Of DetailsClass.IImplementation, IEntityImplementation)(Sub(i, ev) i.Invoice = ev), v)
            End Sub

            Private Shared Sub _Invoice_Refresh(ByVal d As DetailsClass)
                d.RefreshNavigationProperty(Of Global.LightSwitchApplication.Invoice)(PropertySetProperties.Invoice, d._Invoice)
            End Sub

            Private Shared Sub _Invoice_OnValueChanged(ByVal e As OrderHeader)
            End Sub

        End Class

        ''' <summary>
        ''' The storage contract the implementation entity meets. References are typed
        ''' IEntityImplementation and collections are read-only untyped IEnumerable.
        ''' </summary>
        Public Interface IImplementation
            Inherits IEntityImplementation

            Property Id As Integer
            Property OrderDate As Global.System.DateTime
            Property RequiredDate As Global.System.DateTime
            Property ShippedDate As Global.System.Nullable(Of Global.System.DateTime)
            Property Freight As Global.System.Nullable(Of Decimal)
            Property ShipCountry As String
            Property ShipCity As String
            Property ShipAddress As String
            Property Employee_EmployeeID As Global.System.Nullable(Of Integer)
            Property Shipper_ShipperID As Global.System.Nullable(Of Integer)
            Property Customer As IEntityImplementation
            ReadOnly Property OrderDetails As Global.System.Collections.IEnumerable
            Property Invoice As IEntityImplementation

        End Interface

    End Class

End Class
