Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework
Imports Microsoft.LightSwitch.Details.Framework
Imports Microsoft.LightSwitch.Details.Framework.Base
Imports Microsoft.LightSwitch.Internal

''' <summary>
''' Generated half of the product entity. Category is a plain number, not a reference. The
''' ProductName rule is in Product.vb.
''' </summary>
Partial Public NotInheritable Class Product
    Inherits Global.Microsoft.LightSwitch.Framework.Base.EntityObject(Of Global.LightSwitchApplication.Product, Global.LightSwitchApplication.Product.DetailsClass)

#Region "Constructors"

    ''' <summary>
    ''' Passes no entity set, so a Product built this way starts out unattached.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        Me.New(Nothing)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New(ByVal entitySet As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Global.LightSwitchApplication.Product))
        MyBase.New(entitySet)
        ' Runs after the base constructor and before any property is read.
        EntityDetails(Of Product, Product.DetailsClass).Initialize(Me)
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
            ' Product belongs to an entity set.
            Return DirectCast(Me.Details.EntitySet.Details.DataService.Details.DataWorkspace, Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property

#End Region

#Region "Public Properties"

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property Id As Integer
        Get
            Return EntityDetails(Of Product, Product.DetailsClass).GetValue(Of Integer)(Me, Product.DetailsClass.PropertySetProperties.Id)
        End Get
        Set(ByVal value As Integer)
            EntityDetails(Of Product, Product.DetailsClass).SetValue(Of Integer)(Me, Product.DetailsClass.PropertySetProperties.Id, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property ProductName As String
        Get
            Return EntityDetails(Of Product, Product.DetailsClass).GetValue(Of String)(Me, Product.DetailsClass.PropertySetProperties.ProductName)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Product, Product.DetailsClass).SetValue(Of String)(Me, Product.DetailsClass.PropertySetProperties.ProductName, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property ProductImage As Byte()
        Get
            Return EntityDetails(Of Product, Product.DetailsClass).GetValue(Of Byte())(Me, Product.DetailsClass.PropertySetProperties.ProductImage)
        End Get
        Set(ByVal value As Byte())
            EntityDetails(Of Product, Product.DetailsClass).SetValue(Of Byte())(Me, Product.DetailsClass.PropertySetProperties.ProductImage, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property UnitsInStock As Integer
        Get
            Return EntityDetails(Of Product, Product.DetailsClass).GetValue(Of Integer)(Me, Product.DetailsClass.PropertySetProperties.UnitsInStock)
        End Get
        Set(ByVal value As Integer)
            EntityDetails(Of Product, Product.DetailsClass).SetValue(Of Integer)(Me, Product.DetailsClass.PropertySetProperties.UnitsInStock, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property Category As Integer
        Get
            Return EntityDetails(Of Product, Product.DetailsClass).GetValue(Of Integer)(Me, Product.DetailsClass.PropertySetProperties.Category)
        End Get
        Set(ByVal value As Integer)
            EntityDetails(Of Product, Product.DetailsClass).SetValue(Of Integer)(Me, Product.DetailsClass.PropertySetProperties.Category, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public ReadOnly Property OrderDetails As Global.Microsoft.LightSwitch.Framework.EntityCollection(Of Global.LightSwitchApplication.OrderDetail)
        Get
            Return EntityDetails(Of Product, Product.DetailsClass).GetValue(Of Global.LightSwitchApplication.OrderDetail)(Me, Product.DetailsClass.PropertySetProperties.OrderDetails)
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public ReadOnly Property OrderDetailsQuery As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of Global.LightSwitchApplication.OrderDetail)
        Get
            Return EntityDetails(Of Product, Product.DetailsClass).GetQuery(Of Global.LightSwitchApplication.OrderDetail)(Me, Product.DetailsClass.PropertySetProperties.OrderDetails)
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Per-instance framework state for one Product: one data field per property, the shared entry
    ''' with the create, created and save-with-errors hooks, and the typed property set.
    ''' </summary>
    <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public NotInheritable Class DetailsClass
        Inherits EntityDetails(Of Global.LightSwitchApplication.Product, Global.LightSwitchApplication.Product.DetailsClass, Global.LightSwitchApplication.Product.DetailsClass.IImplementation, Global.LightSwitchApplication.Product.DetailsClass.PropertySet, EntityCommandSet(Of Global.LightSwitchApplication.Product, Global.LightSwitchApplication.Product.DetailsClass), EntityMethodSet(Of Global.LightSwitchApplication.Product, Global.LightSwitchApplication.Product.DetailsClass))

        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private Shared ReadOnly __ProductEntry As EntityDetails(Of Product, DetailsClass).Entry

        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _Id As EntityStorageProperty(Of Product, DetailsClass, Integer).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _ProductName As EntityStorageProperty(Of Product, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _ProductImage As EntityStorageProperty(Of Product, DetailsClass, Byte()).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _UnitsInStock As EntityStorageProperty(Of Product, DetailsClass, Integer).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _Category As EntityStorageProperty(Of Product, DetailsClass, Integer).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _OrderDetails As EntityCollectionProperty(Of Product, DetailsClass, Global.LightSwitchApplication.OrderDetail).Data

        Shared Sub New()
            __ProductEntry = New EntityDetails(Of Product, DetailsClass).Entry(AddressOf __Product_CreateNew, AddressOf __Product_Created, AddressOf __Product_AllowSaveWithErrors)
            ' Reading one shared field of PropertySetProperties runs all of that class's shared
            ' initializers, so every property entry exists before the first Product is built.
            Dim initializeEntry As EntityStorageProperty(Of Product, DetailsClass, Integer).Entry = PropertySetProperties.Id
        End Sub

        Private Shared Function __Product_CreateNew(ByVal es As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Product)) As Product
            Return New Product(es)
        End Function

        Private Shared Sub __Product_Created(ByVal e As Product)
        End Sub

        ''' <summary>
        ''' Returning False means a Product that carries validation errors cannot be saved.
        ''' </summary>
        Private Shared Function __Product_AllowSaveWithErrors(ByVal e As Product) As Boolean
            Return False
        End Function

        Public Sub New()
        End Sub

        Public Shadows ReadOnly Property Commands As EntityCommandSet(Of Product, DetailsClass)
            Get
                Return MyBase.Commands
            End Get
        End Property

        Public Shadows ReadOnly Property Methods As EntityMethodSet(Of Product, DetailsClass)
            Get
                Return MyBase.Methods
            End Get
        End Property

        Public Shadows ReadOnly Property Properties As Global.LightSwitchApplication.Product.DetailsClass.PropertySet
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
            Inherits EntityPropertySet(Of Product, DetailsClass)

            Public Sub New()
            End Sub

            Public ReadOnly Property Id As EntityStorageProperty(Of Product, DetailsClass, Integer)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Id), EntityStorageProperty(Of Product, DetailsClass, Integer))
                End Get
            End Property

            Public ReadOnly Property ProductName As EntityStorageProperty(Of Product, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.ProductName), EntityStorageProperty(Of Product, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property ProductImage As EntityStorageProperty(Of Product, DetailsClass, Byte())
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.ProductImage), EntityStorageProperty(Of Product, DetailsClass, Byte()))
                End Get
            End Property

            Public ReadOnly Property UnitsInStock As EntityStorageProperty(Of Product, DetailsClass, Integer)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.UnitsInStock), EntityStorageProperty(Of Product, DetailsClass, Integer))
                End Get
            End Property

            Public ReadOnly Property Category As EntityStorageProperty(Of Product, DetailsClass, Integer)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Category), EntityStorageProperty(Of Product, DetailsClass, Integer))
                End Get
            End Property

            Public ReadOnly Property OrderDetails As EntityCollectionProperty(Of Product, DetailsClass, Global.LightSwitchApplication.OrderDetail)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.OrderDetails), EntityCollectionProperty(Of Product, DetailsClass, Global.LightSwitchApplication.OrderDetail))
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
            Public Shared ReadOnly Id As EntityStorageProperty(Of Product, DetailsClass, Integer).Entry = New EntityStorageProperty(Of Product, DetailsClass, Integer).Entry("Id", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of Product, DetailsClass, Integer).Data)(AddressOf _Id_Stub), AddressOf _Id_ComputeIsReadOnly, AddressOf _Id_Validate, AddressOf _Id_GetImplementationValue, AddressOf _Id_SetImplementationValue, AddressOf _Id_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly ProductName As EntityStorageProperty(Of Product, DetailsClass, String).Entry = New EntityStorageProperty(Of Product, DetailsClass, String).Entry("ProductName", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of Product, DetailsClass, String).Data)(AddressOf _ProductName_Stub), AddressOf _ProductName_ComputeIsReadOnly, AddressOf _ProductName_Validate, AddressOf _ProductName_GetImplementationValue, AddressOf _ProductName_SetImplementationValue, AddressOf _ProductName_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly ProductImage As EntityStorageProperty(Of Product, DetailsClass, Byte()).Entry = New EntityStorageProperty(Of Product, DetailsClass, Byte()).Entry("ProductImage", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of Product, DetailsClass, Byte()).Data)(AddressOf _ProductImage_Stub), AddressOf _ProductImage_ComputeIsReadOnly, AddressOf _ProductImage_Validate, AddressOf _ProductImage_GetImplementationValue, AddressOf _ProductImage_SetImplementationValue, AddressOf _ProductImage_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly UnitsInStock As EntityStorageProperty(Of Product, DetailsClass, Integer).Entry = New EntityStorageProperty(Of Product, DetailsClass, Integer).Entry("UnitsInStock", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of Product, DetailsClass, Integer).Data)(AddressOf _UnitsInStock_Stub), AddressOf _UnitsInStock_ComputeIsReadOnly, AddressOf _UnitsInStock_Validate, AddressOf _UnitsInStock_GetImplementationValue, AddressOf _UnitsInStock_SetImplementationValue, AddressOf _UnitsInStock_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Category As EntityStorageProperty(Of Product, DetailsClass, Integer).Entry = New EntityStorageProperty(Of Product, DetailsClass, Integer).Entry("Category", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of Product, DetailsClass, Integer).Data)(AddressOf _Category_Stub), AddressOf _Category_ComputeIsReadOnly, AddressOf _Category_Validate, AddressOf _Category_GetImplementationValue, AddressOf _Category_SetImplementationValue, AddressOf _Category_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly OrderDetails As EntityCollectionProperty(Of Product, DetailsClass, Global.LightSwitchApplication.OrderDetail).Entry = New EntityCollectionProperty(Of Product, DetailsClass, Global.LightSwitchApplication.OrderDetail).Entry("OrderDetails", New DetailsStub(Of DetailsClass, EntityCollectionProperty(Of Product, DetailsClass, Global.LightSwitchApplication.OrderDetail).Data)(AddressOf _OrderDetails_Stub), AddressOf _OrderDetails_GetReferencedEntities, AddressOf _OrderDetails_GetEntityCollection)

            <Global.System.Diagnostics.DebuggerNonUserCode()>
            Public Sub New()
            End Sub

            Private Shared Sub _Id_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Product, DetailsClass, Integer).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Id, sf)
            End Sub

            Private Shared Function _Id_ComputeIsReadOnly(ByVal e As Product) As Boolean
                Return False
            End Function

            Private Shared Sub _Id_Validate(ByVal e As Product, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Id_GetImplementationValue(ByVal d As DetailsClass) As Integer
                Return d.ImplementationEntity.Id
            End Function

            Private Shared Sub _Id_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Integer)
                d.ImplementationEntity.Id = v
            End Sub

            Private Shared Sub _Id_OnValueChanged(ByVal e As Product)
            End Sub

            Private Shared Sub _ProductName_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Product, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._ProductName, sf)
            End Sub

            Private Shared Function _ProductName_ComputeIsReadOnly(ByVal e As Product) As Boolean
                Return False
            End Function

            Private Shared Sub _ProductName_Validate(ByVal e As Product, ByVal r As EntityValidationResultsBuilder)
                ' Forwards to the rule in Product.vb.
                e.ProductName_Validate(r)
            End Sub

            Private Shared Function _ProductName_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.ProductName
            End Function

            Private Shared Sub _ProductName_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.ProductName = v
            End Sub

            Private Shared Sub _ProductName_OnValueChanged(ByVal e As Product)
            End Sub

            Private Shared Sub _ProductImage_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Product, DetailsClass, Byte()).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._ProductImage, sf)
            End Sub

            Private Shared Function _ProductImage_ComputeIsReadOnly(ByVal e As Product) As Boolean
                Return False
            End Function

            Private Shared Sub _ProductImage_Validate(ByVal e As Product, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _ProductImage_GetImplementationValue(ByVal d As DetailsClass) As Byte()
                Return d.ImplementationEntity.ProductImage
            End Function

            Private Shared Sub _ProductImage_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Byte())
                d.ImplementationEntity.ProductImage = v
            End Sub

            Private Shared Sub _ProductImage_OnValueChanged(ByVal e As Product)
            End Sub

            Private Shared Sub _UnitsInStock_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Product, DetailsClass, Integer).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._UnitsInStock, sf)
            End Sub

            Private Shared Function _UnitsInStock_ComputeIsReadOnly(ByVal e As Product) As Boolean
                Return False
            End Function

            Private Shared Sub _UnitsInStock_Validate(ByVal e As Product, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _UnitsInStock_GetImplementationValue(ByVal d As DetailsClass) As Integer
                Return d.ImplementationEntity.UnitsInStock
            End Function

            Private Shared Sub _UnitsInStock_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Integer)
                d.ImplementationEntity.UnitsInStock = v
            End Sub

            Private Shared Sub _UnitsInStock_OnValueChanged(ByVal e As Product)
            End Sub

            Private Shared Sub _Category_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Product, DetailsClass, Integer).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Category, sf)
            End Sub

            Private Shared Function _Category_ComputeIsReadOnly(ByVal e As Product) As Boolean
                Return False
            End Function

            Private Shared Sub _Category_Validate(ByVal e As Product, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Category_GetImplementationValue(ByVal d As DetailsClass) As Integer
                Return d.ImplementationEntity.Category
            End Function

            Private Shared Sub _Category_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Integer)
                d.ImplementationEntity.Category = v
            End Sub

            Private Shared Sub _Category_OnValueChanged(ByVal e As Product)
            End Sub

            Private Shared Sub _OrderDetails_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityCollectionProperty(Of Product, DetailsClass, Global.LightSwitchApplication.OrderDetail).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._OrderDetails, sf)
            End Sub

            Private Shared Function _OrderDetails_GetReferencedEntities(ByVal d As DetailsClass) As Global.System.Collections.Generic.IEnumerable(Of Global.LightSwitchApplication.OrderDetail)
                Return d.GetReferencedEntities(Of Global.LightSwitchApplication.OrderDetail, Global.LightSwitchApplication.OrderDetail.DetailsClass)(PropertySetProperties.OrderDetails, d._OrderDetails)
            End Function

            Private Shared Function _OrderDetails_GetEntityCollection(ByVal d As DetailsClass) As Global.System.Collections.IEnumerable
                Return d.ImplementationEntity.OrderDetails
            End Function

        End Class

        ''' <summary>
        ''' The storage contract the implementation entity meets. References are typed
        ''' IEntityImplementation and collections are read-only untyped IEnumerable.
        ''' </summary>
        Public Interface IImplementation
            Inherits IEntityImplementation

            Property Id As Integer
            Property ProductName As String
            Property ProductImage As Byte()
            Property UnitsInStock As Integer
            Property Category As Integer
            ReadOnly Property OrderDetails As Global.System.Collections.IEnumerable

        End Interface

    End Class

End Class
