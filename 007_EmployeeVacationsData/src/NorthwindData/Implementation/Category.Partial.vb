' Represents a category row as an Entity Framework entity and exposes it to the application
' through the IImplementation interface, whose members forward to the public properties below so
' that reads and writes share one path. Each property setter reports its change to the framework,
' and the overridden OnPropertyChanged then passes the property name on to the host, but only once
' IEntityImplementation_Initialize has stored one. Products is not held in a field: each read
' fetches it from the relationship manager using the FK_Products_Categories relationship.
Imports System.Data.Objects.DataClasses
Imports LightSwitchApplication.Category.DetailsClass
Imports Microsoft.LightSwitch.Internal

Namespace NorthwindData.Implementation
    <Serializable()> _
    <EdmEntityType(NamespaceName:="NorthwindData", Name:="Category")> _
    <DebuggerNonUserCode()> _
    <System.Runtime.Serialization.DataContract(IsReference:=True)> _
    <System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Class Category
        Inherits EntityObject
        Implements IImplementation

        ''' <summary>
        ''' Host that receives change notifications; it stays Nothing until
        ''' IEntityImplementation_Initialize runs, so changes made before then reach only the base
        ''' PropertyChanged event.
        ''' </summary>
        Private __host As IEntityImplementationHost
        Private _CategoryID As Integer
        Private _CategoryName As String
        Private _Description As String
        Private _Picture As Byte()

        ''' <summary>
        ''' The interface offers no setter for the key, so writes go through the public CategoryID
        ''' property.
        ''' </summary>
        Private ReadOnly Property IImplementation_CategoryID As Integer Implements IImplementation.CategoryID
            Get
                Return CategoryID
            End Get
        End Property

        ''' <summary>
        ''' Forwarding to the public property keeps writes made through the interface on the same
        ''' change-reporting path as direct writes.
        ''' </summary>
        Private Property IImplementation_CategoryName As String Implements IImplementation.CategoryName
            Get
                Return CategoryName
            End Get
            Set(value As String)
                CategoryName = value
            End Set
        End Property

        Private Property IImplementation_Description As String Implements IImplementation.Description
            Get
                Return Description
            End Get
            Set(value As String)
                Description = value
            End Set
        End Property

        Private Property IImplementation_Picture As Byte() Implements IImplementation.Picture
            Get
                Return Picture
            End Get
            Set(value As Byte())
                Picture = value
            End Set
        End Property

        ''' <summary>
        ''' Exposes the typed Products collection as a plain IEnumerable; each read goes back to the
        ''' relationship manager.
        ''' </summary>
        Private ReadOnly Property IImplementation_Products As IEnumerable Implements IImplementation.Products
            Get
                Return Products
            End Get
        End Property

        Private ReadOnly Property IEntityImplementation_Host As IEntityImplementationHost Implements IEntityImplementation.Host
            Get
                Return __host
            End Get
        End Property

        ''' <summary>
        ''' Stores the host for later notifications; a second call replaces the earlier host.
        ''' </summary>
        Private Sub IEntityImplementation_Initialize(host As IEntityImplementationHost) Implements IEntityImplementation.Initialize
            __host = host
        End Sub

        ''' <summary>
        ''' The base call raises the entity's own PropertyChanged first, and the host then gets the
        ''' same name; the property setters reach this method through ReportPropertyChanged.
        ''' </summary>
        Protected Overrides Sub OnPropertyChanged(propertyName As String)
            MyBase.OnPropertyChanged(propertyName)
            If __host IsNot Nothing Then
                __host.RaisePropertyChanged(propertyName)
            End If
        End Sub

        ''' <summary>
        ''' Builds a detached category holding its two non-nullable values, so Description and
        ''' Picture stay Nothing. No host is set yet, so the setters' notifications go only to the
        ''' base event.
        ''' </summary>
        Public Shared Function CreateCategory(categoryID As Integer, categoryName As String) As Category
            Dim o As New Category()
            o.CategoryID = categoryID
            o.CategoryName = categoryName
            Return o
        End Function

        <System.Runtime.Serialization.DataMember()> _
        <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
        Public Property CategoryID As Integer
            Get
                Return _CategoryID
            End Get
            Set(value As Integer)
                ' Only the key setter compares first: assigning the current ID, for example 5 over
                ' 5, raises no Changing/Changed pair.
                If Not (_CategoryID = value) Then
                    ReportPropertyChanging("CategoryID")
                    _CategoryID = value
                    ReportPropertyChanged("CategoryID")
                End If
            End Set
        End Property

        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
        <System.Runtime.Serialization.DataMember()> _
        Public Property CategoryName As String
            Get
                Return _CategoryName
            End Get
            Set(value As String)
                ' There is no equality check here, so assigning the same name again still reports
                ' a change and notifies the host.
                ReportPropertyChanging("CategoryName")
                _CategoryName = value
                ReportPropertyChanged("CategoryName")
            End Set
        End Property

        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
        <System.Runtime.Serialization.DataMember()> _
        Public Property Description As String
            Get
                Return _Description
            End Get
            Set(value As String)
                ReportPropertyChanging("Description")
                _Description = value
                ReportPropertyChanged("Description")
            End Set
        End Property

        <System.Runtime.Serialization.DataMember()> _
        <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
        Public Property Picture As Byte()
            Get
                Return StructuralObject.GetValidValue(_Picture)
            End Get
            Set(value As Byte())
                ReportPropertyChanging("Picture")
                _Picture = value
                ReportPropertyChanged("Picture")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        <System.Runtime.Serialization.DataMember()> _
        <System.Xml.Serialization.SoapIgnore()> _
        <EdmRelationshipNavigationProperty("NorthwindData", "FK_Products_Categories", "Products")> _
        Public Property Products As EntityCollection(Of Product)
            Get
                ' The relationship name is namespace-qualified and the role is Products; both
                ' strings must match the EDM relationship for the lookup to find it.
                Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Product)("NorthwindData.FK_Products_Categories", "Products")
            End Get
            Set(value As EntityCollection(Of Product))
                ' Nothing is ignored, so assigning Nothing leaves the current collection in place
                ' rather than clearing it.
                If value IsNot Nothing Then
                    DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Product)("NorthwindData.FK_Products_Categories", "Products", value)
                End If
            End Set
        End Property
    End Class
End Namespace
