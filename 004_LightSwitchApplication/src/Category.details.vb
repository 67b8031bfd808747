' Defines the Category entity: a record with an integer ID, a name, a description, a picture held
' as bytes, and a collection of related Product entities. The public Category properties store
' nothing themselves. Each one calls the shared EntityDetails GetValue, SetValue or GetQuery
' helper with a key from PropertySetProperties, and the framework resolves that key to
' per-property callbacks. Those callbacks are wired once in the PropertySetProperties shared
' constructor. They hand the framework the matching storage field of a DetailsClass instance, read
' or write the underlying IImplementation object, and supply read-only, validation and change
' hooks. DetailsClass also registers the factory and lifecycle callbacks the framework uses to
' create Category instances for an entity set.
Imports System
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Linq.Expressions
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Model
Imports Microsoft.LightSwitch.Framework
Imports Microsoft.LightSwitch.Framework.Base
Imports Microsoft.LightSwitch.Details.Framework
Imports Microsoft.LightSwitch.Details.Framework.Base
Imports Microsoft.LightSwitch.Internal
Imports Microsoft.LightSwitch.Threading
Imports System.ComponentModel.DataAnnotations
Imports System.ComponentModel.Composition


''' <summary>
''' Sealed entity type; the second generic argument ties it to its nested DetailsClass, through
''' which every property value below is routed.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Public NotInheritable Class Category
    Inherits EntityObject(Of Category, Category.DetailsClass)
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public Sub New()
        ' Passes Nothing as the entity set to the other constructor, so both construction paths
        ' end in the same Initialize call.
        Me.New(CType(Nothing, Global.Microsoft.LightSwitch.Framework.EntitySet(Of Category)))
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public Sub New(ByVal entitySet As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Category))
        MyBase.New(entitySet)
        ' Runs after MyBase.New, so the base object exists before the framework attaches its
        ' details to it; every property accessor below reads and writes through those details.
        Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Category, Category.DetailsClass).Initialize(Me)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Private ReadOnly Property Application() As Global.Microsoft.LightSwitch.IApplication(Of Global.LightSwitchApplication.DataWorkspace)
        Get
            ' Returns the shared current application object rather than anything held by this
            ' entity.
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Private ReadOnly Property DataWorkspace() As Global.LightSwitchApplication.DataWorkspace
        Get
            ' Walks from this entity's details to its entity set, then to that set's details, to
            ' its data service, and finally to that service's workspace, casting each step to the
            ' concrete type it must have. The result is the workspace that owns the set this
            ' Category belongs to.
            Return CType(CType(CType(CType(Me, Global.Microsoft.LightSwitch.Framework.Base.ObjectWithDetails(Of Global.LightSwitchApplication.Category, Global.LightSwitchApplication.Category.DetailsClass)).Details, Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Global.LightSwitchApplication.Category, Global.LightSwitchApplication.Category.DetailsClass)).EntitySet, Global.Microsoft.LightSwitch.Framework.Base.ObjectWithDetails(Of Global.Microsoft.LightSwitch.Framework.EntitySet(Of Global.LightSwitchApplication.Category), Global.Microsoft.LightSwitch.Details.Framework.EntitySetDetails(Of Global.LightSwitchApplication.Category))).Details.DataService.Details.DataWorkspace, Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public ReadOnly Property CategoryID() As Integer
        Get
            ' Read-only: there is no setter, and the CategoryID entry registered in
            ' PropertySetProperties passes Nothing as its set delegate, so the value only flows
            ' outward from the implementation object.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Category, Category.DetailsClass).GetValue(Of Integer)(Me, Category.DetailsClass.PropertySetProperties.CategoryID)
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public Property CategoryName() As String
        Get
            ' The CategoryName entry key selects which registered callbacks and which storage
            ' field the framework uses for this read.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Category, Category.DetailsClass).GetValue(Of String)(Me, Category.DetailsClass.PropertySetProperties.CategoryName)
        End Get
        Set
            ' Writes go through the framework rather than a field, so the CategoryName entry's
            ' read-only check, validation and change callbacks are all in the path of every
            ' assignment.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Category, Category.DetailsClass).SetValue(Of String)(Me, Category.DetailsClass.PropertySetProperties.CategoryName, value)
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public Property Description() As String
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Category, Category.DetailsClass).GetValue(Of String)(Me, Category.DetailsClass.PropertySetProperties.Description)
        End Get
        Set
            ' Same route as CategoryName, keyed by the Description entry instead.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Category, Category.DetailsClass).SetValue(Of String)(Me, Category.DetailsClass.PropertySetProperties.Description, value)
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public Property Picture() As Byte()
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Category, Category.DetailsClass).GetValue(Of Byte())(Me, Category.DetailsClass.PropertySetProperties.Picture)
        End Get
        Set
            ' No Nothing or length check is made on the byte array in this accessor; any such rule
            ' would have to live in the Picture validate callback, which is empty.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Category, Category.DetailsClass).SetValue(Of Byte())(Me, Category.DetailsClass.PropertySetProperties.Picture, value)
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public ReadOnly Property Products() As Global.Microsoft.LightSwitch.Framework.EntityCollection(Of Global.LightSwitchApplication.Product)
        Get
            ' Returns the related products as an EntityCollection through the Products collection
            ' entry, not as a query.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Category, Category.DetailsClass).GetValue(Of Global.LightSwitchApplication.Product)(Me, Category.DetailsClass.PropertySetProperties.Products)
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public ReadOnly Property ProductsQuery() As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of Global.LightSwitchApplication.Product)
        Get
            ' Uses the same Products entry as the Products property but asks GetQuery for an
            ' IDataServiceQueryable, giving callers a queryable over the related products instead
            ' of the collection.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Category, Category.DetailsClass).GetQuery(Of Global.LightSwitchApplication.Product)(Me, Category.DetailsClass.PropertySetProperties.Products)
        End Get
    End Property
    
    ''' <summary>
    ''' Per-instance companion that holds the storage for every Category property and, through its
    ''' nested types, the callbacks the framework calls for each one. It is hidden from editor
    ''' browsing.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Category, DetailsClass, DetailsClass.IImplementation, DetailsClass.PropertySet, Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of Category, DetailsClass), Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of Category, DetailsClass))
        
        ''' <summary>
        ''' Registers, once for the type, the factory that builds a Category for an entity set, the
        ''' hook run after creation, and the callback that decides whether a Category with errors
        ''' may be saved.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __CategoryEntry As New Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Category, DetailsClass).Entry(AddressOf __Category_CreateNew, AddressOf __Category_Created, AddressOf __Category_AllowSaveWithErrors)
        
        ''' <summary>
        ''' These Data fields are the per-instance storage; the matching Stub methods in
        ''' PropertySetProperties hand each one to the framework.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _CategoryID As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, Integer).Data
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _CategoryName As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, String).Data
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Description As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, String).Data
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Picture As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, Byte()).Data
        
        ''' <summary>
        ''' Storage for the related Product collection, also passed to GetReferencedEntities when
        ''' the framework asks which products this Category references.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Products As Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of Category, DetailsClass, Product).Data
        
        Shared Sub New()
            ' Reading one shared field of PropertySetProperties forces that class's shared
            ' constructor to run, so all five entries exist before any DetailsClass member needs
            ' them. The local variable is otherwise unused.
            Dim initializeEntry As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, Integer).Entry = Category.DetailsClass.PropertySetProperties.CategoryID
        End Sub
        
        Private Shared Function __Category_CreateNew(ByVal es As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Category)) As Category
            ' Factory behind __CategoryEntry: the framework supplies the entity set, and the
            ' Category constructor ties the new instance to it.
            Return New Category(es)
        End Function
        
        ''' <summary>
        ''' Post-creation hook. It is empty, so nothing is defaulted or adjusted when a Category is
        ''' created.
        ''' </summary>
        Private Shared Sub __Category_Created(ByVal e As Category)
        End Sub
        
        Private Shared Function __Category_AllowSaveWithErrors(ByVal e As Category) As Boolean
            ' Returns False for every Category, so this callback never grants permission to save
            ' an entity that has validation errors.
            Dim result As Boolean = False
            
            Return result
        End Function
        
        Public Sub New()
            MyBase.New
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads ReadOnly Property Commands() As Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of Category, DetailsClass)
            Get
                ' Overloads re-exposes the base member typed as the concrete command set, so
                ' callers need no cast; Methods and Properties below do the same for their types.
                Return MyBase.Commands
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads ReadOnly Property Methods() As Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of Category, DetailsClass)
            Get
                Return MyBase.Methods
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads ReadOnly Property Properties() As DetailsClass.PropertySet
            Get
                ' The base value is returned typed as the nested PropertySet, which is what gives
                ' callers the named per-property getters.
                Return MyBase.Properties
            End Get
        End Property
        
        ''' <summary>
        ''' Typed view over the framework's property collection for one Category; each getter looks
        ''' up the item keyed by a PropertySetProperties entry.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class PropertySet
            Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityPropertySet(Of Category, DetailsClass)
            
            Public Sub New()
                MyBase.New
            End Sub
            
            Public ReadOnly Property CategoryID() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, Integer)
                Get
                    ' TryCast yields Nothing instead of throwing if the stored item is not an
                    ' integer storage property, so callers of these getters must allow for a
                    ' Nothing result.
                    Return TryCast(MyBase.GetItem(Category.DetailsClass.PropertySetProperties.CategoryID),Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, Integer))
                End Get
            End Property
            
            Public ReadOnly Property CategoryName() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Category.DetailsClass.PropertySetProperties.CategoryName),Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, String))
                End Get
            End Property
            
            Public ReadOnly Property Description() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Category.DetailsClass.PropertySetProperties.Description),Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, String))
                End Get
            End Property
            
            Public ReadOnly Property Picture() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, Byte())
                Get
                    Return TryCast(MyBase.GetItem(Category.DetailsClass.PropertySetProperties.Picture),Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, Byte()))
                End Get
            End Property
            
            Public ReadOnly Property Products() As Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of Category, DetailsClass, Product)
                Get
                    ' Products is a collection property, so it is cast to EntityCollectionProperty
                    ' rather than to EntityStorageProperty like the four scalar properties above.
                    Return TryCast(MyBase.GetItem(Category.DetailsClass.PropertySetProperties.Products),Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of Category, DetailsClass, Product))
                End Get
            End Property
        End Class
        
        ''' <summary>
        ''' Holds one shared entry per property: its name and the delegates the framework calls to
        ''' reach storage, compute read-only state, validate, read and write the implementation, and
        ''' react to changes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Friend Class PropertySetProperties
            
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly CategoryID As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, Integer).Entry
            
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly CategoryName As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, String).Entry
            
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Description As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, String).Entry
            
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Picture As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, Byte()).Entry
            
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Products As Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of Category, DetailsClass, Product).Entry
            
            Shared Sub New()
                ' Argument order is name, stub, read-only, validate, get, set, changed. CategoryID
                ' passes Nothing for the set delegate, matching the missing setter on
                ' Category.CategoryID.
                Category.DetailsClass.PropertySetProperties.CategoryID = New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, Integer).Entry("CategoryID", AddressOf _CategoryID_Stub, AddressOf _CategoryID_ComputeIsReadOnly, AddressOf _CategoryID_Validate, AddressOf _CategoryID_GetImplementationValue, Nothing, AddressOf _CategoryID_OnValueChanged)
                Category.DetailsClass.PropertySetProperties.CategoryName = New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, String).Entry("CategoryName", AddressOf _CategoryName_Stub, AddressOf _CategoryName_ComputeIsReadOnly, AddressOf _CategoryName_Validate, AddressOf _CategoryName_GetImplementationValue, AddressOf _CategoryName_SetImplementationValue, AddressOf _CategoryName_OnValueChanged)
                Category.DetailsClass.PropertySetProperties.Description = New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, String).Entry("Description", AddressOf _Description_Stub, AddressOf _Description_ComputeIsReadOnly, AddressOf _Description_Validate, AddressOf _Description_GetImplementationValue, AddressOf _Description_SetImplementationValue, AddressOf _Description_OnValueChanged)
                Category.DetailsClass.PropertySetProperties.Picture = New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, Byte()).Entry("Picture", AddressOf _Picture_Stub, AddressOf _Picture_ComputeIsReadOnly, AddressOf _Picture_Validate, AddressOf _Picture_GetImplementationValue, AddressOf _Picture_SetImplementationValue, AddressOf _Picture_OnValueChanged)
                ' The collection entry takes a different set of delegates: the stub, one that
                ' lists the referenced Product entities, and one that returns the implementation's
                ' raw collection.
                Category.DetailsClass.PropertySetProperties.Products = New Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of Category, DetailsClass, Product).Entry("Products", AddressOf _Products_Stub, AddressOf _Products_GetReferencedEntities, AddressOf _Products_GetEntityCollection)
            End Sub
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
            
            ''' <summary>
            ''' Passes this DetailsClass instance and its _CategoryID storage, along with the
            ''' caller's sf argument unchanged, to the framework callback c. Each Stub below follows
            ''' the same pattern for its own field.
            ''' </summary>
            Private Shared Sub _CategoryID_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, Integer).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._CategoryID, sf)
            End Sub
            
            Private Shared Function _CategoryID_ComputeIsReadOnly(ByVal e As Category) As Boolean
                ' Always False, so this check never reports CategoryID as read-only, even though
                ' the property has neither a setter nor a set delegate.
                Dim result As Boolean = False
                
                Return result
            End Function
            
            ''' <summary>
            ''' Empty, so no CategoryID rule adds anything to the results builder r; the other
            ''' Validate callbacks are empty too.
            ''' </summary>
            Private Shared Sub _CategoryID_Validate(ByVal e As Category, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            
            Private Shared Function _CategoryID_GetImplementationValue(ByVal d As DetailsClass) As Integer
                ' Reads straight from the backing IImplementation object that the framework holds
                ' for this Category.
                Return d.ImplementationEntity.CategoryID
            End Function
            
            ''' <summary>
            ''' No action runs when CategoryID changes; every other OnValueChanged hook in this
            ''' class is empty as well.
            ''' </summary>
            Private Shared Sub _CategoryID_OnValueChanged(ByVal e As Category)
            End Sub
            
            Private Shared Sub _CategoryName_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._CategoryName, sf)
            End Sub
            
            Private Shared Function _CategoryName_ComputeIsReadOnly(ByVal e As Category) As Boolean
                Dim result As Boolean = False
                
                Return result
            End Function
            
            Private Shared Sub _CategoryName_Validate(ByVal e As Category, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            
            Private Shared Function _CategoryName_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.CategoryName
            End Function
            
            Private Shared Sub _CategoryName_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                ' Write end of the CategoryName path, reached through the set delegate registered
                ' for the CategoryName entry; Description and Picture have matching pairs below.
                d.ImplementationEntity.CategoryName = v
            End Sub
            
            Private Shared Sub _CategoryName_OnValueChanged(ByVal e As Category)
            End Sub
            
            Private Shared Sub _Description_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._Description, sf)
            End Sub
            
            Private Shared Function _Description_ComputeIsReadOnly(ByVal e As Category) As Boolean
                ' Returns False, so Description is editable; the same holds for Picture.
                Dim result As Boolean = False
                
                Return result
            End Function
            
            Private Shared Sub _Description_Validate(ByVal e As Category, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            
            Private Shared Function _Description_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.Description
            End Function
            
            Private Shared Sub _Description_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.Description = v
            End Sub
            
            Private Shared Sub _Description_OnValueChanged(ByVal e As Category)
            End Sub
            
            Private Shared Sub _Picture_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Category, DetailsClass, Byte()).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._Picture, sf)
            End Sub
            
            Private Shared Function _Picture_ComputeIsReadOnly(ByVal e As Category) As Boolean
                Dim result As Boolean = False
                
                Return result
            End Function
            
            Private Shared Sub _Picture_Validate(ByVal e As Category, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            
            Private Shared Function _Picture_GetImplementationValue(ByVal d As DetailsClass) As Byte()
                Return d.ImplementationEntity.Picture
            End Function
            
            Private Shared Sub _Picture_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Byte())
                ' Stores the given array on the implementation object without any check; a Nothing
                ' value is passed along as is.
                d.ImplementationEntity.Picture = v
            End Sub
            
            Private Shared Sub _Picture_OnValueChanged(ByVal e As Category)
            End Sub
            
            Private Shared Sub _Products_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of Category, DetailsClass, Product).Data), ByVal d As DetailsClass, ByVal sf As Object)
                ' Same stub pattern as the scalar properties, but it hands over the collection
                ' Data rather than a storage Data.
                c(d, d._Products, sf)
            End Sub
            
            Private Shared Function _Products_GetReferencedEntities(ByVal d As DetailsClass) As Global.System.Collections.Generic.IEnumerable(Of Product)
                ' Delegates to the framework, giving it both the Products entry and this
                ' instance's _Products storage so it can work out which Product entities belong to
                ' this Category.
                Return d.GetReferencedEntities(Of Product, Product.DetailsClass)(Category.DetailsClass.PropertySetProperties.Products, d._Products)
            End Function
            
            Private Shared Function _Products_GetEntityCollection(ByVal d As DetailsClass) As Global.System.Collections.IEnumerable
                ' Returns the implementation's collection as an untyped IEnumerable, matching the
                ' IImplementation contract below.
                Return d.ImplementationEntity.Products
            End Function
        End Class
        
        ''' <summary>
        ''' Contract that the framework's backing object must meet for a Category. CategoryID and
        ''' Products are read-only here, in line with the entries that give them no set delegate.
        ''' </summary>
        Public Interface IImplementation
            Inherits Microsoft.LightSwitch.Internal.IEntityImplementation
            
            ReadOnly Property CategoryID() As Integer
            
            Property CategoryName() As String
            
            Property Description() As String
            
            Property Picture() As Byte()
            
            ReadOnly Property Products() As Global.System.Collections.IEnumerable
        End Interface
    End Class
End Class
