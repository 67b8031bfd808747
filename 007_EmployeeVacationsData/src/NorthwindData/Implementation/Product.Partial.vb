' Represents a product row as an Entity Framework entity and exposes it through IImplementation,
' whose members forward to the public properties. Scalar setters report their changes to the
' framework, and OnPropertyChanged passes each name on to the host once
' IEntityImplementation_Initialize has stored it. The Category relationship lives in the
' relationship manager rather than in a field, and it can be reached both as the Category entity
' and as CategoryReference. Because the navigation setter raises nothing itself, the interface
' setter raises a "Category" change on the host, and the CategoryID setter does the same through
' OnCategoryIDChanged. The nested Metadata class, attached through MetadataType, marks Category
' for inclusion when products are sent out by a domain service.
Imports LightSwitchApplication.Product.DetailsClass
Imports Microsoft.LightSwitch.Internal
Imports System.Data.Objects.DataClasses
Imports System.ComponentModel

Namespace NorthwindData.Implementation
    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <DebuggerNonUserCode()> _
    <System.ComponentModel.DataAnnotations.MetadataType(GetType(Product.Metadata))> _
    <EdmEntityType(NamespaceName:="NorthwindData", Name:="Product")> _
    <System.Runtime.Serialization.DataContract(IsReference:=True)> _
    Public Class Product
        Inherits EntityObject
        Implements IImplementation

        ''' <summary>
        ''' Host for change notifications; it is Nothing until IEntityImplementation_Initialize
        ''' runs, so earlier changes reach only the base PropertyChanged event.
        ''' </summary>
        Private __host As IEntityImplementationHost
        Private _ProductID As Integer
        Private _ProductName As String
        ''' <summary>
        ''' The nullable fields mirror columns declared IsNullable:=True, and Nothing means no value
        ''' rather than zero.
        ''' </summary>
        Private _SupplierID As Integer?
        Private _QuantityPerUnit As String
        Private _UnitPrice As Decimal?
        Private _UnitsInStock As Short?
        Private _UnitsOnOrder As Short?
        Private _ReorderLevel As Short?
        ''' <summary>
        ''' Non-nullable, so a new product starts as False unless CreateProduct or the setter
        ''' assigns a value.
        ''' </summary>
        Private _Discontinued As Boolean
        Private _CategoryID As Integer?

        ''' <summary>
        ''' The interface has no setter here, so the key changes only through the public ProductID
        ''' property.
        ''' </summary>
        Private ReadOnly Property IImplementation_ProductID As Integer Implements IImplementation.ProductID
            Get
                Return ProductID
            End Get
        End Property

        ''' <summary>
        ''' Each interface property forwards to the public one, so writes made through the interface
        ''' get the same change reporting.
        ''' </summary>
        Private Property IImplementation_ProductName As String Implements IImplementation.ProductName
            Get
                Return ProductName
            End Get
            Set(value As String)
                ProductName = value
            End Set
        End Property

        Private Property IImplementation_SupplierID As Integer? Implements IImplementation.SupplierID
            Get
                Return SupplierID
            End Get
            Set(value As Integer?)
                SupplierID = value
            End Set
        End Property

        Private Property IImplementation_QuantityPerUnit As String Implements IImplementation.QuantityPerUnit
            Get
                Return QuantityPerUnit
            End Get
            Set(value As String)
                QuantityPerUnit = value
            End Set
        End Property

        Private Property IImplementation_UnitPrice As Decimal? Implements IImplementation.UnitPrice
            Get
                Return UnitPrice
            End Get
            Set(value As Decimal?)
                UnitPrice = value
            End Set
        End Property

        Private Property IImplementation_UnitsInStock As Short? Implements IImplementation.UnitsInStock
            Get
                Return UnitsInStock
            End Get
            Set(value As Short?)
                UnitsInStock = value
            End Set
        End Property

        Private Property IImplementation_UnitsOnOrder As Short? Implements IImplementation.UnitsOnOrder
            Get
                Return UnitsOnOrder
            End Get
            Set(value As Short?)
                UnitsOnOrder = value
            End Set
        End Property

        Private Property IImplementation_ReorderLevel As Short? Implements IImplementation.ReorderLevel
            Get
                Return ReorderLevel
            End Get
            Set(value As Short?)
                ReorderLevel = value
            End Set
        End Property

        Private Property IImplementation_Discontinued As Boolean Implements IImplementation.Discontinued
            Get
                Return Discontinued
            End Get
            Set(value As Boolean)
                Discontinued = value
            End Set
        End Property

        ' Product entity basically hums along in obscurity except where it
        ' overrides the Category property of IImplementation. In this case
        ' it readily delegates from the Category property which is a LS 2011
        ' representation backed by a EDM navigation property.

        Private Property IImplementation_Category As IEntityImplementation Implements IImplementation.Category
            Get
                ' Returns the related Category entity itself, typed as IEntityImplementation, so
                ' callers get the related row rather than the CategoryID value.
                Return Me.Category
            End Get
            Set(value As IEntityImplementation)

                ' DirectCast accepts Nothing, which clears the relationship; an implementation of
                ' any class other than Category throws InvalidCastException.
                Me.Category = DirectCast(value, Category)
                ' The navigation setter goes straight to the relationship manager without
                ' ReportPropertyChanged, so without this call the host would get no Category
                ' notification from this path.
                If __host IsNot Nothing Then
                    __host.RaisePropertyChanged("Category")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Called after the CategoryID setter has reported its own change, so the host sees
        ''' CategoryID first and then Category, because a new foreign key value can mean a different
        ''' related category.
        ''' </summary>
        Private Sub OnCategoryIDChanged()
            If __host IsNot Nothing Then
                __host.RaisePropertyChanged("Category")
            End If
        End Sub

        ''' <summary>
        ''' Returns Nothing when Initialize has not yet been called.
        ''' </summary>
        Private ReadOnly Property IEntityImplementation_Host As IEntityImplementationHost Implements IEntityImplementation.Host
            Get
                Return __host
            End Get
        End Property

        Private Sub IEntityImplementation_Initialize(host As IEntityImplementationHost) Implements IEntityImplementation.Initialize
            __host = host
        End Sub

        ''' <summary>
        ''' Raises the base event first, then notifies the host; the ReportPropertyChanged call in
        ''' each scalar setter leads here.
        ''' </summary>
        Protected Overrides Sub OnPropertyChanged(propertyName As String)
            MyBase.OnPropertyChanged(propertyName)
            If __host IsNot Nothing Then
                __host.RaisePropertyChanged(propertyName)
            End If
        End Sub

        ''' <summary>
        ''' Sets only the non-nullable members, leaving every nullable field and the Category
        ''' relationship empty. With no host yet, the setters notify only the base event.
        ''' </summary>
        Public Shared Function CreateProduct(productID As Integer, productName As String, discontinued As Boolean) As Product
            Dim o As New Product()
            o.ProductID = productID
            o.ProductName = productName
            o.Discontinued = discontinued
            Return o
        End Function

        <System.Runtime.Serialization.DataMember()> _
        <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
        Public Property ProductID As Integer
            Get
                Return _ProductID
            End Get
            Set(value As Integer)
                ' Only the key compares first; every other setter reports a change even when the
                ' value is unchanged, for example setting UnitPrice from 9.50 to 9.50.
                If Not (_ProductID = value) Then
                    ReportPropertyChanging("ProductID")
                    _ProductID = value
                    ReportPropertyChanged("ProductID")
                End If
            End Set
        End Property

        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
        <System.Runtime.Serialization.DataMember()> _
        Public Property ProductName As String
            Get
                Return _ProductName
            End Get
            Set(value As String)
                ' IsNullable:=False is mapping metadata only; the setter itself accepts Nothing.
                ReportPropertyChanging("ProductName")
                _ProductName = value
                ReportPropertyChanged("ProductName")
            End Set
        End Property

        <System.Runtime.Serialization.DataMember()> _
        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
        Public Property SupplierID As Integer?
            Get
                Return _SupplierID
            End Get
            Set(value As Integer?)
                ReportPropertyChanging("SupplierID")
                _SupplierID = value
                ReportPropertyChanged("SupplierID")
            End Set
        End Property

        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
        <System.Runtime.Serialization.DataMember()> _
        Public Property QuantityPerUnit As String
            Get
                Return _QuantityPerUnit
            End Get
            Set(value As String)
                ReportPropertyChanging("QuantityPerUnit")
                _QuantityPerUnit = value
                ReportPropertyChanged("QuantityPerUnit")
            End Set
        End Property

        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
        <System.Runtime.Serialization.DataMember()> _
        Public Property UnitPrice As Decimal?
            Get
                Return _UnitPrice
            End Get
            Set(value As Decimal?)
                ReportPropertyChanging("UnitPrice")
                _UnitPrice = value
                ReportPropertyChanged("UnitPrice")
            End Set
        End Property

        <System.Runtime.Serialization.DataMember()> _
        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
        Public Property UnitsInStock As Short?
            Get
                Return _UnitsInStock
            End Get
            Set(value As Short?)
                ReportPropertyChanging("UnitsInStock")
                _UnitsInStock = value
                ReportPropertyChanged("UnitsInStock")
            End Set
        End Property

        <System.Runtime.Serialization.DataMember()> _
        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
        Public Property UnitsOnOrder As Short?
            Get
                Return _UnitsOnOrder
            End Get
            Set(value As Short?)
                ReportPropertyChanging("UnitsOnOrder")
                _UnitsOnOrder = value
                ReportPropertyChanged("UnitsOnOrder")
            End Set
        End Property

        <System.Runtime.Serialization.DataMember()> _
        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
        Public Property ReorderLevel As Short?
            Get
                Return _ReorderLevel
            End Get
            Set(value As Short?)
                ReportPropertyChanging("ReorderLevel")
                _ReorderLevel = value
                ReportPropertyChanged("ReorderLevel")
            End Set
        End Property

        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
        <System.Runtime.Serialization.DataMember()> _
        Public Property Discontinued As Boolean
            Get
                Return _Discontinued
            End Get
            Set(value As Boolean)
                ReportPropertyChanging("Discontinued")
                _Discontinued = value
                ReportPropertyChanged("Discontinued")
            End Set
        End Property

        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
        <System.Runtime.Serialization.DataMember()> _
        Public Property CategoryID As Integer?
            Get
                Return _CategoryID
            End Get
            Set(value As Integer?)
                ReportPropertyChanging("CategoryID")
                _CategoryID = value
                ReportPropertyChanged("CategoryID")
                ' Setting CategoryID from 1 to 2 therefore gives the host CategoryID and then
                ' Category notifications, even though this setter never touches the navigation
                ' reference; setting Nothing triggers the same pair.
                OnCategoryIDChanged()
            End Set
        End Property

        <EdmRelationshipNavigationProperty("NorthwindData", "FK_Products_Categories", "Categories")> _
        <System.Xml.Serialization.XmlIgnore()> _
        <System.Runtime.Serialization.DataMember()> _
        <System.Xml.Serialization.SoapIgnore()> _
        Public Property Category As Category
            Get
                ' Reads the Value of the EntityReference for the Categories role; it is Nothing
                ' when no related category is loaded or attached.
                Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Category)("NorthwindData.FK_Products_Categories", "Categories").Value
            End Get
            Set(value As Category)
                ' Assigning Value changes the relationship but reports no property change from
                ' this class; the interface setter above adds the host notification.
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Category)("NorthwindData.FK_Products_Categories", "Categories").Value = value
            End Set
        End Property

        ''' <summary>
        ''' Hidden from designers by Browsable(False); it exposes the same relationship as Category,
        ''' wrapped as its EntityReference.
        ''' </summary>
        <Browsable(False)> _
        <System.Runtime.Serialization.DataMember()> _
        Public Property CategoryReference As EntityReference(Of Category)
            Get
                Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Category)("NorthwindData.FK_Products_Categories", "Categories")
            End Get
            Set(value As EntityReference(Of Category))
                ' Nothing is ignored, and a non-null reference is handed to the relationship
                ' manager to initialize this end of the relationship.
                If value IsNot Nothing Then
                    DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Category)("NorthwindData.FK_Products_Categories", "Categories", value)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Paired with Product through the MetadataType attribute; its property only carries
        ''' attributes and holds no data.
        ''' </summary>
        Friend Class Metadata
            ''' <summary>
            ''' Include marks the Category association to be sent along with each Product by the
            ''' domain service.
            ''' </summary>
            <System.ServiceModel.DomainServices.Server.Include()> _
            Public Property Category As Category
        End Class

    End Class
End Namespace
