' Defines an entity with three values: a category name, a product name and a nullable decimal
' sales figure. None of them lives in a plain field on the entity. Each public property forwards
' to the shared EntityDetails GetValue or SetValue helpers and passes a static Entry from
' PropertySetProperties. That Entry bundles delegates that find the per-instance storage slot,
' decide read-only state, validate, reach the implementation entity and react to changes. The
' constructor must attach the details object through Initialize before any property is touched. A
' separate static Entry supplies the factory, creation hook and save-with-errors predicate for new
' instances.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Windows
Imports System.Windows.Controls
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework.Base.BusinessExtensibility
Imports Microsoft.LightSwitch.Client
Imports Microsoft.LightSwitch.Client.Extensibility
Imports Microsoft.LightSwitch.Framework
Imports Microsoft.LightSwitch.Framework.Base
Imports Microsoft.LightSwitch.Framework.Client
Imports Microsoft.LightSwitch.Framework.IO
Imports Microsoft.LightSwitch.Framework.Validation
Imports Microsoft.LightSwitch.Model
Imports Microsoft.LightSwitch.Threading
Imports Microsoft.LightSwitch.Security.Server

''' <summary>
''' The base type is parameterized by this class and its own DetailsClass, so base helpers can hand
''' back strongly typed entities and details without casts.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
Public NotInheritable Class Product_Sales_for_1997Item
    Inherits Microsoft.LightSwitch.Framework.Base.EntityObject(Of Product_Sales_for_1997Item, Product_Sales_for_1997Item.DetailsClass)

#Region "Constructor"
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Sub New()
        ' Delegates to the set-taking constructor with Nothing, so both construction paths end in
        ' the same Initialize call.
        Me.New(Nothing)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Sub New(ByVal entitySet As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Product_Sales_for_1997Item))
        MyBase.New(entitySet)
        ' Runs after MyBase.New so the base entity exists before its details object is attached;
        ' every property accessor below reaches its value through that details object.
        Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Product_Sales_for_1997Item, DetailsClass).Initialize(Me)
    End Sub
#End Region

#Region "Details Access"
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private ReadOnly Property Application() As Global.Microsoft.LightSwitch.IApplication(Of DataWorkspace)
        Get
            ' Returns the shared current application, not anything owned by this entity, so every
            ' instance sees the same object.
            Return LightSwitchApplication.Application.Current
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private ReadOnly Property DataWorkspace() As DataWorkspace
        Get
            ' Walks from this entity to its entity set, then to that set's data service, then to
            ' the service's workspace, and casts it to the application's DataWorkspace type; CType
            ' raises InvalidCastException if the workspace is some other type.
            Return CType(Me.Details.EntitySet.Details.DataService.Details.DataWorkspace, DataWorkspace)
        End Get
    End Property
#End Region

#Region "Entity Implementation"
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property CategoryName() As System.String
        Get
            ' Reads through EntityDetails, keyed by the shared CategoryName Entry; that Entry's
            ' stub delegate locates the _CategoryName slot inside this instance's DetailsClass.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Product_Sales_for_1997Item, DetailsClass).GetValue(Of System.String)(Me, DetailsClass.PropertySetProperties.CategoryName)
        End Get
        Set(value As System.String)
            ' Writes go through SetValue with the same Entry, which carries the read-only,
            ' validation and change callbacks declared in PropertySetProperties.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Product_Sales_for_1997Item, DetailsClass).SetValue(Of System.String)(Me, DetailsClass.PropertySetProperties.CategoryName, value)
        End Set
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property ProductName() As System.String
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Product_Sales_for_1997Item, DetailsClass).GetValue(Of System.String)(Me, DetailsClass.PropertySetProperties.ProductName)
        End Get
        Set(value As System.String)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Product_Sales_for_1997Item, DetailsClass).SetValue(Of System.String)(Me, DetailsClass.PropertySetProperties.ProductName, value)
        End Set
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property ProductSales() As System.Nullable(Of Decimal)
        Get
            ' The type is Nullable(Of Decimal), so Nothing (no sales value) stays distinct from a
            ' stored 0.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Product_Sales_for_1997Item, DetailsClass).GetValue(Of System.Nullable(Of Decimal))(Me, DetailsClass.PropertySetProperties.ProductSales)
        End Get
        Set(value As System.Nullable(Of Decimal))
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Product_Sales_for_1997Item, DetailsClass).SetValue(Of System.Nullable(Of Decimal))(Me, DetailsClass.PropertySetProperties.ProductSales, value)
        End Set
    End Property

#End Region

#Region "Details Type"
    ''' <summary>
    ''' Holds the per-instance storage slots for the three values; its generic arguments bind the
    ''' implementation interface, the typed property set and the command and method sets to the base
    ''' details type.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Product_Sales_for_1997Item, DetailsClass, DetailsClass.IImplementation, DetailsClass.PropertySet, Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of Product_Sales_for_1997Item, DetailsClass), Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of Product_Sales_for_1997Item, DetailsClass))

#Region "Details Constructor"
        Shared Sub New()
            ' Reading a shared field of PropertySetProperties forces that class's shared
            ' initializers to run, so all three property Entry objects exist once DetailsClass is
            ' first used; the local itself is not read afterwards.
            Dim propertyEntry As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product_Sales_for_1997Item, DetailsClass, System.String).Entry = DetailsClass.PropertySetProperties.CategoryName
        End Sub

        Public Sub New()
        End Sub
#End Region

#Region "Interface"
        ''' <summary>
        ''' Contract for the implementation entity that the Get/SetImplementationValue delegates
        ''' read and write; its three properties match the public entity properties in name and
        ''' type.
        ''' </summary>
        Public Interface IImplementation
            Inherits Microsoft.LightSwitch.Internal.IEntityImplementation

            Property CategoryName() As System.String

            Property ProductName() As System.String

            Property ProductSales() As System.Nullable(Of Decimal)

        End Interface
#End Region

#Region "Property Set"
        ''' <summary>
        ''' Typed view over the base property collection; each accessor looks its item up by the
        ''' matching static Entry.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
        Public NotInheritable Class PropertySet
            Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityPropertySet(Of Product_Sales_for_1997Item, DetailsClass)

            Public ReadOnly Property CategoryName() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product_Sales_for_1997Item, DetailsClass, System.String)
                Get
                    ' TryCast yields Nothing instead of throwing if the item stored under the
                    ' Entry is not a String storage property.
                    Return TryCast(MyBase.GetItem(DetailsClass.PropertySetProperties.CategoryName), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product_Sales_for_1997Item, DetailsClass, System.String))
                End Get
            End Property

            Public ReadOnly Property ProductName() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product_Sales_for_1997Item, DetailsClass, System.String)
                Get
                    Return TryCast(MyBase.GetItem(DetailsClass.PropertySetProperties.ProductName), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product_Sales_for_1997Item, DetailsClass, System.String))
                End Get
            End Property

            Public ReadOnly Property ProductSales() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product_Sales_for_1997Item, DetailsClass, System.Nullable(Of Decimal))
                Get
                    Return TryCast(MyBase.GetItem(DetailsClass.PropertySetProperties.ProductSales), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product_Sales_for_1997Item, DetailsClass, System.Nullable(Of Decimal)))
                End Get
            End Property

        End Class
#End Region

#Region "Entry Points"
        ''' <summary>
        ''' Registers three delegates for this entity type in order: a factory that builds an
        ''' instance for a given entity set, a hook run after creation, and a predicate on saving
        ''' with errors.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private Shared ReadOnly __Product_Sales_for_1997ItemEntry As New Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Product_Sales_for_1997Item, DetailsClass).Entry(New Func(Of Microsoft.LightSwitch.Framework.EntitySet(Of Product_Sales_for_1997Item), Product_Sales_for_1997Item)(AddressOf __Product_Sales_for_1997Item_CreateNew), New Action(Of Product_Sales_for_1997Item)(AddressOf __Product_Sales_for_1997Item_Created), New Func(Of Product_Sales_for_1997Item, Boolean)(AddressOf __Product_Sales_for_1997Item_AllowSaveWithErrors))

        Private Shared Function __Product_Sales_for_1997Item_CreateNew(ByVal es As Microsoft.LightSwitch.Framework.EntitySet(Of Product_Sales_for_1997Item)) As Product_Sales_for_1997Item
            ' Goes through the public set-taking constructor, so instances made by the factory are
            ' initialized the same way as ones made directly.
            Return New Product_Sales_for_1997Item(es)
        End Function

        ''' <summary>
        ''' Empty, so creating an instance does nothing beyond the constructor.
        ''' </summary>
        Private Shared Sub __Product_Sales_for_1997Item_Created(ByVal e As Product_Sales_for_1997Item)
        End Sub

        Private Shared Function __Product_Sales_for_1997Item_AllowSaveWithErrors(ByVal e As Product_Sales_for_1997Item) As Boolean
            ' Returns False for every instance; this is the answer the Entry gets from its
            ' save-with-errors delegate.
            Dim result As Boolean = False
            Return result
        End Function
#End Region

#Region "Property Storage"
        ''' <summary>
        ''' Per-instance storage for CategoryName; shared code reaches it only through
        ''' _CategoryName_Stub, never by name.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _CategoryName As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product_Sales_for_1997Item, DetailsClass, System.String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _ProductName As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product_Sales_for_1997Item, DetailsClass, System.String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _ProductSales As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product_Sales_for_1997Item, DetailsClass, System.Nullable(Of Decimal)).Data
#End Region

#Region "Property Set Properties"
        ''' <summary>
        ''' Holds one static Entry per property; each Entry is created once and shared by all
        ''' instances.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Class PropertySetProperties
            <System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly CategoryName As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product_Sales_for_1997Item, DetailsClass, System.String).Entry("CategoryName", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product_Sales_for_1997Item, DetailsClass, System.String).Data)(AddressOf _CategoryName_Stub), New Func(Of Product_Sales_for_1997Item, System.Boolean)(AddressOf _CategoryName_ComputeIsReadOnly), New Action(Of Product_Sales_for_1997Item, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _CategoryName_Validate), New Func(Of DetailsClass, System.String)(AddressOf _CategoryName_GetImplementationValue), New Action(Of DetailsClass, System.String)(AddressOf _CategoryName_SetImplementationValue), New Action(Of Product_Sales_for_1997Item)(AddressOf _CategoryName_OnValueChanged))

            <System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly ProductName As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product_Sales_for_1997Item, DetailsClass, System.String).Entry("ProductName", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product_Sales_for_1997Item, DetailsClass, System.String).Data)(AddressOf _ProductName_Stub), New Func(Of Product_Sales_for_1997Item, System.Boolean)(AddressOf _ProductName_ComputeIsReadOnly), New Action(Of Product_Sales_for_1997Item, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _ProductName_Validate), New Func(Of DetailsClass, System.String)(AddressOf _ProductName_GetImplementationValue), New Action(Of DetailsClass, System.String)(AddressOf _ProductName_SetImplementationValue), New Action(Of Product_Sales_for_1997Item)(AddressOf _ProductName_OnValueChanged))

            <System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly ProductSales As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product_Sales_for_1997Item, DetailsClass, System.Nullable(Of Decimal)).Entry("ProductSales", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product_Sales_for_1997Item, DetailsClass, System.Nullable(Of Decimal)).Data)(AddressOf _ProductSales_Stub), New Func(Of Product_Sales_for_1997Item, System.Boolean)(AddressOf _ProductSales_ComputeIsReadOnly), New Action(Of Product_Sales_for_1997Item, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _ProductSales_Validate), New Func(Of DetailsClass, System.Nullable(Of Decimal))(AddressOf _ProductSales_GetImplementationValue), New Action(Of DetailsClass, System.Nullable(Of Decimal))(AddressOf _ProductSales_SetImplementationValue), New Action(Of Product_Sales_for_1997Item)(AddressOf _ProductSales_OnValueChanged))

            <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()
            End Sub

#Region "Property: Product_Sales_for_1997Item.CategoryName methods"
            Private Shared Sub _CategoryName_Stub(c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product_Sales_for_1997Item, DetailsClass, System.String).Data), d As DetailsClass, sf As Object)
                ' Hands callback c this details object's own _CategoryName field along with d and
                ' sf, letting shared code act on a specific instance's storage without knowing the
                ' field.
                c(d, d._CategoryName, sf)
            End Sub

            Private Shared Function _CategoryName_ComputeIsReadOnly(e As Product_Sales_for_1997Item) As Boolean
                ' Always False, so CategoryName is never computed as read-only for any instance.
                Dim result As Boolean = False
                Return result
            End Function

            ''' <summary>
            ''' Adds nothing to r, so this code never reports CategoryName as invalid.
            ''' </summary>
            Private Shared Sub _CategoryName_Validate(e As Product_Sales_for_1997Item, r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _CategoryName_GetImplementationValue(d As DetailsClass) As System.String
                ' Reads from ImplementationEntity, the IImplementation-typed object behind this
                ' details instance, not from the storage slot.
                Return d.ImplementationEntity.CategoryName
            End Function

            Private Shared Sub _CategoryName_SetImplementationValue(d As DetailsClass, v As System.String)
                ' Mirrors the getter: the value lands on the implementation entity's CategoryName.
                d.ImplementationEntity.CategoryName = v
            End Sub

            ''' <summary>
            ''' Empty, so a changed CategoryName triggers no follow-up work here.
            ''' </summary>
            Private Shared Sub _CategoryName_OnValueChanged(e As Product_Sales_for_1997Item)
            End Sub

#End Region

#Region "Property: Product_Sales_for_1997Item.ProductName methods"
            Private Shared Sub _ProductName_Stub(c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product_Sales_for_1997Item, DetailsClass, System.String).Data), d As DetailsClass, sf As Object)
                ' Same pattern as the CategoryName stub, but passes the _ProductName slot.
                c(d, d._ProductName, sf)
            End Sub

            Private Shared Function _ProductName_ComputeIsReadOnly(e As Product_Sales_for_1997Item) As Boolean
                ' Always False; ProductName is never read-only by this rule.
                Dim result As Boolean = False
                Return result
            End Function

            ''' <summary>
            ''' No checks are added, so ProductName never fails validation here.
            ''' </summary>
            Private Shared Sub _ProductName_Validate(e As Product_Sales_for_1997Item, r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _ProductName_GetImplementationValue(d As DetailsClass) As System.String
                ' Reads ProductName from the implementation entity.
                Return d.ImplementationEntity.ProductName
            End Function

            Private Shared Sub _ProductName_SetImplementationValue(d As DetailsClass, v As System.String)
                ' Writes ProductName to the implementation entity.
                d.ImplementationEntity.ProductName = v
            End Sub

            ''' <summary>
            ''' Empty, so changes to ProductName have no side effect here.
            ''' </summary>
            Private Shared Sub _ProductName_OnValueChanged(e As Product_Sales_for_1997Item)
            End Sub

#End Region

#Region "Property: Product_Sales_for_1997Item.ProductSales methods"
            Private Shared Sub _ProductSales_Stub(c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product_Sales_for_1997Item, DetailsClass, System.Nullable(Of Decimal)).Data), d As DetailsClass, sf As Object)
                ' Passes the _ProductSales slot, whose Data is typed for Nullable(Of Decimal)
                ' rather than String.
                c(d, d._ProductSales, sf)
            End Sub

            Private Shared Function _ProductSales_ComputeIsReadOnly(e As Product_Sales_for_1997Item) As Boolean
                ' Always False; ProductSales is never read-only by this rule.
                Dim result As Boolean = False
                Return result
            End Function

            ''' <summary>
            ''' Empty, so no range or sign rule is enforced on ProductSales; a negative value or
            ''' Nothing is not rejected here.
            ''' </summary>
            Private Shared Sub _ProductSales_Validate(e As Product_Sales_for_1997Item, r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _ProductSales_GetImplementationValue(d As DetailsClass) As System.Nullable(Of Decimal)
                ' Returns the implementation entity's value as is, including Nothing.
                Return d.ImplementationEntity.ProductSales
            End Function

            Private Shared Sub _ProductSales_SetImplementationValue(d As DetailsClass, v As System.Nullable(Of Decimal))
                ' Writes the nullable value to the implementation entity unchanged, so Nothing is
                ' stored as Nothing, not 0.
                d.ImplementationEntity.ProductSales = v
                Dim ua As System.Nullable(Of Decimal)
            End Sub

            ''' <summary>
            ''' Empty, so a changed sales figure triggers no recalculation here.
            ''' </summary>
            Private Shared Sub _ProductSales_OnValueChanged(e As Product_Sales_for_1997Item)
            End Sub

#End Region

        End Class
#End Region

#Region "Property Set Accessor"
        ''' <summary>
        ''' Shadows the base Properties so callers see the typed PropertySet and can reach
        ''' CategoryName, ProductName and ProductSales directly.
        ''' </summary>
        Public Shadows ReadOnly Property Properties() As PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

#End Region

#Region "Method Set Accessor"
        ''' <summary>
        ''' Shadows the base Methods, re-exposing the same object typed as this entity's method set.
        ''' </summary>
        Public Shadows ReadOnly Property Methods() As Global.Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of Product_Sales_for_1997Item, DetailsClass)
            Get
                Return MyBase.Methods
            End Get
        End Property
#End Region

#Region "Command Set Accessor"
        ''' <summary>
        ''' Shadows the base Commands, re-exposing the same object typed as this entity's command
        ''' set.
        ''' </summary>
        Public Shadows ReadOnly Property Commands() As Global.Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of Product_Sales_for_1997Item, DetailsClass)
            Get
                Return MyBase.Commands
            End Get
        End Property
#End Region

    End Class

#End Region

End Class
