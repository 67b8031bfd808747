Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework
Imports Microsoft.LightSwitch.Details.Framework
Imports Microsoft.LightSwitch.Details.Framework.Base
Imports Microsoft.LightSwitch.Internal

''' <summary>
''' Generated half of the customer entity. Values live in DetailsClass storage and reach the
''' implementation entity through the entries in PropertySetProperties. The validation rules are in
''' Customer.vb and run from the matching _Validate entry functions below.
''' </summary>
Partial Public NotInheritable Class Customer
    Inherits Global.Microsoft.LightSwitch.Framework.Base.EntityObject(Of Global.LightSwitchApplication.Customer, Global.LightSwitchApplication.Customer.DetailsClass)

#Region "Constructors"

    ''' <summary>
    ''' Passes no entity set, so a Customer built this way starts out unattached.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        Me.New(Nothing)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New(ByVal entitySet As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Global.LightSwitchApplication.Customer))
        MyBase.New(entitySet)
        ' Runs after the base constructor and before any property is read.
        EntityDetails(Of Customer, Customer.DetailsClass).Initialize(Me)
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
            ' Customer belongs to an entity set.
            Return DirectCast(Me.Details.EntitySet.Details.DataService.Details.DataWorkspace, Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property

#End Region

#Region "Public Properties"

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property Id As Integer
        Get
            Return EntityDetails(Of Customer, Customer.DetailsClass).GetValue(Of Integer)(Me, Customer.DetailsClass.PropertySetProperties.Id)
        End Get
        Set(ByVal value As Integer)
            EntityDetails(Of Customer, Customer.DetailsClass).SetValue(Of Integer)(Me, Customer.DetailsClass.PropertySetProperties.Id, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property CompanyName As String
        Get
            Return EntityDetails(Of Customer, Customer.DetailsClass).GetValue(Of String)(Me, Customer.DetailsClass.PropertySetProperties.CompanyName)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Customer, Customer.DetailsClass).SetValue(Of String)(Me, Customer.DetailsClass.PropertySetProperties.CompanyName, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property Country As String
        Get
            Return EntityDetails(Of Customer, Customer.DetailsClass).GetValue(Of String)(Me, Customer.DetailsClass.PropertySetProperties.Country)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Customer, Customer.DetailsClass).SetValue(Of String)(Me, Customer.DetailsClass.PropertySetProperties.Country, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property City As String
        Get
            Return EntityDetails(Of Customer, Customer.DetailsClass).GetValue(Of String)(Me, Customer.DetailsClass.PropertySetProperties.City)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Customer, Customer.DetailsClass).SetValue(Of String)(Me, Customer.DetailsClass.PropertySetProperties.City, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property Address As String
        Get
            Return EntityDetails(Of Customer, Customer.DetailsClass).GetValue(Of String)(Me, Customer.DetailsClass.PropertySetProperties.Address)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Customer, Customer.DetailsClass).SetValue(Of String)(Me, Customer.DetailsClass.PropertySetProperties.Address, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property EmailAddress As String
        Get
            Return EntityDetails(Of Customer, Customer.DetailsClass).GetValue(Of String)(Me, Customer.DetailsClass.PropertySetProperties.EmailAddress)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Customer, Customer.DetailsClass).SetValue(Of String)(Me, Customer.DetailsClass.PropertySetProperties.EmailAddress, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property PhoneNumber As String
        Get
            Return EntityDetails(Of Customer, Customer.DetailsClass).GetValue(Of String)(Me, Customer.DetailsClass.PropertySetProperties.PhoneNumber)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Customer, Customer.DetailsClass).SetValue(Of String)(Me, Customer.DetailsClass.PropertySetProperties.PhoneNumber, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property ContactName As String
        Get
            Return EntityDetails(Of Customer, Customer.DetailsClass).GetValue(Of String)(Me, Customer.DetailsClass.PropertySetProperties.ContactName)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Customer, Customer.DetailsClass).SetValue(Of String)(Me, Customer.DetailsClass.PropertySetProperties.ContactName, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property ContactTitle As String
        Get
            Return EntityDetails(Of Customer, Customer.DetailsClass).GetValue(Of String)(Me, Customer.DetailsClass.PropertySetProperties.ContactTitle)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Customer, Customer.DetailsClass).SetValue(Of String)(Me, Customer.DetailsClass.PropertySetProperties.ContactTitle, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property WebSite As String
        Get
            Return EntityDetails(Of Customer, Customer.DetailsClass).GetValue(Of String)(Me, Customer.DetailsClass.PropertySetProperties.WebSite)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Customer, Customer.DetailsClass).SetValue(Of String)(Me, Customer.DetailsClass.PropertySetProperties.WebSite, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public ReadOnly Property OrderHeader As Global.Microsoft.LightSwitch.Framework.EntityCollection(Of Global.LightSwitchApplication.OrderHeader)
        Get
            Return EntityDetails(Of Customer, Customer.DetailsClass).GetValue(Of Global.LightSwitchApplication.OrderHeader)(Me, Customer.DetailsClass.PropertySetProperties.OrderHeader)
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public ReadOnly Property OrderHeaderQuery As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of Global.LightSwitchApplication.OrderHeader)
        Get
            Return EntityDetails(Of Customer, Customer.DetailsClass).GetQuery(Of Global.LightSwitchApplication.OrderHeader)(Me, Customer.DetailsClass.PropertySetProperties.OrderHeader)
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public ReadOnly Property Invoices As Global.Microsoft.LightSwitch.Framework.EntityCollection(Of Global.LightSwitchApplication.Invoice)
        Get
            Return EntityDetails(Of Customer, Customer.DetailsClass).GetValue(Of Global.LightSwitchApplication.Invoice)(Me, Customer.DetailsClass.PropertySetProperties.Invoices)
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public ReadOnly Property InvoicesQuery As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of Global.LightSwitchApplication.Invoice)
        Get
            Return EntityDetails(Of Customer, Customer.DetailsClass).GetQuery(Of Global.LightSwitchApplication.Invoice)(Me, Customer.DetailsClass.PropertySetProperties.Invoices)
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Per-instance framework state for one Customer: one data field per property, the shared entry
    ''' with the create, created and save-with-errors hooks, and the typed property set.
    ''' </summary>
    <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public NotInheritable Class DetailsClass
        Inherits EntityDetails(Of Global.LightSwitchApplication.Customer, Global.LightSwitchApplication.Customer.DetailsClass, Global.LightSwitchApplication.Customer.DetailsClass.IImplementation, Global.LightSwitchApplication.Customer.DetailsClass.PropertySet, EntityCommandSet(Of Global.LightSwitchApplication.Customer, Global.LightSwitchApplication.Customer.DetailsClass), EntityMethodSet(Of Global.LightSwitchApplication.Customer, Global.LightSwitchApplication.Customer.DetailsClass))

        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private Shared ReadOnly __CustomerEntry As EntityDetails(Of Customer, DetailsClass).Entry

        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _Id As EntityStorageProperty(Of Customer, DetailsClass, Integer).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _CompanyName As EntityStorageProperty(Of Customer, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _Country As EntityStorageProperty(Of Customer, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _City As EntityStorageProperty(Of Customer, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _Address As EntityStorageProperty(Of Customer, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _EmailAddress As EntityStorageProperty(Of Customer, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _PhoneNumber As EntityStorageProperty(Of Customer, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _ContactName As EntityStorageProperty(Of Customer, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _ContactTitle As EntityStorageProperty(Of Customer, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _WebSite As EntityStorageProperty(Of Customer, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _OrderHeader As EntityCollectionProperty(Of Customer, DetailsClass, Global.LightSwitchApplication.OrderHeader).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _Invoices As EntityCollectionProperty(Of Customer, DetailsClass, Global.LightSwitchApplication.Invoice).Data

        Shared Sub New()
            __CustomerEntry = New EntityDetails(Of Customer, DetailsClass).Entry(AddressOf __Customer_CreateNew, AddressOf __Customer_Created, AddressOf __Customer_AllowSaveWithErrors)
            ' Reading one shared field of PropertySetProperties runs all of that class's shared
            ' initializers, so every property entry exists before the first Customer is built.
            Dim initializeEntry As EntityStorageProperty(Of Customer, DetailsClass, Integer).Entry = PropertySetProperties.Id
        End Sub

        Private Shared Function __Customer_CreateNew(ByVal es As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Customer)) As Customer
            Return New Customer(es)
        End Function

        Private Shared Sub __Customer_Created(ByVal e As Customer)
        End Sub

        ''' <summary>
        ''' Returning False means a Customer that carries validation errors cannot be saved.
        ''' </summary>
        Private Shared Function __Customer_AllowSaveWithErrors(ByVal e As Customer) As Boolean
            Return False
        End Function

        Public Sub New()
        End Sub

        Public Shadows ReadOnly Property Commands As EntityCommandSet(Of Customer, DetailsClass)
            Get
                Return MyBase.Commands
            End Get
        End Property

        Public Shadows ReadOnly Property Methods As EntityMethodSet(Of Customer, DetailsClass)
            Get
                Return MyBase.Methods
            End Get
        End Property

        Public Shadows ReadOnly Property Properties As Global.LightSwitchApplication.Customer.DetailsClass.PropertySet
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
            Inherits EntityPropertySet(Of Customer, DetailsClass)

            Public Sub New()
            End Sub

            Public ReadOnly Property Id As EntityStorageProperty(Of Customer, DetailsClass, Integer)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Id), EntityStorageProperty(Of Customer, DetailsClass, Integer))
                End Get
            End Property

            Public ReadOnly Property CompanyName As EntityStorageProperty(Of Customer, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.CompanyName), EntityStorageProperty(Of Customer, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property Country As EntityStorageProperty(Of Customer, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Country), EntityStorageProperty(Of Customer, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property City As EntityStorageProperty(Of Customer, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.City), EntityStorageProperty(Of Customer, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property Address As EntityStorageProperty(Of Customer, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Address), EntityStorageProperty(Of Customer, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property EmailAddress As EntityStorageProperty(Of Customer, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.EmailAddress), EntityStorageProperty(Of Customer, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property PhoneNumber As EntityStorageProperty(Of Customer, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.PhoneNumber), EntityStorageProperty(Of Customer, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property ContactName As EntityStorageProperty(Of Customer, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.ContactName), EntityStorageProperty(Of Customer, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property ContactTitle As EntityStorageProperty(Of Customer, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.ContactTitle), EntityStorageProperty(Of Customer, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property WebSite As EntityStorageProperty(Of Customer, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.WebSite), EntityStorageProperty(Of Customer, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property OrderHeader As EntityCollectionProperty(Of Customer, DetailsClass, Global.LightSwitchApplication.OrderHeader)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.OrderHeader), EntityCollectionProperty(Of Customer, DetailsClass, Global.LightSwitchApplication.OrderHeader))
                End Get
            End Property

            Public ReadOnly Property Invoices As EntityCollectionProperty(Of Customer, DetailsClass, Global.LightSwitchApplication.Invoice)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Invoices), EntityCollectionProperty(Of Customer, DetailsClass, Global.LightSwitchApplication.Invoice))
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
            Public Shared ReadOnly Id As EntityStorageProperty(Of Customer, DetailsClass, Integer).Entry = New EntityStorageProperty(Of Customer, DetailsClass, Integer).Entry("Id", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of Customer, DetailsClass, Integer).Data)(AddressOf _Id_Stub), AddressOf _Id_ComputeIsReadOnly, AddressOf _Id_Validate, AddressOf _Id_GetImplementationValue, AddressOf _Id_SetImplementationValue, AddressOf _Id_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly CompanyName As EntityStorageProperty(Of Customer, DetailsClass, String).Entry = New EntityStorageProperty(Of Customer, DetailsClass, String).Entry("CompanyName", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of Customer, DetailsClass, String).Data)(AddressOf _CompanyName_Stub), AddressOf _CompanyName_ComputeIsReadOnly, AddressOf _CompanyName_Validate, AddressOf _CompanyName_GetImplementationValue, AddressOf _CompanyName_SetImplementationValue, AddressOf _CompanyName_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Country As EntityStorageProperty(Of Customer, DetailsClass, String).Entry = New EntityStorageProperty(Of Customer, DetailsClass, String).Entry("Country", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of Customer, DetailsClass, String).Data)(AddressOf _Country_Stub), AddressOf _Country_ComputeIsReadOnly, AddressOf _Country_Validate, AddressOf _Country_GetImplementationValue, AddressOf _Country_SetImplementationValue, AddressOf _Country_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly City As EntityStorageProperty(Of Customer, DetailsClass, String).Entry = New EntityStorageProperty(Of Customer, DetailsClass, String).Entry("City", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of Customer, DetailsClass, String).Data)(AddressOf _City_Stub), AddressOf _City_ComputeIsReadOnly, AddressOf _City_Validate, AddressOf _City_GetImplementationValue, AddressOf _City_SetImplementationValue, AddressOf _City_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Address As EntityStorageProperty(Of Customer, DetailsClass, String).Entry = New EntityStorageProperty(Of Customer, DetailsClass, String).Entry("Address", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of Customer, DetailsClass, String).Data)(AddressOf _Address_Stub), AddressOf _Address_ComputeIsReadOnly, AddressOf _Address_Validate, AddressOf _Address_GetImplementationValue, AddressOf _Address_SetImplementationValue, AddressOf _Address_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly EmailAddress As EntityStorageProperty(Of Customer, DetailsClass, String).Entry = New EntityStorageProperty(Of Customer, DetailsClass, String).Entry("EmailAddress", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of Customer, DetailsClass, String).Data)(AddressOf _EmailAddress_Stub), AddressOf _EmailAddress_ComputeIsReadOnly, AddressOf _EmailAddress_Validate, AddressOf _EmailAddress_GetImplementationValue, AddressOf _EmailAddress_SetImplementationValue, AddressOf _EmailAddress_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly PhoneNumber As EntityStorageProperty(Of Customer, DetailsClass, String).Entry = New EntityStorageProperty(Of Customer, DetailsClass, String).Entry("PhoneNumber", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of Customer, DetailsClass, String).Data)(AddressOf _PhoneNumber_Stub), AddressOf _PhoneNumber_ComputeIsReadOnly, AddressOf _PhoneNumber_Validate, AddressOf _PhoneNumber_GetImplementationValue, AddressOf _PhoneNumber_SetImplementationValue, AddressOf _PhoneNumber_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly ContactName As EntityStorageProperty(Of Customer, DetailsClass, String).Entry = New EntityStorageProperty(Of Customer, DetailsClass, String).Entry("ContactName", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of Customer, DetailsClass, String).Data)(AddressOf _ContactName_Stub), AddressOf _ContactName_ComputeIsReadOnly, AddressOf _ContactName_Validate, AddressOf _ContactName_GetImplementationValue, AddressOf _ContactName_SetImplementationValue, AddressOf _ContactName_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly ContactTitle As EntityStorageProperty(Of Customer, DetailsClass, String).Entry = New EntityStorageProperty(Of Customer, DetailsClass, String).Entry("ContactTitle", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of Customer, DetailsClass, String).Data)(AddressOf _ContactTitle_Stub), AddressOf _ContactTitle_ComputeIsReadOnly, AddressOf _ContactTitle_Validate, AddressOf _ContactTitle_GetImplementationValue, AddressOf _ContactTitle_SetImplementationValue, AddressOf _ContactTitle_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly WebSite As EntityStorageProperty(Of Customer, DetailsClass, String).Entry = New EntityStorageProperty(Of Customer, DetailsClass, String).Entry("WebSite", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of Customer, DetailsClass, String).Data)(AddressOf _WebSite_Stub), AddressOf _WebSite_ComputeIsReadOnly, AddressOf _WebSite_Validate, AddressOf _WebSite_GetImplementationValue, AddressOf _WebSite_SetImplementationValue, AddressOf _WebSite_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly OrderHeader As EntityCollectionProperty(Of Customer, DetailsClass, Global.LightSwitchApplication.OrderHeader).Entry = New EntityCollectionProperty(Of Customer, DetailsClass, Global.LightSwitchApplication.OrderHeader).Entry("OrderHeader", New DetailsStub(Of DetailsClass, EntityCollectionProperty(Of Customer, DetailsClass, Global.LightSwitchApplication.OrderHeader).Data)(AddressOf _OrderHeader_Stub), AddressOf _OrderHeader_GetReferencedEntities, AddressOf _OrderHeader_GetEntityCollection)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Invoices As EntityCollectionProperty(Of Customer, DetailsClass, Global.LightSwitchApplication.Invoice).Entry = New EntityCollectionProperty(Of Customer, DetailsClass, Global.LightSwitchApplication.Invoice).Entry("Invoices", New DetailsStub(Of DetailsClass, EntityCollectionProperty(Of Customer, DetailsClass, Global.LightSwitchApplication.Invoice).Data)(AddressOf _Invoices_Stub), AddressOf _Invoices_GetReferencedEntities, AddressOf _Invoices_GetEntityCollection)

            <Global.System.Diagnostics.DebuggerNonUserCode()>
            Public Sub New()
            End Sub

            Private Shared Sub _Id_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Customer, DetailsClass, Integer).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Id, sf)
            End Sub

            Private Shared Function _Id_ComputeIsReadOnly(ByVal e As Customer) As Boolean
                Return False
            End Function

            Private Shared Sub _Id_Validate(ByVal e As Customer, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Id_GetImplementationValue(ByVal d As DetailsClass) As Integer
                Return d.ImplementationEntity.Id
            End Function

            Private Shared Sub _Id_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Integer)
                d.ImplementationEntity.Id = v
            End Sub

            Private Shared Sub _Id_OnValueChanged(ByVal e As Customer)
            End Sub

            Private Shared Sub _CompanyName_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Customer, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._CompanyName, sf)
            End Sub

            Private Shared Function _CompanyName_ComputeIsReadOnly(ByVal e As Customer) As Boolean
                Return False
            End Function

            Private Shared Sub _CompanyName_Validate(ByVal e As Customer, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _CompanyName_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.CompanyName
            End Function

            Private Shared Sub _CompanyName_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.CompanyName = v
            End Sub

            Private Shared Sub _CompanyName_OnValueChanged(ByVal e As Customer)
            End Sub

            Private Shared Sub _Country_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Customer, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Country, sf)
            End Sub

            Private Shared Function _Country_ComputeIsReadOnly(ByVal e As Customer) As Boolean
                Return False
            End Function

            Private Shared Sub _Country_Validate(ByVal e As Customer, ByVal r As EntityValidationResultsBuilder)
                ' Forwards to the rule in Customer.vb.
                e.Country_Validate(r)
            End Sub

            Private Shared Function _Country_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.Country
            End Function

            Private Shared Sub _Country_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.Country = v
            End Sub

            Private Shared Sub _Country_OnValueChanged(ByVal e As Customer)
            End Sub

            Private Shared Sub _City_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Customer, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._City, sf)
            End Sub

            Private Shared Function _City_ComputeIsReadOnly(ByVal e As Customer) As Boolean
                Return False
            End Function

            Private Shared Sub _City_Validate(ByVal e As Customer, ByVal r As EntityValidationResultsBuilder)
                ' Forwards to the rule in Customer.vb.
                e.City_Validate(r)
            End Sub

            Private Shared Function _City_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.City
            End Function

            Private Shared Sub _City_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.City = v
            End Sub

            Private Shared Sub _City_OnValueChanged(ByVal e As Customer)
            End Sub

            Private Shared Sub _Address_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Customer, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Address, sf)
            End Sub

            Private Shared Function _Address_ComputeIsReadOnly(ByVal e As Customer) As Boolean
                Return False
            End Function

            Private Shared Sub _Address_Validate(ByVal e As Customer, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Address_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.Address
            End Function

            Private Shared Sub _Address_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.Address = v
            End Sub

            Private Shared Sub _Address_OnValueChanged(ByVal e As Customer)
            End Sub

            Private Shared Sub _EmailAddress_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Customer, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._EmailAddress, sf)
            End Sub

            Private Shared Function _EmailAddress_ComputeIsReadOnly(ByVal e As Customer) As Boolean
                Return False
            End Function

            Private Shared Sub _EmailAddress_Validate(ByVal e As Customer, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _EmailAddress_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.EmailAddress
            End Function

            Private Shared Sub _EmailAddress_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.EmailAddress = v
            End Sub

            Private Shared Sub _EmailAddress_OnValueChanged(ByVal e As Customer)
            End Sub

            Private Shared Sub _PhoneNumber_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Customer, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._PhoneNumber, sf)
            End Sub

            Private Shared Function _PhoneNumber_ComputeIsReadOnly(ByVal e As Customer) As Boolean
                Return False
            End Function

            Private Shared Sub _PhoneNumber_Validate(ByVal e As Customer, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _PhoneNumber_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.PhoneNumber
            End Function

            Private Shared Sub _PhoneNumber_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.PhoneNumber = v
            End Sub

            Private Shared Sub _PhoneNumber_OnValueChanged(ByVal e As Customer)
            End Sub

            Private Shared Sub _ContactName_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Customer, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._ContactName, sf)
            End Sub

            Private Shared Function _ContactName_ComputeIsReadOnly(ByVal e As Customer) As Boolean
                Return False
            End Function

            Private Shared Sub _ContactName_Validate(ByVal e As Customer, ByVal r As EntityValidationResultsBuilder)
                ' Forwards to the rule in Customer.vb.
                e.ContactName_Validate(r)
            End Sub

            Private Shared Function _ContactName_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.ContactName
            End Function

            Private Shared Sub _ContactName_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.ContactName = v
            End Sub

            Private Shared Sub _ContactName_OnValueChanged(ByVal e As Customer)
            End Sub

            Private Shared Sub _ContactTitle_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Customer, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._ContactTitle, sf)
            End Sub

            Private Shared Function _ContactTitle_ComputeIsReadOnly(ByVal e As Customer) As Boolean
                Return False
            End Function

            Private Shared Sub _ContactTitle_Validate(ByVal e As Customer, ByVal r As EntityValidationResultsBuilder)
                ' Forwards to the rule in Customer.vb.
                e.ContactTitle_Validate(r)
            End Sub

            Private Shared Function _ContactTitle_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.ContactTitle
            End Function

            Private Shared Sub _ContactTitle_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.ContactTitle = v
            End Sub

            Private Shared Sub _ContactTitle_OnValueChanged(ByVal e As Customer)
            End Sub

            Private Shared Sub _WebSite_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Customer, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._WebSite, sf)
            End Sub

            Private Shared Function _WebSite_ComputeIsReadOnly(ByVal e As Customer) As Boolean
                Return False
            End Function

            Private Shared Sub _WebSite_Validate(ByVal e As Customer, ByVal r As EntityValidationResultsBuilder)
                ' Forwards to the rule in Customer.vb.
                e.WebSite_Validate(r)
            End Sub

            Private Shared Function _WebSite_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.WebSite
            End Function

            Private Shared Sub _WebSite_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.WebSite = v
            End Sub

            Private Shared Sub _WebSite_OnValueChanged(ByVal e As Customer)
            End Sub

            Private Shared Sub _OrderHeader_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityCollectionProperty(Of Customer, DetailsClass, Global.LightSwitchApplication.OrderHeader).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._OrderHeader, sf)
            End Sub

            Private Shared Function _OrderHeader_GetReferencedEntities(ByVal d As DetailsClass) As Global.System.Collections.Generic.IEnumerable(Of Global.LightSwitchApplication.OrderHeader)
                Return d.GetReferencedEntities(Of Global.LightSwitchApplication.OrderHeader, Global.LightSwitchApplication.OrderHeader.DetailsClass)(PropertySetProperties.OrderHeader, d._OrderHeader)
            End Function

            Private Shared Function _OrderHeader_GetEntityCollection(ByVal d As DetailsClass) As Global.System.Collections.IEnumerable
                Return d.ImplementationEntity.OrderHeader
            End Function

            Private Shared Sub _Invoices_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityCollectionProperty(Of Customer, DetailsClass, Global.LightSwitchApplication.Invoice).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Invoices, sf)
            End Sub

            Private Shared Function _Invoices_GetReferencedEntities(ByVal d As DetailsClass) As Global.System.Collections.Generic.IEnumerable(Of Global.LightSwitchApplication.Invoice)
                Return d.GetReferencedEntities(Of Global.LightSwitchApplication.Invoice, Global.LightSwitchApplication.Invoice.DetailsClass)(PropertySetProperties.Invoices, d._Invoices)
            End Function

            Private Shared Function _Invoices_GetEntityCollection(ByVal d As DetailsClass) As Global.System.Collections.IEnumerable
                Return d.ImplementationEntity.Invoices
            End Function

        End Class

        ''' <summary>
        ''' The storage contract the implementation entity meets. References are typed
        ''' IEntityImplementation and collections are read-only untyped IEnumerable.
        ''' </summary>
        Public Interface IImplementation
            Inherits IEntityImplementation

            Property Id As Integer
            Property CompanyName As String
            Property Country As String
            Property City As String
            Property Address As String
            Property EmailAddress As String
            Property PhoneNumber As String
            Property ContactName As String
            Property ContactTitle As String
            Property WebSite As String
            ReadOnly Property OrderHeader As Global.System.Collections.IEnumerable
            ReadOnly Property Invoices As Global.System.Collections.IEnumerable

        End Interface

    End Class

End Class
